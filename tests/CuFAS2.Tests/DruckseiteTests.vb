''' <summary>
''' Die Seite »Formulardruck«: Ladung, die Liste der bisherigen Drucke mit »Anzeigen / Löschen«
''' und die Prüfungen vor dem Öffnen eines Druckdialogs.
''' </summary>
Public Class DruckseiteTests
    Implements IDisposable

    ''' <summary>
    ''' Wie in KostenTests: das Hauptfenster wird wieder verborgen, wie es die Starttests erwarten.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        DruckTests.Fenster.Hauptfenster.Hide()
    End Sub

    ''' <summary>
    ''' Zeigt das Hauptfenster mit der Seite »Formulardruck« des aktuellen Verfahrens.
    ''' </summary>
    Private Shared Function Druckseite() As CuFAS2.Seite8
        ' Showing the window, selecting the Formulardruck tab and rebuilding the pages makes
        ' Seite8 list the prints of the current Verfahren.
        Dim Fenster As CuFAS2.Hauptfenster = DruckTests.Fenster.Hauptfenster
        Fenster.Show()
        Fenster.tabHaupt.SelectedTab = Fenster.tabSeite8
        Fenster.AktualisiereSeiten()
        Return Fenster.HauptSeite8
    End Function

    <Fact>
    Public Sub LadungMitAnhaengenWirdGedrucktUndErscheintInListeUndKosten()
        DruckTests.LadeBeispiel()
        Dim Dialog As CuFAS2.DruckLadung = DruckTests.Fenster.DruckLadung
        Dim Controller As New DruckTests.Papier
        Dialog.Show()
        ' Lets pending messages run once before the checkboxes are set, as Drucke does.
        Application.DoEvents()
        Dialog.checkAbschrift.Checked = True
        ' With both attachment options on, the recorded entry must report the PZU note, the Antrag
        ' copy and the data-protection sheet.
        Dialog.checkVermerkPZU.Checked = True
        Dialog.Druckjob.PrintController = Controller
        Dialog.buttonDrucken.PerformClick()
        Assert.True(Dialog.IsDisposed)
        ' Brief, Abschrift des Antrags und Datenschutz-Informationsblatt
        Assert.Equal(3, Controller.GetPreviewPageInfo().Length)
        With CuFASVerfahren.Formulardruck.Ladung.Single()
            Assert.Equal(3, .Seiten)
            Assert.Equal("p1", .AdressatID)
            Assert.Equal("t0", .TerminID)
            Assert.True(.mitPZUVermerk And .mitAbschriftAntrag And .mitDatenschutzInfo)
            Assert.False(.Benachrichtigung)
        End With
        With DruckTests.Fenster.Hauptfenster.HauptSeite8
            ' The print list shows the new entry, dated today, as its current text, and the
            ' display button is enabled.
            Assert.Equal(Format(Date.Now, "dd.MM.yyyy") & " | Ladung", .comboDrucke.Text)
            Assert.True(.buttonDruckAnzeigen.Enabled)
        End With
        ' Die Kosten der Seiten stehen sofort auf der Seite »Finanzen«.
        Assert.Equal({"3", "1,50"}, {DruckTests.Fenster.Hauptfenster.HauptSeite7.txtKostenFormulareSeiten.Text, DruckTests.Fenster.Hauptfenster.HauptSeite7.txtKostenFormulare.Text})
    End Sub

    ''' <summary>
    ''' Zweiter Termin im Strafverfahren mit einem Online-Hinweis über mehr als eine Seite: jede
    ''' Folgeseite setzt nach dem Terminkasten fort, statt den Brief von dort neu zu beginnen.
    ''' </summary>
    <Fact>
    Public Sub ZweiterStrafterminLaeuftUeberSeitenOhneWiederholung()
        DruckTests.LadeBeispiel()
        ' Strafrecht plus a second, hybrid appointment t1 marked WiederaufnahmeZweiterTermin, with
        ' 80 repetitions of an online hint, long enough to push the letter past one page.
        CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht
        CuFASVerfahren.Verfahren.Termine.Add(New CuFASDokumentVerfahrenTermine With {.IDTermin = "t1", .DatumUhrzeit = New Date(2027, 1, 20, 17, 0, 0), .Hybrid = True,
                                             .WiederaufnahmeZweiterTermin = True, .HinweisOnline = String.Join(" ", Enumerable.Repeat("Bitte halten Sie Kamera und Mikrofon bereit.", 80))})
        DruckTests.Fenster.Hauptfenster.AktualisiereSeiten()
        Dim Dialog As CuFAS2.DruckLadung = DruckTests.Fenster.DruckLadung
        Dim Seiten As Integer = 0
        ' Höchstens zehn Seiten, damit ein Fehler den Druck nicht endlos fortsetzt.
        AddHandler Dialog.Druckjob.PrintPage, Sub(s, e)
                                                  ' The counter sees every page the job prints,
                                                  ' including the info sheet.
                                                  Seiten += 1
                                                  If Seiten = 10 Then e.HasMorePages = False
                                              End Sub
        Dialog.Show()
        Application.DoEvents()
        ' The dialog must show its line for the second appointment before printing.
        Assert.True(Dialog.lblTermine1b.Visible)
        Dialog.Druckjob.PrintController = New DruckTests.Papier
        Dialog.buttonDrucken.PerformClick()
        ' Zwei Briefseiten und das Datenschutz-Informationsblatt
        Assert.Equal(3, Seiten)
    End Sub

    ''' <summary>
    ''' Zwei Bevollmächtigte für je eine Hauptperson der Antragspartei: die vertretene Person ohne
    ''' gesetzlichen Vertreter erhält auch dann eine Nachricht, wenn der andere Bevollmächtigte
    ''' vorher an der Reihe war.
    ''' </summary>
    <Fact>
    Public Sub JedeVonEinemBevollmaechtigtenVertretenePersonErhaeltNachricht()
        DruckTests.LadeBeispiel()
        ' p3 is a second main person; p4 is a legal representative and p5 an authorised
        ' representative of p1; p6 represents p3.
        CuFASVerfahren.Verfahren.Antragspartei.AddRange({
            New CuFASDokumentVerfahrenPerson With {.IDPerson = "p3", .Vorname = "Paul", .Name = "Muster", .Typ = PersonTyp.Hauptperson},
            New CuFASDokumentVerfahrenPerson With {.IDPerson = "p4", .Vorname = "Vera", .Name = "Muster", .Typ = PersonTyp.GesetzlicherVertreter, .BezugZuPersonID = "p1"},
            New CuFASDokumentVerfahrenPerson With {.IDPerson = "p5", .Vorname = "Bernd", .Name = "Muster", .Typ = PersonTyp.Bevollmaechtigter, .BezugZuPersonID = "p1"},
            New CuFASDokumentVerfahrenPerson With {.IDPerson = "p6", .Vorname = "Bruno", .Name = "Muster", .Typ = PersonTyp.Bevollmaechtigter, .BezugZuPersonID = "p3"}})
        Dim Dialog As CuFAS2.DruckLadung = DruckTests.Fenster.DruckLadung
        Dialog.Show()
        ' The expected order is p1, then its authorised and legal representatives, then p6, then
        ' p3, who must still appear after p6's turn.
        Assert.Equal({"Max Mustermann", "Bernd Muster", "Vera Muster", "Bruno Muster", "Paul Muster"},
                     Dialog.comboNachricht.Items.Cast(Of String).Select(Function(Eintrag) Eintrag.Substring(0, Eintrag.IndexOf(" ("))))
        Dialog.Close()
    End Sub

    <Fact>
    Public Sub AnzeigenZeigtDenGewaehltenDruckUndLoeschtNurIhn()
        DruckTests.LadeBeispiel()
        With CuFASVerfahren.Formulardruck
            ' Two prints are added directly with IDs d1 and d2; only the PZU d2 has an addressee
            ' and a page count.
            .DatenschutzInfo.Add(New CuFASDokumentFormulardruckDatenschutzInfo With {.IDDruck = "d1", .DatumUhrzeitDruck = New Date(2026, 12, 1)})
            .PZU.Add(New CuFASDokumentFormulardruckPZU With {.IDDruck = "d2", .DatumUhrzeitDruck = New Date(2026, 12, 2, 9, 30, 0), .Seiten = 1, .AdressatID = "p2"})
        End With
        Dim Angaben As String = ""
        Dim Loeschen As Boolean
        ' Runs inside the shown ZeigeDruck: it saves the text and the delete button's state, then
        ' deletes when it may and otherwise just closes.
        Dim Anzeigen = Sub(Fenster As Form)
                           Dim Zeige As CuFAS2.ZeigeDruck = CType(Fenster, CuFAS2.ZeigeDruck)
                           Angaben = Zeige.lblAngaben.Text
                           Loeschen = Zeige.buttonLoeschen.Enabled
                           If Loeschen Then Zeige.buttonLoeschen.PerformClick() Else Zeige.buttonSchliessen.PerformClick()
                       End Sub

        ' With the Verfahren locked the delete button is off, so the window closes and both prints
        ' remain.
        gblnSperren = True
        Dim Seite As CuFAS2.Seite8 = Druckseite()
        Seite.comboDrucke.SelectedIndex = 0
        Using Schliesser As New Dialoge(Anzeigen)
            Seite.buttonDruckAnzeigen.PerformClick()
        End Using
        Assert.False(Loeschen)
        Assert.Equal(2, Seite.comboDrucke.Items.Count)

        gblnSperren = False
        ' Rebuilds the pages after unlocking so the list reflects the current state before the
        ' second selection.
        Druckseite()
        ' Index 1 is the PZU entry, as the details checked below show.
        Seite.comboDrucke.SelectedIndex = 1
        Using Schliesser As New Dialoge(Anzeigen)
            Seite.buttonDruckAnzeigen.PerformClick()
        End Using
        Assert.Contains("Postzustellungsurkunde", Angaben)
        Assert.Contains("02.12.2026, 09:30 Uhr", Angaben)
        Assert.Contains("Adressat: Erika Musterfrau", Angaben)
        ' Only the PZU list lost its entry; the combo now holds just the data-protection print.
        Assert.Empty(CuFASVerfahren.Formulardruck.PZU)
        Assert.Equal("d1", CuFASVerfahren.Formulardruck.DatenschutzInfo.Single().IDDruck)
        Assert.Equal("01.12.2026 | Datenschutz-Information", Seite.comboDrucke.Items.Cast(Of String).Single())
    End Sub

    <Fact>
    Public Sub SuehnebescheinigungNenntAlleFehlendenVoraussetzungen()
        NeuesVerfahren()
        ' A new Verfahren in Strafrecht with no appointments, so the Sühnebescheinigung has
        ' several missing requirements at once.
        CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht
        CuFASVerfahren.Verfahren.Termine.Clear()
        Dim Seite As CuFAS2.Seite8 = Druckseite()
        ' In Strafrecht the failure button reads Sühnebescheinigung and the Ordnungsgeld button is
        ' visible.
        Assert.Equal("Sühnebescheinigung", Seite.buttonDruckenErfolglos.Text)
        Assert.True(Seite.buttonDruckenOrdnung.Visible)
        Dim Meldung As String = ""
        Using Schliesser As New Dialoge(Sub(Info) Meldung = CType(Info, CuFAS2.Infofenster).txtMeldung.Text)
            Seite.buttonDruckenErfolglos.PerformClick()
            ' Only the Infofenster opened; no print dialog followed it.
            Assert.Equal({"Infofenster"}, Schliesser.Geschlossen)
        End Using
        ' One message lists every missing requirement together.
        Assert.Contains("Kein Verhandlungstermin festgelegt", Meldung)
        Assert.Contains("nicht als erfolglos", Meldung)
        Assert.Contains("eine Sühnebescheinigung zu drucken", Meldung)
    End Sub

End Class
