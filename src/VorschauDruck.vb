Imports System.Drawing.Printing

''' <summary>
''' Druckvorschau der Formulare. Der Druckdialog setzt VorschauElement.Document und zeigt das
''' Fenster modal; sein EndPrint trägt lblSeite und AnzahlSeiten ein, sobald die Seiten berechnet
''' sind.
''' </summary>
Public Class VorschauDruck

    ''' <summary>
    ''' Seitenzahl der angezeigten Vorschau, gesetzt vom EndPrint des Druckdialogs.
    ''' </summary>
    Public AnzahlSeiten As Integer

    ''' <summary>
    ''' Jede Anzeige beginnt auf Seite 1 mit der Zoomstufe aus den Einstellungen: "0" ist die
    ''' ganze Seite, sonst der Faktor mit Punkt ("0.5" bis "3").
    ''' </summary>
    Private Sub VorschauDruck_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        Dim Zoom As Double = Val(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "VorschauZoom", "0"))
        VorschauElement.StartPage = 0
        If Zoom > 0 Then VorschauElement.Zoom = Zoom Else VorschauElement.AutoZoom = True
    End Sub

    Private Sub buttonZurueck_Click(sender As Object, e As EventArgs) Handles buttonZurueck.Click
        If VorschauElement.StartPage > 0 Then VorschauElement.StartPage -= 1
    End Sub

    Private Sub buttonVor_Click(sender As Object, e As EventArgs) Handles buttonVor.Click
        If VorschauElement.StartPage < AnzahlSeiten - 1 Then VorschauElement.StartPage += 1
    End Sub

    Private Sub VorschauElement_StartPageChanged(sender As Object, e As EventArgs) Handles VorschauElement.StartPageChanged
        lblSeite.Text = "Seite " & VorschauElement.StartPage + 1 & "/" & AnzahlSeiten
    End Sub

End Class

