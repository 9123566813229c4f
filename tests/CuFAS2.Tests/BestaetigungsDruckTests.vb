Imports System.Drawing

''' <summary>
''' Die Druckdialoge für die Bestätigung für Behörden, die Empfangsbestätigung und die
''' Bedruckung der Postzustellungsurkunde.
''' </summary>
Public Class BestaetigungsDruckTests

    ''' <summary>
    ''' This is the current user's settings key; the PZU test writes the address position there.
    ''' </summary>
    Private Const KE As String = "HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen"

    <Fact>
    Public Sub BestaetigungWirdGedrucktUndEingetragen()
        DruckTests.LadeBeispiel()
        Dim Dialog As CuFAS2.DruckBestaetigung = DruckTests.Fenster.DruckBestaetigung
        Dialog.Show()
        ' Index 1 picks the second person, which the entry below records as p2.
        Dialog.comboPerson.SelectedIndex = 1
        Assert.Equal("18.12.2026 | 1. Termin", Dialog.comboTermine.Text)
        ' One page is printed, and exactly one BestaetigungBehoerden entry is recorded for it.
        Assert.Equal(1, DruckTests.Drucke(Dialog))
        With CuFASVerfahren.Formulardruck.BestaetigungBehoerden.Single()
            Assert.Equal("p2", .BetreffendePersonID)
            Assert.Equal(1, .Seiten)
            Assert.NotEmpty(.IDDruck)
        End With
    End Sub

    <Fact>
    Public Sub EmpfangsbestaetigungWirdGedrucktUndEingetragen()
        DruckTests.LadeBeispiel()
        Assert.Equal(1, DruckTests.Drucke(DruckTests.Fenster.DruckEmpfang))
        Assert.Equal(1, CuFASVerfahren.Formulardruck.BestaetigungEmpfang.Single().Seiten)
    End Sub

    ''' <summary>
    ''' Die Anschrift steht dort, wo die Einstellungen sie hinlegen, und nicht am Standardplatz.
    ''' </summary>
    <Fact>
    Public Sub PZUDrucktAnDerEingestelltenStelleUndWirdEingetragen()
        DruckTests.LadeBeispiel()
        ' The values are written with a decimal comma; the address should then fall inside 95–195
        ' mm across and 140–190 mm down, and the area 15–95 by 22–60 mm must stay blank.
        My.Computer.Registry.SetValue(KE, "XAdresse", "100,00")
        My.Computer.Registry.SetValue(KE, "YAdresse", "150,00")
        Dim Dialog As CuFAS2.DruckPZU = DruckTests.Fenster.DruckPZU
        Dim Controller As New DruckTests.Papier
        Dialog.Show()
        Dialog.comboAdressat.SelectedIndex = 1
        Dialog.Druckjob.PrintController = Controller
        Dialog.buttonDrucken.PerformClick()
        ' The defaults are restored before the asserts so a failing check cannot leave the changed
        ' position behind for later tests.
        My.Computer.Registry.SetValue(KE, "XAdresse", StandardXWertAdresse)
        My.Computer.Registry.SetValue(KE, "YAdresse", StandardYWertAdresse)
        Dim Seite As Bitmap = Controller.GetPreviewPageInfo().Single().Image
        Assert.True(Bedruckt(Seite, 95, 140, 195, 190))
        Assert.False(Bedruckt(Seite, 15, 22, 95, 60))
        With CuFASVerfahren.Formulardruck.PZU.Single()
            Assert.Equal("p2", .AdressatID)
            ' This print counts toward the cost bill.
            Assert.True(.inKostenrechnung)
        End With
    End Sub

    ''' <summary>
    ''' Im neuen Verfahren ohne Termin nennt jeder Dialog seine fehlenden Angaben und druckt nach
    ''' »Angaben jetzt ergänzen« nicht.
    ''' </summary>
    <Fact>
    Public Sub FehlendeAngabenStoppenDieDrucke()
        NeuesVerfahren()
        ' Removing all appointments and refreshing Seite5 rebuilds its TerminListe, so the page's
        ' list matches the empty Termine.
        CuFASVerfahren.Verfahren.Termine.Clear()
        DruckTests.Fenster.Hauptfenster.HauptSeite5.Verfahrensstart()
        Dim Erwartet As New Dictionary(Of CuFAS2.DruckDialog, String()) From {
            {DruckTests.Fenster.DruckBestaetigung, {"»Antragspartei: Antragsteller : Straße, Hausnummer«", "»Gegenpartei: Antragsgegner : Name«", "»Verhandlungstermin«"}},
            {DruckTests.Fenster.DruckEmpfang, {"»Gegenpartei: Antragsgegner : Name«", "»Schiedsperson: Ort«"}},
            {DruckTests.Fenster.DruckPZU, {"»Antragspartei: Antragsteller : Straße, Hausnummer«", "»Geschäftsnummer«"}}}
        For Each Paar In Erwartet
            Dim Meldung As String = ""
            ' Zero pages means the dialog stopped; Dialoge closes the Infofenster after this
            ' callback has copied its message.
            Assert.Equal(0, DruckTests.Drucke(Paar.Key, Sub(Info) Meldung = CType(Info, CuFAS2.Infofenster).txtMeldung.Text))
            For Each Text As String In Paar.Value
                Assert.Contains(Text, Meldung)
            Next
        Next
        ' None of the three dialogs may record an entry when it stopped.
        With CuFASVerfahren.Formulardruck
            Assert.Empty(.BestaetigungBehoerden)
            Assert.Empty(.BestaetigungEmpfang)
            Assert.Empty(.PZU)
        End With
    End Sub

    ''' <summary>
    ''' Ob im Rechteck (in mm) der Seite etwas Dunkles steht.
    ''' </summary>
    Private Shared Function Bedruckt(Seite As Bitmap, X1 As Single, Y1 As Single, X2 As Single, Y2 As Single) As Boolean
        ' This gives pixels per millimetre, taking the page as 210 mm wide: an 827-pixel page
        ' gives k ≈ 3.94, so 100 mm maps to pixel 394.
        Dim k As Single = Seite.Width / 210
        ' Every second pixel in each direction is sampled; a single pixel with brightness below
        ' 0.5 is enough to count as printed.
        For X As Integer = CInt(X1 * k) To CInt(X2 * k) Step 2
            For Y As Integer = CInt(Y1 * k) To CInt(Y2 * k) Step 2
                If Seite.GetPixel(X, Y).GetBrightness() < 0.5 Then Return True
            Next
        Next
        Return False
    End Function

End Class
