' Describes one bill as an element whose cost parts are child elements, with its ID, date, debtor
' reference and forwarding date as attributes. Every cost-part object is created with the bill, so
' each part's element is present even when nothing has been set on it. Tag is marked XmlIgnore and
' exists only in memory.
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Partial Public Class CuFASDokumentVerfahrenFinanzenRechnung

    ''' <summary>
    ''' Properties without an Xml attribute serialize as child elements named after the property,
    ''' here &lt;Gebuehr&gt;.
    ''' </summary>
    Public Property Gebuehr() As CuFASDokumentVerfahrenFinanzenRechnungGebuehr = New CuFASDokumentVerfahrenFinanzenRechnungGebuehr()

    Public Property Seiten() As CuFASDokumentVerfahrenFinanzenRechnungSeiten = New CuFASDokumentVerfahrenFinanzenRechnungSeiten()

    Public Property Porto() As CuFASDokumentVerfahrenFinanzenRechnungPorto = New CuFASDokumentVerfahrenFinanzenRechnungPorto()

    Public Property Dolmetscher() As CuFASDokumentVerfahrenFinanzenRechnungDolmetscher = New CuFASDokumentVerfahrenFinanzenRechnungDolmetscher()

    Public Property TelefonFahrt() As CuFASDokumentVerfahrenFinanzenRechnungTelefonFahrt = New CuFASDokumentVerfahrenFinanzenRechnungTelefonFahrt()

    Public Property Sonstiges() As CuFASDokumentVerfahrenFinanzenRechnungSonstiges = New CuFASDokumentVerfahrenFinanzenRechnungSonstiges()

    ''' <summary>
    ''' Unlike the ID and date members, this Decimal is a child element, not an attribute, and
    ''' defaults to 0.
    ''' </summary>
    Public Property GegnerAnteil() As Decimal

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")> _
    Public Property IDRechnung() As String

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")> _
    Public Property Datum() As Date

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")> _
    Public Property SchuldnerID() As String

    ''' <summary>
    ''' Uses xs:date like Datum, so only the day is kept.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")> _
    Public Property DatumAnGemeinde() As Date

    ''' <summary>
    ''' Never written or read by XmlSerializer. Its value is lost when a Rechnung is saved and
    ''' loaded again, and it is 0 after deserialization.
    ''' </summary>
    <System.Xml.Serialization.XmlIgnoreAttribute()> _
    Public Property Tag() As Single

End Class
