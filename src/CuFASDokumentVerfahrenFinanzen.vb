' Holds the financial part of a Verfahren. Bills, fines and payments are repeated child elements
' gathered into three lists that start empty. A set of numeric attributes sits on the same
' element. The list entries refer to one another and to other parts of the document through ID and
' IDREF attribute strings rather than object references.
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Partial Public Class CuFASDokumentVerfahrenFinanzen

    ''' <summary>
    ''' Each Rechnung element becomes one entry. Its IDRechnung is the ID that IDREF attributes
    ''' elsewhere can point to.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Rechnung")> _
    Public Property Rechnung() As System.Collections.Generic.List(Of CuFASDokumentVerfahrenFinanzenRechnung) = New System.Collections.Generic.List(Of CuFASDokumentVerfahrenFinanzenRechnung)()

    <System.Xml.Serialization.XmlElementAttribute("Ordnungsgeld")> _
    Public Property Ordnungsgeld() As System.Collections.Generic.List(Of CuFASDokumentVerfahrenFinanzenOrdnungsgeld) = New System.Collections.Generic.List(Of CuFASDokumentVerfahrenFinanzenOrdnungsgeld)()

    <System.Xml.Serialization.XmlElementAttribute("Zahlung")> _
    Public Property Zahlung() As System.Collections.Generic.List(Of CuFASDokumentVerfahrenFinanzenZahlung) = New System.Collections.Generic.List(Of CuFASDokumentVerfahrenFinanzenZahlung)()

    ''' <summary>
    ''' Decimal attributes default to 0 when an instance is created, so an unset value is still
    ''' written as 0 rather than omitted.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property ohneVergleich() As Decimal

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property mitVergleich() As Decimal

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property proFormular1() As Decimal

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property proFormular2() As Decimal

    ''' <summary>
    ''' Typed Long, unlike the Decimal attributes around it, so only whole numbers round-trip. A
    ''' fractional value in the XML fails to parse on reading.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property proFormular2abSeite() As Long

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property proPZU() As Decimal

End Class
