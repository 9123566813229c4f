' Shows and edits the costs of the current proceeding: payments, Ordnungsgelder (Strafrecht only),
' additional invoices, and the main invoice r0 with what each party still owes. Verfahrensstart
' rebuilds everything from AllgemeineFunktionen.CuFASVerfahren. The three combo boxes index into
' sorted copies (ZahlungListe, OrdnungsgeldListe, RechnungListe), and the Neu/Bearbeiten/Entfernen
' buttons go through Eintrag_Click, which edits the proceeding's own lists and then calls
' Verfahrensstart. Typing in a cost box writes straight into r0 and recomputes the totals. Fuellen
' blocks that write-back while ErstelleHauptrechnung(True) fills the boxes, and
' Praedikate.FindString is shared state that must be set immediately before each predicate search.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Seite7
    Inherits System.Windows.Forms.UserControl

#Region "Variablen"

    ''' <summary>
    ''' Sorted copy of all payments whose order matches the items of comboZahlungen, so
    ''' comboZahlungen.SelectedIndex is only valid as an index into this list and not into
    ''' Finanzen.Zahlung.
    ''' </summary>
    Public ZahlungListe As New List(Of CuFASDokumentVerfahrenFinanzenZahlung)
    ''' <summary>
    ''' Scratch list refilled for each fine or invoice with the payments found for its ID; only its
    ''' sum is used.
    ''' </summary>
    Private TempZahlungListe As New List(Of CuFASDokumentVerfahrenFinanzenZahlung)

    ''' <summary>
    ''' Parallel to comboOrdnungsgelder. It is filled only for Strafrecht and is otherwise left
    ''' empty after Clear.
    ''' </summary>
    Public OrdnungsgeldListe As New List(Of CuFASDokumentVerfahrenFinanzenOrdnungsgeld)
    ''' <summary>
    ''' Parallel to comboZusRechnungen; the main invoice r0 is removed from it, because it is shown
    ''' separately.
    ''' </summary>
    Public RechnungListe As New List(Of CuFASDokumentVerfahrenFinanzenRechnung)

    ' Solange die Eingabefelder aus r0 gefüllt werden (auch beim Aufbau der Seite), schreiben sie
    ' nicht nach r0 zurück.
    Private Fuellen As Boolean = True

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "Ereignisse"

    Private Sub Seite7_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        panSeite7Split.Panel1.BackColor = ProfessionalColors.ToolStripGradientMiddle
        panSeite7Split.Panel2.BackColor = ProfessionalColors.ToolStripGradientBegin
    End Sub

    ''' <summary>
    ''' Betragsfelder nehmen Ziffern und ein Komma an, die Gebührenanpassung auch ein Minus, die
    ''' Seitenzahl nur Ziffern.
    ''' </summary>
    Private Sub Betrag_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtAnteilGegner.KeyPress, _
        txtKostenBriefeSeiten.KeyPress, txtKostenDolmetscher.KeyPress, txtKostenGebuehr.KeyPress, txtKostenPorto.KeyPress, _
        txtKostenSonst.KeyPress, txtKostenTelefon.KeyPress, txtKostenGebuehr2.KeyPress
        ' Setting Handled to True discards the key. The second argument is False only for the page
        ' count, and the third is True only for the fee adjustment, matching the summary above.
        e.Handled = Not NurNummern(Asc(e.KeyChar), sender IsNot txtKostenBriefeSeiten, sender Is txtKostenGebuehr2)
    End Sub

    ''' <summary>
    ''' Die Eingaben gehen sofort in r0, die Summen folgen.
    ''' </summary>
    Private Sub Kosten_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtAnteilGegner.TextChanged, _
        txtKostenBriefeSeiten.TextChanged, txtKostenDolmetscher.TextChanged, txtKostenPorto.TextChanged, _
        txtKostenSonst.TextChanged, txtKostenTelefon.TextChanged, txtKostenGebuehr2.TextChanged
        ' ErstelleHauptrechnung(True) sets these Text properties in code, which fires this
        ' handler. Without the guard, the first assignment would write the still-unfilled boxes
        ' back into r0 and overwrite the values that had not been shown yet.
        If Fuellen Then Exit Sub
        ' Every field is re-read from every box, not just from the sender, so r0 always mirrors
        ' all seven boxes at once.
        With Hauptrechnung()
            .Gebuehr.Value = WandleBetragZurueck(txtKostenGebuehr2.Text)
            .Seiten.Value = GibNummer(txtKostenBriefeSeiten.Text, True)
            .Porto.Value = WandleBetragZurueck(txtKostenPorto.Text)
            .Dolmetscher.Value = WandleBetragZurueck(txtKostenDolmetscher.Text)
            .TelefonFahrt.Value = WandleBetragZurueck(txtKostenTelefon.Text)
            .Sonstiges.Value = WandleBetragZurueck(txtKostenSonst.Text)
            .GegnerAnteil = WandleBetragZurueck(txtAnteilGegner.Text)
        End With
        ' Called without Felder so the box being typed into is not rewritten and reformatted
        ' mid-entry; formatting waits for Leave.
        ErstelleHauptrechnung()
    End Sub

    ''' <summary>
    ''' Beim Verlassen eines Eingabefelds werden die Eingaben formatiert neu angezeigt.
    ''' </summary>
    Private Sub Kosten_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles txtAnteilGegner.Leave, _
        txtKostenBriefeSeiten.Leave, txtKostenDolmetscher.Leave, txtKostenPorto.Leave, _
        txtKostenSonst.Leave, txtKostenTelefon.Leave, txtKostenGebuehr2.Leave
        ' With True the boxes are refilled from r0 in formatted form; Fuellen keeps the resulting
        ' TextChanged events from writing back.
        ErstelleHauptrechnung(True)
    End Sub

    Private Sub Liste_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles comboZahlungen.SelectedIndexChanged, _
        comboOrdnungsgelder.SelectedIndexChanged, comboZusRechnungen.SelectedIndexChanged
        ' sender is Object here, so the call is late-bound. It shows the selected item's full text
        ' as the combo's tooltip.
        ToolTipKosten2.SetToolTip(sender, sender.Text)
    End Sub

    Private Sub buttonKostenBemerkungen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonKostenBemerkungen.Click
        ' Passes the r0 object itself, so any change the editor makes lands directly in the main
        ' invoice.
        Bemerkungen.Bearbeite(Hauptrechnung())
    End Sub

    ''' <summary>
    ''' Gemeinsamer Ablauf der Knöpfe für Zahlungen, Ordnungsgelder und zusätzliche Rechnungen:
    ''' Neu legt den neuen Eintrag an, wenn sein Dialog mit »OK« schließt, Entfernen löscht den
    ''' gewählten, Bearbeiten zeigt ihn im Dialog. Gewählt ist der Eintrag der Seitenliste
    ''' (Eintraege) an der Stelle der Auswahl; der Dialog ist die Form mit Bearbeite für diese Art
    ''' von Eintrag. Danach wird die Seite neu aufgebaut.
    ''' </summary>
    Private Sub Eintrag_Click(Of T)(ByVal Knopf As Object, ByVal Neu As Button, ByVal Entfernen As Button, ByVal Liste As List(Of T), _
                                    ByVal Auswahl As ComboBox, ByVal Eintraege As List(Of T), ByVal NeuerEintrag As T, ByVal Dialog As Object)
        ' Stays Nothing when no item is selected. The Bearbeiten and Entfernen buttons are
        ' disabled whenever the combo is empty.
        Dim Gewaehlt As T
        ' The index comes from the sorted page copy, whose order can differ from Liste. The
        ' element taken from the copy is then removed from, or edited inside, Liste itself.
        If Auswahl.SelectedIndex >= 0 Then Gewaehlt = Eintraege(Auswahl.SelectedIndex)
        ' Knopf is compared by reference against the two given buttons. Any other sender counts as
        ' Bearbeiten.
        If Knopf Is Entfernen Then
            Liste.Remove(Gewaehlt)
        ElseIf Knopf Is Neu Then
            ' A False result (dialog cancelled) leaves Liste unchanged and skips the rebuild.
            ' Dialog is Object, so Bearbeite is resolved at run time.
            If Not Dialog.Bearbeite(NeuerEintrag) Then Exit Sub
            Liste.Add(NeuerEintrag)
        ElseIf Not Dialog.Bearbeite(Gewaehlt) Then
            Exit Sub
        End If
        ' Rebuilds all lists and totals, which also reselects the last entry in each combo.
        Verfahrensstart()
    End Sub

    ''' <summary>
    ''' Eine neue Zahlung ist zunächst ein Vorschuss von p1 an die Schiedsperson auf die
    ''' Haupt-Kostenrechnung.
    ''' </summary>
    Private Sub Zahlung_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonZahlungNeu.Click, buttonZahlungEntfernen.Click, buttonZahlungBearbeiten.Click
        ' Default values for a new payment, used only when Neu was pressed.
        Dim Zahlung As New CuFASDokumentVerfahrenFinanzenZahlung
        Zahlung.IDZahlung = NeueID(IDBereich.Zahlungen, CuFASVerfahren)
        Zahlung.Datum = Date.Today
        Zahlung.ZahlerID = "p1"
        Zahlung.EmpfaengerID = "p0"
        Zahlung.RechnungID = "r0"
        Eintrag_Click(sender, buttonZahlungNeu, buttonZahlungEntfernen, CuFASVerfahren.Verfahren.Finanzen.Zahlung, comboZahlungen, ZahlungListe, Zahlung, ZahlungBearbeiten)
    End Sub

    ''' <summary>
    ''' Ein neues Ordnungsgeld richtet sich zunächst gegen p2 zum Termin des Protokolls.
    ''' </summary>
    Private Sub Ordnungsgeld_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonOrdnungsgeldNeu.Click, buttonOrdnungsgeldEntfernen.Click, buttonOrdnungsgeldBearbeiten.Click
        Dim Ordnungsgeld As New CuFASDokumentVerfahrenFinanzenOrdnungsgeld
        ' Fines and additional invoices both draw IDs from IDBereich.RechnungenOG. The same
        ' SucheZahlung search is used with either kind of ID to find the payments belonging to it.
        Ordnungsgeld.IDOrdnungsgeld = NeueID(IDBereich.RechnungenOG, CuFASVerfahren)
        Ordnungsgeld.Datum = Date.Today
        Ordnungsgeld.SchuldnerID = "p2"
        ' Defaults to the TerminID stored in the proceeding's protocol.
        Ordnungsgeld.TerminID = CuFASVerfahren.Verfahren.Protokoll.TerminID
        Eintrag_Click(sender, buttonOrdnungsgeldNeu, buttonOrdnungsgeldEntfernen, CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld, comboOrdnungsgelder, OrdnungsgeldListe, Ordnungsgeld, OrdnungsgeldBearbeiten)
    End Sub

    ''' <summary>
    ''' Eine neue zusätzliche Kostenrechnung geht zunächst an p1.
    ''' </summary>
    Private Sub Rechnung_Click(ByVal sender As Object, ByVal e As EventArgs) Handles buttonZusRechnungNeu.Click, buttonZusRechnungEntfernen.Click, buttonZusRechnungBearbeiten.Click
        Dim Rechnung As New CuFASDokumentVerfahrenFinanzenRechnung
        Rechnung.IDRechnung = NeueID(IDBereich.RechnungenOG, CuFASVerfahren)
        Rechnung.Datum = Date.Today
        Rechnung.SchuldnerID = "p1"
        Eintrag_Click(sender, buttonZusRechnungNeu, buttonZusRechnungEntfernen, CuFASVerfahren.Verfahren.Finanzen.Rechnung, comboZusRechnungen, RechnungListe, Rechnung, RechnungBearbeiten)
    End Sub

