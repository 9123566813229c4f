Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Partial Public Class CuFASDokumentFormulardruckLadung
    Inherits Druck

    ''' <summary>
    ''' The summoned person (IDPerson).
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")> _
    Public Property AdressatID() As String

    ''' <summary>
    ''' The hearing (IDTermin) without any "b".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")> _
    Public Property TerminID() As String

    ''' <summary>
    ''' True for a notice instead of a summons.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property Benachrichtigung() As Boolean

    ''' <summary>
    ''' This flag records what went along with the summons. As a plain Boolean it is always written
    ''' as true or false, and a file that lacks the attribute reads back as False.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property mitPZUVermerk() As Boolean

    ''' <summary>
    ''' This flag is stored the same way as mitPZUVermerk and defaults to False when absent.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property mitOGVermerk() As Boolean

    ''' <summary>
    ''' True when the print carried a copy of the application, which DruckAntrag.Antragsdruck draws
    ''' into the same print job with DruckeAbschrift set.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property mitAbschriftAntrag() As Boolean

    ''' <summary>
    ''' True when the privacy notice went along; that notice also has its own record type, which
    ''' carries an invoice reference.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property mitDatenschutzInfo() As Boolean

End Class
