''' <summary>
''' Die Druckdialoge zur Verhandlung: Protokoll, Erfolglosigkeits-/Sühnebescheinigung und
''' Terminverlegung.
''' </summary>
Public Class VerhandlungsDruckTests

    <Fact>
    Public Sub ProtokollAlsAusfertigungLaeuftUeberSeitenUndWirdEingetragen()
        DruckTests.LadeBeispiel()
        With CuFASVerfahren.Verfahren
            ' The protocol page number is stored as text.
            .Protokollseite = "7"
            ' Two hundred copies of the sentence make the text long enough to run onto at least
            ' two pages.
            .Protokoll.Text = String.Join(" ", Enumerable.Repeat("Die Parteien erörtern die Höhe der Hecke.", 200))
            .Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Vergleich
        End With
        Dim Dialog As CuFAS2.DruckProtokoll = DruckTests.Fenster.DruckProtokoll
        Dialog.Show()
        ' The recipient list stays disabled until a type that needs a recipient is chosen.
        Assert.False(Dialog.comboEmpfaenger.Enabled)
        ' Type index 2 is the engrossed copy, and recipient index 1 is p2.
        Dialog.comboTyp.SelectedIndex = 2
        Dialog.comboEmpfaenger.SelectedIndex = 1
        Dim Seiten As Integer = DruckTests.Drucke(Dialog)
        Assert.True(Seiten >= 2)
        With CuFASVerfahren.Formulardruck.Protokoll.Single()
            Assert.Equal(CuFASDokumentFormulardruckProtokollTyp.Ausfertigung, .ProtokollTyp)
            Assert.Equal("p2", .AbschriftEmpfaengerID)
            ' The record stores the number of pages actually printed.
            Assert.Equal(Seiten, .Seiten)
            Assert.Null(.inKostenrechnungID)
        End With
    End Sub

    <Fact>
    Public Sub BescheinigungGehtAnDieGewaehltePartei()
        DruckTests.LadeBeispiel()
        ' The Erfolglos result makes the dialog a certificate of failure, as its title shows, and
        ' the end date supplies the »Verfahren beendet« detail it needs.
        CuFASVerfahren.Verfahren.Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Erfolglos
        CuFASVerfahren.Verfahren.DatumVerfahrensende = New Date(2026, 12, 18)
        Dim Dialog As CuFAS2.DruckErfolglos = DruckTests.Fenster.DruckErfolglos
        Dialog.Show()
        Assert.Equal("Druck Formular »Erfolglosigkeitsbescheinigung«", Dialog.Text)
        Dialog.comboEmpfaenger.SelectedIndex = 1
        Assert.Equal(1, DruckTests.Drucke(Dialog))
        Assert.Equal("p2", CuFASVerfahren.Formulardruck.ErfolglosSuehne.Single().EmpfaengerID)
    End Sub

    <Fact>
    Public Sub VerlegungNenntDenTerminOhneB()
        DruckTests.LadeBeispiel()
        ' Only t0 gets a new date; t1 has no moved date and must not be offered.
        CuFASVerfahren.Verfahren.Termine(0).VerschobenerTermin.DatumUhrzeit = New Date(2027, 1, 8, 10, 0, 0)
        CuFASVerfahren.Verfahren.Termine.Add(New CuFASDokumentVerfahrenTermine With {.IDTermin = "t1", .DatumUhrzeit = New Date(2027, 2, 1, 10, 0, 0)})
        Dim Dialog As CuFAS2.DruckVerlegung = DruckTests.Fenster.DruckVerlegung
        Dialog.Show()
        ' The single entry pairs the original date of t0 with its new date, both in dd.MM.yyyy
        ' format.
        Assert.Equal({"18.12.2026 verlegt auf 08.01.2027"}, Dialog.comboTermin.Items.Cast(Of String)())
        Dialog.comboAdressat.SelectedIndex = 1
        Assert.Equal(1, DruckTests.Drucke(Dialog))
        With CuFASVerfahren.Formulardruck.Terminverlegung.Single()
            Assert.Equal("t0", .TerminID)
            Assert.Equal("p2", .AdressatID)
        End With
    End Sub

    ''' <summary>
    ''' Je Dialog die Angabe, die im Beispielverfahren fehlt; »Angaben jetzt ergänzen« druckt nichts.
    ''' </summary>
    <Fact>
    Public Sub FehlendeAngabenStoppenDenDruck()
        DruckTests.LadeBeispiel()
        ' The moved appointment gets a place name but no street or house number, so the address
        ' check of the postponement dialog fails.
        With CuFASVerfahren.Verfahren.Termine(0).VerschobenerTermin
            .DatumUhrzeit = New Date(2027, 1, 8, 10, 0, 0)
            .Adresse.Name = "Bürgerhaus"
        End With
        ' Each dialog is paired with the text fragments that must appear in its message.
        Dim Faelle As New Dictionary(Of CuFAS2.DruckDialog, String()) From {
            {DruckTests.Fenster.DruckProtokoll, {"»lfd. Protokollseite«", "(Protokolltext)"}},
            {DruckTests.Fenster.DruckErfolglos, {"»Verfahren beendet«"}},
            {DruckTests.Fenster.DruckVerlegung, {"(verschoben), alternativer Verhandlungsort: Straße, Hausnummer«"}}}
        For Each Fall In Faelle
            Dim Meldung As String = ""
            Assert.Equal(0, DruckTests.Drucke(Fall.Key, Sub(Info) Meldung = CType(Info, CuFAS2.Infofenster).txtMeldung.Text))
            For Each Angabe As String In Fall.Value
                Assert.Contains(Angabe, Meldung)
            Next
        Next
        ' None of the three dialogs may leave a print record after being stopped.
        Assert.Empty(CuFASVerfahren.Formulardruck.Protokoll)
        Assert.Empty(CuFASVerfahren.Formulardruck.ErfolglosSuehne)
        Assert.Empty(CuFASVerfahren.Formulardruck.Terminverlegung)
    End Sub

End Class
