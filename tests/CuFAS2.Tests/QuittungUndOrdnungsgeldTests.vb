''' <summary>
''' Druckdialoge für Quittung, Ordnungsgeldbescheid und die Vordrucke von Protokoll- und
''' Kassenbuch.
''' </summary>
Public Class QuittungUndOrdnungsgeldTests

    ''' <summary>
    ''' Das Beispielverfahren mit Zahlungen der Schiedsperson und des Antragstellers und einem
    ''' aufgehobenen und einem gültigen Ordnungsgeld gegen die Antragsgegnerin.
    ''' </summary>
    Private Shared Sub LadeFinanzen()
        ' The sample provides persons p0, p1 and p2, invoice r0 and appointment t0, which the
        ' records below refer to.
        DruckTests.LadeBeispiel()
        With CuFASVerfahren.Verfahren.Finanzen
            ' VB date literals are month/day/year, so z0 is dated 5 November and the later z2 of
            ' 19 December is the newest payment from p1 to p0.
            .Zahlung.Add(New CuFASDokumentVerfahrenFinanzenZahlung With {.IDZahlung = "z0", .ZahlerID = "p1", .EmpfaengerID = "p0", .RechnungID = "r0", .Datum = #11/5/2026#, .Value = 50})
            ' z1 runs the other way, from p0 to p1, and has no invoice.
            .Zahlung.Add(New CuFASDokumentVerfahrenFinanzenZahlung With {.IDZahlung = "z1", .ZahlerID = "p0", .EmpfaengerID = "p1", .Datum = #12/20/2026#, .Value = 10})
            .Zahlung.Add(New CuFASDokumentVerfahrenFinanzenZahlung With {.IDZahlung = "z2", .ZahlerID = "p1", .EmpfaengerID = "p0", .RechnungID = "r0", .Datum = #12/19/2026#, .Value = 20,
                                                                          .ZahlungTyp = CuFASDokumentVerfahrenFinanzenZahlungZahlungTyp.Zahlung})
            ' The fines take IDs from the same r series as invoices, next to the sample's r0; r1
            ' is cancelled and r2 is valid, so a dialog has to skip r1.
            .Ordnungsgeld.Add(New CuFASDokumentVerfahrenFinanzenOrdnungsgeld With {.IDOrdnungsgeld = "r1", .SchuldnerID = "p2", .TerminID = "t0", .Datum = #12/18/2026#, .Value = 40, .Aufgehoben = True})
            .Ordnungsgeld.Add(New CuFASDokumentVerfahrenFinanzenOrdnungsgeld With {.IDOrdnungsgeld = "r2", .SchuldnerID = "p2", .TerminID = "t0", .Datum = #12/18/2026#, .Value = 60})
        End With
    End Sub

    <Fact>
    Public Sub QuittungGiltDerGewaehltenEinzahlung()
        LadeFinanzen()
        Dim Dialog As CuFAS2.DruckQuittung = DruckTests.Fenster.DruckQuittung
        ' Drucke returns the number of pages printed; exactly one page is expected here.
        Assert.Equal(1, DruckTests.Drucke(Dialog))
        ' Die Zahlung der Schiedsperson fehlt in der Auswahl; gewählt ist die letzte Einzahlung.
        With CuFASVerfahren.Formulardruck.Quittung.Single()
            ' z2 is chosen over z0 because it is the later payment from p1 to p0.
            Assert.Equal("z2", .ZahlungID)
            Assert.Equal(1, .Seiten)
            ' A receipt is flagged for the cost invoice, while the fine notice below is not.
            Assert.True(.inKostenrechnung)
        End With
    End Sub

    <Fact>
    Public Sub BescheidGiltDemNichtAufgehobenenOrdnungsgeld()
        LadeFinanzen()
        Assert.Equal(1, DruckTests.Drucke(DruckTests.Fenster.DruckOrdnungsgeld))
        With CuFASVerfahren.Formulardruck.BescheidOrdnungsgeld.Single()
            ' r1 is cancelled, so only r2 is offered and printed.
            Assert.Equal("r2", .RechnungID)
            Assert.Equal(CuFASDokumentFormulardruckBescheidOrdnungsgeldBescheidTyp.Urschrift, .BescheidTyp)
            Assert.Equal(1, .Seiten)
            Assert.False(.inKostenrechnung)
        End With
    End Sub

    <Fact>
    Public Sub BuchseiteWirdQuerGedrucktUndNichtEingetragen()
        LadeFinanzen()
        Dim Dialog As CuFAS2.DruckBuch = DruckTests.Fenster.DruckBuch
        ' Choosing the cash book makes this dialog print a blank form for the cash book and not
        ' for the protocol book.
        Dialog.radioKassenbuch.Checked = True
        Dim Seite As Drawing.Printing.PrintPageEventArgs = Nothing
        ' The handler keeps the arguments of the last PrintPage event so the page setup can be
        ' checked after printing.
        AddHandler Dialog.Druckjob.PrintPage, Sub(s, e) Seite = e
        Assert.Equal(1, DruckTests.Drucke(Dialog))
        ' Querformat für den Drucker und für die Seite der Vorschau unter Mono
        Assert.True(Seite.PageSettings.Landscape)
        ' Width above height checks the actual page bounds and not only the Landscape flag.
        Assert.True(Seite.PageBounds.Width > Seite.PageBounds.Height)
        ' Reflection adds up the Count of every property of Formulardruck, so a book page must
        ' leave no print record of any kind; this only works while every property there is a
        ' collection, because any other type would fail the ICollection cast.
        Assert.Equal(0, CuFASVerfahren.Formulardruck.GetType().GetProperties().Sum(Function(p) CType(p.GetValue(CuFASVerfahren.Formulardruck), ICollection).Count))
    End Sub

    <Fact>
    Public Sub FehlendeAngabenStoppenJedenDruck()
        ' Three required details are blanked, each affecting a different set of dialogs.
        LadeFinanzen()
        CuFASVerfahren.Amtsdaten.Schiedsperson.Name = ""
        CuFASVerfahren.Amtsdaten.Gericht.Name = ""
        CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.IBAN = ""
        Dim Meldungen As New List(Of String)
        ' The callback receives each info window; it reads the message before the window is closed
        ' with »Angaben jetzt ergänzen«, so nothing is printed.
        For Each Dialog As CuFAS2.DruckDialog In {DruckTests.Fenster.DruckQuittung, DruckTests.Fenster.DruckOrdnungsgeld, DruckTests.Fenster.DruckBuch}
            ' Das Infofenster schließt mit »Angaben jetzt ergänzen«.
            Assert.Equal(0, DruckTests.Drucke(Dialog, Sub(Info) Meldungen.Add(CType(Info, CuFAS2.Infofenster).txtMeldung.Text)))
        Next
        ' All three dialogs require the arbitrator's name.
        Assert.All(Meldungen, Sub(m) Assert.Contains("»Schiedsperson: Name«", m))
        ' Index 1 is the fine notice because the messages are collected in the order of the array
        ' above, one per dialog; its message also lists the court and the IBAN.
        Assert.Contains("»Zuständiges Amtsgericht: Name«", Meldungen(1))
        Assert.Contains("»IBAN«", Meldungen(1))
        Assert.Empty(CuFASVerfahren.Formulardruck.Quittung)
        Assert.Empty(CuFASVerfahren.Formulardruck.BescheidOrdnungsgeld)
    End Sub

End Class
