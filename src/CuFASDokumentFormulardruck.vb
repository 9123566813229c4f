' Groups the form-print records of one document into lists, one per element name, for
' XmlSerializer. Each list property carries XmlElementAttribute instead of XmlArrayAttribute. Its
' entries are therefore written as repeated sibling elements directly inside this element, with no
' wrapping element. On reading, every sibling with that name is collected into the matching list.
' Every list starts empty when an instance is constructed, so code that builds a document can call
' Add at once, and an empty list writes no elements at all.
<System.CodeDom.Compiler.GeneratedCodeAttribute("xsd", "2.0.50727.42"), _
 System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True)> _
Partial Public Class CuFASDokumentFormulardruck

    ''' <summary>
    ''' Example: two Antrag entries serialize as two consecutive &lt;Antrag&gt; children. The
    ''' element name comes from the attribute string, not from the item class name, so renaming the
    ''' class leaves the XML unchanged.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Antrag")> _
    Public Property Antrag() As System.Collections.Generic.List(Of CuFASDokumentFormulardruckAntrag) = New System.Collections.Generic.List(Of CuFASDokumentFormulardruckAntrag)()

    <System.Xml.Serialization.XmlElementAttribute("Ladung")> _
    Public Property Ladung() As System.Collections.Generic.List(Of CuFASDokumentFormulardruckLadung) = New System.Collections.Generic.List(Of CuFASDokumentFormulardruckLadung)()

    ''' <summary>
    ''' Entries are CuFASDokumentFormulardruckProtokoll objects, which inherit Druck. Each
    ''' serialized Protokoll element therefore carries Druck's members as well as its own reference
    ''' attributes.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Protokoll")> _
    Public Property Protokoll() As System.Collections.Generic.List(Of CuFASDokumentFormulardruckProtokoll) = New System.Collections.Generic.List(Of CuFASDokumentFormulardruckProtokoll)()

    <System.Xml.Serialization.XmlElementAttribute("ErfolglosSuehne")> _
    Public Property ErfolglosSuehne() As System.Collections.Generic.List(Of CuFASDokumentFormulardruckErfolglosSuehne) = New System.Collections.Generic.List(Of CuFASDokumentFormulardruckErfolglosSuehne)()

    <System.Xml.Serialization.XmlElementAttribute("VorschussForderung")> _
    Public Property VorschussForderung() As System.Collections.Generic.List(Of CuFASDokumentFormulardruckVorschussForderung) = New System.Collections.Generic.List(Of CuFASDokumentFormulardruckVorschussForderung)()

    ''' <summary>
    ''' The order of elements on reading does not matter for grouping: a Quittung that appears
    ''' between two Ladung elements still lands in this list.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("Quittung")> _
    Public Property Quittung() As System.Collections.Generic.List(Of CuFASDokumentFormulardruckQuittung) = New System.Collections.Generic.List(Of CuFASDokumentFormulardruckQuittung)()

    <System.Xml.Serialization.XmlElementAttribute("Kostenrechnung")> _
    Public Property Kostenrechnung() As System.Collections.Generic.List(Of CuFASDokumentFormulardruckKostenrechnung) = New System.Collections.Generic.List(Of CuFASDokumentFormulardruckKostenrechnung)()

    <System.Xml.Serialization.XmlElementAttribute("BescheidOrdnungsgeld")> _
    Public Property BescheidOrdnungsgeld() As System.Collections.Generic.List(Of CuFASDokumentFormulardruckBescheidOrdnungsgeld) = New System.Collections.Generic.List(Of CuFASDokumentFormulardruckBescheidOrdnungsgeld)()

    <System.Xml.Serialization.XmlElementAttribute("Terminverlegung")> _
    Public Property Terminverlegung() As System.Collections.Generic.List(Of CuFASDokumentFormulardruckTerminverlegung) = New System.Collections.Generic.List(Of CuFASDokumentFormulardruckTerminverlegung)()

    <System.Xml.Serialization.XmlElementAttribute("BestaetigungBehoerden")> _
    Public Property BestaetigungBehoerden() As System.Collections.Generic.List(Of CuFASDokumentFormulardruckBestaetigungBehoerden) = New System.Collections.Generic.List(Of CuFASDokumentFormulardruckBestaetigungBehoerden)()

    <System.Xml.Serialization.XmlElementAttribute("PZU")> _
    Public Property PZU() As System.Collections.Generic.List(Of CuFASDokumentFormulardruckPZU) = New System.Collections.Generic.List(Of CuFASDokumentFormulardruckPZU)()

    <System.Xml.Serialization.XmlElementAttribute("DatenschutzInfo")> _
    Public Property DatenschutzInfo() As System.Collections.Generic.List(Of CuFASDokumentFormulardruckDatenschutzInfo) = New System.Collections.Generic.List(Of CuFASDokumentFormulardruckDatenschutzInfo)()

    ''' <summary>
    ''' Assigning Nothing to any of these properties replaces the initial empty list. Code that then
    ''' calls Add without a check would throw a NullReferenceException.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute("BestaetigungEmpfang")> _
    Public Property BestaetigungEmpfang() As System.Collections.Generic.List(Of CuFASDokumentFormulardruckBestaetigungEmpfang) = New System.Collections.Generic.List(Of CuFASDokumentFormulardruckBestaetigungEmpfang)()

End Class
