''' <summary>
''' Dialog der Seite »Finanzen« für die Bemerkungen zu den Positionen der Haupt-Kostenrechnung,
''' mit den Textbausteinen zum Einfügen.
''' </summary>
Public Class Bemerkungen
    Inherits KostenDialog

    Friend txtGebuehr As TextBox = Zeile("Verfahrensgebühr", New TextBox)
    Friend txtSeiten As TextBox = Zeile("Weitere Schreibauslagen", New TextBox)
    Friend txtPorto As TextBox = Zeile("Weitere Portokosten", New TextBox)
    Friend txtDolmetscher As TextBox = Zeile("Dolmetscherkosten", New TextBox)
    Friend txtTelefonFahrt As TextBox = Zeile("Telefon- und Fahrtkosten", New TextBox)
    Friend txtSonstiges As TextBox = Zeile("Sonstige Kosten", New TextBox)
    Friend comboBausteine As ComboBox = Auswahlfeld("Textbaustein")
    Friend WithEvents buttonEinfuegen As Button = Zeile("", New Button With {.Text = "Einfügen", .Height = 27})
    ' Das Bemerkungsfeld, das zuletzt den Fokus hatte; dorthin wird ein Textbaustein eingefügt.
    Private Ziel As TextBox = txtGebuehr

    Public Sub New()
        Text = "Bemerkungen zu den Rechnungs-Positionen"
        For Each Feld In {txtGebuehr, txtSeiten, txtPorto, txtDolmetscher, txtTelefonFahrt, txtSonstiges}
            AddHandler Feld.Enter, Sub(sender As Object, e As EventArgs) Ziel = sender
        Next
        FuelleBausteine()
    End Sub

    ''' <summary>
    ''' Bietet die Textbausteine an; der zuletzt eingefügte (TempBemerkungen) bleibt gewählt.
    ''' </summary>
    Public Sub FuelleBausteine()
        comboBausteine.Items.Clear()
        For Each Baustein In Textbausteine.Baustein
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

    Private Sub buttonEinfuegen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonEinfuegen.Click
        If comboBausteine.SelectedIndex < 0 Then Exit Sub
        TempBemerkungen = comboBausteine.Text
        Ziel.SelectedText = TempBemerkungen
    End Sub

End Class
