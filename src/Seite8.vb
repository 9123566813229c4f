''' <summary>
''' Drives the print page of the main window: each button opens a modal print dialog for one form
''' type, after checking the current case data in CuFASVerfahren.Verfahren for what that form needs
''' and otherwise listing the problems in the shared Infofenster error window. Verfahrensstart must
''' run once the case object exists; it rebuilds the list of earlier prints and enables or disables
''' the three button boxes according to gblnSperren. ErstelleListeDrucke turns every record in
''' CuFASVerfahren.Formulardruck into a Druck in the public DruckListe, sorts it and fills
''' comboDrucke in the same order, so a combo index and a list index name the same print. Modus
''' relabels the certificate button and shows the fine-notice button only for Strafrecht.
''' </summary>
Public Class Seite8

    ''' <summary>
    ''' Holds one Druck per stored print of the current case and is rebuilt from scratch by
    ''' ErstelleListeDrucke; after each rebuild its order matches the entries of comboDrucke item
    ''' for item.
    ''' </summary>
    Public DruckListe As New List(Of Druck)

#Region "LOAD"

    Private Sub Seite8_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Panel1 takes the middle colour and Panel2 the start colour of the system toolstrip
        ' gradient, so the split page follows the toolbar colours of the current visual style.
        panSeite8Split.Panel1.BackColor = ProfessionalColors.ToolStripGradientMiddle
        panSeite8Split.Panel2.BackColor = ProfessionalColors.ToolStripGradientBegin
    End Sub

#End Region

#Region "Controls"

    Private Sub comboDrucke_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles comboDrucke.SelectedIndexChanged
        ' Combo entries can be wider than the box, so the full text of the current selection is
        ' repeated as a tooltip whenever the selection changes.
        ToolTipDruck.SetToolTip(comboDrucke, comboDrucke.Text)
    End Sub

#End Region

#Region "Buttons"

    Private Sub buttonDruckenAntrag_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckenAntrag.Click
        DruckAntrag.ShowDialog()
    End Sub

    Private Sub buttonDruckenLadung_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckenLadung.Click
        ' A summons needs at least one hearing date; with an empty Termine list the user gets a
        ' single error item in Infofenster instead of the dialog.
        If CuFASVerfahren.Verfahren.Termine.Count = 0 Then
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Kein Verhandlungstermin festgelegt", "Sie haben keinen Termin für eine Schlichtungsverhandlung festgelegt. Daher ist es nicht möglich, eine Ladung zu drucken." & ControlChars.NewLine & ControlChars.NewLine & "Bitte geben Sie zunächst auf der Seite »Termine« des Hauptfensters einen Verhandlungstermin ein.", "", "")
                ' The message offers no choice, so the option checkbox is hidden and only an OK
                ' button text is given, with the other two button texts passed empty.
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
        Else
            DruckLadung.ShowDialog()
        End If
    End Sub

    Private Sub buttonDruckenProtokoll_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckenProtokoll.Click
        ' Same hearing-date check as for the summons, because printed minutes also depend on a
        ' scheduled date.
        If CuFASVerfahren.Verfahren.Termine.Count = 0 Then
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Kein Verhandlungstermin festgelegt", "Sie haben keinen Termin für eine Schlichtungsverhandlung festgelegt. Daher ist es nicht möglich, ein Protokoll als Verhandlungsergebnis zu drucken." & ControlChars.NewLine & ControlChars.NewLine & "Bitte geben Sie zunächst auf der Seite »Termine« des Hauptfensters einen Verhandlungstermin ein.", "", "")
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
        Else
            DruckProtokoll.ShowDialog()
        End If
    End Sub

    Private Sub buttonDruckenErfolglos_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckenErfolglos.Click

        ' hasProblem starts False and is set by either check below; both checks always run, so a
        ' case that lacks a date and also has no failed result passes two items to Infofenster
        ' before the window is shown once.
        Dim hasProblem As Boolean
        Dim Bescheinigung As String
        ' Only Zivilrecht uses the word Erfolglosigkeitsbescheinigung here; every other Rechtsform
        ' gets Sühnebescheinigung, and the chosen word is built into both error texts.
        Select Case CuFASVerfahren.Verfahren.Rechtsform
            Case Is = CuFASDokumentVerfahrenRechtsform.Zivilrecht
                Bescheinigung = "Erfolglosigkeitsbescheinigung"
            Case Else
                Bescheinigung = "Sühnebescheinigung"
        End Select

        If CuFASVerfahren.Verfahren.Termine.Count = 0 Then
            Infofenster.AddInfoItem("Kein Verhandlungstermin festgelegt", "Sie haben keinen Termin für eine Schlichtungsverhandlung festgelegt. Daher ist es nicht möglich, eine " & Bescheinigung & " zu drucken." & ControlChars.NewLine & ControlChars.NewLine & "Bitte geben Sie zunächst auf der Seite »Termine« des Hauptfensters einen Verhandlungstermin ein.", "", "")
            hasProblem = True
        End If

        ' The certificate is only allowed when the minutes result is exactly Erfolglos; any other
        ' value of Protokoll.Ergebnis blocks it.
        If Not CuFASVerfahren.Verfahren.Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Erfolglos Then
            Infofenster.AddInfoItem("Verhandlungsergebnis nicht als erfolglos festgelegt", "Sie haben das Ergebnis der Schlichtungsverhandlung nicht als »erfolglos« festgelegt. Daher kann auch keine " & Bescheinigung & " gedruckt werden." & ControlChars.NewLine & ControlChars.NewLine & "Bitte ändern Sie das Verhandlungsergebnis auf der Seite »Protokoll« des Hauptfensters entsprechend ab bzw. verzichten Sie auf den Druck einer " & Bescheinigung & ", wenn das Verfahren erfolgreich war oder noch nicht beendet ist.", "", "")
            hasProblem = True
        End If

        ' WindowType, checkbox and buttons are set only here, after the items were added, so one
        ' configuration covers one or two messages.
        If hasProblem Then
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
        Else
            DruckErfolglos.ShowDialog()
        End If

    End Sub

    Private Sub buttonDruckenForderung_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckenForderung.Click
        DruckForderung.ShowDialog()
    End Sub

    Private Sub buttonDruckenQuittung_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckenQuittung.Click
        Dim counter As Integer
        ' Counts payments whose ZahlerID differs from the literal "p0"; payments with that ID do
        ' not count. Only zero versus non-zero matters, e.g. two payments that both carry ZahlerID
        ' "p0" give 0 and block the receipt dialog.
        For Each myZahlung As CuFASDokumentVerfahrenFinanzenZahlung In CuFASVerfahren.Verfahren.Finanzen.Zahlung
            If myZahlung.ZahlerID <> "p0" Then
                counter = counter + 1
            End If
        Next
        If counter = 0 Then
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Keine Einzahlung vorhanden", "Sie können nur eine bei Ihnen eingegangene Zahlung quittieren. Da Sie dem aktuellen Verfahren bislang keine an die Schiedsperson gerichtete Zahlung hinzugefügt haben, ist es nicht möglich, eine Quittung zu drucken." & ControlChars.NewLine & ControlChars.NewLine & "Bitte geben Sie zunächst auf der Seite »Finanzen« des Hauptfensters eine eventuelle Zahlung ein.", "", "")
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
        Else
            DruckQuittung.ShowDialog()
        End If
    End Sub

    Private Sub buttonDruckenRechnung_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckenRechnung.Click
        DruckRechnung.ShowDialog()
    End Sub

    Private Sub buttonDruckenOrdnung_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckenOrdnung.Click
        Dim counter As Integer
        ' Fines marked Aufgehoben are skipped, so a case whose only fine was lifted counts 0 and
        ' cannot print a fine notice.
        For Each myOrdnungsgeld As CuFASDokumentVerfahrenFinanzenOrdnungsgeld In CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld
            If Not myOrdnungsgeld.Aufgehoben Then
                counter = counter + 1
            End If
        Next
        If counter = 0 Then
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Kein Ordnungsgeld vorhanden", "Um einen Ordnungsgeldbescheid drucken zu können, müssen Sie zuvor das zu verhängende Ordnungsgeld eingeben. Momentan ist ist im aktuellen Verfahren kein aktives, d.h. nicht wieder aufgehobenes Ordnungsgeld vorhanden." & ControlChars.NewLine & ControlChars.NewLine & "Bitte geben Sie zunächst auf der Seite »Finanzen« des Hauptfensters ein eventuelles Ordnungsgeld ein.", "", "")
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
        Else
            DruckOrdnungsgeld.ShowDialog()
        End If
    End Sub

    Private Sub buttonDruckenVerlegung_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckenVerlegung.Click
        Dim counter As Integer
        For Each myTermin As CuFASDokumentVerfahrenTermine In CuFASVerfahren.Verfahren.Termine
            ' A DateTime that was never assigned holds year 1, so Year = 1 is read as no
            ' alternative date; any other year counts that appointment as moved, and one moved
            ' appointment is enough to open the dialog.
            If Not myTermin.VerschobenerTermin.DatumUhrzeit.Year = 1 Then
                counter = counter + 1
            End If
        Next
        If counter = 0 Then
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Kein verlegter Termin vorhanden", "Um eine Benachrichtigung über die Verlegung eines Verhandlungstermins drucken zu können, müssen Sie zuvor einen alternativen Termin eingeben. Bislang wurde kein Termin des aktuellen Verfahrens verschoben." & ControlChars.NewLine & ControlChars.NewLine & "Bitte geben Sie zunächst auf der Seite »Termine« des Hauptfensters für den betreffenden Verhandlungstermin eine Alternative ein.", "", "")
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
        Else
            DruckVerlegung.ShowDialog()
        End If
    End Sub

    Private Sub buttonDruckenBehoerden_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckenBehoerden.Click
        DruckBestaetigung.ShowDialog()
    End Sub

    Private Sub buttonDruckEmpfang_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckEmpfang.Click
        DruckEmpfang.ShowDialog()
    End Sub

    Private Sub buttonDruckenPZU_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckenPZU.Click
        DruckPZU.ShowDialog()
    End Sub

    Private Sub buttonDruckenDatenschutz_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckenDatenschutz.Click
        DruckDatenschutz.ShowDialog()
    End Sub

    Private Sub buttonDruckenJahresbericht_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckenJahresbericht.Click
        ' KontrolliereLizenz runs before the dialog opens, on the same default form instance that
        ' ShowDialog then shows.
        DruckJahresbericht.KontrolliereLizenz()
        DruckJahresbericht.ShowDialog()
    End Sub

    Private Sub buttonDruckenBuch_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckenBuch.Click
        DruckBuch.ShowDialog()
    End Sub

    Private Sub buttonDruckAnzeigen_Click(sender As System.Object, e As System.EventArgs) Handles buttonDruckAnzeigen.Click
        ' No selection is passed along here; the button is only enabled by ErstelleListeDrucke
        ' when at least one print is listed.
        ZeigeDruck.ShowDialog()
    End Sub

#End Region

#Region "Methoden"
    ' Eine wichtige Funktion, die erst beim Verfahrensstart aufgerufen werden kann, weil das Verfahrensobjekt erst existiert, wenn das Formular geladen wurde. Die Seite kann aber immer formatiert werden, wenn es wichtig ist, dass Datenfelder prinzipiell vor dem Verfahrensstart existieren, z.B. die Kopfdaten.
    Public Sub Verfahrensstart()
        ' The list is rebuilt first, so the combo and its tooltip reflect the newly loaded case
        ' even when the boxes are then disabled.
        ErstelleListeDrucke()

        ' Both branches set Enabled explicitly, so calling this again after gblnSperren changes
        ' also re-enables boxes that an earlier call disabled.
        If gblnSperren = True Then
            boxDrucken1.Enabled = False
            boxDrucken2.Enabled = False
            boxDrucken3.Enabled = False
        Else
            boxDrucken1.Enabled = True
            boxDrucken2.Enabled = True
            boxDrucken3.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Called with the case's Rechtsform; Strafrecht shows the fine-notice button and labels the
    ''' certificate Sühnebescheinigung, every other value hides that button and uses a two-line
    ''' label split by a newline so the long word fits the button.
    ''' </summary>
    Public Sub Modus(Rechtsform As CuFASDokumentVerfahrenRechtsform)
        If Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht Then
            buttonDruckenErfolglos.Text = "Sühnebescheinigung"
            buttonDruckenOrdnung.Visible = True
        Else
            buttonDruckenErfolglos.Text = "Erfolglosigkeits-" & ControlChars.NewLine & "bescheinigung"
            buttonDruckenOrdnung.Visible = False
        End If

    End Sub

    Public Sub ErstelleListeDrucke()
        Dim Bescheinigung As String
        ' The wording depends on Rechtsform at rebuild time: Strafrecht gives Sühnebescheinigung,
        ' anything else Erfolglosigkeitsbescheinigung, and every stored ErfolglosSuehne print is
        ' labelled with that same word.
        Select Case CuFASVerfahren.Verfahren.Rechtsform
            Case Is = CuFASDokumentVerfahrenRechtsform.Strafrecht
                Bescheinigung = "Sühnebescheinigung"
            Case Else
                Bescheinigung = "Erfolglosigkeitsbescheinigung"
        End Select

        ' Both collections are cleared before refilling, so repeated calls, e.g. on each case
        ' start, do not duplicate entries.
        comboDrucke.Items.Clear()
        DruckListe.Clear()

        ' Each loop appends a new Druck and fills it through the index Count - 1, i.e. the element
        ' just added; only IDDruck, the print time and a display Tag taken from the record type
        ' are set.
        For Each myDruck As CuFASDokumentFormulardruckAntrag In CuFASVerfahren.Formulardruck.Antrag
            DruckListe.Add(New Druck)

            DruckListe(DruckListe.Count - 1).IDDruck = myDruck.IDDruck
            DruckListe(DruckListe.Count - 1).DatumUhrzeitDruck = myDruck.DatumUhrzeitDruck
            DruckListe(DruckListe.Count - 1).Tag = "Antrag"
        Next
        For Each myDruck As CuFASDokumentFormulardruckLadung In CuFASVerfahren.Formulardruck.Ladung
            DruckListe.Add(New Druck)

            DruckListe(DruckListe.Count - 1).IDDruck = myDruck.IDDruck
            DruckListe(DruckListe.Count - 1).DatumUhrzeitDruck = myDruck.DatumUhrzeitDruck
            DruckListe(DruckListe.Count - 1).Tag = "Ladung"
        Next
        For Each myDruck As CuFASDokumentFormulardruckProtokoll In CuFASVerfahren.Formulardruck.Protokoll
            DruckListe.Add(New Druck)

            DruckListe(DruckListe.Count - 1).IDDruck = myDruck.IDDruck
            DruckListe(DruckListe.Count - 1).DatumUhrzeitDruck = myDruck.DatumUhrzeitDruck
            DruckListe(DruckListe.Count - 1).Tag = "Protokoll"
        Next
        For Each myDruck As CuFASDokumentFormulardruckErfolglosSuehne In CuFASVerfahren.Formulardruck.ErfolglosSuehne
            DruckListe.Add(New Druck)

            DruckListe(DruckListe.Count - 1).IDDruck = myDruck.IDDruck
            DruckListe(DruckListe.Count - 1).DatumUhrzeitDruck = myDruck.DatumUhrzeitDruck
            DruckListe(DruckListe.Count - 1).Tag = Bescheinigung
        Next
        For Each myDruck As CuFASDokumentFormulardruckVorschussForderung In CuFASVerfahren.Formulardruck.VorschussForderung
            DruckListe.Add(New Druck)

            DruckListe(DruckListe.Count - 1).IDDruck = myDruck.IDDruck
            DruckListe(DruckListe.Count - 1).DatumUhrzeitDruck = myDruck.DatumUhrzeitDruck
            DruckListe(DruckListe.Count - 1).Tag = "Vorschuss-Forderung"
        Next
        For Each myDruck As CuFASDokumentFormulardruckQuittung In CuFASVerfahren.Formulardruck.Quittung
            DruckListe.Add(New Druck)

            DruckListe(DruckListe.Count - 1).IDDruck = myDruck.IDDruck
            DruckListe(DruckListe.Count - 1).DatumUhrzeitDruck = myDruck.DatumUhrzeitDruck
            DruckListe(DruckListe.Count - 1).Tag = "Quittung"
        Next
        For Each myDruck As CuFASDokumentFormulardruckKostenrechnung In CuFASVerfahren.Formulardruck.Kostenrechnung
            DruckListe.Add(New Druck)

            DruckListe(DruckListe.Count - 1).IDDruck = myDruck.IDDruck
            DruckListe(DruckListe.Count - 1).DatumUhrzeitDruck = myDruck.DatumUhrzeitDruck
            DruckListe(DruckListe.Count - 1).Tag = "Kostenrechnung"
        Next
        For Each myDruck As CuFASDokumentFormulardruckBescheidOrdnungsgeld In CuFASVerfahren.Formulardruck.BescheidOrdnungsgeld
            DruckListe.Add(New Druck)

            DruckListe(DruckListe.Count - 1).IDDruck = myDruck.IDDruck
            DruckListe(DruckListe.Count - 1).DatumUhrzeitDruck = myDruck.DatumUhrzeitDruck
            DruckListe(DruckListe.Count - 1).Tag = "Ordnungsgeldbescheid"
        Next
        For Each myDruck As CuFASDokumentFormulardruckTerminverlegung In CuFASVerfahren.Formulardruck.Terminverlegung
            DruckListe.Add(New Druck)

            DruckListe(DruckListe.Count - 1).IDDruck = myDruck.IDDruck
            DruckListe(DruckListe.Count - 1).DatumUhrzeitDruck = myDruck.DatumUhrzeitDruck
            DruckListe(DruckListe.Count - 1).Tag = "Terminverlegung"
        Next
        For Each myDruck As CuFASDokumentFormulardruckBestaetigungBehoerden In CuFASVerfahren.Formulardruck.BestaetigungBehoerden
            DruckListe.Add(New Druck)

            DruckListe(DruckListe.Count - 1).IDDruck = myDruck.IDDruck
            DruckListe(DruckListe.Count - 1).DatumUhrzeitDruck = myDruck.DatumUhrzeitDruck
            DruckListe(DruckListe.Count - 1).Tag = "Bestätigung für Behörden"
        Next
        For Each myDruck As CuFASDokumentFormulardruckPZU In CuFASVerfahren.Formulardruck.PZU
            DruckListe.Add(New Druck)

            DruckListe(DruckListe.Count - 1).IDDruck = myDruck.IDDruck
            DruckListe(DruckListe.Count - 1).DatumUhrzeitDruck = myDruck.DatumUhrzeitDruck
            DruckListe(DruckListe.Count - 1).Tag = "Postzustellungsurkunde"
        Next
        For Each myDruck As CuFASDokumentFormulardruckDatenschutzInfo In CuFASVerfahren.Formulardruck.DatenschutzInfo
            DruckListe.Add(New Druck)

            DruckListe(DruckListe.Count - 1).IDDruck = myDruck.IDDruck
            DruckListe(DruckListe.Count - 1).DatumUhrzeitDruck = myDruck.DatumUhrzeitDruck
            DruckListe(DruckListe.Count - 1).Tag = "Datenschutz-Information"
        Next
        For Each myDruck As CuFASDokumentFormulardruckBestaetigungEmpfang In CuFASVerfahren.Formulardruck.BestaetigungEmpfang
            DruckListe.Add(New Druck)

            DruckListe(DruckListe.Count - 1).IDDruck = myDruck.IDDruck
            DruckListe(DruckListe.Count - 1).DatumUhrzeitDruck = myDruck.DatumUhrzeitDruck
            DruckListe(DruckListe.Count - 1).Tag = "Empfangsbestätigung"
        Next

        ' Sorting happens after all thirteen record kinds are collected, so prints of different
        ' kinds interleave in the order Praedikate.SortiereDrucke defines rather than in loop
        ' order.
        DruckListe.Sort(AddressOf Praedikate.SortiereDrucke)
        For Each myDruck As Druck In DruckListe
            ' Items are added in DruckListe order, so comboDrucke.Items(i) describes
            ' DruckListe(i); each text is the print date as dd.MM.yyyy, a bar and the Tag, e.g.
            ' "dd.MM.yyyy | Quittung". The time part of DatumUhrzeitDruck is not shown, so two
            ' prints of one kind on the same day look alike.
            comboDrucke.Items.Add(Format(myDruck.DatumUhrzeitDruck, "dd.MM.yyyy") & " | " & myDruck.Tag)
        Next

        ' With at least one entry the last item in sorted order is selected, which raises
        ' SelectedIndexChanged and updates the tooltip; with none, the view button is disabled
        ' since there is nothing to show.
        If comboDrucke.Items.Count > 0 Then
            comboDrucke.SelectedIndex = comboDrucke.Items.Count - 1
            buttonDruckAnzeigen.Enabled = True
        Else
            buttonDruckAnzeigen.Enabled = False
        End If

        ' Set here as well so the tooltip follows the current combo text also when the list is
        ' empty and no item gets selected.
        ToolTipDruck.SetToolTip(comboDrucke, comboDrucke.Text)
    End Sub

#End Region

End Class