''' <summary>
''' Gemeinsame Schritte der Druckdialoge DruckAntrag und DruckDatenschutz: Druckerwahl, Meldung
''' fehlender Angaben, Druck, Vorschau und Druckende.
''' </summary>
Module DruckDialoge

    ''' <summary>
    ''' Füllt die Druckerliste und wählt den Drucker des letzten echten Drucks, sonst den
    ''' Standarddrucker. Ohne Drucker sind Drucken und Vorschau gesperrt.
    ''' </summary>
    Sub FuelleDrucker(ByVal comboDrucker As ComboBox, ByVal Druckjob As PrintDocument, ByVal buttonDrucken As Button, ByVal buttonVorschau As Button)
        For Each Drucker As String In PrinterSettings.InstalledPrinters
            comboDrucker.Items.Add(Drucker)
        Next
        If comboDrucker.Items.Count = 0 Then
            buttonDrucken.Enabled = False
            buttonVorschau.Enabled = False
        ElseIf AktuellerDrucker <> "" AndAlso comboDrucker.Items.Contains(AktuellerDrucker) Then
            comboDrucker.Text = AktuellerDrucker
        Else
            comboDrucker.Text = Druckjob.PrinterSettings.PrinterName
        End If
    End Sub

    ''' <summary>
    ''' Stellt den gewählten Drucker ein und meldet ihn, wenn er nicht verfügbar ist.
    ''' </summary>
    Function DruckerBereit(ByVal Druckjob As PrintDocument, ByVal Drucker As String) As Boolean
        Druckjob.PrinterSettings.PrinterName = Drucker
        If Druckjob.PrinterSettings.IsValid Then Return True
        With Infofenster
            .WindowType = Infofenster.Fenstertyp.Fehler
            .AddInfoItem("Drucker nicht verfügbar", "Der von Ihnen ausgewählte Drucker »" & Drucker &
                        "« ist momentan nicht verfügbar." & vbCrLf & vbCrLf & "Bitte beheben Sie den Fehler oder wählen Sie einen anderen Drucker aus.", "", "")
            .checkInfoOption.Visible = False
            .ConfigureButtons("OK", "", "")
            .ShowDialog()
        End With
        Return False
    End Function

    ''' <summary>
    ''' Zeigt die fehlenden Angaben. True heißt, der Benutzer will sie jetzt ergänzen, und der
    ''' Dialog schließt ohne Druck. Beim echten Druck spiegelt das Optionsfeld checkRechnung.
    ''' </summary>
    Function AngabenErgaenzen(ByVal FehlendeAngaben As List(Of FehlerRueckgabe), ByVal Vorschau As Boolean, ByVal checkRechnung As CheckBox) As Boolean
        If FehlendeAngaben.Count = 0 Then Return False
        With Infofenster
            For Each Fehler As FehlerRueckgabe In FehlendeAngaben
                .AddInfoItem("Fehlende Angabe " & Fehler.Fehlertext1, "Für den Druck des Formulars wird die Angabe " & Fehler.Fehlertext1 &
                             " benötigt. Sollten Sie den Vorgang dennoch fortsetzen, wird das Formular unvollständig gedruckt. Bitte holen Sie die fehlende Angabe nach. Sie finden sie " & Fehler.Fehlertext2 & ".", "", "")
            Next
            .checkInfoOption.Visible = Not Vorschau
            .checkInfoOption.Checked = checkRechnung.Checked
            If Vorschau Then
                .ConfigureButtons("Angaben jetzt ergänzen", "Druckvorschau anzeigen", "")
            Else
                .ConfigureButtons("Angaben jetzt ergänzen", "Druckvorgang fortsetzen", "")
            End If
            .ShowDialog()
            If Not Vorschau Then checkRechnung.Checked = .UserReturns.Optionsfeld
            Return .UserReturns.Knopf = 1
        End With
    End Function

    ''' <summary>
    ''' Druckt auf dem gewählten Drucker in A4 hochkant, einmal, mit den harten Rändern in mm, und
    ''' schließt den Dialog. Sollen Angaben ergänzt werden, schließt er ohne Druck; ist der Drucker
    ''' nicht verfügbar, bleibt er offen.
    ''' </summary>
    Sub Drucke(ByVal Dialog As Form, ByVal Druckjob As PrintDocument, ByVal Ergaenzen As Boolean, ByRef startX As Single, ByRef startY As Single)
        If Not Ergaenzen Then
            If Not DruckerBereit(Druckjob, Druckjob.PrinterSettings.PrinterName) Then Exit Sub
            ' Mono lässt nach einer Vorschau deren Controller am Druckauftrag.
            If Druckjob.PrintController.IsPreview Then Druckjob.PrintController = New StandardPrintController
            startX = InMM(Druckjob.DefaultPageSettings.HardMarginX)
            startY = InMM(Druckjob.DefaultPageSettings.HardMarginY)
            Druckjob.PrinterSettings.Copies = 1S
            Druckjob.DefaultPageSettings.PaperSize.RawKind = PaperKind.A4
            Druckjob.DefaultPageSettings.Landscape = False
            Druckjob.Print()
        End If
        Dialog.Close()
        Dialog.Dispose()
    End Sub

    ''' <summary>
    ''' Zeigt den Druckauftrag in der Vorschau, oder schließt den Dialog, wenn Angaben ergänzt
    ''' werden sollen.
    ''' </summary>
    Sub ZeigeVorschau(ByVal Dialog As Form, ByVal Druckjob As PrintDocument, ByVal Ergaenzen As Boolean)
        If Ergaenzen Then
            Dialog.Close()
            Dialog.Dispose()
        Else
            VorschauDruck.VorschauElement.Document = Druckjob
            VorschauDruck.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Die Vorschau zeichnet ab der Papierecke, nur der echte Druck behält die harten Ränder.
    ''' Gibt die Druckzeit in ganzen Sekunden zurück. Ob Vorschau, sagt der Druckcontroller, denn
    ''' Mono füllt e.PrintAction nicht.
    ''' </summary>
    Function DruckBeginn(ByVal Dialog As Form, ByVal Druckjob As PrintDocument, ByRef startX As Single, ByRef startY As Single) As Date
        If Druckjob.PrintController.IsPreview Then startX = 0 : startY = 0
        Dialog.Cursor = Cursors.WaitCursor
        Return New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day, Date.Now.Hour, Date.Now.Minute, Date.Now.Second)
    End Function

    ''' <summary>
    ''' Nach einem echten Druck (der Dialog hat den Eintrag schon gespeichert) merkt es sich den
    ''' Drucker, baut die Seiten des Hauptfensters neu auf und schließt den Dialog; nach der
    ''' Vorschau trägt es die Seitenzahl ein.
    ''' </summary>
    Sub DruckEnde(ByVal Dialog As Form, ByVal Druckjob As PrintDocument, ByVal Seiten As Integer)
        Dialog.Cursor = Cursors.Default
        If Druckjob.PrintController.IsPreview Then
            VorschauDruck.lblSeite.Text = "Seite " & VorschauDruck.VorschauElement.StartPage + 1 & "/" & Seiten
            VorschauDruck.AnzahlSeiten = Seiten
        Else
            AktuellerDrucker = Druckjob.PrinterSettings.PrinterName
            Hauptfenster.AktualisiereSeiten()
            Dialog.Close()
            Dialog.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Beginnt eine Formularseite in mm: CuFAS-Signatur, Verschiebung um die harten Ränder X und Y,
    ''' ohne Lizenz der Teststempel, der kleine Kasten (mit Briefkopf, wenn Kopf) und rechts oben
    ''' Titel und Untertitel. Gibt das Y zurück, an dem der Text beginnt.
    ''' </summary>
    Function Seitenanfang(ByVal g As Graphics, ByVal X As Single, ByVal Y As Single, ByVal Kopf As Boolean, ByVal Titel As String, ByVal Untertitel As String) As Single
        Dim Oben As Single = 12
        If Kopf Then Oben = 36
        g.PageUnit = GraphicsUnit.Millimeter
        CuFASSignatur(g, X, Y, False)
        g.ResetTransform()
        g.TranslateTransform(-X, -Y)
        TestStempel(g, X, Y, False)
        KleinerKasten(g, Kopf)
        TextKasten(g, Titel, New Font("Arial", 12, FontStyle.Bold), Oben + 2, 10, 10, 105, 90)
        TextKasten(g, Untertitel, New Font("Arial", 10), Oben + 8, 10, 10, 105, 90)
        Return Oben + 24
    End Function

End Module
