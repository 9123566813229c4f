''' <summary>
''' Dialog der Seite »Finanzen« für eine Zahlung.
''' </summary>
Public Class ZahlungBearbeiten
    Inherits KostenDialog

    Friend dateDatum As DateTimePicker = Zeile("Datum", New DateTimePicker With {.Format = DateTimePickerFormat.Short})
    Friend comboZahler As ComboBox = Auswahlfeld("Zahler")
    Friend comboEmpfaenger As ComboBox = Auswahlfeld("Empfänger")
    Friend comboTyp As ComboBox = Auswahlfeld("Art der Zahlung", "Vorschuss", "Nach-/Rückzahlung")
    Friend comboRechnung As ComboBox = Auswahlfeld("Bezahlt wird")
    Friend txtKassenbuch As TextBox = Zeile("Kassenbuch-Nummer", New TextBox)
    Friend txtBetrag As TextBox = Betragsfeld("Betrag (EUR)")

    ''' <summary>
    ''' Zeigt die Zahlung; nur mit »OK« werden die Eingaben in sie übernommen.
    ''' </summary>
    Public Function Bearbeite(ByVal Zahlung As CuFASDokumentVerfahrenFinanzenZahlung) As Boolean
        Dim IDs As New List(Of String) From {"r0"}
        Dim Texte As New List(Of String) From {"Haupt-Kostenrechnung"}
        For Each Rechnung In CuFASVerfahren.Verfahren.Finanzen.Rechnung.FindAll(Function(r) r.IDRechnung <> "r0")
            IDs.Add(Rechnung.IDRechnung)
            Texte.Add("Kostenrechnung vom " & Format(Rechnung.Datum, "dd.MM.yyyy"))
        Next
        For Each Ordnungsgeld In CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld
            IDs.Add(Ordnungsgeld.IDOrdnungsgeld)
            Texte.Add("Ordnungsgeld vom " & Format(Ordnungsgeld.Datum, "dd.MM.yyyy"))
        Next
        FuelleAuswahl(comboRechnung, IDs, Texte, Zahlung.RechnungID)
        FuellePersonen(comboZahler, True, Zahlung.ZahlerID)
        FuellePersonen(comboEmpfaenger, True, Zahlung.EmpfaengerID)
        dateDatum.Value = Zahlung.Datum
        comboTyp.SelectedIndex = Zahlung.ZahlungTyp
        txtKassenbuch.Text = Zahlung.KassenbuchNr
        txtBetrag.Text = FormatiereBetrag(Zahlung.Value)
        Text = "Zahlung"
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

End Class
