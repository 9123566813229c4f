Imports System.Drawing.Printing

''' <summary>
''' Druckvorschau und die Druckdialoge für Antrag und Datenschutz-Information.
''' </summary>
Public Class DruckTests

    ''' <summary>
    ''' Returns the application's default form instances, so each test drives the same forms the
    ''' program itself opens.
    ''' </summary>
    Friend Shared Function Fenster() As CuFAS2.My.MyProject.MyForms
        Return CuFAS2.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' Zeichnet die Seiten wie die Vorschau, gilt dem Druckauftrag aber als echter Druck.
    ''' </summary>
    Friend Class Papier
        Inherits PreviewPrintController
        ''' <summary>
        ''' Reporting False makes PrintDocument users treat the run as a real print, while the
        ''' inherited controller still keeps each page as an image for GetPreviewPageInfo.
        ''' </summary>
        Public Overrides ReadOnly Property IsPreview As Boolean
            Get
                Return False
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Lädt das Beispielverfahren; mit langem Antragstext läuft der Antrag über zwei Seiten.
    ''' </summary>
    Friend Shared Sub LadeBeispiel(Optional LangerAntrag As Boolean = False)
        ' Climbs five directories from the test binaries to the sample file; reading must succeed
        ' or the test fails here.
        Assert.True(XMLDateiLesen(False, Path.GetFullPath(Path.Combine(AppContext.BaseDirectory, "../../../../../beispiel.cufx"))))
        ' 400 copies of the sentence make the Antrag text long enough for two pages, as the Antrag
        ' tests expect.
        If LangerAntrag Then CuFASVerfahren.Verfahren.Antrag.Text = String.Join(" ", Enumerable.Repeat("Die Hecke ist zu hoch.", 400))
    End Sub

    ''' <summary>
    ''' Öffnet den Dialog, druckt mit »Drucken« und gibt die gedruckten Seiten zurück.
    ''' </summary>
    Friend Shared Function Drucke(Dialog As CuFAS2.DruckDialog, Optional Vorher As Action(Of Form) = Nothing) As Integer
        Dim Controller As New Papier
        ' The closer watches for modal windows during the print click; Using stops its timer once
        ' printing has returned.
        Using Schliesser As New Dialoge(Vorher)
            Dialog.Show()
            ' Ohne diesen Durchlauf kehrt ein gleich folgendes ShowDialog unter Mono sofort zurück.
            Application.DoEvents()
            ' Every test print goes to the printer named PDF.
            Assert.Equal("PDF", Dialog.comboDrucker.Text)
            Dialog.Druckjob.PrintController = Controller
            Dialog.buttonDrucken.PerformClick()
        End Using
        ' The dialog closes and disposes itself whether it printed or stopped.
        Assert.True(Dialog.IsDisposed)
        ' Returns the pages recorded by the controller, which is zero when the dialog stopped
        ' before printing.
        Return Controller.GetPreviewPageInfo().Length
    End Function

    <Fact>
    Public Sub AntragWirdGedrucktUndEingetragen()
        LadeBeispiel(True)
        Dim Dialog As CuFAS2.DruckAntrag = Fenster.DruckAntrag
        ' With the copy option on, the recorded entry must show Abschrift as True.
        Dialog.checkAbschrift.Checked = True
        Assert.Equal(2, Drucke(Dialog))
        With CuFASVerfahren.Formulardruck.Antrag.Single()
            Assert.Equal(2, .Seiten)
            Assert.True(.Abschrift)
            Assert.True(.inKostenrechnung)
            Assert.NotEmpty(.IDDruck)
        End With
        Assert.Equal("PDF", AktuellerDrucker)
    End Sub

    <Fact>
    Public Sub FehlendeAngabeWirdGemeldetUndDruckFortgesetzt()
        LadeBeispiel()
        ' Blanking the municipality name triggers the missing-data message without stopping the
        ' print.
        CuFASVerfahren.Amtsdaten.Kommune.Name = ""
        Dim Meldung As String = ""
        Dim Dialog As CuFAS2.DruckDatenschutz = Fenster.DruckDatenschutz
        ' »Druckvorgang fortsetzen« ohne Druckkosten in der Rechnung
        Assert.Equal(1, Drucke(Dialog,
                               Sub(Info)
                                   Meldung = CType(Info, CuFAS2.Infofenster).txtMeldung.Text
                                   ' Unticking the option and pressing button2 continues the print
                                   ' without adding print costs, which is why inKostenrechnung is
                                   ' False below.
                                   CType(Info, CuFAS2.Infofenster).checkInfoOption.Checked = False
                                   CType(Info, CuFAS2.Infofenster).button2.PerformClick()
                               End Sub))
        Assert.Contains("»Stadt-/Gemeindeverwaltung: Name«", Meldung)
        With CuFASVerfahren.Formulardruck.DatenschutzInfo.Single()
            Assert.Equal(1, .Seiten)
            Assert.False(.inKostenrechnung)
        End With
    End Sub

    <Fact>
    Public Sub OhneAngabenStopptDerDruckMitDerListe()
        NeuesVerfahren()
        Dim Meldung As String = ""
        Dim Dialog As CuFAS2.DruckAntrag = Fenster.DruckAntrag
        ' Das Infofenster schließt mit »Angaben jetzt ergänzen«.
        Assert.Equal(0, Drucke(Dialog, Sub(Info) Meldung = CType(Info, CuFAS2.Infofenster).txtMeldung.Text))
        Assert.Contains("»Geschäftsnummer«", Meldung)
        Assert.Contains("»Klagegrund/-gründe«", Meldung)
        Assert.Empty(CuFASVerfahren.Formulardruck.Antrag)
    End Sub

    <Fact>
    Public Sub AntragUndInfoblattImFremdenDruckauftrag()
        LadeBeispiel(True)
        ' The test owns this job, printed through a plain preview controller, and its handler
        ' calls the two forms' page routines itself.
        Dim Job As New PrintDocument With {.PrintController = New PreviewPrintController}
        Dim Weiter As New List(Of Boolean)
        AddHandler Job.PrintPage, Sub(s, e)
                                      ' Wie DruckLadung: erst alle Seiten des Antrags, dann das Infoblatt
                                      If Weiter.Count = 0 OrElse Weiter.Last() Then
                                          Fenster.DruckAntrag.DruckeAbschrift = True
                                          Fenster.DruckAntrag.Antragsdruck(e, 0, 0)
                                          Weiter.Add(e.HasMorePages)
                                          e.HasMorePages = True
                                      Else
                                          Fenster.DruckDatenschutz.Infodruck(e, 0, 0)
                                          Weiter.Add(e.HasMorePages)
                                      End If
                                  End Sub
        ' Printing the same job twice checks that both routines start over at page 1 on a new run.
        For Each Lauf In {1, 2}
            Weiter.Clear()
            Job.Print()
            Assert.Equal({True, False, False}, Weiter)
        Next
        ' Neither direct call records a print in Formulardruck.
        Assert.Empty(CuFASVerfahren.Formulardruck.Antrag)
        Assert.Empty(CuFASVerfahren.Formulardruck.DatenschutzInfo)
    End Sub

    <Fact>
    Public Sub VorschauBlaettertUndDanachWirdGedruckt()
        LadeBeispiel(True)
        ' VorschauDruck reads this zoom factor when it is shown.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "VorschauZoom", "1.5")
        Dim Dialog As CuFAS2.DruckAntrag = Fenster.DruckAntrag
        Dim Vorschau As CuFAS2.VorschauDruck = Fenster.VorschauDruck
        Using Schliesser As New Dialoge
            Dialog.Show()
            Vorschau.VorschauElement.Document = Dialog.Druckjob
            Vorschau.Show()
            ' The label only reads Seite 1/2 once EndPrint has set AnzahlSeiten, so the test waits
            ' for it.
            Assert.True(Dialoge.Warte(Function() Vorschau.lblSeite.Text = "Seite 1/2"))
            Assert.Equal(1.5, Vorschau.VorschauElement.Zoom)
            Vorschau.buttonVor.PerformClick()
            ' The second click changes nothing: on page 2 StartPage is 1, and 1 < AnzahlSeiten − 1
            ' = 1 is false.
            Vorschau.buttonVor.PerformClick()
            Assert.Equal("Seite 2/2", Vorschau.lblSeite.Text)
            Vorschau.buttonZurueck.PerformClick()
            Assert.Equal("Seite 1/2", Vorschau.lblSeite.Text)
            Vorschau.Close()
            ' Nach der Vorschau druckt »Drucken« auf dem Drucker und trägt den Druck ein.
            Dialog.buttonDrucken.PerformClick()
            ' No modal window opened, so the print went straight to the printer.
            Assert.Empty(Schliesser.Geschlossen)
        End Using
        Assert.Equal(2, CuFASVerfahren.Formulardruck.Antrag.Single().Seiten)
        ' Sets the zoom back to 0, the whole-page setting.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "VorschauZoom", "0")
    End Sub

    <Fact>
    Public Sub ZweiteVorschauZeigtIhrEigenesFormular()
        LadeBeispiel(True)
        Dim Vorschau As CuFAS2.VorschauDruck = Fenster.VorschauDruck
        For Each Dialog As CuFAS2.DruckDialog In {Fenster.DruckAntrag, Fenster.DruckDatenschutz}
            Dialog.Show()
            Vorschau.VorschauElement.Document = Dialog.Druckjob
            Vorschau.Show()
            ' One reused preview form shows 2 pages for the Antrag and then 1 for the info sheet,
            ' so the page count and label follow the newly assigned Document.
            Assert.True(Dialoge.Warte(Function() Vorschau.lblSeite.Text = "Seite 1/" & If(TypeOf Dialog Is CuFAS2.DruckAntrag, 2, 1)))
            Vorschau.Hide()
            Dialog.Close()
        Next
    End Sub

End Class
