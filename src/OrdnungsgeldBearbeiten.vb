''' <summary>
''' Dialog der Seite »Finanzen« für ein Ordnungsgeld.
''' </summary>
Public Class OrdnungsgeldBearbeiten
    Inherits KostenDialog

    Friend dateDatum As DateTimePicker = Zeile("Datum", New DateTimePicker With {.Format = DateTimePickerFormat.Short})
    Friend comboSchuldner As ComboBox = Auswahlfeld("Schuldner")
    Friend comboTermin As ComboBox = Auswahlfeld("Verhandlungstermin")
    Friend comboGrund As ComboBox = Auswahlfeld("Grund", "Nicht erschienen", "Vorzeitig verlassen")
    Friend checkAufgehoben As CheckBox = Zeile("Aufgehoben", New CheckBox)
    Friend txtBetrag As TextBox = Betragsfeld("Betrag (EUR)")

    ''' <summary>
    ''' Zeigt das Ordnungsgeld; nur mit »OK« werden die Eingaben in es übernommen.
    ''' </summary>
    Public Function Bearbeite(ByVal Ordnungsgeld As CuFASDokumentVerfahrenFinanzenOrdnungsgeld) As Boolean
        FuellePersonen(comboSchuldner, False, Ordnungsgeld.SchuldnerID)
        FuelleAuswahl(comboTermin, CuFASVerfahren.Verfahren.Termine.ConvertAll(Function(t) t.IDTermin), _
                      CuFASVerfahren.Verfahren.Termine.ConvertAll(Function(t) Format(t.DatumUhrzeit, "dd.MM.yyyy, HH:mm") & " Uhr"), Ordnungsgeld.TerminID)
        dateDatum.Value = Ordnungsgeld.Datum
        comboGrund.SelectedIndex = Ordnungsgeld.Grund
        checkAufgehoben.Checked = Ordnungsgeld.Aufgehoben
        txtBetrag.Text = FormatiereBetrag(Ordnungsgeld.Value)
        Text = "Ordnungsgeld"
        If ShowDialog() <> DialogResult.OK Then Return False

        Ordnungsgeld.Datum = dateDatum.Value.Date
        Ordnungsgeld.SchuldnerID = GewaehlteID(comboSchuldner)
        Ordnungsgeld.TerminID = GewaehlteID(comboTermin)
        Ordnungsgeld.Grund = comboGrund.SelectedIndex
        Ordnungsgeld.Aufgehoben = checkAufgehoben.Checked
        Ordnungsgeld.Value = WandleBetragZurueck(txtBetrag.Text)
        Return True
    End Function

End Class
