''' <summary>
''' Dialog der Seite »Finanzen« für die Bemerkungen zu den Positionen der Haupt-Kostenrechnung,
''' mit den Textbausteinen zum Einfügen.
''' </summary>
Public Class Bemerkungen

    ' Das Bemerkungsfeld, das zuletzt den Fokus hatte; dorthin wird ein Textbaustein eingefügt.
    Private Ziel As TextBox

    Public Sub New()
        InitializeComponent()
        Ziel = txtGebuehr
        FuelleBausteine()
    End Sub

    ''' <summary>
    ''' Bietet die Textbausteine an; der zuletzt eingefügte (TempBemerkungen) bleibt gewählt.
    ''' </summary>
    Public Sub FuelleBausteine()
        comboBausteine.Items.Clear()
        For Each Baustein As CuFASTextbausteineBaustein In Textbausteine.Baustein
            comboBausteine.Items.Add(Baustein.Value)
        Next
        comboBausteine.SelectedItem = TempBemerkungen
    End Sub

    ''' <summary>
    ''' Zeigt die Bemerkungen der Rechnung; nur mit »OK« werden sie übernommen.
    ''' </summary>
    Public Function Bearbeite(ByVal Rechnung As CuFASDokumentVerfahrenFinanzenRechnung) As Boolean
        txtGebuehr.Text = Rechnung.Gebuehr.Bemerkung
        txtSeiten.Text = Rechnung.Seiten.Bemerkung
        txtPorto.Text = Rechnung.Porto.Bemerkung
        txtDolmetscher.Text = Rechnung.Dolmetscher.Bemerkung
        txtTelefonFahrt.Text = Rechnung.TelefonFahrt.Bemerkung
        txtSonstiges.Text = Rechnung.Sonstiges.Bemerkung
        If ShowDialog() <> DialogResult.OK Then Return False

        Rechnung.Gebuehr.Bemerkung = txtGebuehr.Text
        Rechnung.Seiten.Bemerkung = txtSeiten.Text
        Rechnung.Porto.Bemerkung = txtPorto.Text
        Rechnung.Dolmetscher.Bemerkung = txtDolmetscher.Text
        Rechnung.TelefonFahrt.Bemerkung = txtTelefonFahrt.Text
        Rechnung.Sonstiges.Bemerkung = txtSonstiges.Text
        Return True
    End Function

    Private Sub Bemerkung_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtGebuehr.Enter, txtSeiten.Enter, _
        txtPorto.Enter, txtDolmetscher.Enter, txtTelefonFahrt.Enter, txtSonstiges.Enter
        Ziel = sender
    End Sub

    Private Sub buttonEinfuegen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonEinfuegen.Click
        If comboBausteine.SelectedIndex < 0 Then Exit Sub
        TempBemerkungen = comboBausteine.Text
        Ziel.SelectedText = TempBemerkungen
    End Sub

End Class
