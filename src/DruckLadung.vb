' Builds and prints a summons or a notification letter for a conciliation hearing, addressed to
' one person of the case. The Load handler sorts each party's people into a summons list and a
' notification list, which back two combo boxes index for index, and it also fills the appointment
' and printer choices. The print and preview buttons resolve the chosen addressee and appointment,
' check for missing data, and then drive the PrintDocument. Its PrintPage handler lays the letter
' out block by block across pages and keeps its position in fields between calls. Optional copies
' of the application and the data-protection sheet follow as extra pages, and a real print is
' recorded in the case data at EndPrint.
Imports System.Drawing.Printing

Public Class DruckLadung

    ''' <summary>
    ''' Own copy of the main window's appointment list. The entries of comboTermine and
    ''' comboTermine2 sit at the same indices as its items, so a combo index is used directly as an
    ''' index into this list.
    ''' </summary>
    Private TempTerminListe As New List(Of CuFASDokumentVerfahrenTermine)
    ''' <summary>
    ''' Hard printer margins in millimetres, set before a real print and zeroed by BeginPrint for a
    ''' preview. PrintPage shifts the drawing origin back by them and passes them on to the appended
    ''' forms.
    ''' </summary>
    Private startX As Single
    Private startY As Single
    ''' <summary>
    ''' Start time of the print run, taken in BeginPrint and stored in the print record by
    ''' DruckSpeichern.
    ''' </summary>
    Private DruckZeit As Date
    ''' <summary>
    ''' AktuelleSeite counts the pages drawn in the current run, appended forms included. When the
    ''' run ends it is copied into SeitenGesamt for EndPrint and drops back to 0, ready for the next
    ''' preview or print.
    ''' </summary>
    Private AktuelleSeite As Integer = 0, SeitenGesamt As Integer
    ''' <summary>
    ''' Zaehler is the next letter block to draw and LaufendesY the running vertical position in
    ''' millimetres. Both persist between PrintPage calls, so a new page resumes where the last one
    ''' stopped.
    ''' </summary>
    Private Zaehler As Integer = 0, LaufendesY As Single
    ''' <summary>
    ''' Unprinted tail of a block that overflowed a page. The block that resumes on the next page
    ''' takes this text instead of rebuilding its own, and Zaehlen clears it once a block fits.
    ''' </summary>
    Private RestText As String
    ''' <summary>
    ''' AntragMitdrucken and DatenschutzInfoMitdrucken are copied from the check boxes in
    ''' BeginPrint, and each is cleared once its form has been drawn. The two Jetzt flags select
    ''' which appended form the current PrintPage call draws instead of the letter.
    ''' </summary>
    Private AntragMitdrucken As Boolean = False
    Private DatenschutzInfoMitdrucken As Boolean = False
    Private JetztAntragDrucken As Boolean = False
    Private JetztDatenschutzInfoDrucken As Boolean = False

    ''' <summary>
    ''' Person the letter goes to and the appointment it names, both set by ErmittleVariablen from
    ''' the current selections. AktuellerTermin holds the postponed appointment when one is set.
    ''' </summary>
    Private Adressat As CuFASDokumentVerfahrenPerson
    Private AktuellerTermin As New Termin
    ''' <summary>
    ''' Summons and notification candidates, built once in Load. Their order is the order of the
    ''' comboLadung and comboNachricht items, which ErmittleVariablen relies on when it indexes them
    ''' by SelectedIndex.
    ''' </summary>
    Private LadungListe As New List(Of CuFASDokumentVerfahrenPerson)
    Private NachrichtListe As New List(Of CuFASDokumentVerfahrenPerson)

    Private Sub DruckLadung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Variablendeklaration

        Dim i, r, j, k As Integer
        Dim ArbeitsDrucker As String
        Dim TerminDatum As String = ""
        Dim AktiveListe As New List(Of CuFASDokumentVerfahrenPerson)
        Dim AktiveListe2 As New List(Of CuFASDokumentVerfahrenPerson)
        Dim ParteiString As String = ""
        Dim AnwaltsZusatzText As String

        ' In criminal cases the second-appointment label gets the wording for a second hearing.
        ' The label's visibility, set by ZweiteTerminliste, later decides which opening text and
        ' which notices PrintPage uses.
        If CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht Then lblTermine1b.Text = "Zweite Verhandlung nach §39 SchAG NRW"

        For i = 0 To PrinterSettings.InstalledPrinters.Count - 1
            comboDrucker.Items.Add(PrinterSettings.InstalledPrinters(i)) ' Druckerliste erstellen
        Next

        If comboDrucker.Items.Count > 0 Then ' Voreingestellten Drucker auswählen
            ' AktuellerDrucker holds the printer of the last real print, written in
            ' Druckjob_EndPrint. When it is empty, the job's current printer name is the one to
            ' look for among the listed printers.
            If AktuellerDrucker <> "" Then ArbeitsDrucker = AktuellerDrucker Else ArbeitsDrucker = Druckjob.PrinterSettings.PrinterName

            For i = 0 To comboDrucker.Items.Count - 1
                If comboDrucker.Items(i).ToString = ArbeitsDrucker Then
                    comboDrucker.Text = ArbeitsDrucker
                    Exit For
                End If
            Next
            If comboDrucker.Text = "" Then ' Wenn der mitgelieferte Druckjob keinen Wert zurückgibt, Standard-Drucker auswählen
                comboDrucker.Text = Druckjob.PrinterSettings.PrinterName
            End If
        Else
            ' Without any installed printer neither printing nor preview can run, so both buttons
            ' are disabled; the rest of the form is still filled.
            buttonDrucken.Enabled = False
            buttonVorschau.Enabled = False
        End If
        ToolTipDruck.SetToolTip(comboDrucker, comboDrucker.Text)

        ' Only one invoice entry is added, so index 0 always exists here.
        comboRechnung.Items.Add("Haupt-Kostenrechnung")
        comboRechnung.SelectedIndex = 0
        ToolTipDruck.SetToolTip(comboRechnung, comboRechnung.Text)

        ' Termin-Combobox sortiert aufbauen
        TempTerminListe.AddRange(Hauptfenster.HauptSeite5.TerminListe) ' erst alle Termine übernehmen

        ' Each entry shows the postponed date where one exists, otherwise the original date. A
        ' Date left at its default has year 1, which is how an unset postponement is recognised.
        ' Entries read like "dd.MM.yyyy | 3. Termin", where the number is the 1-based position in
        ' TempTerminListe.
        For i = 0 To TempTerminListe.Count - 1
            If TempTerminListe(i).VerschobenerTermin.DatumUhrzeit.Year = 1 Then
                TerminDatum = Format(TempTerminListe(i).DatumUhrzeit, "dd.MM.yyyy")
            Else
                TerminDatum = Format(TempTerminListe(i).VerschobenerTermin.DatumUhrzeit, "dd.MM.yyyy")
            End If

            comboTermine.Items.Add(TerminDatum & " | " & i + 1 & ". Termin")
        Next
        ' The latest appointment is preselected. With an empty list this sets -1, which leaves no
        ' selection.
        comboTermine.SelectedIndex = comboTermine.Items.Count - 1
        ToolTipDruck.SetToolTip(comboTermine, comboTermine.Text)

        ' Zweite Terminliste füllen

        ZweiteTerminliste()

        ' Personenlisten für Ladung und Nachricht aufbauen: Zunächst Antragspartei durchlaufen, dann Gegenpartei
        ' Füllungs-Variable setzen: 0 = Antragspartei; 1 = Gegenpartei

        For j = 0 To 1
            ' Each party is handled in three passes, Antragspartei before Gegenpartei. Both lists,
            ' and with them the combo boxes, therefore show main persons and legal representatives
            ' first, then authorised persons, then witnesses, experts and other helpers.
            Select Case j
                Case 0
                    AktiveListe = CuFASVerfahren.Verfahren.Antragspartei
                    ParteiString = "Antragspartei"
                Case 1
                    AktiveListe = CuFASVerfahren.Verfahren.Gegenpartei
                    ParteiString = "Gegenpartei"
            End Select

            ' First pass: main persons and legal representatives only. Every other type is left
            ' for the two later passes.
            For i = 0 To AktiveListe.Count - 1
                ' erst alle Hauptpersonen hinzufügen
                With AktiveListe(i)
                    If .Typ = PersonTyp.Hauptperson Then
                        ' Im Zivilverfahren kommen vertretene Hauptpersonen nur auf die Nachrichtenliste
                        If CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht And
                            ErmittleVertreter(AktiveListe(i).IDPerson).Count > 0 Then
                            NachrichtListe.Add(AktiveListe(i))
                        Else
                            LadungListe.Add(AktiveListe(i))
                        End If
                    ElseIf .Typ = PersonTyp.GesetzlicherVertreter Then
                        ' Wenn es sich um einen Strafprozess handelt und es ist nicht mit Hauptpersonen, Beistand etc. gemischt
                        ' dann alle gesetzlichen Vertreter auf die Nachrichtenliste tun
                        If CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht And
                           CuFASVerfahren.Verfahren.Gemischt = False Then
                            NachrichtListe.Add(AktiveListe(i))
                        Else
                            LadungListe.Add(AktiveListe(i))
                        End If
                    End If

                End With


            Next

            ' Second pass: authorised persons, and lawyers with Bevollmaechtigt set, go on both
            ' lists. The people they act for are then added to the notification list only if they
            ' are not already on it, so a person reached through several representatives appears
            ' once.
            For i = 0 To AktiveListe.Count - 1
                With AktiveListe(i)
                    If .Typ = PersonTyp.Bevollmaechtigter _
                    Or (.Typ = PersonTyp.Anwalt And .Bevollmaechtigt) Then

                        LadungListe.Add(AktiveListe(i))
                        NachrichtListe.Add(AktiveListe(i)) ' Vollmachtstragende Personen bekommen die Ladung und Nachricht zugestellt

                        ' With BezugZuPersonID set, the authorized person acts for that one
                        ' person. That person's entries from ErmittleVertreter go on the notice list,
                        ' and in criminal cases, or civil cases without such entries, so does the
                        ' person.
                        If .BezugZuPersonID <> "" Then
                            ' AktiveListe2 is reused for every lookup, so it is cleared before
                            ' each fill. Its Count afterwards decides whether the represented
                            ' person is also notified in a civil case.
                            AktiveListe2.Clear()
                            AktiveListe2.AddRange(ErmittleVertreter(.BezugZuPersonID)) ' Zugehörige Personen, die eventuell über den Bevollmächtigten informiert werden müssen
                            If AktiveListe2.Count > 0 Then
                                For k = 0 To AktiveListe2.Count - 1
                                    ' FindString is set before each use of SuchePersonID, so every
                                    ' Exists and Find call in this pass searches for the ID just
                                    ' assigned. Find looks only in the current party's list.
                                    FindString = AktiveListe2(k).IDPerson
                                    If Not NachrichtListe.Exists(AddressOf SuchePersonID) Then
                                        NachrichtListe.Add(AktiveListe.Find(AddressOf SuchePersonID))
                                    End If
                                Next
                            End If
                            ' Example, civil case, if ErmittleVertreter returns legal
                            ' representative V for main person P, and B is authorised for all.
                            ' Pass one puts P on the notification list and V on the summons list.
                            ' In this pass B goes on both lists and V is added to notifications,
                            ' while P is skipped because it has an entry. Result: notifications P,
                            ' B, V; summons V, B.
                            If CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht Or
                            (AktiveListe2.Count = 0 And CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht) Then
                                FindString = .BezugZuPersonID
                                If Not NachrichtListe.Exists(AddressOf SuchePersonID) Then
                                    NachrichtListe.Add(AktiveListe.Find(AddressOf SuchePersonID))
                                End If
                            End If
                        Else ' Also der Bevollmächtigte vertritt alle anderen Personen
                            ' Without BezugZuPersonID the same steps run for every main person of
                            ' the party. Each one's ErmittleVertreter entries are notified, and
                            ' the person is notified as well in criminal cases, or in civil cases
                            ' where the person has no such entries.
                            For k = 0 To AktiveListe.Count - 1
                                AktiveListe2.Clear()
                                If AktiveListe(k).Typ = PersonTyp.Hauptperson Then
                                    AktiveListe2.AddRange(ErmittleVertreter(AktiveListe(k).IDPerson))
                                    If AktiveListe2.Count > 0 Then
                                        For r = 0 To AktiveListe2.Count - 1
                                            FindString = AktiveListe2(r).IDPerson
                                            If Not NachrichtListe.Exists(AddressOf SuchePersonID) Then
                                                NachrichtListe.Add(AktiveListe.Find(AddressOf SuchePersonID))
                                            End If
                                        Next
                                    End If
                                    If CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht Or
                                    (AktiveListe2.Count = 0 And CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht) Then
                                        FindString = AktiveListe(k).IDPerson
                                        If Not NachrichtListe.Exists(AddressOf SuchePersonID) Then
                                            NachrichtListe.Add(AktiveListe.Find(AddressOf SuchePersonID))
                                        End If
                                    End If
                                End If
                            Next
                        End If
                    End If
                End With
            Next

            ' Third pass: witnesses and experts are summoned; assistants, interpreters and lawyers
            ' without authority only receive a notification.
            For i = 0 To AktiveListe.Count - 1
                With AktiveListe(i)
                    If .Typ = PersonTyp.Zeuge _
                    Or .Typ = PersonTyp.Sachverstaendiger Then
                        LadungListe.Add(AktiveListe(i))
                    ElseIf .Typ = PersonTyp.Beistand _
                    Or .Typ = PersonTyp.Dolmetscher _
                    Or (.Typ = PersonTyp.Anwalt And Not .Bevollmaechtigt) Then
                        NachrichtListe.Add(AktiveListe(i))
                    End If

                End With


            Next

        Next

        ' Comboboxen füllen

        AnwaltsZusatzText = ""
        ' Each combo item joins the formatted name, the person's role text, the Tag value and, for
        ' lawyers, whether they act with authority or as counsel. AnwaltsZusatzText is set for
        ' every person, so no suffix carries over to the next one.
        For i = 0 To LadungListe.Count - 1
            With LadungListe(i)
                If .Typ = PersonTyp.Anwalt And .Bevollmaechtigt Then
                    AnwaltsZusatzText = ", handlungsbevollmächtigt"
                ElseIf .Typ = PersonTyp.Anwalt And Not .Bevollmaechtigt Then
                    AnwaltsZusatzText = " als Rechtsbeistand"
                Else
                    AnwaltsZusatzText = ""
                End If
                comboLadung.Items.Add(FormulierePerson(.IDPerson, AnredeFormulierung.Keine, False, False, False) & " (" & FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, True, True) & " " & .Tag & AnwaltsZusatzText & ")")
            End With
        Next

        If comboLadung.Items.Count > 0 Then comboLadung.SelectedIndex = 0
        ToolTipDruck.SetToolTip(comboLadung, comboLadung.Text)

        For i = 0 To NachrichtListe.Count - 1
            With NachrichtListe(i)
                If .Typ = PersonTyp.Anwalt And .Bevollmaechtigt Then
                    AnwaltsZusatzText = ", handlungsbevollmächtigt"
                ElseIf .Typ = PersonTyp.Anwalt And Not .Bevollmaechtigt Then
                    AnwaltsZusatzText = " als Rechtsbeistand"
                Else
                    AnwaltsZusatzText = ""
                End If
                comboNachricht.Items.Add(FormulierePerson(.IDPerson, AnredeFormulierung.Keine, False, False, False) & " (" & FormulierePersonenTypen(.Typ, .Anrede, InWelcherPartei(.IDPerson).AlsTyp, True, True) & " " & .Tag & AnwaltsZusatzText & ")")
            End With
        Next

        ' With nobody to notify, the notification option and its list are switched off, so only a
        ' summons can be chosen.
        If comboNachricht.Items.Count > 0 Then
            comboNachricht.SelectedIndex = 0
        Else ' Nachricht deaktivieren, falls keine mitteilungsbedürftigen Personen vorhanden sind
            radioNachricht.Enabled = False
            comboNachricht.Enabled = False
        End If
        ToolTipDruck.SetToolTip(comboNachricht, comboNachricht.Text)
    End Sub

    ''' <summary>
    ''' Changing the appointment rebuilds the earlier-appointment list and re-evaluates the fine
    ''' check box; both depend on whether the new choice is a second hearing.
    ''' </summary>
    Private Sub comboTermine_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles comboTermine.SelectionChangeCommitted
        ToolTipDruck.SetToolTip(comboTermine, comboTermine.Text)
        ZweiteTerminliste()
        OGHinweis()
    End Sub

    Private Sub comboTermine2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTermine2.SelectedIndexChanged
        ToolTipDruck.SetToolTip(comboTermine2, comboTermine2.Text)
    End Sub

    Private Sub comboDrucker_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboDrucker.SelectedIndexChanged

        ' The chosen name is written into the job at once. An unavailable printer only triggers
        ' the error dialog and stays selected, and buttonDrucken checks validity again before
        ' printing.
        Druckjob.PrinterSettings.PrinterName = comboDrucker.Text

        If Not Druckjob.PrinterSettings.IsValid Then

            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Drucker nicht verfügbar", "Der von Ihnen ausgewählte Drucker »" & comboDrucker.Text &
                            "« ist momentan nicht verfügbar." & vbCrLf & vbCrLf & "Bitte beheben Sie den Fehler oder wählen Sie einen anderen Drucker aus.", "", "")
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With

        End If

        ToolTipDruck.SetToolTip(comboDrucker, comboDrucker.Text)

    End Sub

    Private Sub buttonAbbrechen_Click(sender As Object, e As EventArgs) Handles buttonAbbrechen.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Order matters: ErmittleVariablen must set Adressat and AktuellerTermin before
    ''' AngabenKontrolle runs, because its checks use both. A True result means the user chose to
    ''' complete the missing data, so the form closes without printing.
    ''' </summary>
    Private Sub buttonDrucken_Click(sender As Object, e As EventArgs) Handles buttonDrucken.Click
        ErmittleVariablen()
        If AngabenKontrolle(False) Then
            Me.Close()
            Me.Dispose()
        Else ' Druckvorgang fortsetzen

            If Not Druckjob.PrinterSettings.IsValid Then

                With Infofenster
                    .WindowType = Infofenster.Fenstertyp.Fehler
                    .AddInfoItem("Drucker nicht verfügbar", "Der von Ihnen ausgewählte Drucker »" & comboDrucker.Text &
                            "« ist momentan nicht verfügbar." & vbCrLf & vbCrLf & "Bitte beheben Sie den Fehler oder wählen Sie einen anderen Drucker aus.", "", "")
                    .checkInfoOption.Visible = False
                    .ConfigureButtons("OK", "", "")
                    .ShowDialog()
                End With

            Else

                ' HardMarginX and HardMarginY are in hundredths of an inch. InMM's results are
                ' used as millimetre offsets, which PrintPage removes with its translate
                ' transform, so layout coordinates count from the paper's corner.
                startX = InMM(Druckjob.DefaultPageSettings.HardMarginX)
                startY = InMM(Druckjob.DefaultPageSettings.HardMarginY)
                ' One copy on A4 in portrait is set regardless of the printer's previous settings,
                ' to match the fixed millimetre layout in PrintPage.
                Druckjob.PrinterSettings.Copies = 1S
                Druckjob.DefaultPageSettings.PaperSize.RawKind = PaperKind.A4
                Druckjob.DefaultPageSettings.Landscape = False
                ' Mono leaves the preview's controller on the document after a preview.
                If Druckjob.PrintController.IsPreview Then Druckjob.PrintController = New StandardPrintController
                ' Print raises BeginPrint, then PrintPage for each page, then EndPrint before it
                ' returns; EndPrint records the print.
                Druckjob.Print()

                Me.Close()
                Me.Dispose()
            End If
        End If


    End Sub

    Private Sub Me_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        ' F1 opens the help window; Ctrl+F1 also moves it to this form's page.
        If e.Control = False And e.KeyCode = Keys.F1 Then
            Hilfe.Show()
        ElseIf e.Control = True And e.KeyCode = Keys.F1 Then
            Hilfe.Show()
            Hilfe.SynchronisiereMenue("004__Formulardruck\003__Das Formular »Ladung«.html")
        End If

    End Sub

    Private Sub linkHilfeLaden_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles linkHilfeLaden.LinkClicked
        Hilfe.Show()
        Hilfe.SynchronisiereMenue("006__Gewusst wie...!\002__Wer ist wann zu laden!!.html")
    End Sub

    ''' <summary>
    ''' Picking a person in either list also selects the matching radio button, so the printed
    ''' letter type follows the list used last.
    ''' </summary>
    Private Sub comboLadung_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles comboLadung.SelectionChangeCommitted
        radioLadung.Checked = True
        ToolTipDruck.SetToolTip(comboLadung, comboLadung.Text)
        OGHinweis()
    End Sub

    Private Sub comboNachricht_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles comboNachricht.SelectionChangeCommitted
        radioNachricht.Checked = True
        ToolTipDruck.SetToolTip(comboNachricht, comboNachricht.Text)

    End Sub


    ''' <summary>
    ''' A notification gets no fine notice, so the box is disabled and cleared. Switching back to a
    ''' summons re-evaluates the box through OGHinweis in radioLadung_Click.
    ''' </summary>
    Private Sub radioNachricht_CheckedChanged(sender As Object, e As EventArgs) Handles radioNachricht.CheckedChanged
        If radioNachricht.Checked Then
            checkOG.Enabled = False
            checkOG.Checked = False
        End If
    End Sub


    Private Sub radioLadung_Click(sender As Object, e As EventArgs) Handles radioLadung.Click
        OGHinweis()
    End Sub

    ''' <summary>
    ''' The preview control runs the same BeginPrint, PrintPage and EndPrint sequence on Druckjob.
    ''' For a preview, BeginPrint zeroes the margins and EndPrint skips saving.
    ''' </summary>
    Private Sub buttonVorschau_Click(sender As Object, e As EventArgs) Handles buttonVorschau.Click
        ErmittleVariablen()
        If AngabenKontrolle(True) Then
            Me.Close()
            Me.Dispose()
        Else ' Dann eben zur Druckvorschau

            With VorschauDruck
                .VorschauElement.Document = Druckjob
                .ShowDialog()
            End With

        End If
    End Sub


    Private Sub Einrichten_Click(sender As Object, e As EventArgs) Handles Einrichten.Click
        DruckerEinrichten.ShowDialog()
        ' After the setup dialog the combo box shows whatever printer the job now uses.
        comboDrucker.Text = Druckjob.PrinterSettings.PrinterName

    End Sub

    Private Sub Druckjob_BeginPrint(sender As Object, e As PrintEventArgs) Handles Druckjob.BeginPrint

        ' Rebuilding the Date from its parts drops fractions of a second, so the stored print time
        ' is in whole seconds.
        DruckZeit = New Date(Date.Now.Year, Date.Now.Month, Date.Now.Day, Date.Now.Hour, Date.Now.Minute, Date.Now.Second)
        ' Whether the extra forms are printed is decided once per run from the check boxes.
        ' PrintPage clears these copies as it draws each form and leaves the boxes themselves
        ' untouched.
        AntragMitdrucken = checkAbschrift.Checked
        DatenschutzInfoMitdrucken = checkDatenschutz.Checked

        ' Preview draws from the paper corner, so the hard-margin offset set in
        ' buttonDrucken_Click applies only to real printing. The controller tells a preview, as
        ' Mono does not fill e.PrintAction.
        If Druckjob.PrintController.IsPreview Then
            startX = 0
            startY = 0
        End If

        ' The cursor is set back to the default in EndPrint.
        Me.Cursor = Cursors.WaitCursor
    End Sub

    ''' <summary>
    ''' Draws one page per call and keeps its place in fields. Zaehler is the next letter block to
    ''' print: 0 is the salutation, 1–7 the opening text, 8 the date box, 9–10 the place, 11 the
    ''' role sentence, 12 the online note, 13 the reminder and 14 the fine note. RestText holds the
    ''' unprinted tail of a block and LaufendesY the running Y in millimetres. Blocks below Zaehler
    ''' are skipped, so a later page resumes where the last one stopped.
    ''' </summary>
    Private Sub Druckjob_PrintPage(sender As Object, e As PrintPageEventArgs) Handles Druckjob.PrintPage
        Dim g As Graphics = e.Graphics
        ' Pen widths are in millimetres because PageUnit is set to millimetres before drawing. The
        ' dash pattern counts in multiples of the pen width, so 1 on and 3 off gives 0.2 mm dashes
        ' with 0.6 mm gaps.
        Dim stift As New Pen(Brushes.Black, 0.25)
        Dim gestrichelterStift As New Pen(Brushes.Black, 0.2)
        gestrichelterStift.DashStyle = Drawing2D.DashStyle.Custom
        gestrichelterStift.DashPattern = New Single() {1, 3}
        Dim FontKlein As New Font("Arial", 6)
        Dim FontScheinString As New Font("Arial", 8)
        Dim FontNormal As New Font("Arial", 10)
        Dim FontFett As New Font("Arial", 10, FontStyle.Bold)
        Dim FontGross As New Font("Arial", 12, FontStyle.Bold)
        Dim FontKastenText As New Font("Arial", 8, FontStyle.Bold)
        Dim Kasten As KastenRueckgabe

        Dim TempString As String = ""
        Dim ScheinString As String = ""
        Dim FuerBeteiligte As Boolean = True ' Steuert, ob die Rechtsfolgenbelehrung für Beteiligte (True) oder für Zeugen und Sachverständige (False) gedruckt wird
        Dim HoeheSchein As Single
        Dim HoeheTermin As Single
        Dim HoeheOrt As Single
        Dim OrtAdresse As Adresse
        Dim PersonenTyp As String
        Dim ErsterTermin As Termin
        Dim OGIndex As Integer
        Dim OGText As String

        ' Incremented for every page, including the pages of the appended forms.
        AktuelleSeite += 1

        ' The letter itself is drawn only while neither appended form is active. After the
        ' letter's last page, the flags set at the end of this handler switch later calls to the
        ' application copy and then to the data-protection sheet.
        If Not JetztAntragDrucken And Not JetztDatenschutzInfoDrucken Then

            If Adressat.Typ = PersonTyp.Zeuge Or Adressat.Typ = PersonTyp.Sachverstaendiger Then
                FuerBeteiligte = False
            End If

            ' All following coordinates are millimetres. Any transform CuFASSignatur leaves is
            ' cleared, and the origin is then moved back by the hard margins, so x and y count
            ' from the sheet's corner. In a preview both margins are 0.
            g.PageUnit = GraphicsUnit.Millimeter
            CuFASSignatur(g, startX, startY, False)
            g.ResetTransform()
            g.TranslateTransform(-startX, -startY)
            TestStempel(g, startX, startY, False)

            ' Only the first page gets the full letterhead, address field, file number and
            ' place-and-date line, and LaufendesY then starts 1 mm below that line. Later pages
            ' get a small header and start at 35 mm.
            If AktuelleSeite = 1 Then
                BriefkopfKasten(g, checkVermerkPZU.Checked, 285)
                If radioLadung.Checked Then
                    TextKasten(g, "Ladung zur" & vbCrLf & "Schlichtungsverhandlung", FontGross, 44, 10, 10, 105, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                Else
                    TextKasten(g, "Benachrichtigung über Ansetzung" & vbCrLf & "einer Schlichtungsverhandlung", FontGross, 44, 10, 10, 105, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                End If
                TextKasten(g, DruckFormModus(False), FontNormal, 54, 10, 10, 105, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                Adressfeld(g, Adressat, checkVermerkPZU.Checked)
                LaufendesY = DruckAktenzeichen(g, True) + 2.5
                Kasten = TextKasten(g, CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort & ", " & Format(Date.Now, "dd.MM.yyyy"), FontNormal, LaufendesY, 10, 10, 15, 180, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
                LaufendesY += Kasten.KastenHoehe + 1
            Else
                KleinerKasten(g, False, False, False, 0, 285)
                If radioLadung.Checked Then
                    TextKasten(g, "Ladung zur" & vbCrLf & "Schlichtungsverhandlung", FontGross, 15, 10, 10, 105, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                Else
                    TextKasten(g, "Benachrichtigung über Ansetzung" & vbCrLf & "einer Schlichtungsverhandlung", FontGross, 15, 10, 10, 105, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                End If
                TextKasten(g, DruckFormModus(False), FontNormal, 25, 10, 10, 105, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                LaufendesY = 35
            End If

            ' Belehrungstext am Seitenende zusammenstellen
            If radioLadung.Checked And FuerBeteiligte Then
                Select Case CuFASVerfahren.Verfahren.Rechtsform
                    Case CuFASDokumentVerfahrenRechtsform.Zivilrecht
                        HoeheSchein = 23.5
                        ScheinString = My.Resources.ladung_belehrung_zivil
                        ' The extra text is added only when lblTermine1b is hidden, which
                        ' ZweiteTerminliste does when the chosen appointment is not flagged
                        ' WiederaufnahmeZweiterTermin.
                        If Not lblTermine1b.Visible Then
                            HoeheSchein += 6.5
                            ScheinString = ScheinString & vbCrLf & My.Resources.ladung_belehrung_zusatz
                        End If
                        If checkDatenschutz.Checked Then
                            HoeheSchein += 6.5
                            ScheinString = ScheinString & vbCrLf & vbCrLf & My.Resources.ladung_belehrung_dsgvo
                        End If
                    Case CuFASDokumentVerfahrenRechtsform.Strafrecht
                        HoeheSchein = 43.5
                        ScheinString = My.Resources.ladung_belehrung_straf
                        If Not lblTermine1b.Visible Then
                            HoeheSchein += 6.5
                            ScheinString = ScheinString & vbCrLf & My.Resources.ladung_belehrung_zusatz
                        End If
                        If checkDatenschutz.Checked Then
                            HoeheSchein += 6.5
                            ScheinString = ScheinString & vbCrLf & vbCrLf & My.Resources.ladung_belehrung_dsgvo
                        End If
                End Select
            ElseIf radioLadung.Checked And Not FuerBeteiligte Then
                HoeheSchein = 7
                ScheinString = My.Resources.ladung_belehrung_sonstige
                If Not lblTermine1b.Visible Then
                    HoeheSchein += 6.5
                    ScheinString = ScheinString & vbCrLf & My.Resources.ladung_belehrung_zusatz
                End If
                If checkDatenschutz.Checked Then
                    HoeheSchein += 6.5
                    ScheinString = ScheinString & vbCrLf & vbCrLf & My.Resources.ladung_belehrung_dsgvo
                End If
            ElseIf radioNachricht.Checked Then
                HoeheSchein = 0
                If checkDatenschutz.Checked Then
                    HoeheSchein += 4.5
                    ScheinString = My.Resources.ladung_belehrung_dsgvo
                End If
            End If

            ' Briefanrede
            If Zaehler < 1 Then
                If RestText <> "" Then TempString = RestText Else TempString = DruckFormBriefanrede(Adressat)
                Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                If TempString <> "" Then LaufendesY += 4
            End If

            ' Three openings share block numbers 1 to 7: resumption in a civil case, a second
            ' hearing in a criminal case, and a first hearing.
            If lblTermine1b.Visible And CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht Then
                ' Wiederaufnahme im Zivilverfahren
                If Zaehler < 2 Then
                    If RestText <> "" Then TempString = RestText Else TempString = "auf Antrag von"
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    ' Lead words sit in the left column, with the bold text beside them on the
                    ' same line. Subtracting the box height here cancels the height Zaehlen adds,
                    ' so the next block starts at the same Y. For example, at 100 mm with a 4.5 mm
                    ' lead box: 100 − 4.5 + 4.5 = 100.
                    LaufendesY -= Kasten.KastenHoehe
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                If Zaehler < 3 Then
                    If RestText <> "" Then TempString = RestText Else TempString = DruckFormAufAntragVon()
                    ' Here the bold parts start at 80 mm with a width of 115, so they end at 195
                    ' mm, like the 55/140 columns of the other branches and the 15/180 full-width
                    ' blocks.
                    Kasten = TextKasten(g, TempString, FontFett, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 80, 115, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                If Zaehler < 4 Then
                    If RestText <> "" Then TempString = RestText Else TempString = "habe ich das Verfahren in der Sache"
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    LaufendesY -= Kasten.KastenHoehe
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                If Zaehler < 5 Then
                    If RestText <> "" Then TempString = RestText Else TempString = DruckFormAgegenB(False)
                    Kasten = TextKasten(g, TempString, FontFett, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 80, 115, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                If Zaehler < 6 Then
                    If RestText <> "" Then TempString = RestText Else TempString = "gegen"
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    LaufendesY -= Kasten.KastenHoehe
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                If Zaehler < 7 Then
                    If RestText <> "" Then TempString = RestText Else TempString = DruckFormAgegenB(True)
                    Kasten = TextKasten(g, TempString, FontFett, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 80, 115, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                    LaufendesY += 2
                End If
                If Zaehler < 8 Then
                    If RestText <> "" Then TempString = RestText Else TempString = "wieder aufgenommen und den Termin zur Verhandlung anberaumt auf"
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                LaufendesY += 3
            ElseIf lblTermine1b.Visible And CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht Then
                ' Zweiter Termin im Strafverfahren
                If Zaehler < 2 Then
                    If RestText <> "" Then TempString = RestText Else TempString = "im Verfahren"
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    LaufendesY -= Kasten.KastenHoehe
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                If Zaehler < 3 Then
                    If RestText <> "" Then TempString = RestText Else TempString = DruckFormAgegenB(False)
                    Kasten = TextKasten(g, TempString, FontFett, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 55, 140, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                If Zaehler < 4 Then
                    If RestText <> "" Then TempString = RestText Else TempString = "gegen"
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    LaufendesY -= Kasten.KastenHoehe
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                If Zaehler < 5 Then
                    If RestText <> "" Then TempString = RestText Else TempString = DruckFormAgegenB(True)
                    Kasten = TextKasten(g, TempString, FontFett, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 55, 140, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                    LaufendesY += 2
                End If
                If Zaehler < 6 Then
                    If RestText <> "" Then TempString = RestText Else TempString = "habe ich gemäß § 39 Abs. 3 SchAG NRW einen zweiten Termin zur Schlichtungsverhandlung anberaumt auf"
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                LaufendesY += 3
                ' This branch ends at block 5, with Zaehler then at 6. Jumping to 8 lines it up
                ' with the other branches, so block 8 (the date box) comes next under the same
                ' numbering. A later page that resumes past the date box keeps its place.
                If Zaehler < 8 Then Zaehler = 8
            Else
                ' Erster Termin
                If Zaehler < 2 Then
                    If RestText <> "" Then TempString = RestText Else TempString = "auf Antrag von"
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    LaufendesY -= Kasten.KastenHoehe
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                If Zaehler < 3 Then
                    If RestText <> "" Then TempString = RestText Else TempString = DruckFormAufAntragVon()
                    Kasten = TextKasten(g, TempString, FontFett, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 55, 140, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                If Zaehler < 4 Then
                    If RestText <> "" Then TempString = RestText Else TempString = "habe ich in der Sache"
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    LaufendesY -= Kasten.KastenHoehe
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                If Zaehler < 5 Then
                    If RestText <> "" Then TempString = RestText Else TempString = DruckFormAgegenB(False)
                    Kasten = TextKasten(g, TempString, FontFett, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 55, 140, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                If Zaehler < 6 Then
                    If RestText <> "" Then TempString = RestText Else TempString = "gegen"
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    LaufendesY -= Kasten.KastenHoehe
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                If Zaehler < 7 Then
                    If RestText <> "" Then TempString = RestText Else TempString = DruckFormAgegenB(True)
                    Kasten = TextKasten(g, TempString, FontFett, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 55, 140, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                    LaufendesY += 2
                End If
                If Zaehler < 8 Then
                    If RestText <> "" Then TempString = RestText Else TempString = "ein Schlichtungsverfahren eingeleitet und den Termin zur Verhandlung anberaumt auf"
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                End If
                LaufendesY += 3
            End If

            ' Kasten Verhandlungstermin
            If Zaehler < 9 Then
                ' The date box needs 12.55 mm. If less than that remains above 277 mm, the page
                ' ends with Zaehler set to 8, so the next page starts with this box. Otherwise it
                ' adds a 2 mm gap, the bold date text and another 2 mm gap, then draws the frame
                ' upward from the new Y. With a date text 8.55 mm tall starting at 150, Y ends at
                ' 162.55 and the frame's top is at 150.
                HoeheTermin = 12.55
                If 277 - LaufendesY >= HoeheTermin Then
                    LaufendesY += 2
                    TempString = DeutschesDatum(DatumsElemente.Wochentag, AktuellerTermin.DatumUhrzeit.DayOfWeek) & ", " &
                                 Format(AktuellerTermin.DatumUhrzeit, "dd") & ". " &
                                 DeutschesDatum(DatumsElemente.Monat, AktuellerTermin.DatumUhrzeit.Month) & " " &
                                 Format(AktuellerTermin.DatumUhrzeit, "yyyy") & "," & vbCrLf &
                                 Format(AktuellerTermin.DatumUhrzeit, "HH:mm") & " Uhr."
                    LaufendesY += TextKasten(g, TempString, FontFett, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 17, 138, Ausrichtung.LinksOben, Ausrichtung.LinksOben).KastenHoehe
                    LaufendesY += 2
                    g.DrawRectangle(stift, 15, LaufendesY - HoeheTermin, 180, HoeheTermin)
                    ' The caption sits right of the dashed divider at 157 mm, in a 34 mm column
                    ' from 159 mm, while the date stays in the 138 mm column from 17 mm.
                    TextKasten(g, "Verhandlungstermin", FontKastenText, LaufendesY - HoeheTermin, HoeheTermin, HoeheTermin, 159, 34, Ausrichtung.RechtsUnten, Ausrichtung.Mitte)
                    g.DrawLine(gestrichelterStift, 157, LaufendesY - HoeheTermin, 157, LaufendesY)
                    Zaehler = 9
                    LaufendesY += 3
                Else
                    e.HasMorePages = True
                    Zaehler = 8
                    Seitenzahl(g, AktuelleSeite, True, 285)
                    Exit Sub
                End If
            End If

            ' Einleitung Verhandlungsort
            If Zaehler < 10 Then
                ' An online-only appointment has no place, so both place blocks just advance
                ' Zaehler.
                If Not AktuellerTermin.NurOnline Then
                    If RestText <> "" Then
                        TempString = RestText
                    Else
                        TempString = "Die Verhandlung findet statt"
                        ' If the appointment has any address part of its own, the sentence ends
                        ' with a colon and the box shows that address. Otherwise the office's room
                        ' setting picks the wording: Büro, Amtsraum, or, for any other value, the
                        ' residence wording.
                        If AktuellerTermin.Adresse.Name <> "" Or AktuellerTermin.Adresse.Strasse <> "" Or AktuellerTermin.Adresse.Adresszusatz <> "" Or
                           AktuellerTermin.Adresse.PLZ <> "" Or AktuellerTermin.Adresse.Ort <> "" Then
                            TempString &= ":"
                        Else
                            If CuFASVerfahren.Amtsdaten.Verhandlungsort.Raum = CuFASDokumentAmtsdatenVerhandlungsortRaum.Büro Then
                                TempString &= " in meinem Büro:"
                            ElseIf CuFASVerfahren.Amtsdaten.Verhandlungsort.Raum = CuFASDokumentAmtsdatenVerhandlungsortRaum.Amtsraum Then
                                TempString &= " in meinem Amtsraum:"
                            Else
                                TempString &= " in meiner Wohnung:"
                            End If
                        End If
                    End If
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                    If TempString <> "" Then LaufendesY += 3
                Else
                    Zaehler += 1
                End If
            End If

            ' Kasten Verhandlungsort
            If Zaehler < 11 Then
                If Not AktuellerTermin.NurOnline Then
                    OrtAdresse = New Adresse
                    TempString = ""
                    ' Address fallback: the appointment's own address, else the configured hearing
                    ' venue, else the Schiedsperson's address. A name line precedes the address
                    ' only in the first two cases. Lines are joined with line breaks, and the text
                    ' always ends with a full stop.
                    If AktuellerTermin.Adresse.Name <> "" Or AktuellerTermin.Adresse.Strasse <> "" Or AktuellerTermin.Adresse.Adresszusatz <> "" Or
                       AktuellerTermin.Adresse.PLZ <> "" Or AktuellerTermin.Adresse.Ort <> "" Then
                        If AktuellerTermin.Adresse.Name <> "" Then TempString = AktuellerTermin.Adresse.Name & vbCrLf
                        OrtAdresse = AktuellerTermin.Adresse
                    ElseIf CuFASVerfahren.Amtsdaten.Verhandlungsort.Name <> "" Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Strasse <> "" Or
                           CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Adresszusatz <> "" Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.PLZ <> "" Or
                           CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Ort <> "" Then
                        If CuFASVerfahren.Amtsdaten.Verhandlungsort.Name <> "" Then TempString = CuFASVerfahren.Amtsdaten.Verhandlungsort.Name & vbCrLf
                        OrtAdresse = CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse
                    Else
                        OrtAdresse = CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse
                    End If
                    If OrtAdresse.Strasse <> "" Then TempString = TempString & OrtAdresse.Strasse & vbCrLf
                    If OrtAdresse.Adresszusatz <> "" Then TempString = TempString & OrtAdresse.Adresszusatz & vbCrLf
                    If OrtAdresse.PLZ <> "" Then TempString = TempString & OrtAdresse.PLZ & " "
                    If OrtAdresse.Ort <> "" Then TempString &= OrtAdresse.Ort
                    TempString &= "."
                    ' Unlike the date box, this box's height is measured beforehand, with 4 mm
                    ' added for the 2 mm gaps above and below the text. A 12 mm text therefore
                    ' needs 16 mm above 277 mm. Otherwise the page ends with Zaehler at 10, so the
                    ' next page begins with this box without repeating the introduction.
                    HoeheOrt = BerechneTextKasten(g, TempString, FontFett, 138, 200).KastenHoehe
                    HoeheOrt += 4
                    If 277 - LaufendesY >= HoeheOrt Then
                        LaufendesY += 2
                        LaufendesY += TextKasten(g, TempString, FontFett, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 17, 138, Ausrichtung.LinksOben, Ausrichtung.LinksOben).KastenHoehe
                        LaufendesY += 2
                        g.DrawRectangle(stift, 15, LaufendesY - HoeheOrt, 180, HoeheOrt)
                        TextKasten(g, "Verhandlungsort", FontKastenText, LaufendesY - HoeheOrt, HoeheOrt, HoeheOrt, 159, 34, Ausrichtung.RechtsUnten, Ausrichtung.Mitte)
                        g.DrawLine(gestrichelterStift, 157, LaufendesY - HoeheOrt, 157, LaufendesY)
                        Zaehler = 11
                        LaufendesY += 3
                    Else
                        e.HasMorePages = True
                        Zaehler = 10
                        Seitenzahl(g, AktuelleSeite, True, 285)
                        Exit Sub
                    End If
                Else
                    Zaehler += 1
                End If
            End If

            ' Hinweis auf die Rolle des Adressaten
            If Zaehler < 12 Then
                If RestText <> "" Then
                    TempString = RestText
                Else
                    ' For a summoned party, the role text depends on Anrede. A firm without Name2
                    ' is worded with the Eheleute form, a firm with Name2 with the neutral form,
                    ' and anyone else with their own Anrede. Representatives get their party
                    ' appended, or, when BezugZuPersonID is set, the person they represent.
                    If radioLadung.Checked And FuerBeteiligte Then
                        PersonenTyp = ""
                        If Adressat.Anrede = PersonAnrede.Firma Then
                            If Adressat.Name2 = "" Then
                                PersonenTyp = FormulierePersonenTypen(Adressat.Typ, PersonAnrede.Eheleute, InWelcherPartei(Adressat.IDPerson).AlsTyp, False, False)
                            Else
                                PersonenTyp = FormulierePersonenTypen(Adressat.Typ, PersonAnrede.Neutral, InWelcherPartei(Adressat.IDPerson).AlsTyp, False, False)
                            End If
                        Else
                            PersonenTyp = FormulierePersonenTypen(Adressat.Typ, Adressat.Anrede, InWelcherPartei(Adressat.IDPerson).AlsTyp, False, False)
                        End If
                        If Adressat.Typ = PersonTyp.GesetzlicherVertreter Or Adressat.Typ = PersonTyp.Bevollmaechtigter Or
                           (Adressat.Typ = PersonTyp.Anwalt And Adressat.Bevollmaechtigt) Then
                            If Adressat.BezugZuPersonID = "" Then
                                PersonenTyp = PersonenTyp & " der " & InWelcherPartei(Adressat.IDPerson).AlsText
                            Else
                                PersonenTyp = PersonenTyp & " " & FormulierePerson(Adressat.BezugZuPersonID, AnredeFormulierung.von, False, False, False)
                            End If
                        End If
                        TempString = "Sie werden hierzu als " & PersonenTyp & " geladen."
                    ElseIf radioLadung.Checked And Not FuerBeteiligte Then
                        ' Witnesses and experts are asked to attend for the party they belong to
                        ' instead of being summoned as parties.
                        TempString = "Ich bitte Sie, als " & FormulierePersonenTypen(Adressat.Typ, Adressat.Anrede, Partei.Antragspartei, False, True) & " der " & InWelcherPartei(Adressat.IDPerson).AlsText & " an der Verhandlung teilzunehmen."
                    ElseIf radioNachricht.Checked Then
                        ' In notifications, interpreters are asked to attend, main persons are
                        ' told the summons goes to their representative, and everybody else is
                        ' told they may attend.
                        If Adressat.Typ = PersonTyp.Dolmetscher Then
                            TempString = "Ich bitte Sie, als " & FormulierePersonenTypen(Adressat.Typ, Adressat.Anrede, Partei.Antragspartei, False, False) & " für die " & InWelcherPartei(Adressat.IDPerson).AlsText & " an der Verhandlung teilzunehmen."
                        ElseIf Adressat.Typ = PersonTyp.Hauptperson Then
                            TempString = "Die offizielle Ladung ergeht an Ihre(n) gesetzliche(n) Vertreter(in) bzw. Bevollmächtigte(n)."
                        Else
                            TempString = "Sie können als " & FormulierePersonenTypen(Adressat.Typ, Adressat.Anrede, Partei.Antragspartei, False, False) & " der " & InWelcherPartei(Adressat.IDPerson).AlsText & " an der Verhandlung teilnehmen."
                        End If
                    End If
                End If
                Kasten = TextKasten(g, TempString, FontFett, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                If TempString <> "" Then LaufendesY += 3
            End If

            ' Hinweis auf Online-Verhandlung
            If Zaehler < 13 Then
                ' Hybrid takes precedence over NurOnline when both are set, and an optional
                ' HinweisOnline text is appended after a blank line. Without either flag the block
                ' is skipped by advancing Zaehler.
                If AktuellerTermin.NurOnline Or AktuellerTermin.Hybrid Then
                    LaufendesY += 1
                    If RestText <> "" Then
                        TempString = RestText
                    Else
                        If AktuellerTermin.Hybrid Then
                            TempString = "Vorbehaltlich der Zustimmung aller beteiligten Parteien haben Sie die Möglichkeit zur Teilnahme in Form einer Online-Videokonferenz. Die Bild- und Tonübertragung wird nicht aufgezeichnet."
                        ElseIf AktuellerTermin.NurOnline Then
                            TempString = "Vorbehaltlich der Zustimmung aller beteiligten Parteien findet die Verhandlung ausschließlich in Form einer Online-Videokonferenz statt. Die Bild- und Tonübertragung wird nicht aufgezeichnet."
                        End If
                        If AktuellerTermin.HinweisOnline <> "" Then TempString = TempString & vbCrLf & vbCrLf & AktuellerTermin.HinweisOnline
                    End If
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                    If TempString <> "" Then LaufendesY += 4
                Else
                    Zaehler += 1
                End If
            End If

            ' Hinweis auf die Rechtsfolgen aus der ersten Ladung
            If Zaehler < 14 Then
                ' Only a summons of a party to a second hearing repeats the warning. The first
                ' hearing's date comes from the comboTermine2 choice, using its postponed date
                ' when one is set.
                If lblTermine1b.Visible And radioLadung.Checked And FuerBeteiligte Then
                    If RestText <> "" Then
                        TempString = RestText
                    Else
                        If TempTerminListe(comboTermine2.SelectedIndex).VerschobenerTermin.DatumUhrzeit.Year = 1 Then
                            ErsterTermin = TempTerminListe(comboTermine2.SelectedIndex)
                        Else
                            ErsterTermin = TempTerminListe(comboTermine2.SelectedIndex).VerschobenerTermin
                        End If
                        TempString = "Auf die in der Ladung zum 1. Verhandlungstermin (" & Format(ErsterTermin.DatumUhrzeit, "dd.MM.yyyy") & ") ausgeführten Rechtsfolgen eines unentschuldigten Ausbleibens weise ich erneut hin."
                    End If
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                    If TempString <> "" Then LaufendesY += 4
                End If
            End If

            ' Hinweis auf beiliegenden Ordnungsgeldbescheid
            If Zaehler < 15 Then
                ' The note needs the box both visible and ticked; OGHinweis enables it only for a
                ' criminal second hearing with a matching fine that is not cancelled. The first
                ' fine entry for the chosen earlier appointment and the addressee decides the
                ' wording. NichtErschienen gives the absence phrase and any other Grund the
                ' leaving-early phrase; with no match the sentence starts without either phrase.
                If checkOG.Visible And checkOG.Checked Then
                    If RestText <> "" Then
                        TempString = RestText
                    Else
                        OGText = ""
                        For OGIndex = 0 To CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld.Count - 1
                            If CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld(OGIndex).TerminID = TempTerminListe(comboTermine2.SelectedIndex).IDTermin And
                               CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld(OGIndex).SchuldnerID = Adressat.IDPerson Then
                                If CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld(OGIndex).Grund = CuFASDokumentVerfahrenFinanzenOrdnungsgeldGrund.NichtErschienen Then
                                    OGText = "Wegen des Ausbleibens bei der o. g. Verhandlung "
                                Else
                                    OGText = "Wegen des vorzeitigen Verlassens der o. g. Verhandlung "
                                End If
                                Exit For
                            End If
                        Next
                        TempString = OGText & " habe ich ein Ordnungsgeld gegen Sie festgesetzt. Der entsprechende Bescheid liegt dieser Ladung bei."
                    End If
                    Kasten = TextKasten(g, TempString, FontNormal, LaufendesY, 249 - HoeheSchein - 3 - LaufendesY, 277 - LaufendesY, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                    If Not Zaehlen(e, Kasten, TempString, 277) Then Exit Sub
                    If TempString <> "" Then LaufendesY += 4
                End If
            End If

            ' Belehrungstext drucken
            If HoeheSchein > 0 Then
                If LaufendesY > 249 - HoeheSchein - 3 Then
                    e.HasMorePages = True
                    Seitenzahl(g, AktuelleSeite, True, 285)
                    Exit Sub
                End If
                g.DrawLine(stift, 12, LaufendesY, 198, LaufendesY)
                TextKasten(g, ScheinString, FontScheinString, LaufendesY + 2, HoeheSchein, HoeheSchein, 15, 180, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
                g.DrawLine(stift, 12, LaufendesY + 3 + HoeheSchein, 198, LaufendesY + 3 + HoeheSchein)
            End If

            ' The signature box and the seal caption sit at fixed positions below the notice area.
            ' This page number passes False, where pages that continue pass True.
            KastenUnterschrift(g, Unterschrift.Schiedsperson, "", True, "", 260)
            TextKasten(g, "(Dienstsiegel)", FontKlein, 262, 10, 10, 102, 96, Ausrichtung.Mitte, Ausrichtung.LinksOben)
            Seitenzahl(g, AktuelleSeite, False, 285)

        ElseIf JetztAntragDrucken Then
            ' The application copy is drawn by DruckAntrag with the same margins. AntragMitdrucken
            ' is cleared so that, once a page of that form ends without requesting another, the
            ' run moves on to the data-protection sheet or finishes.
            DruckAntrag.DruckeAbschrift = True
            DruckAntrag.Antragsdruck(e, startX, startY)
            AntragMitdrucken = False
        ElseIf JetztDatenschutzInfoDrucken Then
            DruckDatenschutz.Infodruck(e, startX, startY)
            DatenschutzInfoMitdrucken = False
        End If

        ' When a page ends without requesting another, the next part is chosen: the application
        ' copy first, then the data-protection sheet, otherwise the run is finished. Finishing
        ' stores the page total and resets all paging state, so a preview followed by a real print
        ' starts again at page 1 and block 0.
        If Not e.HasMorePages Then
            If AntragMitdrucken Then
                e.HasMorePages = True
                JetztAntragDrucken = True
            ElseIf DatenschutzInfoMitdrucken Then
                e.HasMorePages = True
                ' JetztAntragDrucken must be cleared because it is tested before
                ' JetztDatenschutzInfoDrucken at the top of this handler.
                JetztAntragDrucken = False
                JetztDatenschutzInfoDrucken = True
            Else
                Zaehler = 0
                SeitenGesamt = AktuelleSeite
                AktuelleSeite = 0
                RestText = ""
                JetztAntragDrucken = False
                JetztDatenschutzInfoDrucken = False
                DruckAntrag.Dispose()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Bookkeeping after every drawn block. If the whole text fit, it returns True, moves Zaehler
    ''' to the next block and clears RestText. Otherwise the tail from ZeichenInKasten on goes to
    ''' RestText, and it returns False so the caller ends the page. Either way LaufendesY grows by
    ''' the box height. Example: with 300 characters of which 180 fit, characters 180 to 299 go to
    ''' RestText, Zaehler stays on that block, and HasMorePages follows the box's NeueSeite flag.
    ''' </summary>
    Private Function Zaehlen(ev As PrintPageEventArgs, Werte As KastenRueckgabe, Text As String, SeitenendeY As Single) As Boolean
        ' Diese Funktion soll i_m_m_e_r aufgerufen werden, wenn eine neue Item-Gruppe gedruckt wird.
        ' Eventargumente sind jeweils die aktuellen Werte des Drucks

        If Werte.NeueSeite Then
            ev.HasMorePages = True
        End If

        If Werte.ZeichenInKasten < Text.Length Then ' Kopieren der Reststring in RestText falls der gesamte Text nicht auf eine Seite passt
            Zaehlen = False
            RestText = Text.Substring(Werte.ZeichenInKasten)
            Seitenzahl(ev.Graphics, AktuelleSeite, True, 285)
        Else ' Hochzählen des Textzählers, wenn alles passt
            Zaehlen = True
            Zaehler += 1
            RestText = ""
        End If
        LaufendesY += Werte.KastenHoehe
        Return Zaehlen
    End Function

    ''' <summary>
    ''' A real print is saved, its printer is remembered for the next time the form opens, and the
    ''' form closes. After a preview, only the preview window's page label and page count are
    ''' updated from SeitenGesamt, for example "Seite 1/3" for a three-page run when StartPage is 0.
    ''' </summary>
    Private Sub Druckjob_EndPrint(sender As Object, e As PrintEventArgs) Handles Druckjob.EndPrint

        If Not Druckjob.PrintController.IsPreview Then ' Zur tatsächlichen Sicherung im Druckspooler

            DruckSpeichern()
            AktuellerDrucker = Druckjob.PrinterSettings.PrinterName ' Aktuellen Drucker sichern

            Me.Close()
            Me.Dispose()

        Else ' Zur Druckvorschau
            VorschauDruck.lblSeite.Text = "Seite " & VorschauDruck.VorschauElement.StartPage + 1 & "/" & SeitenGesamt
            VorschauDruck.AnzahlSeiten = SeitenGesamt
        End If

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Appends a new print record and fills the last item, which is the one just added. The
    ''' appointment ID is stored with every "b" removed, the same form AngabenKontrolle passes to
    ''' the venue check. Hauptfenster.AktualisiereSeiten runs after the record is filled.
    ''' </summary>
    Sub DruckSpeichern()

        CuFASVerfahren.Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
        With CuFASVerfahren.Formulardruck.Ladung(CuFASVerfahren.Formulardruck.Ladung.Count - 1)
            .IDDruck = NeueID(IDBereich.Drucke, CuFASVerfahren)
            .DatumUhrzeitDruck = DruckZeit
            .Seiten = SeitenGesamt
            .inKostenrechnung = checkRechnung.Checked
            .AdressatID = Adressat.IDPerson
            .TerminID = AktuellerTermin.IDTermin.Replace("b", "")
            .Benachrichtigung = radioNachricht.Checked
            .mitPZUVermerk = checkVermerkPZU.Checked
            .mitOGVermerk = checkOG.Checked
            .mitAbschriftAntrag = checkAbschrift.Checked
            .mitDatenschutzInfo = checkDatenschutz.Checked
        End With
        ' Rebuilds the pages of the main window, so the print list and the costs show the new print.
        Hauptfenster.AktualisiereSeiten()
    End Sub

    ''' <summary>
    ''' Resolves the radio button and combo indices into Adressat and AktuellerTermin. The lists are
    ''' indexed directly by SelectedIndex because Load filled them in the same order as the combo
    ''' boxes. With no appointments, AktuellerTermin keeps its previous value.
    ''' </summary>
    Private Sub ErmittleVariablen()
        ' Variablen und Parameter ermitteln

        If radioLadung.Checked Then
            Adressat = LadungListe(comboLadung.SelectedIndex)
        Else
            Adressat = NachrichtListe(comboNachricht.SelectedIndex)
        End If

        If TempTerminListe.Count > 0 Then
            If TempTerminListe(comboTermine.SelectedIndex).VerschobenerTermin.DatumUhrzeit.Year = 1 Then
                AktuellerTermin = TempTerminListe(comboTermine.SelectedIndex)
            Else
                AktuellerTermin = TempTerminListe(comboTermine.SelectedIndex).VerschobenerTermin
            End If

        End If

    End Sub

    ''' <summary>
    ''' Collects every missing item the print needs and shows them all in one dialog. It returns
    ''' True only if the dialog appeared and its first button, completing the data, was pressed.
    ''' With nothing missing, or when the user continues, it returns False and printing goes on.
    ''' Outside preview, the dialog's option box mirrors checkRechnung, and its final state is
    ''' written back.
    ''' </summary>
    Private Function AngabenKontrolle(Optional Vorschau As Boolean = False) As Boolean

        Dim i As Integer
        Dim FehlendeAngaben As New List(Of FehlerRueckgabe)

        'Texte für Fehlerdialog
        Dim InfoFenster_Titel As String = "Fehlende Angabe %f1"
        Dim InfoFenster_Text As String = "Für den Druck des Formulars wird die Angabe %f1 benötigt. Sollten Sie den Vorgang dennoch fortsetzen, wird das Formular unvollständig gedruckt. Bitte holen Sie die fehlende Angabe nach. Sie finden sie %f2."

        ' Kopfzeile
        FehlendeAngaben = KontrolleAufFehler(FehlendeAngaben, FehlerTest.Amtsdaten, "", 0)

        ' Aktenzeichen
        FehlendeAngaben = KontrolleAufFehler(FehlendeAngaben, FehlerTest.VerfahrensNummern, "", 0)

        ' Adressat
        FehlendeAngaben = KontrolleAufFehler(FehlendeAngaben, FehlerTest.Adressfeld, Adressat.IDPerson, 0)

        ' Hinweise in den Fließtext
        FehlendeAngaben = KontrolleAufFehler(FehlendeAngaben, FehlerTest.AufAntragVon, "", 0)
        FehlendeAngaben = KontrolleAufFehler(FehlendeAngaben, FehlerTest.AGegenB, "", 0)
        FehlendeAngaben = KontrolleAufFehler(FehlendeAngaben, FehlerTest.Termin, "", 0)
        ' The venue check needs an appointment, so it runs only when the appointment list has
        ' entries.
        If comboTermine.Items.Count > 0 Then
            FehlendeAngaben = KontrolleAufFehler(FehlendeAngaben, FehlerTest.Verhandlungsort, AktuellerTermin.IDTermin.Replace("b", ""), 0)
        End If

        ' Nur bei Ladung
        If radioLadung.Checked Then
            FehlendeAngaben = KontrolleAufFehler(FehlendeAngaben, FehlerTest.VertretenePerson, Adressat.IDPerson, 0)
        End If

        ' Nur optional
        If checkAbschrift.Checked Then
            ' Abschrift des Antrags mit anhängen
            FehlendeAngaben = KontrolleAufFehler(FehlendeAngaben, FehlerTest.Antragspartei, "", 0)
            FehlendeAngaben = KontrolleAufFehler(FehlendeAngaben, FehlerTest.Gegenpartei, "", 0)
            FehlendeAngaben = KontrolleAufFehler(FehlendeAngaben, FehlerTest.Antrag, "", 0)
        End If

        ' Alle fehlenden Angabeninfos names FehlerTexte ausgeben

        If FehlendeAngaben.Count > 0 Then ' Fehlermeldungen ausgeben
            Dim FehlerFensterText As String
            With Infofenster

                For i = 0 To FehlendeAngaben.Count - 1
                    FehlerFensterText = InfoFenster_Text.Replace("%f1", FehlendeAngaben.Item(i).Fehlertext1)
                    .AddInfoItem(InfoFenster_Titel.Replace("%f1", FehlendeAngaben.Item(i).Fehlertext1),
                                 FehlerFensterText.Replace("%f2", FehlendeAngaben.Item(i).Fehlertext2), "", "")
                Next

                If Not Vorschau Then
                    .checkInfoOption.Visible = True
                    .checkInfoOption.Checked = checkRechnung.Checked
                    .ConfigureButtons("Angaben jetzt ergänzen", "Druckvorgang fortsetzen", "")
                Else
                    .checkInfoOption.Visible = False
                    .ConfigureButtons("Angaben jetzt ergänzen", "Druckvorschau anzeigen", "")
                End If
                .ShowDialog()
                If .UserReturns.Knopf = 1 Then AngabenKontrolle = True
                If Not Vorschau Then checkRechnung.Checked = .UserReturns.Optionsfeld
            End With
        End If

    End Function

    ''' <summary>
    ''' When the chosen appointment is flagged WiederaufnahmeZweiterTermin, fills comboTermine2 with
    ''' all earlier appointments, selects the latest of them and shows the panel and lblTermine1b.
    ''' For example, choosing the third appointment lists the first two and selects the second.
    ''' Otherwise both are hidden, which PrintPage reads as a first hearing. Copying items from
    ''' index 0 keeps comboTermine2's indices equal to TempTerminListe's.
    ''' </summary>
    Private Sub ZweiteTerminliste()
        ' Terminliste mit dem zweiten Termin erstellen

        Dim i As Integer
        comboTermine2.Items.Clear()
        If comboTermine.Items.Count > 0 Then
            If TempTerminListe(comboTermine.SelectedIndex).WiederaufnahmeZweiterTermin = True Then

                For i = 0 To comboTermine.SelectedIndex - 1
                    comboTermine2.Items.Add(comboTermine.Items(i))
                Next
                comboTermine2.SelectedIndex = comboTermine2.Items.Count - 1
                panelTermine2.Visible = True ' Zweiter Termin kommt nur bei der Variante 1b in Betracht
                lblTermine1b.Visible = True
            Else
                panelTermine2.Visible = False
                lblTermine1b.Visible = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Decides whether the fine-notice box may be used: only in a criminal case, for a second
    ''' hearing, and when some fine entry for the appointment selected in comboTermine2 names the
    ''' current addressee and is not cancelled. ErmittleVariablen runs first, so Adressat reflects
    ''' the current selections.
    ''' </summary>
    Private Sub OGHinweis()

        ErmittleVariablen()

        If CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht And
        lblTermine1b.Visible = True And
        CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld.Count > 0 Then

            Dim j As Integer
            Dim OG As CuFASDokumentVerfahrenFinanzenOrdnungsgeld

            ' Entries examined before a match disable and untick the box; the first match enables
            ' it and stops the scan.
            For j = 0 To CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld.Count - 1
                OG = CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld(j)
                If OG.TerminID = TempTerminListe(comboTermine2.SelectedIndex).IDTermin And
                OG.SchuldnerID = Adressat.IDPerson And
                OG.Aufgehoben = False Then

                    checkOG.Enabled = True
                    Exit For

                Else
                    checkOG.Enabled = False
                    checkOG.Checked = False
                End If
                OG = Nothing
            Next

        Else
            checkOG.Enabled = False
            checkOG.Checked = False
        End If
    End Sub


End Class
