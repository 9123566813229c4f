''' <summary>
''' Dialog der Seite »Finanzen« für eine zusätzliche Kostenrechnung.
''' </summary>
Public Class RechnungBearbeiten
    Inherits KostenDialog

    Friend dateDatum As DateTimePicker = Zeile("Datum", New DateTimePicker With {.Format = DateTimePickerFormat.Short})
    Friend comboSchuldner As ComboBox = Auswahlfeld("Schuldner")
    Friend txtSeiten As TextBox = Zeile("Schreibauslagen (Seiten)", New TextBox With {.MaxLength = 4, .TextAlign = HorizontalAlignment.Right})
    Friend txtPorto As TextBox = Betragsfeld("Portokosten (EUR)")
    Friend txtTelefonFahrt As TextBox = Betragsfeld("Telefon/Fahrt (EUR)")
    Friend txtSonstiges As TextBox = Betragsfeld("Sonstige Kosten (EUR)")

    Public Sub New()
        AddHandler txtSeiten.KeyPress, Sub(sender As Object, e As KeyPressEventArgs) e.Handled = Not NurNummern(Asc(e.KeyChar), False)
    End Sub

    ''' <summary>
    ''' Zeigt die Rechnung; nur mit »OK« werden die Eingaben in sie übernommen.
    ''' </summary>
    Public Function Bearbeite(ByVal Rechnung As CuFASDokumentVerfahrenFinanzenRechnung) As Boolean
        FuellePersonen(comboSchuldner, False, Rechnung.SchuldnerID)
        dateDatum.Value = Rechnung.Datum
        txtSeiten.Text = Rechnung.Seiten.Value
        txtPorto.Text = FormatiereBetrag(Rechnung.Porto.Value)
        txtTelefonFahrt.Text = FormatiereBetrag(Rechnung.TelefonFahrt.Value)
        txtSonstiges.Text = FormatiereBetrag(Rechnung.Sonstiges.Value)
        Text = "Zusätzliche Kostenrechnung"
        If ShowDialog() <> DialogResult.OK Then Return False

        Rechnung.Datum = dateDatum.Value.Date
        Rechnung.SchuldnerID = GewaehlteID(comboSchuldner)
        Rechnung.Seiten.Value = GibNummer(txtSeiten.Text, True)
        Rechnung.Porto.Value = WandleBetragZurueck(txtPorto.Text)
        Rechnung.TelefonFahrt.Value = WandleBetragZurueck(txtTelefonFahrt.Text)
        Rechnung.Sonstiges.Value = WandleBetragZurueck(txtSonstiges.Text)
        Return True
    End Function

End Class
