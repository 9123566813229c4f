' Describes one Ordnungsgeld as an XML element whose text is the amount. Its attributes carry a
' date, a reason, a cancellation flag and references to a debtor and a Termin elsewhere in the
' document.
Imports System.Xml.Serialization

<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
System.SerializableAttribute(), _
System.Diagnostics.DebuggerStepThroughAttribute(), _
System.ComponentModel.DesignerCategoryAttribute("code"), _
System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Partial Public Class CuFASDokumentVerfahrenFinanzenOrdnungsgeld

    ''' <summary>
    ''' As xs:ID, this value must be unique within the whole document so that IDREF attributes
    ''' pointing to it resolve unambiguously.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="ID")> _
    Public Property IDOrdnungsgeld() As String

    ''' <summary>
    ''' The xs:date type writes only the date part, for example 2020-03-15. Any time of day is lost
    ''' in a round trip.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")> _
    Public Property Datum() As Date

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")> _
    Public Property SchuldnerID() As String

    <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")> _
    Public Property TerminID() As String

    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property Grund As CuFASDokumentVerfahrenFinanzenOrdnungsgeldGrund

    ''' <summary>
    ''' Written as true or false.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()> _
    Public Property Aufgehoben() As Boolean

    ''' <summary>
    ''' The amount is the element's text content, as in &lt;Ordnungsgeld
    ''' ...&gt;150.00&lt;/Ordnungsgeld&gt;.
    ''' </summary>
    <System.Xml.Serialization.XmlTextAttribute()> _
    Public Property Value() As Decimal

End Class
