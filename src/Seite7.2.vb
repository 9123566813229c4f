Imports System.Windows.Forms
Partial Public Class Seite7
    Inherits System.Windows.Forms.UserControl

#Region "Variablen"

    'Required by the Windows Form Designer

    ''' <summary>
    ''' These initializers run before InitializeComponent, so the lists exist when the controls are
    ''' created.
    ''' </summary>
    Public ZahlungListe As New List(Of CuFASDokumentVerfahrenFinanzenZahlung)
    Private TempZahlungListe As New List(Of CuFASDokumentVerfahrenFinanzenZahlung)

    Public OrdnungsgeldListe As New List(Of CuFASDokumentVerfahrenFinanzenOrdnungsgeld)
    Public RechnungListe As New List(Of CuFASDokumentVerfahrenFinanzenRechnung)

    ' Solange die Eingabefelder aus r0 gefüllt werden (auch beim Aufbau der Seite), schreiben sie
    ' nicht nach r0 zurück.
    Private Fuellen As Boolean = True

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only on an explicit Dispose; from the finalizer, disposing is False and managed
        ' components must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Ereignisse"

    Private Sub Seite7_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        panSeite7Split.Panel1.BackColor = ProfessionalColors.ToolStripGradientMiddle
        panSeite7Split.Panel2.BackColor = ProfessionalColors.ToolStripGradientBegin
    End Sub

    ''' <summary>
    ''' Betragsfelder nehmen Ziffern und ein Komma an, die Gebührenanpassung auch ein Minus, die
    ''' Seitenzahl nur Ziffern.
    ''' </summary>
    Private Sub Betrag_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtAnteilGegner.KeyPress, _
        txtKostenBriefeSeiten.KeyPress, txtKostenDolmetscher.KeyPress, txtKostenGebuehr.KeyPress, txtKostenPorto.KeyPress, _
        txtKostenSonst.KeyPress, txtKostenTelefon.KeyPress, txtKostenGebuehr2.KeyPress
        e.Handled = Not NurNummern(Asc(e.KeyChar), sender IsNot txtKostenBriefeSeiten, sender Is txtKostenGebuehr2)
    End Sub

    ''' <summary>
    ''' Die Eingaben gehen sofort in r0, die Summen folgen.
    ''' </summary>
    Private Sub Kosten_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtAnteilGegner.TextChanged, _
        txtKostenBriefeSeiten.TextChanged, txtKostenDolmetscher.TextChanged, txtKostenPorto.TextChanged, _
        txtKostenSonst.TextChanged, txtKostenTelefon.TextChanged, txtKostenGebuehr2.TextChanged
        If Fuellen Then Exit Sub
        With Hauptrechnung()
            .Gebuehr.Value = WandleBetragZurueck(txtKostenGebuehr2.Text)
            .Seiten.Value = GibNummer(txtKostenBriefeSeiten.Text, True)
            .Porto.Value = WandleBetragZurueck(txtKostenPorto.Text)
            .Dolmetscher.Value = WandleBetragZurueck(txtKostenDolmetscher.Text)
            .TelefonFahrt.Value = WandleBetragZurueck(txtKostenTelefon.Text)
            .Sonstiges.Value = WandleBetragZurueck(txtKostenSonst.Text)
            .GegnerAnteil = WandleBetragZurueck(txtAnteilGegner.Text)
        End With
        ErstelleHauptrechnung()
    End Sub

    ''' <summary>
    ''' Beim Verlassen eines Eingabefelds werden die Eingaben formatiert neu angezeigt.
    ''' </summary>
    Private Sub Kosten_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtAnteilGegner.Leave, _
        txtKostenBriefeSeiten.Leave, txtKostenDolmetscher.Leave, txtKostenPorto.Leave, _
        txtKostenSonst.Leave, txtKostenTelefon.Leave, txtKostenGebuehr2.Leave
        ErstelleHauptrechnung(True)
    End Sub

    Private Sub Liste_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboZahlungen.SelectedIndexChanged, _
        comboOrdnungsgelder.SelectedIndexChanged, comboZusRechnungen.SelectedIndexChanged
        ToolTipKosten2.SetToolTip(sender, sender.Text)
    End Sub

    Private Sub buttonKostenBemerkungen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonKostenBemerkungen.Click
        Bemerkungen.Bearbeite(Hauptrechnung())
    End Sub

    ''' <summary>
    ''' Gemeinsamer Ablauf der Knöpfe für Zahlungen, Ordnungsgelder und zusätzliche Rechnungen:
    ''' Neu legt den neuen Eintrag an, wenn sein Dialog mit »OK« schließt, Entfernen löscht den
    ''' gewählten, Bearbeiten zeigt ihn im Dialog. Gewählt ist der Eintrag der Seitenliste
    ''' (Eintraege) an der Stelle der Auswahl; der Dialog ist die Form mit Bearbeite für diese Art
    ''' von Eintrag. Danach wird die Seite neu aufgebaut.
    ''' </summary>
    Private Sub Eintrag_Click(Of T)(ByVal Knopf As Object, ByVal Neu As Button, ByVal Entfernen As Button, ByVal Liste As List(Of T), _
                                    ByVal Auswahl As ComboBox, ByVal Eintraege As List(Of T), ByVal NeuerEintrag As T, ByVal Dialog As Object)
        Dim Gewaehlt As T
        If Auswahl.SelectedIndex >= 0 Then Gewaehlt = Eintraege(Auswahl.SelectedIndex)
        If Knopf Is Entfernen Then
            Liste.Remove(Gewaehlt)
        ElseIf Knopf Is Neu Then
            If Not Dialog.Bearbeite(NeuerEintrag) Then Exit Sub
            Liste.Add(NeuerEintrag)
        ElseIf Not Dialog.Bearbeite(Gewaehlt) Then
            Exit Sub
        End If
        Verfahrensstart()
    End Sub

    ''' <summary>
    ''' Eine neue Zahlung ist zunächst ein Vorschuss von p1 an die Schiedsperson auf die
    ''' Haupt-Kostenrechnung.
    ''' </summary>
    Private Sub Zahlung_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonKostenButton1.Click, buttonKostenButton2.Click, buttonZahlungBearbeiten.Click
        Dim Zahlung As New CuFASDokumentVerfahrenFinanzenZahlung
        Zahlung.IDZahlung = NeueID(IDBereich.Zahlungen, CuFASVerfahren)
        Zahlung.Datum = Date.Today
        Zahlung.ZahlerID = "p1"
        Zahlung.EmpfaengerID = "p0"
        Zahlung.RechnungID = "r0"
        Eintrag_Click(sender, buttonKostenButton1, buttonKostenButton2, CuFASVerfahren.Verfahren.Finanzen.Zahlung, comboZahlungen, ZahlungListe, Zahlung, ZahlungBearbeiten)
    End Sub

    ''' <summary>
    ''' Ein neues Ordnungsgeld richtet sich zunächst gegen p2 zum Termin des Protokolls.
    ''' </summary>
    Private Sub Ordnungsgeld_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonKostenButton3.Click, buttonKostenButton4.Click, buttonOrdnungsgeldBearbeiten.Click
        Dim Ordnungsgeld As New CuFASDokumentVerfahrenFinanzenOrdnungsgeld
        Ordnungsgeld.IDOrdnungsgeld = NeueID(IDBereich.RechnungenOG, CuFASVerfahren)
        Ordnungsgeld.Datum = Date.Today
        Ordnungsgeld.SchuldnerID = "p2"
        Ordnungsgeld.TerminID = CuFASVerfahren.Verfahren.Protokoll.TerminID
        Eintrag_Click(sender, buttonKostenButton3, buttonKostenButton4, CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld, comboOrdnungsgelder, OrdnungsgeldListe, Ordnungsgeld, OrdnungsgeldBearbeiten)
    End Sub

    ''' <summary>
    ''' Eine neue zusätzliche Kostenrechnung geht zunächst an p1.
    ''' </summary>
    Private Sub Rechnung_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonKostenButton5.Click, buttonKostenButton6.Click, buttonZusRechnungBearbeiten.Click
        Dim Rechnung As New CuFASDokumentVerfahrenFinanzenRechnung
        Rechnung.IDRechnung = NeueID(IDBereich.RechnungenOG, CuFASVerfahren)
        Rechnung.Datum = Date.Today
        Rechnung.SchuldnerID = "p1"
        Eintrag_Click(sender, buttonKostenButton5, buttonKostenButton6, CuFASVerfahren.Verfahren.Finanzen.Rechnung, comboZusRechnungen, RechnungListe, Rechnung, RechnungBearbeiten)
    End Sub

#End Region

End Class
