' Cost item of an invoice for XML; its remark appears in txtGebuehr of the Bemerkungen dialog,
' which is also the field that text modules go into before any other field gets focus.
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Partial Public Class CuFASDokumentVerfahrenFinanzenRechnungGebuehr

    ''' <summary>
    ''' Starts as "" so the attribute is always written.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property Bemerkung() As String = ""

    ''' <summary>
    ''' The amount is the element text rather than an attribute, so the amount and its remark share
    ''' one element; unset, it is 0.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As Decimal

End Class
