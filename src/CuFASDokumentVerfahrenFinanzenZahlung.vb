' Describes one payment as an XML element whose text is the amount. Its attributes give the date,
' payer and recipient references, the payment type, an optional link to a bill, a KassenbuchNr and
' a NachEintreibung flag. Payer, recipient and bill are linked only through IDREF strings, which
' must match ID values elsewhere in the same document.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Partial Public Class CuFASDokumentVerfahrenFinanzenZahlung

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")> _
    Public Property IDZahlung() As String

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")> _
    Public Property Datum() As Date

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")> _
    Public Property ZahlerID() As String

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")> _
    Public Property EmpfaengerID() As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property ZahlungTyp As CuFASDokumentVerfahrenFinanzenZahlungZahlungTyp

    ''' <summary>
    ''' An xs:IDREF, so its value must equal an xs:ID attribute somewhere in the document.
    ''' IDRechnung on a Rechnung is one such attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")> _
    Public Property RechnungID() As String

    ''' <summary>
    ''' Held as a String, not a number, so leading zeros and non-digit characters survive a round
    ''' trip unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property KassenbuchNr() As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property NachEintreibung() As Boolean

    ''' <summary>
    ''' The paid amount is the element's text content. A Decimal keeps exact cents, for example
    ''' 12.50 stays 12.50.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As Decimal

End Class
