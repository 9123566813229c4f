Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Partial Public Class CuFASDokumentFormulardruckTerminverlegung
    Inherits Druck

    ''' <summary>
    ''' The addressee as an IDREF to a person, like AdressatID in the summons record. When it is
    ''' Nothing, XmlSerializer leaves the attribute out of the file.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")> _
    Public Property AdressatID() As String

    ''' <summary>
    ''' The hearing (IDTermin) without any "b".
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")> _
    Public Property TerminID() As String

End Class
