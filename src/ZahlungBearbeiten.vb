''' <summary>
''' Dialog der Seite »Finanzen« für eine Zahlung.
''' </summary>
Public Class ZahlungBearbeiten

    ''' <summary>
    ''' Zeigt die Zahlung; nur mit »OK« werden die Eingaben in sie übernommen.
    ''' </summary>
    Public Function Bearbeite(ByVal Zahlung As CuFASDokumentVerfahrenFinanzenZahlung) As Boolean
        Dim IDs As New List(Of String)
        Dim Texte As New List(Of String)

        ' Bezahlt wird die Haupt-Kostenrechnung, eine zusätzliche Kostenrechnung oder ein Ordnungsgeld.
        IDs.Add("r0")
        Texte.Add("Haupt-Kostenrechnung")
        For Each Rechnung As CuFASDokumentVerfahrenFinanzenRechnung In CuFASVerfahren.Verfahren.Finanzen.Rechnung
            If Rechnung.IDRechnung <> "r0" Then
                IDs.Add(Rechnung.IDRechnung)
                Texte.Add("Kostenrechnung vom " & Format(Rechnung.Datum, "dd.MM.yyyy"))
            End If
        Next
        For Each Ordnungsgeld As CuFASDokumentVerfahrenFinanzenOrdnungsgeld In CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld
            IDs.Add(Ordnungsgeld.IDOrdnungsgeld)
            Texte.Add("Ordnungsgeld vom " & Format(Ordnungsgeld.Datum, "dd.MM.yyyy"))
        Next
        FuelleAuswahl(comboRechnung, IDs, Texte, Zahlung.RechnungID)
        FuellePersonenAuswahl(comboZahler, True, Zahlung.ZahlerID)
        FuellePersonenAuswahl(comboEmpfaenger, True, Zahlung.EmpfaengerID)
        dateDatum.Value = Zahlung.Datum
        comboTyp.SelectedIndex = Zahlung.ZahlungTyp
        txtKassenbuch.Text = Zahlung.KassenbuchNr
        txtBetrag.Text = FormatiereBetrag(Zahlung.Value)
        If ShowDialog() <> DialogResult.OK Then Return False

        Zahlung.Datum = dateDatum.Value.Date
        Zahlung.ZahlerID = GewaehlteID(comboZahler)
        Zahlung.EmpfaengerID = GewaehlteID(comboEmpfaenger)
        Zahlung.ZahlungTyp = comboTyp.SelectedIndex
        Zahlung.RechnungID = GewaehlteID(comboRechnung)
        Zahlung.KassenbuchNr = txtKassenbuch.Text
        Zahlung.Value = WandleBetragZurueck(txtBetrag.Text)
        Return True
    End Function

    ''' <summary>
    ''' Der Betrag nimmt nur Ziffern und ein Komma an.
    ''' </summary>
    Private Sub txtBetrag_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtBetrag.KeyPress
        e.Handled = Not NurNummern(Asc(e.KeyChar))
    End Sub

End Class
