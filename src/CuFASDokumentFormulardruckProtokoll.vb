' Describes one Protokoll print request as an XML element that extends Druck with a type and two
' references to other elements of the same document, all written as attributes.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Partial Public Class CuFASDokumentFormulardruckProtokoll
    Inherits Druck

    ''' <summary>
    ''' Declared as xs:IDREF, so its text must equal an xs:ID value defined elsewhere in the same
    ''' XML document.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")> _
    Public Property inKostenrechnungID() As String

    ''' <summary>
    ''' Written as the enum member's XML name, not its numeric value.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property ProtokollTyp() As CuFASDokumentFormulardruckProtokollTyp

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")> _
    Public Property AbschriftEmpfaengerID() As String

End Class
