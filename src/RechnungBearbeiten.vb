''' <summary>
''' Dialog der Seite »Finanzen« für eine zusätzliche Kostenrechnung.
''' </summary>
Public Class RechnungBearbeiten

    ''' <summary>
    ''' Zeigt die Rechnung; nur mit »OK« werden die Eingaben in sie übernommen.
    ''' </summary>
    Public Function Bearbeite(ByVal Rechnung As CuFASDokumentVerfahrenFinanzenRechnung) As Boolean
        FuellePersonenAuswahl(comboSchuldner, False, Rechnung.SchuldnerID)
        dateDatum.Value = Rechnung.Datum
        txtSeiten.Text = Rechnung.Seiten.Value
        txtPorto.Text = FormatiereBetrag(Rechnung.Porto.Value)
        txtTelefonFahrt.Text = FormatiereBetrag(Rechnung.TelefonFahrt.Value)
        txtSonstiges.Text = FormatiereBetrag(Rechnung.Sonstiges.Value)
        If ShowDialog() <> DialogResult.OK Then Return False

        Rechnung.Datum = dateDatum.Value.Date
        Rechnung.SchuldnerID = GewaehlteID(comboSchuldner)
        Rechnung.Seiten.Value = GibNummer(txtSeiten.Text, True)
        Rechnung.Porto.Value = WandleBetragZurueck(txtPorto.Text)
        Rechnung.TelefonFahrt.Value = WandleBetragZurueck(txtTelefonFahrt.Text)
        Rechnung.Sonstiges.Value = WandleBetragZurueck(txtSonstiges.Text)
        Return True
    End Function

    ''' <summary>
    ''' Die Beträge nehmen nur Ziffern und ein Komma an, die Seitenzahl nur Ziffern.
    ''' </summary>
    Private Sub Betrag_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtSeiten.KeyPress, _
        txtPorto.KeyPress, txtTelefonFahrt.KeyPress, txtSonstiges.KeyPress
        e.Handled = Not NurNummern(Asc(e.KeyChar), sender IsNot txtSeiten)
    End Sub

End Class
