Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Partial Public Class CuFASDokumentFormulardruckDatenschutzInfo
    Inherits Druck

    ''' <summary>
    ''' The invoice (IDRechnung) that bills this print.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")> _
    Public Property inKostenrechnungID() As String

End Class
