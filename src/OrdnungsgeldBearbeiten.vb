''' <summary>
''' Dialog der Seite »Finanzen« für ein Ordnungsgeld.
''' </summary>
Public Class OrdnungsgeldBearbeiten

    ''' <summary>
    ''' Zeigt das Ordnungsgeld; nur mit »OK« werden die Eingaben in es übernommen.
    ''' </summary>
    Public Function Bearbeite(ByVal Ordnungsgeld As CuFASDokumentVerfahrenFinanzenOrdnungsgeld) As Boolean
        Dim IDs As New List(Of String)
        Dim Texte As New List(Of String)

        For Each Termin As CuFASDokumentVerfahrenTermine In CuFASVerfahren.Verfahren.Termine
            IDs.Add(Termin.IDTermin)
            Texte.Add(Format(Termin.DatumUhrzeit, "dd.MM.yyyy, HH:mm") & " Uhr")
        Next
        FuellePersonenAuswahl(comboSchuldner, False, Ordnungsgeld.SchuldnerID)
        FuelleAuswahl(comboTermin, IDs, Texte, Ordnungsgeld.TerminID)
        dateDatum.Value = Ordnungsgeld.Datum
        comboGrund.SelectedIndex = Ordnungsgeld.Grund
        checkAufgehoben.Checked = Ordnungsgeld.Aufgehoben
        txtBetrag.Text = FormatiereBetrag(Ordnungsgeld.Value)
        If ShowDialog() <> DialogResult.OK Then Return False

        Ordnungsgeld.Datum = dateDatum.Value.Date
        Ordnungsgeld.SchuldnerID = GewaehlteID(comboSchuldner)
        Ordnungsgeld.TerminID = GewaehlteID(comboTermin)
        Ordnungsgeld.Grund = comboGrund.SelectedIndex
        Ordnungsgeld.Aufgehoben = checkAufgehoben.Checked
        Ordnungsgeld.Value = WandleBetragZurueck(txtBetrag.Text)
        Return True
    End Function

    ''' <summary>
    ''' Der Betrag nimmt nur Ziffern und ein Komma an.
    ''' </summary>
    Private Sub txtBetrag_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtBetrag.KeyPress
        e.Handled = Not NurNummern(Asc(e.KeyChar))
    End Sub

End Class