#End Region

    ''' <summary>
    ''' Refills comboOrdnungsgelder and OrdnungsgeldListe and shows whether every fine that is not
    ''' aufgehoben is covered by its payments. Outside Strafrecht, nothing between the Clear calls
    ''' and the tooltip is touched: the pictures and buttons keep their previous state, and
    ''' Verfahrensstart hides the whole panel instead.
    ''' </summary>
    Public Sub ErstelleListeOrdnungsgelder()
        Dim i, j As Integer
        Dim ZahlSummeSaldo As Single
        Dim ausstaendig As Boolean = False
        comboOrdnungsgelder.Items.Clear()
        OrdnungsgeldListe.Clear()

        If AllgemeineFunktionen.CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht Then
            OrdnungsgeldListe.AddRange(AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld)
            ' Sorting before the combo is filled keeps combo index j and list index j pointing at
            ' the same fine.
            OrdnungsgeldListe.Sort(AddressOf Praedikate.SortiereOrdnungsgelder)
            For j = 0 To OrdnungsgeldListe.Count - 1
                comboOrdnungsgelder.Items.Add(Format(OrdnungsgeldListe.Item(j).Datum, "dd.MM.yyyy") & " | " & _
                                              AllgemeineFunktionen.FormulierePerson(OrdnungsgeldListe.Item(j).SchuldnerID, _
                                              AllgemeineFunktionen.AnredeFormulierung.Keine, False, False, False))
                ' Fines marked Aufgehoben never count as outstanding, whatever was paid on them.
                If Not OrdnungsgeldListe.Item(j).Aufgehoben = True Then
                    ZahlSummeSaldo = 0
                    ' FindString is shared state read by the predicate, so it must be set to this
                    ' fine's ID immediately before FindAll.
                    Praedikate.FindString = OrdnungsgeldListe.Item(j).IDOrdnungsgeld
                    TempZahlungListe = AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.Zahlung.FindAll( _
                                    AddressOf Praedikate.SucheZahlung)
                    For i = 0 To TempZahlungListe.Count - 1
                        ' Sums every matching payment. For a fine of 50 with payments of 20 and 30
                        ' the sum is 50, which is not below 50, so this fine is settled.
                        ZahlSummeSaldo = ZahlSummeSaldo + TempZahlungListe.Item(i).Value
                    Next

                    ' A single short fine is enough to mark the whole list as outstanding.
                    If ZahlSummeSaldo < OrdnungsgeldListe.Item(j).Value Then
                        ausstaendig = True
                    End If
                End If
            Next

            If comboOrdnungsgelder.Items.Count > 0 Then
                ' The last item after sorting is selected, as in the other lists.
                comboOrdnungsgelder.SelectedIndex = comboOrdnungsgelder.Items.Count - 1
                If ausstaendig = False Then
                    ' picOrdnungsgelder1 means every counted fine is covered, and
                    ' picOrdnungsgelder2 means at least one is short.
                    picOrdnungsgelder1.Visible = True
                    picOrdnungsgelder2.Visible = False
                Else
                    picOrdnungsgelder1.Visible = False
                    picOrdnungsgelder2.Visible = True
                End If
                buttonOrdnungsgeldBearbeiten.Enabled = True
                buttonOrdnungsgeldEntfernen.Enabled = True
            Else
                picOrdnungsgelder1.Visible = False
                picOrdnungsgelder2.Visible = False
                buttonOrdnungsgeldBearbeiten.Enabled = False
                buttonOrdnungsgeldEntfernen.Enabled = False
            End If
        End If
        ' Also runs when the combo has just been emptied, so a stale tooltip text is replaced.
        ToolTipKosten2.SetToolTip(comboOrdnungsgelder, comboOrdnungsgelder.Text)

        Hauptfenster.AutoTextBemerkungen()
    End Sub

    ''' <summary>
    ''' Refills comboZusRechnungen and RechnungListe with every invoice except r0. It prices each
    ''' invoice from its assigned form pages and its own entries, stores that total in the invoice's
    ''' Tag, and marks the list outstanding if any invoice's payments fall short.
    ''' </summary>
    Public Sub ErstelleListeRechnungen()
        Dim i, j As Integer
        Dim ZahlSummeSaldo As Single
        Dim SeitenZulage As Single = 0
        Dim SeitenSoll As Single = 0
        Dim AnzahlFormulare As Integer = 0
        Dim ausstaendig As Boolean = False
        comboZusRechnungen.Items.Clear()
        RechnungListe.Clear()

        RechnungListe.AddRange(AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.Rechnung)
        RechnungListe.Sort(AddressOf Praedikate.SortiereRechnungen)

        Praedikate.FindString = "r0"
        ' Removes the main invoice; ErstelleHauptrechnung shows it separately.
        RechnungListe.RemoveAll(AddressOf Praedikate.SucheRechnungID)
        For j = 0 To RechnungListe.Count - 1
            With RechnungListe.Item(j)
                comboZusRechnungen.Items.Add(Format(.Datum, "dd.MM.yyyy") & " | " & _
                                             AllgemeineFunktionen.FormulierePerson(.SchuldnerID, _
                                             AllgemeineFunktionen.AnredeFormulierung.Keine, False, False, False))
                ZahlSummeSaldo = 0
                ' FindString is reset per invoice; the search above for r0 has already used it.
                Praedikate.FindString = .IDRechnung
                TempZahlungListe = AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.Zahlung.FindAll( _
                                AddressOf Praedikate.SucheZahlung)
                For i = 0 To TempZahlungListe.Count - 1
                    ZahlSummeSaldo = ZahlSummeSaldo + TempZahlungListe.Item(i).Value
                Next

                ' Only pages of Antrag, Protokoll, ErfolglosSuehne and DatenschutzInfo prints
                ' assigned to this invoice's ID are counted. This matches InHauptrechnung, which
                ' lets only these four types move to another invoice.
                AnzahlFormulare = 0

                For i = 0 To AllgemeineFunktionen.CuFASVerfahren.Formulardruck.Antrag.Count - 1
                    If AllgemeineFunktionen.CuFASVerfahren.Formulardruck.Antrag.Item(i).inKostenrechnung = True And _
                    AllgemeineFunktionen.CuFASVerfahren.Formulardruck.Antrag.Item(i).inKostenrechnungID = .IDRechnung Then

                        AnzahlFormulare = AnzahlFormulare + AllgemeineFunktionen.CuFASVerfahren.Formulardruck.Antrag.Item(i).Seiten
                    End If
                Next

                For i = 0 To AllgemeineFunktionen.CuFASVerfahren.Formulardruck.Protokoll.Count - 1
                    If AllgemeineFunktionen.CuFASVerfahren.Formulardruck.Protokoll.Item(i).inKostenrechnung = True And _
                    AllgemeineFunktionen.CuFASVerfahren.Formulardruck.Protokoll.Item(i).inKostenrechnungID = .IDRechnung Then

                        AnzahlFormulare = AnzahlFormulare + AllgemeineFunktionen.CuFASVerfahren. _
                            Formulardruck.Protokoll.Item(i).Seiten
                    End If
                Next

                For i = 0 To AllgemeineFunktionen.CuFASVerfahren.Formulardruck.ErfolglosSuehne.Count - 1
                    If AllgemeineFunktionen.CuFASVerfahren.Formulardruck.ErfolglosSuehne.Item(i).inKostenrechnung = True And _
                    AllgemeineFunktionen.CuFASVerfahren.Formulardruck.ErfolglosSuehne.Item(i).inKostenrechnungID = .IDRechnung Then

                        AnzahlFormulare = AnzahlFormulare + AllgemeineFunktionen.CuFASVerfahren. _
                            Formulardruck.ErfolglosSuehne.Item(i).Seiten
                    End If
                Next

                For i = 0 To AllgemeineFunktionen.CuFASVerfahren.Formulardruck.DatenschutzInfo.Count - 1
                    If AllgemeineFunktionen.CuFASVerfahren.Formulardruck.DatenschutzInfo.Item(i).inKostenrechnung = True And _
                    AllgemeineFunktionen.CuFASVerfahren.Formulardruck.DatenschutzInfo.Item(i).inKostenrechnungID = .IDRechnung Then

                        AnzahlFormulare = AnzahlFormulare + AllgemeineFunktionen.CuFASVerfahren. _
                            Formulardruck.DatenschutzInfo.Item(i).Seiten
                    End If
                Next

                SeitenZulage = 0
                SeitenSoll = 0

                ' The invoice's form pages are priced in two tiers. Up to and including
                ' proFormular2abSeite pages cost proFormular1 each, and the pages beyond that cost
                ' proFormular2. With a threshold of 10 and 13 form pages, the price is 10 ×
                ' proFormular1 + 3 × proFormular2.
                Select Case AnzahlFormulare
                    Case <= AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite
                        SeitenZulage = AnzahlFormulare * _
                            AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular1
                    Case > AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite
                        SeitenZulage = AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite * _
                            AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular1 + _
                            (AnzahlFormulare - AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite) * _
                            AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2
                End Select

                ' The invoice's own pages (Seiten) are numbered after its form pages. Example with
                ' a threshold of 10, 7 form pages and 5 own pages: the third branch charges 3
                ' pages at proFormular1 and 2 at proFormular2, the same result as Seitenpreis(7,
                ' 5).
                If AnzahlFormulare >= AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite Then
                    SeitenSoll = .Seiten.Value * AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2
                ElseIf AnzahlFormulare + .Seiten.Value <= AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite Then
                    SeitenSoll = .Seiten.Value * AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular1
                ElseIf AnzahlFormulare + .Seiten.Value > AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite And _
                AnzahlFormulare < AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite Then
                    SeitenSoll = (AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite - AnzahlFormulare) * _
                        AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular1 + _
                        (AnzahlFormulare + .Seiten.Value - AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite) * _
                        AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2
                End If

                ' The total due is kept in the invoice's Tag. It has no base fee, Gebuehr,
                ' Dolmetscher or PZU part, unlike the r0 total.
                .Tag = SeitenZulage + SeitenSoll + .Porto.Value + _
                    .TelefonFahrt.Value + .Sonstiges.Value

                ' As with the fines, one short invoice flips the picture for the whole list.
                If ZahlSummeSaldo < .Tag Then
                    ausstaendig = True
                End If
            End With
        Next

        If comboZusRechnungen.Items.Count > 0 Then
            comboZusRechnungen.SelectedIndex = comboZusRechnungen.Items.Count - 1
            If ausstaendig = False Then
                picZusRechnungen1.Visible = True
                picZusRechnungen2.Visible = False
            Else
                picZusRechnungen1.Visible = False
                picZusRechnungen2.Visible = True
            End If
            buttonZusRechnungBearbeiten.Enabled = True
            buttonZusRechnungEntfernen.Enabled = True
        Else
            picZusRechnungen1.Visible = False
            picZusRechnungen2.Visible = False
            buttonZusRechnungBearbeiten.Enabled = False
            buttonZusRechnungEntfernen.Enabled = False
        End If
        ToolTipKosten2.SetToolTip(comboZusRechnungen, comboZusRechnungen.Text)
    End Sub

    ''' <summary>
    ''' Baut Listen und Summen der Seite neu auf; nach jedem neuen oder geöffneten Verfahren und
    ''' nach jeder Änderung. Ordnungsgelder gibt es nur im Strafrecht.
    ''' </summary>
    Public Sub Verfahrensstart()
        ' The list builds run first, and ErstelleHauptrechnung(True) runs last. That last call
        ' fills the input boxes from r0 and leaves Fuellen False, which enables write-back from
        ' typing.
        panelOrdnungsgelder.Visible = (AllgemeineFunktionen.CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht)
        ErstelleListeZahlungen()
        ErstelleListeOrdnungsgelder()
        ErstelleListeRechnungen()
        ErstelleHauptrechnung(True)
    End Sub

    ''' <summary>
    ''' Lists every payment of the proceeding, whatever invoice or fine it belongs to, as date |
    ''' amount EUR | payer.
    ''' </summary>
    Public Sub ErstelleListeZahlungen()
        comboZahlungen.Items.Clear()
        ZahlungListe.Clear()
        ZahlungListe.AddRange(AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.Zahlung)
        ZahlungListe.Sort(AddressOf Praedikate.SortiereZahlungen)
        For Each Zahlung In ZahlungListe
            comboZahlungen.Items.Add(Format(Zahlung.Datum, "dd.MM.yyyy") & " | " & AllgemeineFunktionen.FormatiereBetrag(Zahlung.Value) & " EUR | " & _
                                     AllgemeineFunktionen.FormulierePerson(Zahlung.ZahlerID, AllgemeineFunktionen.AnredeFormulierung.Keine))
        Next
        ' Wie bei den Ordnungsgeldern ist der letzte Eintrag gewählt.
        If comboZahlungen.Items.Count > 0 Then comboZahlungen.SelectedIndex = comboZahlungen.Items.Count - 1
        ' Bearbeiten and Entfernen are enabled only when an entry exists to be selected.
        buttonZahlungBearbeiten.Enabled = (comboZahlungen.Items.Count > 0)
        buttonZahlungEntfernen.Enabled = (comboZahlungen.Items.Count > 0)
        ToolTipKosten2.SetToolTip(comboZahlungen, comboZahlungen.Text)
    End Sub

    ''' <summary>
    ''' Returns the invoice with ID r0 through the shared FindString. Find yields Nothing when there
    ''' is no match, and the callers use the result's members directly, so r0 must exist.
    ''' </summary>
    Private Function Hauptrechnung() As CuFASDokumentVerfahrenFinanzenRechnung
        Praedikate.FindString = "r0"
        Return AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.Rechnung.Find(AddressOf Praedikate.SucheRechnungID)
    End Function

    ''' <summary>
    ''' Preis der Seiten Nummer Ab + 1 bis Ab + Anzahl, gestuft wie in ErstelleListeRechnungen: bis
    ''' einschließlich proFormular2abSeite je proFormular1, danach je proFormular2.
    ''' </summary>
    Private Function Seitenpreis(ByVal Ab As Long, ByVal Anzahl As Long) As Decimal
        With AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen
            ' ErsteStufe is how many of these pages still fall at or below the threshold. For a
            ' threshold of 10, Ab 7 and Anzahl 5, it is min(5, 3) = 3, giving 3 × proFormular1 + 2
            ' × proFormular2. For Ab 12 it is clamped to 0, so every page costs proFormular2, and
            ' Anzahl 0 gives 0.
            Dim ErsteStufe As Long = Math.Max(0, Math.Min(Anzahl, .proFormular2abSeite - Ab))
            Return ErsteStufe * .proFormular1 + (Anzahl - ErsteStufe) * .proFormular2
        End With
    End Function

    ''' <summary>
    ''' Ob ein Formulardruck zu r0 zählt: Antrag, Protokoll, Bescheinigung und Datenschutz-Information
    ''' nur ohne eigene oder mit der Kostenrechnung r0, alle übrigen Formulare immer.
    ''' </summary>
    Private Function InHauptrechnung(ByVal Eintrag As Druck) As Boolean
        ' Print types other than these four keep the empty ID and therefore always belong to r0.
        Dim RechnungID As String = ""
        If TypeOf Eintrag Is CuFASDokumentFormulardruckAntrag Then
            RechnungID = CType(Eintrag, CuFASDokumentFormulardruckAntrag).inKostenrechnungID
        ElseIf TypeOf Eintrag Is CuFASDokumentFormulardruckProtokoll Then
            RechnungID = CType(Eintrag, CuFASDokumentFormulardruckProtokoll).inKostenrechnungID
        ElseIf TypeOf Eintrag Is CuFASDokumentFormulardruckErfolglosSuehne Then
            RechnungID = CType(Eintrag, CuFASDokumentFormulardruckErfolglosSuehne).inKostenrechnungID
        ElseIf TypeOf Eintrag Is CuFASDokumentFormulardruckDatenschutzInfo Then
            RechnungID = CType(Eintrag, CuFASDokumentFormulardruckDatenschutzInfo).inKostenrechnungID
        End If
        Return RechnungID = "" Or RechnungID = "r0"
    End Function

    ''' <summary>
    ''' Zeigt die Haupt-Kostenrechnung r0 und ihre Abrechnung; mit Felder = True auch die
    ''' Eingabefelder aus r0.
    ''' </summary>
    Public Sub ErstelleHauptrechnung(Optional ByVal Felder As Boolean = False)
        ' Must not be Nothing; every line below reads its fields.
        Dim r0 As CuFASDokumentVerfahrenFinanzenRechnung = Hauptrechnung()
        Dim Formulare As Long = 0
        Dim Gebuehr, Gesamt, Vorschuss, ZahlungAntrag, ZahlungGegner, Betrag As Decimal

        ' Formulardrucke zählen in r0, wenn sie in die Kostenrechnung sollen und keiner anderen
        ' Rechnung zugeordnet sind.
        With AllgemeineFunktionen.CuFASVerfahren.Formulardruck
            ' Thirteen print lists are walked through one array typed as IEnumerable(Of Druck), so
            ' each list's entries are read as Druck.
            For Each Liste As IEnumerable(Of Druck) In New IEnumerable(Of Druck)() { _
                .Antrag, .Protokoll, .ErfolglosSuehne, .DatenschutzInfo, _
                .Ladung, .VorschussForderung, .Quittung, .Kostenrechnung, .BescheidOrdnungsgeld, .Terminverlegung, _
                .BestaetigungBehoerden, .PZU, .BestaetigungEmpfang}
                For Each Eintrag As Druck In Liste
                    ' Adds that print's page count; the sum is priced starting from page 1 through
                    ' Seitenpreis.
                    If Eintrag.inKostenrechnung And InHauptrechnung(Eintrag) Then Formulare += Eintrag.Seiten
                Next
            Next
        End With

        With AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen
            ' The base fee is mitVergleich when the protocol's result is Vergleich, and
            ' ohneVergleich for any other result.
            If AllgemeineFunktionen.CuFASVerfahren.Verfahren.Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Vergleich Then
                Gebuehr = .mitVergleich
            Else
                Gebuehr = .ohneVergleich
            End If
            ' The total is built from these parts: the base fee; r0's fee adjustment, which may be
            ' negative because its box accepts a minus; the form pages priced from the first page;
            ' r0's own pages priced after the form pages; the PZU prints times proPZU; and r0's
            ' expenses. The GegnerAnteil is later split off from this total.
            Gesamt = Gebuehr + r0.Gebuehr.Value + Seitenpreis(0, Formulare) + Seitenpreis(Formulare, r0.Seiten.Value) + _
                AllgemeineFunktionen.CuFASVerfahren.Formulardruck.PZU.Count * .proPZU + _
                r0.Porto.Value + r0.Dolmetscher.Value + r0.TelefonFahrt.Value + r0.Sonstiges.Value

            ' Zahlt die Schiedsperson (p0), ist es eine Rückzahlung an die Partei des Empfängers.
            Praedikate.FindString = "r0"
            ' FindString is set to r0 just above, so only payments booked to the main invoice are
            ' found here.
            For Each Zahlung In .Zahlung.FindAll(AddressOf Praedikate.SucheZahlung)
                ' A repayment of 20 by p0 becomes −20 and lowers the total of whichever group it
                ' is sorted into below.
                Betrag = If(Zahlung.ZahlerID = "p0", -Zahlung.Value, Zahlung.Value)
                ' Payments by or to the counterparty go into ZahlungGegner regardless of
                ' ZahlungTyp. For all other payments, Vorschuss is separated from ordinary
                ' payments.
                If AllgemeineFunktionen.InWelcherPartei(If(Zahlung.ZahlerID = "p0", Zahlung.EmpfaengerID, Zahlung.ZahlerID)).AlsTyp = AllgemeineFunktionen.Partei.Gegenpartei Then
                    ZahlungGegner += Betrag
                ElseIf Zahlung.ZahlungTyp = CuFASDokumentVerfahrenFinanzenZahlungZahlungTyp.Vorschuss Then
                    Vorschuss += Betrag
                Else
                    ZahlungAntrag += Betrag
                End If
            Next
        End With

        If Felder Then
            ' Guards the assignments below against the write-back in Kosten_TextChanged.
            Fuellen = True
            txtKostenGebuehr2.Text = AllgemeineFunktionen.FormatiereBetrag(r0.Gebuehr.Value)
            txtKostenBriefeSeiten.Text = r0.Seiten.Value
            txtKostenPorto.Text = AllgemeineFunktionen.FormatiereBetrag(r0.Porto.Value)
            txtKostenDolmetscher.Text = AllgemeineFunktionen.FormatiereBetrag(r0.Dolmetscher.Value)
            txtKostenTelefon.Text = AllgemeineFunktionen.FormatiereBetrag(r0.TelefonFahrt.Value)
            txtKostenSonst.Text = AllgemeineFunktionen.FormatiereBetrag(r0.Sonstiges.Value)
            txtAnteilGegner.Text = AllgemeineFunktionen.FormatiereBetrag(r0.GegnerAnteil)
            Fuellen = False
        End If
        txtKostenGebuehr.Text = AllgemeineFunktionen.FormatiereBetrag(Gebuehr)
        ' The page count is a Long and is shown unformatted, as is the r0 page count above.
        txtKostenFormulareSeiten.Text = Formulare
        txtKostenFormulare.Text = AllgemeineFunktionen.FormatiereBetrag(Seitenpreis(0, Formulare))
        txtKostenBriefe.Text = AllgemeineFunktionen.FormatiereBetrag(Seitenpreis(Formulare, r0.Seiten.Value))
        txtKostenPZU.Text = AllgemeineFunktionen.FormatiereBetrag(AllgemeineFunktionen.CuFASVerfahren.Formulardruck.PZU.Count * AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proPZU)
        txtKostenGesamt.Text = AllgemeineFunktionen.FormatiereBetrag(Gesamt)
        ' The applicant's share is the total minus the fixed amount entered for the counterparty.
        txtAnteilAntrag.Text = AllgemeineFunktionen.FormatiereBetrag(Gesamt - r0.GegnerAnteil)
        txtVorschussAntrag.Text = AllgemeineFunktionen.FormatiereBetrag(Vorschuss)
        txtZahlungAntrag.Text = AllgemeineFunktionen.FormatiereBetrag(ZahlungAntrag)
        txtZahlungGegner.Text = AllgemeineFunktionen.FormatiereBetrag(ZahlungGegner)
        ' For a total of 75, GegnerAnteil 25, Vorschuss 40 and payments of 10, the applicant owes
        ' 75 − 25 − 40 − 10 = 0, which shows as settled. The counterparty owes its share minus its
        ' own payments.
        ZeigeStatus(Gesamt - r0.GegnerAnteil - Vorschuss - ZahlungAntrag, txtForderungAntrag, picBeglichenAntrag1, picBeglichenAntrag2, picBeglichenAntrag3)
        ZeigeStatus(r0.GegnerAnteil - ZahlungGegner, txtForderungGegner, picBeglichenGegner1, picBeglichenGegner2, picBeglichenGegner3)
    End Sub

    ''' <summary>
    ''' Was eine Partei noch zahlen muss (negativ: was sie zurückerhält), und das passende Bild:
    ''' beglichen, Rückerstattung offen oder noch nicht beglichen.
    ''' </summary>
    Private Sub ZeigeStatus(ByVal Forderung As Decimal, ByVal Feld As TextBox, ByVal Beglichen As PictureBox, ByVal Erstattung As PictureBox, ByVal Offen As PictureBox)
        ' Exactly one of the three pictures becomes visible. The comparison is exact on Decimal,
        ' so a remainder of 0.01 already counts as open.
        Feld.Text = AllgemeineFunktionen.FormatiereBetrag(Forderung)
        Beglichen.Visible = (Forderung = 0)
        Erstattung.Visible = (Forderung < 0)
        Offen.Visible = (Forderung > 0)
    End Sub

End Class
