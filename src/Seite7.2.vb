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
    ''' Neue Zahlung, zunächst ein Vorschuss von p1 an die Schiedsperson auf die Haupt-Kostenrechnung.
    ''' </summary>
    Private Sub buttonKostenButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonKostenButton1.Click
        Dim Zahlung As New CuFASDokumentVerfahrenFinanzenZahlung With {.Datum = Date.Today, .ZahlerID = "p1", .EmpfaengerID = "p0", .RechnungID = "r0"}
        If Not ZahlungBearbeiten.Bearbeite(Zahlung) Then Exit Sub
        Zahlung.IDZahlung = NeueID(IDBereich.Zahlungen, CuFASVerfahren)
        CuFASVerfahren.Verfahren.Finanzen.Zahlung.Add(Zahlung)
        Verfahrensstart()
    End Sub

    Private Sub buttonKostenButton2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonKostenButton2.Click
        CuFASVerfahren.Verfahren.Finanzen.Zahlung.Remove(ZahlungListe(comboZahlungen.SelectedIndex))
        Verfahrensstart()
    End Sub

    Private Sub buttonZahlungBearbeiten_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonZahlungBearbeiten.Click
        If ZahlungBearbeiten.Bearbeite(ZahlungListe(comboZahlungen.SelectedIndex)) Then Verfahrensstart()
    End Sub

    ''' <summary>
    ''' Neues Ordnungsgeld, zunächst gegen p2 zum Termin des Protokolls.
    ''' </summary>
    Private Sub buttonKostenButton3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonKostenButton3.Click
        Dim Ordnungsgeld As New CuFASDokumentVerfahrenFinanzenOrdnungsgeld With {.Datum = Date.Today, .SchuldnerID = "p2", .TerminID = CuFASVerfahren.Verfahren.Protokoll.TerminID}
        If Not OrdnungsgeldBearbeiten.Bearbeite(Ordnungsgeld) Then Exit Sub
        Ordnungsgeld.IDOrdnungsgeld = NeueID(IDBereich.RechnungenOG, CuFASVerfahren)
        CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld.Add(Ordnungsgeld)
        Verfahrensstart()
    End Sub

    Private Sub buttonKostenButton4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonKostenButton4.Click
        CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld.Remove(OrdnungsgeldListe(comboOrdnungsgelder.SelectedIndex))
        Verfahrensstart()
    End Sub

    Private Sub buttonOrdnungsgeldBearbeiten_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonOrdnungsgeldBearbeiten.Click
        If OrdnungsgeldBearbeiten.Bearbeite(OrdnungsgeldListe(comboOrdnungsgelder.SelectedIndex)) Then Verfahrensstart()
    End Sub

    ''' <summary>
    ''' Neue zusätzliche Kostenrechnung, zunächst an p1.
    ''' </summary>
    Private Sub buttonKostenButton5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonKostenButton5.Click
        Dim Rechnung As New CuFASDokumentVerfahrenFinanzenRechnung With {.Datum = Date.Today, .SchuldnerID = "p1"}
        If Not RechnungBearbeiten.Bearbeite(Rechnung) Then Exit Sub
        Rechnung.IDRechnung = NeueID(IDBereich.RechnungenOG, CuFASVerfahren)
        CuFASVerfahren.Verfahren.Finanzen.Rechnung.Add(Rechnung)
        Verfahrensstart()
    End Sub

    Private Sub buttonKostenButton6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonKostenButton6.Click
        CuFASVerfahren.Verfahren.Finanzen.Rechnung.Remove(RechnungListe(comboZusRechnungen.SelectedIndex))
        Verfahrensstart()
    End Sub

    Private Sub buttonZusRechnungBearbeiten_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonZusRechnungBearbeiten.Click
        If RechnungBearbeiten.Bearbeite(RechnungListe(comboZusRechnungen.SelectedIndex)) Then Verfahrensstart()
    End Sub

#End Region

End Class
