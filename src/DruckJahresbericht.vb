' Prints a one-page annual report form on A4, either blank for handwriting or filled in from the
' procedure files of one year. In automatic mode each chosen file goes through OeffneDatei, which
' loads and checks it into the shared field TempVerfahrensklasse, and then through LiesDatei,
' which condenses that document into a BerichtElement of counters and a fee amount. These rows
' gather in BerichtListe, which listDateien mirrors. Printing and preview both run the Druckjob
' events: BeginPrint sets the offset, PrintPage sums the rows and draws the form, and EndPrint
' finishes. AngabenKontrolle runs first and may close the form instead.
Option Explicit On

Imports System.Xml.Serialization
Imports System.IO.Path
Imports System.Drawing.Printing

''' <summary>
''' Besides the designer controls, the form keeps three pieces of state: the file rows in
''' BerichtListe, the last loaded document in TempVerfahrensklasse, and the hard-margin offset in
''' startX/startY. PrintPage reads the radio buttons and numeric fields at the moment a page is
''' rendered, so changing them between a preview and a print changes the output.
''' </summary>
Public Class DruckJahresbericht

    ' ---------------------------------------------------------
    ' Allgemeine Attribute
    ' --------------------------------------------------------- 
    '
    Private startX, startY As Single

    ''' <summary>
    ''' Holds one row per accepted file, re-sorted after each addition. listDateien shows the same
    ''' rows at the same indices, and buttonDateiEntfernen_Click relies on that when it removes by
    ''' the list's selected index. Rows are added only after OeffneDatei returned True, so each row
    ''' passed the district and year checks at the time it was added.
    ''' </summary>
    Private BerichtListe As New List(Of BerichtElement)
    ''' <summary>
    ''' Hand-off slot between OeffneDatei and LiesDatei. OeffneDatei replaces it at every call and
    ''' fills it on success, and LiesDatei reads whatever it holds at that moment. LiesDatei must
    ''' therefore run directly after a successful OeffneDatei for the same path.
    ''' </summary>
    Private TempVerfahrensklasse As CuFASDokument

    ' ---------------------------------------------------------
    ' Fenster laden
    ' --------------------------------------------------------- 
    '
    Private Sub DruckJahresbericht_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Serves as the index for both the installed-printer loop and the search loop below.
        Dim Zaehler As Integer

        ' Bestimmen der am PC installierten Drucker und Eintragen in der Liste
        For Zaehler = 0 To Printing.PrinterSettings.InstalledPrinters.Count - 1
            ' Each installed printer is added as its name string, so the search below compares
            ' plain names.
            comboDrucker.Items.Add(Printing.PrinterSettings.InstalledPrinters(Zaehler))
        Next Zaehler

        If comboDrucker.Items.Count > 0 Then

            ' Bestimmen des aktuellen Arbeitsdruckers und Auswählen des Druckers in der Liste
            Dim ArbeitsDrucker As String
            ' Prefers the printer remembered from the last real print, which EndPrint stores in
            ' AktuellerDrucker. An empty value falls back to the printer the print document
            ' currently names.
            If AktuellerDrucker <> "" Then
                ArbeitsDrucker = AktuellerDrucker
            Else
                ArbeitsDrucker = Druckjob.PrinterSettings.PrinterName
            End If

            For Zaehler = 0 To comboDrucker.Items.Count - 1
                ' This is an exact, case-sensitive string comparison. A remembered printer that is
                ' no longer installed finds no match and leaves the combo text unset, which the
                ' check below handles.
                If comboDrucker.Items.Item(Zaehler).ToString = ArbeitsDrucker Then
                    comboDrucker.Text = ArbeitsDrucker
                    Exit For
                End If
            Next Zaehler

            ' This fallback applies when the preferred name was not in the list, so the box shows
            ' the print document's printer instead.
            If comboDrucker.Text = "" Then
                comboDrucker.Text = Druckjob.PrinterSettings.PrinterName
            End If

        Else

            ' With no installed printer, neither printing nor preview is offered. The file list
            ' and year controls stay usable.
            buttonDrucken.Enabled = False
            buttonVorschau.Enabled = False

        End If

        ' The tooltip repeats the printer name shown in the box. The selection handler sets it
        ' again after each change.
        ToolTipDruck.SetToolTip(comboDrucker, comboDrucker.Text)

        '
        ' Jahr einstellen
        '
        zahlJahr.Value = CDec(Format(Date.Now.AddMonths(-11), "yyyy"))

    End Sub


    ' ---------------------------------------------------------
    ' Drucker auswählen
    ' ---------------------------------------------------------
    '
    Private Sub comboDrucker_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboDrucker.SelectedIndexChanged

        ' Ausgewählten Drucker übertragen
        Druckjob.PrinterSettings.PrinterName = comboDrucker.Text

        ' Prüfen, ob Drucker verfügbar und ggf. Fehlermeldung anzeigen
        If Druckjob.PrinterSettings.IsValid = False Then
            ' The printer name stays assigned even when IsValid is False, because this message
            ' only warns. buttonDrucken_Click checks IsValid again before printing.
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Drucker nicht verfügbar", "Der von Ihnen ausgewählte " & _
                                                        "Drucker »" & comboDrucker.Text & "« ist " & _
                                                        "momentan nicht verfügbar." & vbNewLine & _
                                                        vbNewLine & _
                                                        "Bitte beheben Sie den Fehler oder wählen " & _
                                                        "Sie einen anderen Drucker aus.", "", "")
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
        End If

        ' ToolTip anpassen
        ToolTipDruck.SetToolTip(comboDrucker, comboDrucker.Text)

    End Sub


    ' ----------------------------------------------------------
    ' Radiobuttons »Manuell« und »Automatisch«
    ' ----------------------------------------------------------
    '
    Private Sub radioButtons_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _
        radioManuell.CheckedChanged, radioAutomatisch.CheckedChanged

        ' Switching the option raises CheckedChanged on both buttons, once for the button being
        ' cleared and once for the button being set. This filter lets only the newly checked
        ' button act. Because sender is typed Object, Checked is resolved by late binding at run
        ' time.
        If sender.Checked = True Then
            If radioAutomatisch.Checked Then
                ' Automatic mode needs the file list and the numeric fields for informal
                ' settlements. Manual mode hides them, and PrintPage then draws only the empty
                ' answer lines.
                boxDateien.Visible = True
                boxTuerUndAngel.Visible = True
            ElseIf radioManuell.Checked Then
                boxDateien.Visible = False
                boxTuerUndAngel.Visible = False
            End If
        End If

    End Sub


    ' ----------------------------------------------------------
    ' Liste für Dateiexplorer: Dateien hinzufügen (unterscheidet
    ' auch Programm-interne Verfahrensklasse)
    ' ----------------------------------------------------------
    '
    Private Sub buttonDateiHinzu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonDateiHinzu.Click

        ' Receives every path picked in the dialog, so one click can add several files.
        Dim PfadListe() As String

        With DialogOeffnen

            ' The dialog is pointed at the program's working folder on each call, regardless of
            ' where the previous selection came from.
            .InitialDirectory = CufasArbeitsordner()

            ' Cancelling returns before anything changes, so the list and its order stay as they
            ' were.
            If .ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

            PfadListe = .FileNames

        End With

        Dim NeuerPfad As String

        ' Each path is checked on its own. A rejected file neither stops the loop nor removes rows
        ' added earlier in the same pass.
        For Each NeuerPfad In PfadListe

            ' Neuen Pfad überprüfen: Existiert er? Ist er bereits da?
            Praedikate.FindString = NeuerPfad
            ' A path must pass three conditions: it ends in .cufx in any letter case, the file
            ' exists, and the predicate SucheDateiInBerichtElement finds no existing row for it.
            ' That predicate reads the path from the shared Praedikate.FindString, so the
            ' assignment above must come first. VB's And does not short-circuit, so the existence
            ' and duplicate tests also run for other extensions.
            If (NeuerPfad.ToLower.EndsWith(".cufx") And _
                    System.IO.File.Exists(NeuerPfad) And _
                    Not BerichtListe.Exists(AddressOf Praedikate.SucheDateiInBerichtElement)) Then

                ' Verfahrensklasse aus Datei füllen
                If OeffneDatei(NeuerPfad) Then
                    ' LiesDatei reads TempVerfahrensklasse, which OeffneDatei has just filled, so
                    ' these two calls must stay paired in this order. After the loop the whole
                    ' list is re-sorted and listDateien is rebuilt from it, which keeps both in
                    ' the same order.
                    BerichtListe.Add(LiesDatei(NeuerPfad))
                End If

            End If

        Next

        '
        ' BerichtListe sortieren
        '
        BerichtListe.Sort(AddressOf Praedikate.SortiereDateipfadeNachDatei)

        '
        ' Liste füllen
        '
        FuelleListe()

    End Sub


    ' ----------------------------------------------------------
    ' Liste für Dateiexplorer: Dateien entfernen
    ' ----------------------------------------------------------
    '
    Private Sub buttonDateiEntfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonDateiEntfernen.Click

        ' Aktuelle Datei aus Liste entfernen
        BerichtListe.RemoveAt(listDateien.SelectedIndex)

        ' Liste erneuern
        FuelleListe()

    End Sub


    ' ----------------------------------------------------------
    ' Zustand "Entfernen"-Button in Liste aktualisieren
    ' ----------------------------------------------------------
    '
    Private Sub listDateien_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listDateien.SelectedIndexChanged

        ' With no selection there is nothing to remove. FuelleListe also disables this button,
        ' because clearing and refilling the list drops the selection.
        If listDateien.SelectedIndex = -1 Then
            buttonDateiEntfernen.Enabled = False
        Else
            buttonDateiEntfernen.Enabled = True
        End If

    End Sub


    ' ---------------------------------------------------------
    ' Abbrechen-Funktion
    ' --------------------------------------------------------- 
    '
    Private Sub buttonAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAbbrechen.Click

        '
        ' Fenster schließen
        '
        Me.Close()

    End Sub


    ' ---------------------------------------------------------
    ' Drucken-Funktion
    ' --------------------------------------------------------- 
    '
    Private Sub buttonDrucken_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonDrucken.Click

        ' AngabenKontrolle returns True only when the user chose to complete the missing data now.
        ' The form then closes without printing so the user can go and enter the data.
        If AngabenKontrolle() Then
            Me.Close()
        Else

            '
            ' Prüfen, ob Drucker verfügbar ist und ggf. Fehlermeldung anzeigen
            '
            If Not Druckjob.PrinterSettings.IsValid Then

                ' Shows the same warning as the printer selection handler. The form stays open so
                ' another printer can be chosen.
                With Infofenster

                    .WindowType = Infofenster.Fenstertyp.Fehler
                    .AddInfoItem("Drucker nicht verfügbar", "Der von Ihnen ausgewählte " & _
                                "Drucker »" & comboDrucker.Text & "« ist momentan nicht " & _
                                "verfügbar." & vbNewLine & vbNewLine & "Bitte beheben Sie den " & _
                                "Fehler oder wählen Sie einen anderen Drucker aus.", "", "")
                    .checkInfoOption.Visible = False
                    .ConfigureButtons("OK", "", "")
                    .ShowDialog()

                End With

            Else

                ' These settings are forced on each print, whatever the printer setup dialog chose
                ' before: one copy, A4 paper and portrait orientation.
                Druckjob.PrinterSettings.Copies = 1
                Druckjob.DefaultPageSettings.PaperSize.RawKind = PaperKind.A4
                Druckjob.DefaultPageSettings.Landscape = False
                ' HardMarginX/Y give the unprintable border in hundredths of an inch, and a real
                ' printer places coordinate 0 at that border. InMM converts them to millimetres to
                ' match the page unit set in PrintPage, where TranslateTransform subtracts them so
                ' that form coordinates count from the sheet edge. For example, with a 4 mm hard
                ' margin, a line drawn at x = 20 lands 20 mm from the paper edge.
                startX = InMM(Druckjob.DefaultPageSettings.HardMarginX)
                startY = InMM(Druckjob.DefaultPageSettings.HardMarginY)

                ' Print runs BeginPrint, PrintPage and EndPrint before it returns. EndPrint
                ' already stores the printer and closes the form. Mono leaves the preview's
                ' controller on the document after a preview.
                If Druckjob.PrintController.IsPreview Then Druckjob.PrintController = New StandardPrintController
                Druckjob.Print()

                Me.Close()

            End If

        End If

    End Sub


    ' ---------------------------------------------------------
    ' Hilfe aufrufen
    ' --------------------------------------------------------- 
    '
    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Plain F1 opens the help window as it stands, and Ctrl+F1 also jumps to this form's page.
        ' This handler sees keys pressed while a child control has focus only if the form's
        ' KeyPreview is on.
        If e.Control = False And e.KeyCode = Keys.F1 Then

            Hilfe.Show()

        ElseIf e.Control = True And e.KeyCode = Keys.F1 Then

            '
            ' Hilfeseite und Menü öffnen, die für die gerade geöffnete Form wichtig ist
            '
            Hilfe.Show()
            ' The argument is the help page path under the help content that belongs to this form.
            Hilfe.SynchronisiereMenue("004__Formulardruck\013__Das Formular »Jahresbericht«.html")

        End If

    End Sub


    ' ---------------------------------------------------------
    ' Druckvorschau ansehen
    ' --------------------------------------------------------- 
    '
    Private Sub buttonVorschau_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonVorschau.Click

        ' Runs the same check as printing, except that the second dialog button offers to continue
        ' to the preview. A True result closes the form without showing a preview.
        If AngabenKontrolle(True) Then
            Me.Close()
        Else

            ' Druck vorbereiten
            Druckjob.PrinterSettings.Copies = 1
            ' Uses the same page setup as printing, so the preview shows the A4 portrait layout
            ' that will be printed.
            Druckjob.DefaultPageSettings.PaperSize.RawKind = PaperKind.A4
            Druckjob.DefaultPageSettings.Landscape = False

            ' »Vorschau«-Fenster anzeigen
            With VorschauDruck
                ' Assigning the document lets the preview control render it, which runs
                ' BeginPrint, PrintPage and EndPrint with a preview controller. EndPrint then
                ' fills in the page label of VorschauDruck instead of closing this form.
                .VorschauElement.Document = Druckjob
                .ShowDialog()
            End With

        End If

    End Sub


    ' ---------------------------------------------------------
    ' Druckereinrichtung anzeigen
    ' --------------------------------------------------------- 
    '
    Private Sub Einrichten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Einrichten.Click

        '
        ' Druckereinstellungen anzeigen
        '
        DruckerEinrichten.ShowDialog()

        ' Druckerauswahl anpassen
        comboDrucker.Text = Druckjob.PrinterSettings.PrinterName

    End Sub


    ' ---------------------------------------------------------
    ' Druckvorgang starten
    ' --------------------------------------------------------- 
    '
    Private Sub Druckjob_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) _
        Handles Druckjob.BeginPrint

        '
        ' ggf. Position für Ausdruck zurücksetzen
        '
        If Druckjob.PrintController.IsPreview Then
            ' The preview has no hard margin, so the offset is zeroed for anything but a real
            ' printer. The controller tells a preview, as Mono does not fill e.PrintAction.
            ' buttonVorschau never sets startX or startY; this reset makes that unnecessary.
            startX = 0
            startY = 0
        End If

        '
        ' Cursor ändern, um Druckvorgang zu signalisieren
        '
        Me.Cursor = Cursors.WaitCursor

    End Sub


    ''' <summary>
    ''' Draws the whole form on one page from fixed millimetre coordinates. Labels form a column
    ''' from x = 80, and answer lines run from x = 173 to 187. PosY moves down by the height
    ''' TextKasten reports for each wrapped label, so a longer text pushes every later row down.
    ''' HasMorePages is never set, so the document has exactly one page.
    ''' </summary>
    Private Sub Druckjob_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
        Handles Druckjob.PrintPage

        '
        ' Druckgrafik, Stifte, Schriftarten definieren
        '
        With e.Graphics

            ' The pen width of 0.25 is taken in the page unit in force when lines are drawn, which
            ' is millimetres once PageUnit is set below.
            Dim Stift As New Pen(Brushes.Black, 0.25!)

            ' Five fonts cover the title, the subtitle, body text, filled-in values and the
            ' footnote. All are created for each rendered page and disposed at the end of this
            ' handler.
            Dim FontFormularTitel As New Font("Arial", 14, FontStyle.Bold)
            Dim FontFormularUntertitel As New Font("Arial", 12)
            Dim FontFormular As New Font("Arial", 10)
            Dim FontFormularFett As New Font("Arial", 10, FontStyle.Bold)
            Dim FontFormularInfo As New Font("Arial", 8)

            Dim TempString As String = ""
            Dim TempRueckgabe As KastenRueckgabe

            ' ------------------------
            ' Einstellungen vornehmen
            ' ------------------------
            '
            Dim Summe As New BerichtElement
            ' From here on, every coordinate, width and height is in millimetres.
            .PageUnit = GraphicsUnit.Millimeter


            '
            ' CuFAS-Signatur anzeigen
            '
            CuFASSignatur(e.Graphics, startX, startY, False)

            ' Bildschirmanzeigen-Skala ist 1..Unit. Jedoch ist X=0 am oberen Rand
            ' der wirklich bedruckbaren Seite, nicht am Blattrand. Darum wird alles
            ' X- und Y-Verschoben, damit das nicht mehr wichtig ist:
            .ResetTransform()
            .TranslateTransform(-startX, -startY)

            ' ------------------------------
            ' Testseite / Vorschau-Stempel:
            ' ------------------------------
            '
            TestStempel(e.Graphics, startX, startY, False)

            ' ------------------------
            ' Berechnung durchführen
            ' ------------------------
            '
            Dim GebuehrenHaelfte As Single

            '
            ' Nur wenn der Vordruck automatisch ausgefüllt werden soll: Auslesen der Dateien und Berechnungen durchführen
            '
            If radioAutomatisch.Checked Then

                '
                ' Nutze dazu die Instanzvariable BerichtListe, die mit den zuvor geöffneten
                ' Verfahren eines Jahres gefüllt wurde.
                '

                ' Alle Einträge zusammenrechnen
                For Each Eintrag As BerichtElement In BerichtListe

                    ' Each BerichtElement holds 0 or 1 per case counter, except StrafOrdnungsgeld,
                    ' which counts persons. These sums are therefore case counts over all loaded
                    ' files. With an empty list the loop does not run, and Summe keeps the values
                    ' of the fresh BerichtElement created above.
                    With Summe
                        .Zivil += Eintrag.Zivil
                        .ZivilBeideErschienen += Eintrag.ZivilBeideErschienen
                        .ZivilVergleich += Eintrag.ZivilVergleich
                        .ZivilEineErschienen += Eintrag.ZivilEineErschienen
                        .ZivilNichtDurchgefuehrt += Eintrag.ZivilNichtDurchgefuehrt
                        .Straf += Eintrag.Straf
                        .StrafBeideErschienen += Eintrag.StrafBeideErschienen
                        .StrafVergleich += Eintrag.StrafVergleich
                        .StrafOrdnungsgeld += Eintrag.StrafOrdnungsgeld
                        .Gebuehren += Eintrag.Gebuehren
                        ' This is recomputed on every pass from the running total, so after the
                        ' loop it holds half of the final fee sum after passing through
                        ' FormatiereBetrag and WandleBetragZurueck. With no rows, or in manual
                        ' mode, it keeps the Single default of 0.
                        GebuehrenHaelfte = WandleBetragZurueck(FormatiereBetrag(.Gebuehren / 2))
                    End With

                Next

            End If ' For-Schleife nur bei automatischer Ausfüllung

            ' ------------------------
            ' Formular zeichnen
            ' ------------------------
            '
            ' Überschrift
            TextKasten(e.Graphics, "Jahresbericht " & CStr(zahlJahr.Value), FontFormularTitel, _
                       30, 50, 50, _
                       20, 170, Ausrichtung.Mitte, Ausrichtung.LinksOben)
            '
            ' Unterüberschrift
            '
            TempString = CuFASVerfahren.Amtsdaten.Kommune.Name
            ' Cuts the municipality name down to its bare name for the "in ..." sentence below.
            ' Substring(6) skips "Stadt" plus the following space, so "Stadt Beispielheim" becomes
            ' "Beispielheim".
            If TempString.StartsWith("Stadt") Then
                ' OK, das ist etwas verschlungen, aber eine einfache Lösung habe ich nicht gefunden :(
                ' Hintergrund dafür: "Stadt" gehört zum Namen. "Gemeinde" gehört nicht zum Namen. Anstatt
                '                    nun z. B. "Politz, Stadt" als Formularangabe zu machen, wird das Wort
                '                    "Stadt" entfernt.
                TempString = Trim(TempString.Substring(6))
            ElseIf TempString.StartsWith("Gemeinde") Then
                ' Substring(9) skips the eight letters of "Gemeinde" plus the following character.
                ' Trim removes any spaces left over.
                TempString = Trim(TempString.Substring(9))
            End If
            '
            TextKasten(e.Graphics, "über die Tätigkeit des Schiedsamtes " & CuFASVerfahren.Amtsdaten.Bezirk & _
                        vbNewLine & _
                        "in " & TempString & ", Amtsgerichtsbezirk " & CuFASVerfahren.Amtsdaten.Gericht.Name, FontFormularUntertitel, _
                       40, 50, 50, _
                       20, 170, Ausrichtung.Mitte, Ausrichtung.LinksOben)

            '
            ' Linie oben
            '
            Dim PosY As Single = 63
            ' y = 63 is the top edge of the table. The vertical frame lines drawn at the end also
            ' start at 63, so both values must change together.
            .DrawLine(Stift, 20, PosY, 190, PosY)

            ' ***********************
            ' ZIVILRECHTSSACHEN
            ' ***********************
            '
            ' Abschnittsüberschrift
            '
            PosY += 5
            ' --> Spalte 1
            Schreibe(e.Graphics, "A.", FontFormular, Brushes.Black, 23, PosY)
            ' --> Spalte 2
            Schreibe(e.Graphics, "Bürgerliche" & vbNewLine & _
                        "Rechtsstreitigkeiten", FontFormular, _
                        Brushes.Black, 33, PosY)
            ' --> Spalte 3
            Schreibe(e.Graphics, "1.", FontFormular, Brushes.Black, 76, PosY)
            '
            ' Text 1
            '
            TempRueckgabe = TextKasten(e.Graphics, "Zahl der Anträge auf Schlichtungsverhandlung:", FontFormular, _
                                       PosY, 50, 50, _
                                       80, 81, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
            ' The label box is 81 mm wide and starts at x = 80. Its reported height moves PosY to
            ' just below the label's last line, where the answer line is drawn.
            PosY += TempRueckgabe.KastenHoehe
            '
            ' Auszufüllendes Feld
            '
            .DrawLine(Stift, 173, PosY, 187, PosY)
            ' Values appear only in automatic mode. In manual mode the line stays empty for
            ' handwriting.
            If radioAutomatisch.Checked Then
                ' The value box starts 4.5 mm above the answer line, runs from x = 173.5 to 186.5,
                ' and is aligned right and bottom, so the number sits on the line at its right
                ' end.
                TextKasten(e.Graphics, CStr(Summe.Zivil), FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            173.5, 13, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            End If


            ' Text 2
            '
            PosY += 5
            ' Every row repeats the same steps: a 5 mm gap, the item number at x = 76, the label
            ' box, the answer line at the new PosY and, in automatic mode, the value.
            Schreibe(e.Graphics, "2.", FontFormular, Brushes.Black, 76, PosY)
            TempRueckgabe = TextKasten(e.Graphics, "Zahl der Fälle, in denen beide Parteien erschienen sind:", FontFormular, _
                                       PosY, 50, 50, _
                                       80, 81, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
            PosY += TempRueckgabe.KastenHoehe
            '
            ' Auszufüllendes Feld
            '
            .DrawLine(Stift, 173, PosY, 187, PosY)
            If radioAutomatisch.Checked Then
                TextKasten(e.Graphics, CStr(Summe.ZivilBeideErschienen), FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            173.5, 13, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            End If

            ' Text 3
            '
            PosY += 5
            Schreibe(e.Graphics, "3.", FontFormular, Brushes.Black, 76, PosY)
            TempRueckgabe = TextKasten(e.Graphics, "Zahl der durch Vergleich erledigten Fälle:", FontFormular, _
                                       PosY, 50, 50, _
                                       80, 81, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
            PosY += TempRueckgabe.KastenHoehe
            '
            ' Auszufüllendes Feld
            '
            .DrawLine(Stift, 173, PosY, 187, PosY)
            If radioAutomatisch.Checked Then
                TextKasten(e.Graphics, CStr(Summe.ZivilVergleich), FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            173.5, 13, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            End If

            ' Text 4
            '
            PosY += 5
            Schreibe(e.Graphics, "4.", FontFormular, Brushes.Black, 76, PosY)
            TempRueckgabe = TextKasten(e.Graphics, "Zahl der Fälle, in denen eine Partei nicht erschienen ist:", FontFormular, _
                                       PosY, 50, 50, _
                                       80, 81, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
            PosY += TempRueckgabe.KastenHoehe
            '
            ' Auszufüllendes Feld
            '
            .DrawLine(Stift, 173, PosY, 187, PosY)
            If radioAutomatisch.Checked Then
                TextKasten(e.Graphics, CStr(Summe.ZivilEineErschienen), FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            173.5, 13, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            End If

            ' Text 5
            '
            PosY += 5
            Schreibe(e.Graphics, "5.", FontFormular, Brushes.Black, 76, PosY)
            TempRueckgabe = TextKasten(e.Graphics, "Zahl der Fälle, in denen eine Erfolglosigkeits- " & _
                                        "bescheinigung erteilt worden ist, weil binnen einer Frist " & _
                                        "von drei Monaten seit Antragstellung das Schlichtungsverfahren " & _
                                        "nicht durchgeführt wurde (§ 29 a Abs. 1 Buchst. c):", _
                                        FontFormular, _
                                        PosY, 50, 50, _
                                        80, 81, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
            PosY += TempRueckgabe.KastenHoehe
            '
            ' Auszufüllendes Feld
            '
            .DrawLine(Stift, 173, PosY, 187, PosY)
            If radioAutomatisch.Checked Then
                TextKasten(e.Graphics, CStr(Summe.ZivilNichtDurchgefuehrt), FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            173.5, 13, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            End If

            ' Text 6
            '
            PosY += 5
            Schreibe(e.Graphics, "6.", FontFormular, Brushes.Black, 76, PosY)
            TempRueckgabe = TextKasten(e.Graphics, "Zahl der Fälle, in denen der Streit formlos, d. h. " & _
                                        "ohne Einleitung eines Schiedsverfahrens, beigelegt wurde*:", _
                                        FontFormular, _
                                        PosY, 50, 50, _
                                        80, 81, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
            PosY += TempRueckgabe.KastenHoehe
            '
            ' Auszufüllendes Feld
            '
            .DrawLine(Stift, 173, PosY, 187, PosY)
            If radioAutomatisch.Checked Then
                ' Unlike rows 1 to 5, this count comes from the numeric field zahlZivil rather
                ' than from the loaded files. Like the other values, it is printed only in
                ' automatic mode.
                TextKasten(e.Graphics, CStr(zahlZivil.Value), FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            173.5, 13, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            End If

            ' ***********************
            ' STRAFRECHTSSACHEN
            ' ***********************
            '
            ' Abschnittsüberschrift
            '
            PosY += 5
            ' Section separators span the full table width from x = 20 to 190, matching the outer
            ' frame.
            .DrawLine(Stift, 20, PosY, 190, PosY)
            ' --> Spalte 1
            PosY += 5
            Schreibe(e.Graphics, "B.", FontFormular, Brushes.Black, 23, PosY)
            ' --> Spalte 2
            Schreibe(e.Graphics, "Strafsachen", FontFormular, _
                        Brushes.Black, 33, PosY)
            ' --> Spalte 3
            Schreibe(e.Graphics, "1.", FontFormular, Brushes.Black, 76, PosY)
            '
            ' Text 1
            '
            TempRueckgabe = TextKasten(e.Graphics, "Zahl der Anträge auf Schlichtungsverhandlung:", FontFormular, _
                                       PosY, 50, 50, _
                                       80, 81, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
            PosY += TempRueckgabe.KastenHoehe
            '
            ' Auszufüllendes Feld
            '
            .DrawLine(Stift, 173, PosY, 187, PosY)
            If radioAutomatisch.Checked Then
                TextKasten(e.Graphics, CStr(Summe.Straf), FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            173.5, 13, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            End If

            ' Text 2
            '
            PosY += 5
            Schreibe(e.Graphics, "2.", FontFormular, Brushes.Black, 76, PosY)
            TempRueckgabe = TextKasten(e.Graphics, "Zahl der Fälle, in denen beide Parteien erschienen sind:", FontFormular, _
                                       PosY, 50, 50, _
                                       80, 81, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
            PosY += TempRueckgabe.KastenHoehe
            '
            ' Auszufüllendes Feld
            '
            .DrawLine(Stift, 173, PosY, 187, PosY)
            If radioAutomatisch.Checked Then
                TextKasten(e.Graphics, CStr(Summe.StrafBeideErschienen), FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            173.5, 13, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            End If

            ' Text 3
            '
            PosY += 5
            Schreibe(e.Graphics, "3.", FontFormular, Brushes.Black, 76, PosY)
            TempRueckgabe = TextKasten(e.Graphics, "Zahl der durch Vergleich erledigten Fälle:", FontFormular, _
                                       PosY, 50, 50, _
                                       80, 81, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
            PosY += TempRueckgabe.KastenHoehe
            '
            ' Auszufüllendes Feld
            '
            .DrawLine(Stift, 173, PosY, 187, PosY)
            If radioAutomatisch.Checked Then
                TextKasten(e.Graphics, CStr(Summe.StrafVergleich), FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            173.5, 13, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            End If

            ' Text 4
            '
            PosY += 5
            Schreibe(e.Graphics, "4.", FontFormular, Brushes.Black, 76, PosY)
            TempRueckgabe = TextKasten(e.Graphics, "Zahl der Personen, gegen die Ordnungsgeld auf Grund des" & _
                                        " § 39 SchAG NRW festgesetzt worden ist:", FontFormular, _
                                       PosY, 50, 50, _
                                       80, 81, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
            PosY += TempRueckgabe.KastenHoehe
            '
            ' Auszufüllendes Feld
            '
            .DrawLine(Stift, 173, PosY, 187, PosY)
            If radioAutomatisch.Checked Then
                TextKasten(e.Graphics, CStr(Summe.StrafOrdnungsgeld), FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            173.5, 13, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            End If

            ' Text 5
            '
            PosY += 5
            Schreibe(e.Graphics, "5.", FontFormular, Brushes.Black, 76, PosY)
            TempRueckgabe = TextKasten(e.Graphics, "Zahl der Fälle, in denen der Streit formlos, d. h. " & _
                                        "ohne Einleitung eines Schiedsverfahrens, beigelegt wurde*:", _
                                        FontFormular, _
                                        PosY, 50, 50, _
                                        80, 81, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
            PosY += TempRueckgabe.KastenHoehe
            '
            ' Auszufüllendes Feld
            '
            .DrawLine(Stift, 173, PosY, 187, PosY)
            If radioAutomatisch.Checked Then
                ' As in row A.6, this value comes from the numeric field zahlStraf instead of the
                ' loaded files.
                TextKasten(e.Graphics, CStr(zahlStraf.Value), FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            173.5, 13, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            End If

            ' ***********************
            ' SUMMEN DER GEBÜHREN
            ' ***********************
            '
            ' Abschnittsüberschrift
            '
            PosY += 5
            .DrawLine(Stift, 20, PosY, 190, PosY)
            ' --> Spalte 1
            PosY += 5
            ' Section C has two amount rows. Each is split into a euro field with its line at x
            ' 144–158 and a cent field with its line at x 169–178. The "Euro" and "Cent" labels
            ' are right-aligned in boxes that end at x = 167 and x = 187.
            Schreibe(e.Graphics, "C.", FontFormular, Brushes.Black, 23, PosY)
            ' --> Spalte 2
            Schreibe(e.Graphics, "Summen der Gebühren" & vbNewLine & _
                        "(ohne Auslagen), die...", FontFormular, _
                        Brushes.Black, 33, PosY)
            ' --> Spalte 3
            Schreibe(e.Graphics, "1.", FontFormular, Brushes.Black, 76, PosY)
            '
            ' Text 1
            '
            TempRueckgabe = TextKasten(e.Graphics, "...den Gemeinden zugeflossen sind:", FontFormular, _
                                       PosY, 50, 50, _
                                       80, 60, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
            ' Both unit labels are drawn at the row's starting PosY, before PosY advances past the
            ' 60 mm wide label box.
            TextKasten(e.Graphics, "Cent", FontFormular, _
                                PosY, 50, 50, _
                                142, 45, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            TextKasten(e.Graphics, "Euro", FontFormular, _
                                PosY, 50, 50, _
                                142, 25, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            PosY += TempRueckgabe.KastenHoehe
            '
            ' Auszufüllendes Feld
            '
            .DrawLine(Stift, 144, PosY, 158, PosY)
            .DrawLine(Stift, 169, PosY, 178, PosY)
            If radioAutomatisch.Checked Then
                ' Math.Truncate gives the whole euros: for a half of 12.75 the euro field shows
                ' 12.
                TextKasten(e.Graphics, CStr(Math.Truncate(GebuehrenHaelfte)), FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            144.5, 13, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
                ' The cents are the fractional part times 100, rounded as a Decimal to absorb
                ' Single inaccuracy: 12.75 − 12 = 0.75 gives 75. Str puts a leading space before
                ' positive numbers, which Trim removes.
                TempString = Trim(Str(Decimal.Round(CDec((GebuehrenHaelfte - CSng(Decimal.Floor(GebuehrenHaelfte))) * 100))))
                ' A single digit gets a leading zero, so 5 cents print as 05 and a whole amount
                ' as 00 cents.
                If TempString.Length = 1 Then TempString = "0" & TempString
                TextKasten(e.Graphics, TempString, FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            169.5, 8, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            End If

            ' Text 2
            '
            PosY += 5
            Schreibe(e.Graphics, "2.", FontFormular, Brushes.Black, 76, PosY)
            TempRueckgabe = TextKasten(e.Graphics, "...dem Schiedsamt verblieben sind:", FontFormular, _
                                       PosY, 50, 50, _
                                       80, 60, Ausrichtung.LinksOben, Ausrichtung.LinksOben)
            TextKasten(e.Graphics, "Cent", FontFormular, _
                                PosY, 50, 50, _
                                142, 45, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            TextKasten(e.Graphics, "Euro", FontFormular, _
                                PosY, 50, 50, _
                                142, 25, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            PosY += TempRueckgabe.KastenHoehe
            '
            ' Auszufüllendes Feld
            '
            .DrawLine(Stift, 144, PosY, 158, PosY)
            .DrawLine(Stift, 169, PosY, 178, PosY)
            If radioAutomatisch.Checked Then
                ' The second amount is the remainder of the total after the first, so the two rows
                ' always add up to Summe.Gebuehren, even when halving leaves an odd cent. For
                ' example, a total of 25.50 prints 12 euros 75 cents on both rows.
                TextKasten(e.Graphics, CStr(Math.Truncate(Summe.Gebuehren - GebuehrenHaelfte)), FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            144.5, 13, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
                ' Derives the cents the same way as above, applied to the remainder. A whole
                ' amount yields "0", which is padded to "00" below.
                TempString = Trim(Str(Decimal.Round(CDec((Summe.Gebuehren - GebuehrenHaelfte - CSng(Decimal.Floor(Summe.Gebuehren - GebuehrenHaelfte))) * 100))))
                If TempString.Length = 1 Then TempString = "0" & TempString
                TextKasten(e.Graphics, TempString, FontFormularFett, _
                            PosY - 4.5, 10, 10, _
                            169.5, 8, Ausrichtung.RechtsUnten, Ausrichtung.LinksOben)
            End If


            ' ***********************
            ' RAHMEN
            ' ***********************
            '
            ' Linie unten
            '
            PosY += 5
            ' Closes the table. The vertical lines below run from the top line at y = 63 down to
            ' this PosY, so the frame grows with the height of the wrapped labels.
            .DrawLine(Stift, 20, PosY, 190, PosY)
            ' Linien links (vor Nr.)
            .DrawLine(Stift, 20, 63, 20, PosY)
            ' Linien links (nach Nr.)
            .DrawLine(Stift, 30, 63, 30, PosY) ' für Nr. A oder B oder C
            ' The columns are x = 20 for the outer left edge, 30 after the section letter, 73
            ' after the section title and 190 for the outer right edge. Item numbers sit at x = 76
            ' and labels start at x = 80.
            .DrawLine(Stift, 73, 63, 73, PosY) ' für Nr. nach A. oder B oder C
            ' Rechts
            .DrawLine(Stift, 190, 63, 190, PosY)

            ' ***********************
            ' FUSSNOTE
            ' ***********************
            '
            PosY += 5
            ' The footnote starts 5 mm below the frame and spans the full 170 mm table width in
            ' the small font.
            TextKasten(e.Graphics, "* Fälle, in denen die Stellung eines Antrags aufgrund des zwischen Bürger und " & _
                                   "Schiedsperson geführten Gesprächs über den Streit unterbleibt („Tür- und Angelfälle""" & _
                                   ") oder in denen die Schiedsperson ein Gespräch zwischen den Streitparteien vermittelt, " & _
                                   "ohne dass ein förmlicher Schlichtungsantrag gestellt wurde.", FontFormularInfo, _
                       PosY, 50, 50, _
                       20, 170, Ausrichtung.LinksOben, Ausrichtung.LinksOben)

            ' The pen and all fonts are created per rendered page, so they are released here at
            ' the end of each rendering, including each preview render.
            Stift.Dispose()
            FontFormularTitel.Dispose()
            FontFormularUntertitel.Dispose()
            FontFormular.Dispose()
            FontFormularFett.Dispose()
            FontFormularInfo.Dispose()

        End With

    End Sub


    ''' <summary>
    ''' Runs after the page has been rendered, both for a real print and for a preview.
    ''' </summary>
    Private Sub Druckjob_EndPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) _
        Handles Druckjob.EndPrint

        ' After a real print, the printer name is remembered for the next time this form loads,
        ' where the Load handler prefers it, and the form is closed.
        If Not Druckjob.PrintController.IsPreview Then

            AktuellerDrucker = Druckjob.PrinterSettings.PrinterName
            Me.Close()

        Else
            ' PrintPage produces a single page, so the preview is told there is exactly one page
            ' to show.
            VorschauDruck.lblSeite.Text = "Seite 1/1"
            VorschauDruck.AnzahlSeiten = 1

        End If

        '
        ' Cursor-Änderung aufheben
        '
        Me.Cursor = Cursors.Default

    End Sub


    ' ----------------------------------------------------------
    ' Angaben auf Vollständigkeit kontrollieren
    ' ----------------------------------------------------------
    '
    Private Function AngabenKontrolle(Optional ByVal Vorschau As Boolean = False) As Boolean

        ' Collects the findings of the checks below. Each FehlerRueckgabe supplies the text
        ' fragments for one message.
        Dim Fehler As New List(Of FehlerRueckgabe)

        Dim RueckgabeText As String
        Dim ListenZaehler As Integer

        ' %f1 and %f2 are placeholders. %f1 takes Fehlertext1 in both the heading and the body,
        ' and %f2 takes Fehlertext2 in the body only.
        Dim TempUeberschrift As String = "Fehlende Angabe %f1"
        Dim TempRueckgabe As String = "Für den Druck des Formulars wird die Angabe %f1 benötigt. " & _
                                        "Sollten Sie den Vorgang dennoch fortsetzen, wird das Formular " & _
                                        "unvollständig gedruckt. Bitte holen Sie die fehlende Angabe " & _
                                        "nach. Sie finden sie %f2."


        ' Kontrolle auf Angabenvollständigkeit
        Fehler = KontrolleAufFehler(Fehler, FehlerTest.Amtsdaten, "", 2)
        ' Each check receives the current list and its result replaces Fehler, so the findings
        ' carry from one call into the next.
        Fehler = KontrolleAufFehler(Fehler, FehlerTest.Kommune, "", 1)
        Fehler = KontrolleAufFehler(Fehler, FehlerTest.Gericht, "", 1)

        ' With no findings, the function ends with its default value False and the caller goes on
        ' to print or preview.
        If Fehler.Count > 0 Then

            ' ggf. Rückmeldung an den Nutzer
            With Infofenster
                For ListenZaehler = 0 To Fehler.Count - 1

                    ' All findings become separate items in one Infofenster dialog, which is then
                    ' shown once.
                    RueckgabeText = TempRueckgabe.Replace("%f1", Fehler(ListenZaehler).Fehlertext1)
                    .AddInfoItem(TempUeberschrift.Replace("%f1", Fehler(ListenZaehler).Fehlertext1), RueckgabeText.Replace("%f2", Fehler(ListenZaehler).Fehlertext2), "", "")

                Next

                ' The second button's text depends on whether the preview button or the print
                ' button made the call.
                If Vorschau = False Then
                    .ConfigureButtons("Angaben jetzt ergänzen", "Druckvorgang fortsetzen", "")
                Else
                    .ConfigureButtons("Angaben jetzt ergänzen", "Druckvorschau anzeigen", "")
                End If
                .checkInfoOption.Visible = False
                .ShowDialog()
                ' Button 1 is "Angaben jetzt ergänzen", and only that choice returns True, which
                ' makes the caller close the form. Button 2, or any other way of closing the
                ' dialog, leaves False, and printing or preview goes ahead with an incomplete
                ' form.
                If .UserReturns.Knopf = 1 Then
                    AngabenKontrolle = True
                End If
            End With

        End If

    End Function


    ' ---------------------------------------------------------
    ' Liste des Dateiexplorers füllen
    ' --------------------------------------------------------- 
    '
    Private Sub FuelleListe()

        '
        ' Liste leeren
        '
        listDateien.Items.Clear()

        '
        ' Liste füllen
        '
        For Each Eintrag As BerichtElement In BerichtListe
            ' Only the file name is shown, but entries are added in BerichtListe order, so a list
            ' index equals a BerichtListe index, and buttonDateiEntfernen_Click removes by that
            ' index. Two files with the same name in different folders appear as identical
            ' entries.
            listDateien.Items.Add(System.IO.Path.GetFileName(Eintrag.Pfad))
        Next

        '
        ' »Entfernen«-Button zurücksetzen
        '
        buttonDateiEntfernen.Enabled = False

        '
        ' Jahresangabe-Feld aktivieren (wenn Liste leer) oder deaktivieren (wenn Liste gefüllt)
        '
        If listDateien.Items.Count = 0 Then
            ' The year is locked while rows exist, because OeffneDatei accepted each file only if
            ' its procedure ended in the zahlJahr year. Changing the year would leave rows from
            ' another year. Emptying the list unlocks the field.
            zahlJahr.Enabled = True
        Else
            zahlJahr.Enabled = False
        End If

    End Sub


    ' ----------------------------------------------------------
    ' CuFAS-Verfahrensdatei lesen und BerichtElement zurückgeben
    ' ----------------------------------------------------------
    '
    Private Function LiesDatei(ByVal DateiPfad As String) As BerichtElement

        ' The row starts with every counter at its default. The branches below set single counters
        ' to 1, so one file adds at most 1 to each case count.
        Dim TempZeile As New BerichtElement                    ' Kleinerer Daten-Satz für Berichts-Element
        Dim TempGefundeneSchuldner As New List(Of String)

        ' This is a local alias of the document that OeffneDatei left in the shared field.
        ' LiesDatei does not check that the document belongs to DateiPfad.
        Dim TempVK As CuFASDokument = Me.TempVerfahrensklasse

        ' ---------------------------------------
        '  Allgemeine Angaben zum Verfahren 
        ' ---------------------------------------

        TempZeile.Pfad = DateiPfad
        ' The file's district becomes the row's Lizenz, which KontrolliereLizenz later compares
        ' with the active license.
        TempZeile.Lizenz = TempVK.Amtsdaten.Bezirk

        ' ---------------------------------------
        '  Sachverhalt 
        ' ---------------------------------------
        '
        If TempVK.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht Then

            ' Verfahrensart
            TempZeile.Zivil = 1

            ' Beide Parteien erschienen ja / nein
            If TempVK.Verfahren.Protokoll.istErschienenAntrag And TempVK.Verfahren.Protokoll.istErschienenGegner Then
                ' If both parties were present, the row counts as "beide erschienen". If exactly
                ' one was present, Xor is True and the row counts as "eine erschienen". If neither
                ' was present, no attendance counter is set.
                TempZeile.ZivilBeideErschienen = 1
            ElseIf TempVK.Verfahren.Protokoll.istErschienenAntrag Xor TempVK.Verfahren.Protokoll.istErschienenGegner Then
                TempZeile.ZivilEineErschienen = 1
            End If

            ' Vergleich
            If TempVK.Verfahren.Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Vergleich Then
                ' A settlement is counted independently of attendance, so one file can set both
                ' ZivilBeideErschienen and ZivilVergleich.
                TempZeile.ZivilVergleich = 1
            End If

            ' "Büga nicht durchgeführt"?
            If TempVK.Verfahren.Protokoll.ErfolglosGrund = CuFASDokumentVerfahrenProtokollErfolglosGrund.ZivilNichtDurchgefuehrt Then
                ' Counted only when the protocol's failure reason is this specific value. Any
                ' other reason leaves the counter at its default.
                TempZeile.ZivilNichtDurchgefuehrt = 1
            End If

        Else

            ' Verfahrensart
            TempZeile.Straf = 1

            ' Beide Parteien erschienen ja / nein
            If TempVK.Verfahren.Protokoll.istErschienenAntrag And TempVK.Verfahren.Protokoll.istErschienenGegner Then
                ' Criminal matters track only the case where both parties appeared, since the
                ' form's section B has no row for one absent party.
                TempZeile.StrafBeideErschienen = 1
            End If

            ' Vergleich
            If TempVK.Verfahren.Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Vergleich Then
                TempZeile.StrafVergleich = 1
            End If

            ' Ordnungsgeld festgesetzt
            For Each Fest As CuFASDokumentVerfahrenFinanzenOrdnungsgeld In TempVK.Verfahren.Finanzen.Ordnungsgeld
                ' SucheText reads its search string from the shared Praedikate.FindString, so the
                ' string must be set before each Exists call.
                Praedikate.FindString = Fest.SchuldnerID
                If Not TempGefundeneSchuldner.Exists(AddressOf Praedikate.SucheText) Then
                    TempGefundeneSchuldner.Add(Fest.SchuldnerID)
                End If
            Next
            ' Counts distinct debtors rather than fines: debtor IDs A, B, A give 2, matching the
            ' form's row for the number of persons.
            TempZeile.StrafOrdnungsgeld = TempGefundeneSchuldner.Count

        End If

        ' ---------------------------------------
        '  Finanzen
        ' ---------------------------------------
        '
        If TempVK.Verfahren.Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Vergleich Then
            ' A settled case adds the settlement fee to the fee of the first invoice. Other
            ' outcomes use the fee without settlement. A fixed re-hearing
            ' (ErneuterAufrufFestgelegt) contributes 0.
            TempZeile.Gebuehren = TempVK.Verfahren.Finanzen.mitVergleich + TempVK.Verfahren.Finanzen.Rechnung(0).Gebuehr.Value
        ElseIf TempVK.Verfahren.Protokoll.Ergebnis <> CuFASDokumentVerfahrenProtokollErgebnis.ErneuterAufrufFestgelegt Then
            TempZeile.Gebuehren = TempVK.Verfahren.Finanzen.ohneVergleich + TempVK.Verfahren.Finanzen.Rechnung(0).Gebuehr.Value
        Else
            TempZeile.Gebuehren = 0
        End If

        ' ----------------------------------------
        ' Temporäre Verfahrensklasse freigeben
        ' ----------------------------------------
        '
        TempVK = Nothing

        ' ----------------------------------------------------------------------------------
        ' Rückgabe
        ' ----------------------------------------------------------------------------------
        Return TempZeile

    End Function


    ' ------------------------------------------------------------------------
    ' Funktion: CuFAS-Verfahrensdatei (.cufx) öffnen
    ' ------------------------------------------------------------------------
    '
    '   Parameter: DateiPfad = Pfad zur CuFAS-Verfahrensdatei
    '   Rückgabe:  bestimmt, ob Vorgang erfolgreich war
    ' ------------------------------------------------------------------------
    '
    Public Function OeffneDatei(ByVal DateiPfad As String) As Boolean

        ' One serializer for the document type is used by both the plain XML branch and the
        ' decrypted branch.
        Dim TempSerialBinde As New XmlSerializer(GetType(CuFASDokument))
        Dim TempLesen As System.IO.StreamReader
        Dim TempFehler As InfoRueckgabe
        ' The first line alone classifies the file: empty, an old header, the exact XML
        ' declaration, or anything else, which is treated as encrypted.
        Dim TempPasswort, TempDatei As String, ErsteZeile As String = ""

        '
        ' Temporäre Variable anlegen
        '
        TempVerfahrensklasse = New CuFASDokument                     ' Temporäres Sammel-Objekt
        ' -------------------------------------------------------

        '
        ' Standard-Rückgabewert auf TRUE setzen
        '
        OeffneDatei = True

        ' The return value starts as True, and every failure below sets it to False, so each later
        ' step checks it before going on. An empty path fails at once without a message.
        If DateiPfad = "" Then

            OeffneDatei = False

        Else

            ' --------------------------------------------------------------------------------
            ' Textdatei-Inhalt/Inhalte laden (zum Testen, ob Daten verschlüsselt sind und ÜB.)
            ' --------------------------------------------------------------------------------

            Try
                ' Only the first line is read here, and the reader is closed at once, so the file
                ' is not held open while dialogs are shown.
                TempLesen = New IO.StreamReader(DateiPfad)
                ErsteZeile = TempLesen.ReadLine
                TempLesen.Close()

            Catch

                '
                ' Aufgrund einer unbekannten Ursache konnte die Datei nicht geöffnet/eingelesen
                ' werden. Also: Fehler ausgeben und beenden.
                '
                With Infofenster
                    .WindowType = Infofenster.Fenstertyp.Fehler
                    .AddInfoItem("Fehler beim Öffnen der Verfahrensdatei", _
                                    "Die CuFAS-Verfahrensdatei »" & System.IO.Path.GetFileName(DateiPfad) & "« konnte nicht gelesen werden. Dies kann mehrere Ursachen haben:" & _
                                    vbNewLine & _
                                    vbNewLine & _
                                    "1. Die Datei befindet sich nicht (mehr) am angegebenen Ort." & vbNewLine & _
                                    "2. Ein anderes Programm greift momentan auf die Datei zu.", "", "")
                    .checkInfoOption.Visible = False
                    .ConfigureButtons("OK", "", "")
                    .ShowDialog()
                    TempFehler = .UserReturns
                End With

                OeffneDatei = False
                ' TempLesen is still Nothing if the constructor threw, hence the check before
                ' closing.
                If Not TempLesen Is Nothing Then TempLesen.Close()

            End Try

            ' Everything below depends on the first line. A read failure has already been reported
            ' at this point.
            If OeffneDatei = True Then

                ' #################################################################################
                '  Einlesen
                ' #################################################################################

                If ErsteZeile = "" Then

                    '
                    ' Datei ist praktisch leer (also: leere Datei geöffnet --> Fehler melden)
                    '
                    With Infofenster
                        .WindowType = Infofenster.Fenstertyp.Fehler
                        .AddInfoItem("Fehler beim Öffnen der Verfahrensdatei", _
                                        "Die CuFAS-Verfahrensdatei »" & System.IO.Path.GetFileName(DateiPfad) & "« konnte nicht gelesen werden. Dies kann mehrere Ursachen haben:" & _
                                        vbNewLine & _
                                        vbNewLine & _
                                        "1. Die Datei wurde manuell verändert." & vbNewLine & _
                                        "2. Es handelt sich nicht um eine mit CuFAS NRW 2 erstellte CuFAS-Verfahrensdatei (.cufx).", "", "")
                        .checkInfoOption.Visible = False
                        .ConfigureButtons("OK", "", "")
                        .ShowDialog()
                        TempFehler = .UserReturns
                    End With

                    OeffneDatei = False

                ElseIf ErsteZeile.StartsWith("CuFAS-NRW-Datei") Or ErsteZeile.StartsWith("CuFAS-Datei/1.1") Then

                    '
                    ' Richtige Datei wurde geöffnet, aber mit einem alten Programm. Fehler melden.
                    '
                    With Infofenster
                        .WindowType = Infofenster.Fenstertyp.Fehler
                        .AddInfoItem("Fehler beim Öffnen der Verfahrensdatei", _
                                        "Die CuFAS-Verfahrensdatei »" & System.IO.Path.GetFileName(DateiPfad) & "« konnte nicht gelesen werden. Dies kann mehrere Ursachen haben:" & _
                                        vbNewLine & _
                                        vbNewLine & _
                                        "1. Die Datei wurde manuell verändert." & vbNewLine & _
                                        "2. Es handelt sich nicht um eine mit CuFAS NRW 2 erstellte CuFAS-Verfahrensdatei (.cufx).", "", "")
                        .checkInfoOption.Visible = False
                        .ConfigureButtons("OK", "", "")
                        .ShowDialog()
                        TempFehler = .UserReturns
                    End With

                    OeffneDatei = False

                ElseIf ErsteZeile.StartsWith("<?xml version=""1.0"" encoding=""utf-8""?>") Then

                    '
                    ' Unbekannte, aber valide XML-Datei. ==> Fehler melden, denn es kann sein
                    ' 1. dass das Verfahren manuell editiert wurde UND/ODER
                    ' 2. dass es sich um eine XML-Datei handelt, die mit einer neueren oder alten
                    '    CuFAS-Version erstellt wurde
                    '
                    If ErweitertesValidieren(DateiPfad) = -1 Then
                        '
                        ' Fehlerhafte Datei --> Fehler melden
                        '

                        With Infofenster
                            ' A result of -1 from ErweitertesValidieren rejects the file, and any
                            ' other value lets deserialization go ahead. The declaration must
                            ' match exactly, including the encoding text, so an XML file that
                            ' starts differently falls through to the password branch.
                            .WindowType = Infofenster.Fenstertyp.Fehler
                            .AddInfoItem("Fehler beim Öffnen der Verfahrensdatei", _
                                            "Die CuFAS-Verfahrensdatei »" & System.IO.Path.GetFileName(DateiPfad) & "« konnte nicht gelesen werden. Dies kann mehrere Ursachen haben:" & _
                                            vbNewLine & _
                                            vbNewLine & _
                                            "1. Die Datei wurde manuell verändert." & vbNewLine & _
                                            "2. Es handelt sich nicht um eine mit CuFAS NRW 2 erstellte CuFAS-Verfahrensdatei (.cufx).", "", "")
                            .checkInfoOption.Visible = False
                            .ConfigureButtons("OK", "", "")
                            .ShowDialog()
                            TempFehler = .UserReturns
                        End With

                        OeffneDatei = False

                    Else

                        '
                        ' OK, Validierung hat funktioniert --> direkt einlesen!
                        '
                        ' Textdatei einlesen
                        TempLesen = New System.IO.StreamReader(DateiPfad)

                        ' Entschlüsselte, unverschlüsselte oder »fast nur Rohdaten« einlesen
                        Try
                            '
                            ' Eigentliches Einlesen
                            '
                            TempVerfahrensklasse = CType(TempSerialBinde.Deserialize(TempLesen), CuFASDokument)

                            ' Textdatei freigeben
                            TempLesen.Close()

                        Catch

                            '
                            ' Aufgrund einer unbekannten Ursache konnte die Datei nicht geöffnet/eingelesen
                            ' werden. Also: Fehler ausgeben und beenden.
                            '
                            With Infofenster
                                .WindowType = Infofenster.Fenstertyp.Fehler
                                .AddInfoItem("Fehler beim Öffnen der Verfahrensdatei", _
                                                "Die CuFAS-Verfahrensdatei »" & System.IO.Path.GetFileName(DateiPfad) & "« konnte nicht gelesen werden. Dies kann mehrere Ursachen haben:" & _
                                                vbNewLine & _
                                                vbNewLine & _
                                                "1. Die Datei befindet sich nicht (mehr) am angegebenen Ort." & vbNewLine & _
                                                "2. Ein anderes Programm greift momentan auf die Datei zu.", "", "")
                                .checkInfoOption.Visible = False
                                .ConfigureButtons("OK", "", "")
                                .ShowDialog()
                                TempFehler = .UserReturns
                            End With

                            OeffneDatei = False
                            ' After a failed Deserialize the reader is still open, so it is closed
                            ' here.
                            TempLesen.Close()

                        End Try

                    End If


                Else

                    ' G E S C H Ü T Z T E   D A T E I   E I N L E S E N  (oder unbekannt)
                    Do

                        ' Passwort abfragen
                        With Entschluesseln
                            ' Any first line not matched above is treated as an encrypted file,
                            ' including files in unknown formats. Wrong data then shows up as a
                            ' decryption or validation failure.
                            .lblPasswort.Text = "Bitte geben Sie das entsprechende Passwort ein, um die verschlüsselte Verfahrensdatei »" & System.IO.Path.GetFileName(DateiPfad) & "« zu öffnen."
                            .ShowDialog()
                            TempPasswort = .txtPasswort.Text
                            ' Disposing the default instance makes the next access create a fresh
                            ' dialog, so a retry starts with an empty password field.
                            .Dispose()
                        End With


                        ' An empty password is not tried. Instead, the user decides whether to be
                        ' asked again.
                        If TempPasswort = "" Then

                            '
                            ' Passwort entschlüsseln -->> Leerer Eintrag, dann wird gefragt, ob
                            '                             der Anwender es erneut versuchen möchte.
                            '
                            With Infofenster
                                .WindowType = Infofenster.Fenstertyp.Fehler
                                .AddInfoItem("Kein Passwort eingegeben", "Um eine verschlüsselte " & _
                                             "Verfahrensdatei öffnen zu können, ist die Eingabe " & _
                                             "des entsprechenden Passwortes erforderlich." & _
                                             vbNewLine & vbNewLine & "Möchten Sie die Eingabe wiederholen?", "", "")
                                .checkInfoOption.Visible = False
                                .ConfigureButtons("Ja", "Nein", "")
                                .ShowDialog()
                                TempFehler = .UserReturns
                            End With

                            ' ================================
                            '     ABBRECHEN  / NEIN  ABFRAGE
                            ' ================================
                            '

                            If TempFehler.Knopf = 2 Then

                                ' "Nein" abandons the file with False. "Ja" jumps back to the top
                                ' of the loop and shows the password dialog again.
                                OeffneDatei = False
                                Exit Do

                            ElseIf TempFehler.Knopf = 1 Then

                                '
                                ' »Ja« gedrückt - DO-Schleife wird also nicht beendet (TempPasswort bleibt leer)
                                '
                                Continue Do

                            End If

                        Else

                            '
                            ' Standard --> Entschlüsseln und ggf. Fehlermeldung anzeigen
                            '

                            ' Datei entschlüsseln
                            TempDatei = My.Computer.FileSystem.GetTempFileName

                            ' Decryption writes into a new temporary file. A False result only
                            ' says that decryption failed, so the message lists every likely cause
                            ' at once, including a wrong password.
                            If Not EntschluesseleDatei(DateiPfad, TempDatei, TempPasswort) Then
                                With Infofenster
                                    .WindowType = Infofenster.Fenstertyp.Fehler
                                    .AddInfoItem("Fehler beim Öffnen der Verfahrensdatei", _
                                                    "Die CuFAS-Verfahrensdatei »" & System.IO.Path.GetFileName(DateiPfad) & "« konnte nicht gelesen werden. Dies kann mehrere Ursachen haben:" & _
                                                    vbNewLine & _
                                                    vbNewLine & _
                                                    "1. Die Datei befindet sich nicht (mehr) am angegebenen Ort." & vbNewLine & _
                                                    "2. Ein anderes Programm greift momentan auf die Datei zu." & vbNewLine & _
                                                    "3. Die Datei wurde manuell verändert." & vbNewLine & _
                                                    "4. Die Datei ist verschlüsselt, und Sie haben " & _
                                                    "ein falsches Passwort eingegeben.", "", "")
                                    .checkInfoOption.Visible = False
                                    .ConfigureButtons("OK", "", "")
                                    .ShowDialog()
                                    TempFehler = .UserReturns
                                End With
                                OeffneDatei = False
                            End If

                            If OeffneDatei = True Then

                                ' The decrypted text goes through the same extended validation as
                                ' a plain XML file.
                                If ErweitertesValidieren(TempDatei) = -1 Then

                                    '
                                    ' Fehler-Meldung anzeigen
                                    '
                                    With Infofenster
                                        .WindowType = Infofenster.Fenstertyp.Fehler
                                        .AddInfoItem("Fehler beim Öffnen der Verfahrensdatei", _
                                                        "Die CuFAS-Verfahrensdatei »" & System.IO.Path.GetFileName(DateiPfad) & "« konnte nicht gelesen werden. Dies kann mehrere Ursachen haben:" & _
                                                        vbNewLine & _
                                                        vbNewLine & _
                                                        "1. Die Datei wurde manuell verändert." & vbNewLine & _
                                                        "2. Es handelt sich nicht um eine mit CuFAS NRW 2 erstellte CuFAS-Verfahrensdatei (.cufx)." & vbNewLine & _
                                                        "3. Die Datei ist verschlüsselt, und Sie haben " & _
                                                        "ein falsches Passwort eingegeben.", "", "")
                                        .checkInfoOption.Visible = False
                                        .ConfigureButtons("OK", "", "")
                                        .ShowDialog()
                                        TempFehler = .UserReturns
                                    End With

                                    OeffneDatei = False

                                Else

                                    '
                                    ' Eigentliches Einlesen der temporären Datei
                                    '
                                    TempLesen = New IO.StreamReader(TempDatei)

                                    Try
                                        ' Deserialization replaces TempVerfahrensklasse only on
                                        ' success. On failure the field keeps the empty document
                                        ' created at the start of this function.
                                        TempVerfahrensklasse = CType(TempSerialBinde.Deserialize(TempLesen), CuFASDokument)
                                        TempLesen.Close()

                                    Catch

                                        '
                                        ' Aufgrund einer unbekannten Ursache konnte die Datei nicht geöffnet/eingelesen
                                        ' werden. Also: Fehler ausgeben und beenden.
                                        '
                                        With Infofenster
                                            .WindowType = Infofenster.Fenstertyp.Fehler
                                            .AddInfoItem("Fehler beim Öffnen der Verfahrensdatei", _
                                                            "Die CuFAS-Verfahrensdatei »" & System.IO.Path.GetFileName(DateiPfad) & "« konnte nicht gelesen werden. Dies kann mehrere Ursachen haben:" & _
                                                            vbNewLine & _
                                                            vbNewLine & _
                                                            "1. Die Datei befindet sich nicht (mehr) am angegebenen Ort." & vbNewLine & _
                                                            "2. Ein anderes Programm greift momentan auf die Datei zu." & vbNewLine & _
                                                            "3. Die Datei wurde manuell verändert." & vbNewLine & _
                                                            "4. Die Datei ist verschlüsselt, und Sie haben " & _
                                                            "ein falsches Passwort eingegeben.", "", "")
                                            .checkInfoOption.Visible = False
                                            .ConfigureButtons("OK", "", "")
                                            .ShowDialog()
                                            TempFehler = .UserReturns
                                        End With

                                        OeffneDatei = False
                                        TempLesen.Close()

                                    End Try

                                End If

                            End If

                            ' Once a password was given, the decrypted temporary file is deleted
                            ' on every path through this branch, whether decryption, validation or
                            ' reading succeeded or not.
                            My.Computer.FileSystem.DeleteFile(TempDatei)

                            ' Passwort-Eingabemaske nicht erneut auftauchen lassen!
                            Exit Do

                        End If

                        ' This is reached only when the retry dialog returned neither button 1 nor
                        ' button 2. Every other path leaves the loop through an earlier Exit Do,
                        ' so the loop repeats only through Continue Do.
                        Exit Do

                    Loop


                End If

                '
                ' *** Überprüfen, ob die Datei zum gleichen Bezirk gehört ***
                '
                If OeffneDatei Then

                    ' The document must come from the same district as the active license. This
                    ' check is what lets KontrolliereLizenz judge the whole list by its first row.
                    If AktiveLizenz.Bezirk <> TempVerfahrensklasse.Amtsdaten.Bezirk Then
                        '
                        ' --> Einträge in der Verfahrensdatei gehören zu einem anderen Bezirk!
                        '
                        With Infofenster
                            .WindowType = Infofenster.Fenstertyp.Fehler
                            .AddInfoItem("Fehler beim Einlesen der Verfahrensdatei", "Die " & _
                                         "CuFAS-Verfahrensdatei »" & System.IO.Path.GetFileName(DateiPfad) & _
                                         "« wurde nicht mit der momentan aktiven Lizenz erstellt.", "", "")
                            .checkInfoOption.Visible = False
                            .ConfigureButtons("OK", "", "")
                            .ShowDialog()
                            TempFehler = .UserReturns
                        End With
                        OeffneDatei = False
                    End If

                End If

                '
                ' Überprüfen, ob es sich um ein Verfahren des angegebenen Jahres handelt
                '
                If OeffneDatei Then

                    ' The procedure must have ended in the year set in zahlJahr. On load, zahlJahr
                    ' is preset to the year of the date eleven months back, so from January to
                    ' November the previous year is offered and in December the current one.
                    If CInt(zahlJahr.Value) <> CInt(Format(TempVerfahrensklasse.Verfahren.DatumVerfahrensende, "yyyy")) Then
                        '
                        ' --> Angegebene Erledigungsdatum stimmt nicht mit Vorgabe überein!
                        '
                        With Infofenster
                            .WindowType = Infofenster.Fenstertyp.Fehler
                            .AddInfoItem("Fehler beim Einlesen der Verfahrensdatei", "Das in der " & _
                                         "CuFAS-Verfahrensdatei »" & System.IO.Path.GetFileName(DateiPfad) & _
                                         "« gespeicherte Verfahren wurde nicht im Jahre " & CStr(zahlJahr.Value) & _
                                         " beendet (Angabe ""Verfahren beendet"" auf " & _
                                         "Seite »Verfahren« des Hauptfensters).", "", "")
                            .checkInfoOption.Visible = False
                            .ConfigureButtons("OK", "", "")
                            .ShowDialog()
                            TempFehler = .UserReturns
                        End With
                        OeffneDatei = False
                    End If

                End If

            End If

        End If

    End Function

    ''' <summary>
    ''' Public entry point that drops all rows when the active license's district no longer matches
    ''' the loaded files.
    ''' </summary>
    Public Sub KontrolliereLizenz()

        ' An empty list has nothing to compare.
        If BerichtListe.Count > 0 Then
            '
            ' Lizenz überprüfen --> stimmt sie mit der letzten Datei überein?
            '
            If AktiveLizenz.Bezirk <> BerichtListe(0).Lizenz Then
                '
                ' Nicht übereinstimmend --> Liste leeren
                '
                BerichtListe.Clear()
                ' Only the first row is compared. Each row passed OeffneDatei's district check
                ' against the license active when it was added, so all rows share one district
                ' unless the license was switched between additions.
                FuelleListe()
            End If

        End If

    End Sub


End Class
