''' <summary>
''' Druckdialoge für die Vorschuss-Forderung und die Kostenrechnung.
''' </summary>
Public Class RechnungsDruckTests

    <Fact>
    Public Sub VorschussForderungMitStandardvorschussWirdEingetragen()
        DruckTests.LadeBeispiel()
        ' The setting is stored as text with a German decimal comma, and 65,5 must come back as
        ' 65.5 in the recorded amount.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "StandardVorschuss", "65,5")
        Assert.Equal(1, DruckTests.Drucke(DruckTests.Fenster.DruckForderung))
        With CuFASVerfahren.Formulardruck.VorschussForderung.Single()
            Assert.Equal("p1", .AdressatID)
            Assert.Equal(65.5D, .Betrag)
            Assert.Equal(1, .Seiten)
        End With
        ' Puts the default back so later tests see the usual advance.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "StandardVorschuss", StandardVorschuss)
    End Sub

    <Fact>
    Public Sub KostenrechnungSetztDasDatumDerRechnung()
        DruckTests.LadeBeispiel()
        ' r0 is the sample's main invoice and is read back at the end to see which dates were set.
        Dim r0 As CuFASDokumentVerfahrenFinanzenRechnung = CuFASVerfahren.Verfahren.Finanzen.Rechnung(0)
        ' r1 is an additional invoice for p2 with an old date, so any change to its dates is
        ' visible.
        Dim r1 As New CuFASDokumentVerfahrenFinanzenRechnung With {.IDRechnung = "r1", .SchuldnerID = "p2", .Datum = New Date(2020, 1, 1)}
        r1.Porto.Value = 3
        CuFASVerfahren.Verfahren.Finanzen.Rechnung.Add(r1)
        CuFASVerfahren.Verfahren.Finanzen.Zahlung.Add(New CuFASDokumentVerfahrenFinanzenZahlung With {.ZahlerID = "p2", .EmpfaengerID = "p0", .RechnungID = "r1", .Value = 1})

        ' Die Abschrift der zusätzlichen Rechnung für die Gemeinde geht an ihren Schuldner.
        Dim Dialog As CuFAS2.DruckRechnung = DruckTests.Fenster.DruckRechnung
        Dialog.Show()
        ' Index 1 selects r1, and the recipient list follows it by switching to r1's debtor at
        ' index 1.
        Dialog.comboKostenrechnung.SelectedIndex = 1
        Assert.Equal(1, Dialog.comboEmpfaenger.SelectedIndex)
        ' Type index 2 is the copy for the municipality, as the recorded »AbschriftGemeinde«
        ' shows.
        Dialog.comboTyp.SelectedIndex = 2
        Assert.Equal(1, DruckTests.Drucke(Dialog))
        ' Vorgewählt: die Urschrift der Haupt-Kostenrechnung
        Assert.Equal(1, DruckTests.Drucke(DruckTests.Fenster.DruckRechnung))

        ' Records are added in the order the prints were made.
        Assert.Equal({"r1 AbschriftGemeinde", "r0 Urschrift"}, CuFASVerfahren.Formulardruck.Kostenrechnung.Select(Function(d) d.RechnungID & " " & d.RechnungTyp.ToString()))
        ' The municipality copy stamps today into DatumAnGemeinde and leaves the invoice date of 1
        ' January 2020 unchanged.
        Assert.Equal({Date.Today, New Date(2020, 1, 1)}, {r1.DatumAnGemeinde, r1.Datum})
        ' The original does the reverse: Datum becomes today and DatumAnGemeinde stays at
        ' Date.MinValue.
        Assert.Equal({Date.MinValue, Date.Today}, {r0.DatumAnGemeinde, r0.Datum})
    End Sub

    <Fact>
    Public Sub OhneBankverbindungStoppenBeideDrucke()
        DruckTests.LadeBeispiel()
        ' Both forms ask for payment, so both need the IBAN.
        CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.IBAN = ""
        For Each Dialog As CuFAS2.DruckDialog In {DruckTests.Fenster.DruckForderung, DruckTests.Fenster.DruckRechnung}
            Dim Meldung As String = ""
            ' Das Infofenster schließt mit »Angaben jetzt ergänzen«.
            Assert.Equal(0, DruckTests.Drucke(Dialog, Sub(Info) Meldung = CType(Info, CuFAS2.Infofenster).txtMeldung.Text))
            Assert.Contains("»IBAN«", Meldung)
        Next
        Assert.Empty(CuFASVerfahren.Formulardruck.VorschussForderung)
        Assert.Empty(CuFASVerfahren.Formulardruck.Kostenrechnung)
    End Sub

End Class
