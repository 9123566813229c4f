Imports System.Drawing.Printing

''' <summary>
''' Grundform der Formular-Druckdialoge nach dem Muster von DruckLadung: Druckerwahl,
''' Kostenrechnung, Drucken, Vorschau, Abbrechen und Druckereinrichtung. Die abgeleitete Form
''' nennt die Angaben, die ihr Formular braucht, zeichnet die Seiten und trägt den Druck ein.
''' </summary>
Public Class DruckDialog

    Protected startX As Single
    Protected startY As Single
    Protected DruckZeit As Date
    Protected SeitenGesamt As Integer

    ''' <summary>
    ''' Die fehlenden Angaben des Formulars, gesammelt mit KontrolleAufFehler.
    ''' </summary>
    Friend Overridable Function FehlendeAngaben() As List(Of FehlerRueckgabe)
        Return New List(Of FehlerRueckgabe)
    End Function

    ''' <summary>
    ''' Zeichnet die nächste Seite; startX und startY sind die harten Ränder in mm.
    ''' </summary>
    Protected Overridable Sub DruckeSeite(ByVal e As PrintPageEventArgs)
    End Sub

    ''' <summary>
    ''' Trägt einen echten Druck mit DruckZeit und SeitenGesamt in das Verfahren ein.
    ''' </summary>
    Protected Overridable Sub DruckSpeichern()
    End Sub

    ''' <summary>
    ''' Hängt für den echten Druck einen Eintrag an die Liste an: ID, DruckZeit, SeitenGesamt und
    ''' checkRechnung. Die Form ergänzt die Felder ihres Formulars.
    ''' </summary>
    Protected Function NeuerDruck(Of T As {Druck, New})(ByVal Liste As List(Of T)) As T
        Dim Eintrag As New T
        Eintrag.IDDruck = NeueID(IDBereich.Drucke, CuFASVerfahren)
        Eintrag.DatumUhrzeitDruck = DruckZeit
        Eintrag.Seiten = SeitenGesamt
        Eintrag.inKostenrechnung = checkRechnung.Checked
        Liste.Add(Eintrag)
        Return Eintrag
    End Function

    ''' <summary>
    ''' Füllt eine Auswahlliste mit den Personen, ohne Angabe denen beider Parteien, in der
    ''' Beschriftung von DruckLadung und wählt die erste. Gibt die Personen zurück; Eintrag i steht
    ''' für Personen(i).
    ''' </summary>
    Friend Shared Function FuellePersonen(ByVal Auswahl As ComboBox, Optional ByVal Personen As List(Of CuFASDokumentVerfahrenPerson) = Nothing) As List(Of CuFASDokumentVerfahrenPerson)
        Dim Zusatz As String
        If Personen Is Nothing Then
            Personen = New List(Of CuFASDokumentVerfahrenPerson)
            Personen.AddRange(CuFASVerfahren.Verfahren.Antragspartei)
            Personen.AddRange(CuFASVerfahren.Verfahren.Gegenpartei)
        End If
        Auswahl.Items.Clear()
        For Each Person As CuFASDokumentVerfahrenPerson In Personen
            With Person
                Zusatz = ""
                If .Typ = PersonTyp.Anwalt And .Bevollmaechtigt Then
                    Zusatz = ", handlungsbevollmächtigt"
                ElseIf .Typ = PersonTyp.Anwalt Then
                    Zusatz = " als Rechtsbeistand"
                End If
                Auswahl.Items.Add(FormulierePerson(.IDPerson, AnredeFormulierung.Keine, False, False, False) & " (" & FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, True, True) & " " & .Tag & Zusatz & ")")
            End With
        Next
        If Auswahl.Items.Count > 0 Then Auswahl.SelectedIndex = 0
        Return Personen
    End Function

    ''' <summary>
    ''' Füllt die Druckerliste und wählt den Drucker des letzten echten Drucks, sonst den
    ''' Standarddrucker. Ohne Drucker sind Drucken und Vorschau gesperrt. Die Druckkosten gehen
    ''' in die Haupt-Kostenrechnung.
    ''' </summary>
    Private Sub DruckDialog_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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
        comboRechnung.Items.Add("Haupt-Kostenrechnung")
        comboRechnung.SelectedIndex = 0
    End Sub

    Private Sub comboDrucker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboDrucker.SelectedIndexChanged
        Druckjob.PrinterSettings.PrinterName = comboDrucker.Text
        DruckerBereit()
        ToolTipDruck.SetToolTip(comboDrucker, comboDrucker.Text)
    End Sub

    Private Sub buttonAbbrechen_Click(sender As Object, e As EventArgs) Handles buttonAbbrechen.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Druckt in A4 hochkant, einmal, mit den harten Rändern in mm, und schließt den Dialog. Sollen
    ''' fehlende Angaben ergänzt werden, schließt er ohne Druck; ist der Drucker nicht verfügbar,
    ''' bleibt er offen.
    ''' </summary>
    Private Sub buttonDrucken_Click(sender As Object, e As EventArgs) Handles buttonDrucken.Click
        If Not AngabenKontrolle(False) Then
            If Not DruckerBereit() Then Exit Sub
            ' Mono lässt nach einer Vorschau deren Controller am Druckauftrag.
            If Druckjob.PrintController.IsPreview Then Druckjob.PrintController = New StandardPrintController
            startX = InMM(Druckjob.DefaultPageSettings.HardMarginX)
            startY = InMM(Druckjob.DefaultPageSettings.HardMarginY)
            Druckjob.PrinterSettings.Copies = 1S
            Druckjob.DefaultPageSettings.PaperSize.RawKind = PaperKind.A4
            Druckjob.DefaultPageSettings.Landscape = False
            Druckjob.Print()
        End If
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub buttonVorschau_Click(sender As Object, e As EventArgs) Handles buttonVorschau.Click
        If AngabenKontrolle(True) Then
            Me.Close()
            Me.Dispose()
        Else
            VorschauDruck.VorschauElement.Document = Druckjob
            VorschauDruck.ShowDialog()
        End If
    End Sub

    Private Sub Einrichten_Click(sender As Object, e As EventArgs) Handles Einrichten.Click
        DruckerEinrichten.ShowDialog()
        comboDrucker.Text = Druckjob.PrinterSettings.PrinterName
    End Sub

    ''' <summary>
    ''' Die Vorschau zeichnet ab der Papierecke, nur der echte Druck behält die harten Ränder. Ob
    ''' Vorschau, sagt hier und in EndPrint der Druckcontroller, denn Mono füllt e.PrintAction nicht.
    ''' </summary>
    Private Sub Druckjob_BeginPrint(sender As Object, e As PrintEventArgs) Handles Druckjob.BeginPrint
        DruckZeit = New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day, Date.Now.Hour, Date.Now.Minute, Date.Now.Second)
        SeitenGesamt = 0
        If Druckjob.PrintController.IsPreview Then startX = 0 : startY = 0
        Me.Cursor = Cursors.WaitCursor
    End Sub

    Private Sub Druckjob_PrintPage(sender As Object, e As PrintPageEventArgs) Handles Druckjob.PrintPage
        SeitenGesamt += 1
        DruckeSeite(e)
    End Sub

    ''' <summary>
    ''' Ein echter Druck wird eingetragen, merkt sich den Drucker, baut die Seiten des
    ''' Hauptfensters neu auf und schließt den Dialog; die Vorschau erhält die Seitenzahl.
    ''' </summary>
    Private Sub Druckjob_EndPrint(sender As Object, e As PrintEventArgs) Handles Druckjob.EndPrint
        Me.Cursor = Cursors.Default
        If Druckjob.PrintController.IsPreview Then
            VorschauDruck.lblSeite.Text = "Seite " & VorschauDruck.VorschauElement.StartPage + 1 & "/" & SeitenGesamt
            VorschauDruck.AnzahlSeiten = SeitenGesamt
        Else
            DruckSpeichern()
            AktuellerDrucker = Druckjob.PrinterSettings.PrinterName
            Hauptfenster.AktualisiereSeiten()
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Meldet den gewählten Drucker, wenn er nicht verfügbar ist.
    ''' </summary>
    Private Function DruckerBereit() As Boolean
        If Druckjob.PrinterSettings.IsValid Then Return True
        With Infofenster
            .WindowType = Infofenster.Fenstertyp.Fehler
            .AddInfoItem("Drucker nicht verfügbar", "Der von Ihnen ausgewählte Drucker »" & comboDrucker.Text &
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
    Private Function AngabenKontrolle(ByVal Vorschau As Boolean) As Boolean
        Dim Fehlende As List(Of FehlerRueckgabe) = FehlendeAngaben()
        If Fehlende.Count = 0 Then Return False
        With Infofenster
            For Each Fehler As FehlerRueckgabe In Fehlende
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
    ''' Beginnt eine Formularseite in mm: CuFAS-Signatur, Verschiebung um die harten Ränder X und Y,
    ''' ohne Lizenz der Teststempel, der kleine Kasten (mit Briefkopf, wenn Kopf) und rechts oben
    ''' Titel und Untertitel. Gibt das Y zurück, an dem der Text beginnt.
    ''' </summary>
    Protected Shared Function Seitenanfang(ByVal g As Graphics, ByVal X As Single, ByVal Y As Single, ByVal Kopf As Boolean, ByVal Titel As String, ByVal Untertitel As String) As Single
        Dim Oben As Single = 12
        If Kopf Then Oben = 36
        Blatt(g, X, Y)
        KleinerKasten(g, Kopf)
        TextKasten(g, Titel, New Font("Arial", 12, FontStyle.Bold), Oben + 2, 10, 10, 105, 90)
        TextKasten(g, Untertitel, New Font("Arial", 10), Oben + 8, 10, 10, 105, 90)
        Return Oben + 24
    End Function

    ''' <summary>
    ''' Beginnt eine Seite ohne Kasten: CuFAS-Signatur, Verschiebung um die harten Ränder X und Y
    ''' in mm und ohne Lizenz der Teststempel, auf Wunsch im Querformat.
    ''' </summary>
    Protected Shared Sub Blatt(ByVal g As Graphics, ByVal X As Single, ByVal Y As Single, Optional ByVal Querformat As Boolean = False)
        g.PageUnit = GraphicsUnit.Millimeter
        CuFASSignatur(g, X, Y, Querformat)
        g.ResetTransform()
        g.TranslateTransform(-X, -Y)
        TestStempel(g, X, Y, Querformat)
    End Sub

    ''' <summary>
    ''' Der verlegte Termin, wenn der Termin verlegt ist, sonst der Termin selbst.
    ''' </summary>
    Friend Shared Function Gueltig(ByVal Termin As CuFASDokumentVerfahrenTermine) As Termin
        If Termin.VerschobenerTermin.DatumUhrzeit.Year = 1 Then Return Termin
        Return Termin.VerschobenerTermin
    End Function

    ''' <summary>
    ''' Beginnt einen Brief in mm wie DruckLadung: Signatur, Verschiebung um die harten Ränder X
    ''' und Y, Teststempel, Briefkopf mit Adressfeld, rechts Titel und Untertitel, die Aktenzeichen
    ''' der Anwälte, Ort und Datum. Gibt das Y zurück, an dem die Briefanrede beginnt.
    ''' </summary>
    Protected Function Briefanfang(ByVal g As Graphics, ByVal X As Single, ByVal Y As Single, ByVal Adressat As CuFASDokumentVerfahrenPerson, ByVal Titel As String, ByVal Untertitel As String) As Single
        Dim Oben As Single
        Blatt(g, X, Y)
        BriefkopfKasten(g)
        TextKasten(g, Titel, New Font("Arial", 12, FontStyle.Bold), 44, 10, 10, 105, 90)
        TextKasten(g, Untertitel, New Font("Arial", 10), 54, 10, 10, 105, 90)
        Adressfeld(g, Adressat)
        Oben = DruckAktenzeichen(g, True) + 2.5
        TextKasten(g, CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort & ", " & Format(DruckZeit, "dd.MM.yyyy"), New Font("Arial", 10), Oben, 10, 10, 15, 180, Ausrichtung.RechtsUnten)
        Return Oben + 10
    End Function

    ''' <summary>
    ''' Zum Beispiel »Freitag, 18. Dezember 2026, 17:00 Uhr«.
    ''' </summary>
    Protected Shared Function Zeitpunkt(ByVal Wann As Date) As String
        Return DeutschesDatum(DatumsElemente.Wochentag, Wann.DayOfWeek) & ", " & Wann.Day & ". " & DeutschesDatum(DatumsElemente.Monat, Wann.Month) & " " &
               Wann.Year & ", " & Format(Wann, "HH:mm") & " Uhr"
    End Function

    ''' <summary>
    ''' Der Ort eines Termins in einer Zeile, in der Reihenfolge von DruckLadung: die Anschrift des
    ''' Termins, sonst der Verhandlungsort der Amtsdaten, sonst die Anschrift der Schiedsperson.
    ''' </summary>
    Protected Shared Function Verhandlungsort(ByVal Wann As Termin) As String
        Dim Name As String = ""
        Dim Ort As Adresse = CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse
        If Wann.NurOnline Then Return "Online-Videokonferenz"
        If Gesetzt(Wann.Adresse.Name, Wann.Adresse) Then
            Name = Wann.Adresse.Name
            Ort = Wann.Adresse
        ElseIf Gesetzt(CuFASVerfahren.Amtsdaten.Verhandlungsort.Name, CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse) Then
            Name = CuFASVerfahren.Amtsdaten.Verhandlungsort.Name
            Ort = CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse
        End If
        Return Verbinde(", ", Name, Ort.Strasse, Ort.Adresszusatz, Trim(Ort.PLZ & " " & Ort.Ort))
    End Function

    ''' <summary>
    ''' Ob zu einem Ort ein Name oder ein Teil der Anschrift angegeben ist.
    ''' </summary>
    Private Shared Function Gesetzt(ByVal Name As String, ByVal Ort As Adresse) As Boolean
        Return Name & Ort.Strasse & Ort.Adresszusatz & Ort.PLZ & Ort.Ort <> ""
    End Function

    ''' <summary>
    ''' Die nicht leeren Teile in ihrer Reihenfolge, getrennt durch Trenner.
    ''' </summary>
    Protected Shared Function Verbinde(ByVal Trenner As String, ByVal ParamArray Teile() As String) As String
        Dim Gefuellt As New List(Of String)
        For Each Teil As String In Teile
            If Teil <> "" Then Gefuellt.Add(Teil)
        Next
        Return Join(Gefuellt.ToArray(), Trenner)
    End Function

    ''' <summary>
    ''' Kontoinhaber, IBAN und BIC oder die ältere Kontonummer mit Bankleitzahl, und das Geldinstitut.
    ''' </summary>
    Protected Shared Function Bankverbindung() As String
        With CuFASVerfahren.Amtsdaten.Schiedsperson
            Return "Kontoinhaber: " & Trim(.Vorname & " " & .Name) & vbCrLf &
                If(.Bankverbindung.IBAN <> "", "IBAN: " & .Bankverbindung.IBAN & "   BIC: " & .Bankverbindung.BIC, "Kontonummer: " & .Bankverbindung.Konto & "   BLZ: " & .Bankverbindung.BLZ) & vbCrLf &
                .Bankverbindung.Bank
        End With
    End Function

End Class
