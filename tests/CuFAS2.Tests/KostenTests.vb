Imports System.Xml.Serialization

''' <summary>
''' Seite »Finanzen«: Haupt-Kostenrechnung, Abrechnung, Zahlungen, Ordnungsgelder, zusätzliche
''' Rechnungen und Bemerkungen.
''' </summary>
Public Class KostenTests
    Implements IDisposable

    ''' <summary>
    ''' Knöpfe lassen sich nur im sichtbaren Fenster klicken; danach wird es wieder verborgen, wie
    ''' es die Starttests erwarten.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit disposes the class after each test, so the main window is hidden again every time.
        CuFAS2.My.MyProject.Forms.Hauptfenster.Hide()
    End Sub

    ''' <summary>
    ''' Ein neues Verfahren mit festen Gebühren, die Seite »Finanzen« im sichtbaren Hauptfenster.
    ''' </summary>
    Private Shared Function NeueSeite(Optional Rechtsform As CuFASDokumentVerfahrenRechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht) As Seite7
        ' Every test works on the same default instance of the main window.
        Dim Fenster As Hauptfenster = CuFAS2.My.MyProject.Forms.Hauptfenster
        NeuesVerfahren()
        CuFASVerfahren.Verfahren.Rechtsform = Rechtsform
        With CuFASVerfahren.Verfahren.Finanzen
            ' Fixed fees make the expected sums independent of any saved settings.
            .ohneVergleich = 20 : .mitVergleich = 30 : .proPZU = 3.45D
            .proFormular1 = 0.5D : .proFormular2 = 0.15D : .proFormular2abSeite = 50
        End With
        Fenster.Show()
        Fenster.tabHaupt.SelectedTab = Fenster.tabSeite7
        ' Refreshes the pages so the finance page shows the new procedure.
        Fenster.AktualisiereSeiten()
        Return Fenster.HauptSeite7
    End Function

    ''' <summary>
    ''' Schickt ein Zeichen an ein Feld; True, wenn es abgewiesen wird.
    ''' </summary>
    Private Shared Function Abgewiesen(Feld As TextBox, Zeichen As Char) As Boolean
        Dim e As New KeyPressEventArgs(Zeichen)
        ' Looks the method up on Control itself, where OnKeyPress is declared.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Feld, {e})
        Return e.Handled
    End Function

    <Fact>
    Public Sub HauptrechnungNachErgebnisUndSeitenstufen()
        Dim Seite As Seite7 = NeueSeite()
        With CuFASVerfahren.Formulardruck
            ' Only this 45-page summons counts as form pages of invoice r0.
            .Ladung.Add(New CuFASDokumentFormulardruckLadung With {.Seiten = 45, .inKostenrechnung = True})
            ' Einer anderen Rechnung zugeordnet oder nicht in die Rechnung: zählt nicht in r0.
            .Antrag.Add(New CuFASDokumentFormulardruckAntrag With {.Seiten = 7, .inKostenrechnung = True, .inKostenrechnungID = "r1"})
            .Protokoll.Add(New CuFASDokumentFormulardruckProtokoll With {.Seiten = 3})
            .PZU.Add(New CuFASDokumentFormulardruckPZU With {.Seiten = 1})
        End With
        ' Verfahrensstart recalculates the whole page from the document.
        Seite.Verfahrensstart()
        ' Typing into the fields recalculates at once and writes pages and fee adjustment back to
        ' invoice r0.
        Seite.txtKostenGebuehr2.Text = "-5,00"
        Seite.txtKostenBriefeSeiten.Text = "10"
        Seite.txtKostenPorto.Text = "1,10"
        ' Ohne Vergleich 20 - 5; 45 Formularseiten je 0,50; von 10 weiteren Seiten 5 je 0,50 und 5 je 0,15.
        Assert.Equal({"20,00", "22,50", "3,25", "3,45", "45,30"}, {Seite.txtKostenGebuehr.Text, Seite.txtKostenFormulare.Text,
                     Seite.txtKostenBriefe.Text, Seite.txtKostenPZU.Text, Seite.txtKostenGesamt.Text})
        Assert.Equal(10, CuFASVerfahren.Verfahren.Finanzen.Rechnung(0).Seiten.Value)
        Assert.Equal(-5D, CuFASVerfahren.Verfahren.Finanzen.Rechnung(0).Gebuehr.Value)

        ' Mit Vergleich die höhere Gebühr; ab 50 Formularseiten kostet jede weitere Seite 0,15.
        CuFASVerfahren.Verfahren.Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Vergleich
        ' With 60 summons pages: 50 × 0,50 + 10 × 0,15 = 26,50; all 10 letter pages are past 50,
        ' so 10 × 0,15 = 1,50; total 30 - 5 + 26,50 + 1,50 + 3,45 + 1,10 = 57,55.
        CuFASVerfahren.Formulardruck.Ladung(0).Seiten = 60
        Seite.Verfahrensstart()
        Assert.Equal({"30,00", "60", "26,50", "1,50", "57,55"}, {Seite.txtKostenGebuehr.Text, Seite.txtKostenFormulareSeiten.Text,
                     Seite.txtKostenFormulare.Text, Seite.txtKostenBriefe.Text, Seite.txtKostenGesamt.Text})
    End Sub

    <Fact>
    Public Sub AbrechnungNachAnteilenUndZahlungen()
        Dim Seite As Seite7 = NeueSeite()
        ' The opposing share is set before the page is rebuilt and kept, so the applicant share is
        ' 20 - 8 = 12.
        Seite.txtAnteilGegner.Text = "8,00"
        With CuFASVerfahren.Verfahren.Finanzen.Zahlung
            ' Without an explicit type the payment shows as the applicant's advance.
            .Add(New CuFASDokumentVerfahrenFinanzenZahlung With {.ZahlerID = "p1", .EmpfaengerID = "p0", .RechnungID = "r0", .Value = 30})
            .Add(New CuFASDokumentVerfahrenFinanzenZahlung With {.ZahlerID = "p0", .EmpfaengerID = "p1", .RechnungID = "r0", .Value = 4, .ZahlungTyp = CuFASDokumentVerfahrenFinanzenZahlungZahlungTyp.Zahlung})
            .Add(New CuFASDokumentVerfahrenFinanzenZahlung With {.ZahlerID = "p2", .EmpfaengerID = "p0", .RechnungID = "r0", .Value = 3, .ZahlungTyp = CuFASDokumentVerfahrenFinanzenZahlungZahlungTyp.Zahlung})
            ' Zahlungen auf andere Rechnungen zählen nicht.
            .Add(New CuFASDokumentVerfahrenFinanzenZahlung With {.ZahlerID = "p2", .EmpfaengerID = "p0", .RechnungID = "r1", .Value = 99})
        End With
        Seite.Verfahrensstart()
        ' Gebühr 20: Antragspartei 12 - 30 Vorschuss + 4 Rückzahlung = 14 zurück, Gegenpartei 8 - 3 = 5 offen.
        Assert.Equal({"12,00", "30,00", "-4,00", "-14,00", "8,00", "3,00", "5,00"}, {Seite.txtAnteilAntrag.Text, Seite.txtVorschussAntrag.Text,
                     Seite.txtZahlungAntrag.Text, Seite.txtForderungAntrag.Text, Seite.txtAnteilGegner.Text, Seite.txtZahlungGegner.Text, Seite.txtForderungGegner.Text})
        ' The three icons mark a balance that is settled (1), owed back (2) or still open (3): -14
        ' shows the second, 5 the third.
        Assert.Equal({False, True, False}, {Seite.picBeglichenAntrag1.Visible, Seite.picBeglichenAntrag2.Visible, Seite.picBeglichenAntrag3.Visible})
        Assert.Equal({False, False, True}, {Seite.picBeglichenGegner1.Visible, Seite.picBeglichenGegner2.Visible, Seite.picBeglichenGegner3.Visible})
        Assert.Equal(8D, CuFASVerfahren.Verfahren.Finanzen.Rechnung(0).GegnerAnteil)

        ' A share of 3 against 3 paid leaves 0, so the settled icon shows at once.
        Seite.txtAnteilGegner.Text = "3,00"
        Assert.Equal({True, False, False}, {Seite.picBeglichenGegner1.Visible, Seite.picBeglichenGegner2.Visible, Seite.picBeglichenGegner3.Visible})
    End Sub

    <Fact>
    Public Sub ZahlungHinzufuegenBearbeitenEntfernenUndSpeichern()
        Dim Seite As Seite7 = NeueSeite()
        Dim Betrag As String = "80,00"
        Dim Typ As Integer = 0
        Dim Buchstabe As Boolean
        ' The callback reads Betrag and Typ when each dialog opens, so changing them between
        ' clicks drives both the new and the edit dialog.
        Using Schliesser As New Dialoge(Sub(F)
                                            Dim Dialog = CType(F, ZahlungBearbeiten)
                                            Buchstabe = Abgewiesen(Dialog.txtBetrag, "a"c)
                                            Dialog.txtBetrag.Text = Betrag
                                            Dialog.comboTyp.SelectedIndex = Typ
                                            Dialog.txtKassenbuch.Text = "K7"
                                        End Sub)
            Seite.buttonZahlungNeu.PerformClick()
            Assert.Equal({"z0"}, CuFASVerfahren.Verfahren.Finanzen.Zahlung.Select(Function(z) z.IDZahlung))
            Assert.Equal("80,00", Seite.txtVorschussAntrag.Text)
            Assert.True(Seite.buttonZahlungBearbeiten.Enabled)

            ' Type index 1 moves the amount from the advance column to the payment column.
            Betrag = "50,00" : Typ = 1
            Seite.buttonZahlungBearbeiten.PerformClick()
            Assert.Equal({"0,00", "50,00"}, {Seite.txtVorschussAntrag.Text, Seite.txtZahlungAntrag.Text})
            Assert.Equal({"ZahlungBearbeiten", "ZahlungBearbeiten"}, Schliesser.Geschlossen)
        End Using
        Assert.True(Buchstabe)

        ' Gespeichert und wieder geöffnet zeigt die Seite die Zahlung.
        Dim Pfad As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".cufx")
        ' Writes the procedure as UTF-8 without a byte order mark.
        Using Schreiber As New StreamWriter(Pfad, False, New Text.UTF8Encoding(False))
            Call New XmlSerializer(GetType(CuFASDokument)).Serialize(Schreiber, CuFASVerfahren)
        End Using
        NeuesVerfahren()
        ' Reading the file returns True and refreshes the page with the reloaded payment.
        Assert.True(XMLDateiLesen(False, Pfad))
        File.Delete(Pfad)
        Assert.Equal("K7", CuFASVerfahren.Verfahren.Finanzen.Zahlung(0).KassenbuchNr)
        Assert.Equal(1, Seite.comboZahlungen.Items.Count)
        Assert.Equal("50,00", Seite.txtZahlungAntrag.Text)

        ' Removing the only payment empties the list and disables the remove button.
        Seite.buttonZahlungEntfernen.PerformClick()
        Assert.Empty(CuFASVerfahren.Verfahren.Finanzen.Zahlung)
        Assert.Equal({0, False}, {Seite.comboZahlungen.Items.Count, Seite.buttonZahlungEntfernen.Enabled})
    End Sub

    <Fact>
    Public Sub OrdnungsgeldHinzufuegenBearbeitenEntfernenMitVermerk()
        ' Fines are made in a criminal case here.
        Dim Seite As Seite7 = NeueSeite(CuFASDokumentVerfahrenRechtsform.Strafrecht)
        Dim Aufgehoben As Boolean = False
        ' Salutation and name of the opposing party go into the generated note.
        CuFASVerfahren.Verfahren.Gegenpartei(0).Anrede = PersonAnrede.Frau
        CuFASVerfahren.Verfahren.Gegenpartei(0).Name = "Musterfrau"
        Using Schliesser As New Dialoge(Sub(F)
                                            CType(F, OrdnungsgeldBearbeiten).txtBetrag.Text = "25,00"
                                            CType(F, OrdnungsgeldBearbeiten).checkAufgehoben.Checked = Aufgehoben
                                        End Sub)
            Seite.buttonOrdnungsgeldNeu.PerformClick()
            Assert.Equal({"r1"}, Seite.OrdnungsgeldListe.Select(Function(o) o.IDOrdnungsgeld))
            Assert.True(Seite.picOrdnungsgelder2.Visible)
            ' The note is built from salutation, name and the amount 25,00.
            Assert.Equal("Gegen Frau Musterfrau wurde wegen Nichterscheinens ein Ordnungsgeld in Höhe von 25,00 EUR festgesetzt.", CuFASVerfahren.Verfahren.Protokoll.Vermerk2.Value)

            Aufgehoben = True
            ' Marking the fine as lifted empties the note.
            Seite.buttonOrdnungsgeldBearbeiten.PerformClick()
            Assert.True(CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld(0).Aufgehoben)
            Assert.Equal("", CuFASVerfahren.Verfahren.Protokoll.Vermerk2.Value)
        End Using
        ' Removal opens no dialog, so it runs outside the Using block.
        Seite.buttonOrdnungsgeldEntfernen.PerformClick()
        Assert.Empty(CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld)
        Assert.False(Seite.buttonOrdnungsgeldBearbeiten.Enabled)
    End Sub

    <Fact>
    Public Sub ZusatzrechnungHinzufuegenBearbeitenEntfernen()
        Dim Seite As Seite7 = NeueSeite()
        Dim Porto As String = "4,00"
        Using Schliesser As New Dialoge(Sub(F)
                                            ' The tag matches 2 pages × 0,50 plus porto: 1,00 +
                                            ' 4,00 = 5,00, and later 1,00 + 0,00 = 1,00.
                                            CType(F, RechnungBearbeiten).txtSeiten.Text = "2"
                                            CType(F, RechnungBearbeiten).txtPorto.Text = Porto
                                        End Sub)
            Seite.buttonZusRechnungNeu.PerformClick()
            Assert.Equal(5.0F, Seite.RechnungListe.Single().Tag)
            Assert.True(Seite.picZusRechnungen2.Visible)

            Porto = "0,00"
            Seite.buttonZusRechnungBearbeiten.PerformClick()
            Assert.Equal(1.0F, Seite.RechnungListe.Single().Tag)
        End Using
        Assert.Equal("r1", Seite.RechnungListe(0).IDRechnung)
        ' The extra invoice leaves the main invoice total at the plain fee of 20,00.
        Assert.Equal("20,00", Seite.txtKostenGesamt.Text)
        ' Only the main invoice r0 remains afterwards, and the extra-invoice list is empty.
        Seite.buttonZusRechnungEntfernen.PerformClick()
        Assert.Equal({"r0"}, CuFASVerfahren.Verfahren.Finanzen.Rechnung.Select(Function(r) r.IDRechnung))
        Assert.Equal(0, Seite.comboZusRechnungen.Items.Count)
    End Sub

    <Fact>
    Public Sub BemerkungenMitTextbausteinUndBetragsfelderOhneBuchstaben()
        Dim Seite As Seite7 = NeueSeite()
        ' Fills the snippet lists so the remarks dialog has an entry at index 0.
        CuFAS2.My.MyProject.Forms.Hauptfenster.FuelleBausteineListen()
        Dim Baustein As String = Textbausteine.Baustein(0).Value
        Using Schliesser As New Dialoge(Sub(F)
                                            Dim Dialog = CType(F, Bemerkungen)
                                            Dialog.comboBausteine.SelectedIndex = 0
                                            ' The inserted snippet ends up as the fee remark,
                                            ' while the porto remark gets the typed text.
                                            Dialog.buttonEinfuegen.PerformClick()
                                            Dialog.txtPorto.Text = "Briefmarken"
                                        End Sub)
            Seite.buttonKostenBemerkungen.PerformClick()
        End Using
        Assert.Equal({Baustein, "Briefmarken"}, {CuFASVerfahren.Verfahren.Finanzen.Rechnung(0).Gebuehr.Bemerkung, CuFASVerfahren.Verfahren.Finanzen.Rechnung(0).Porto.Bemerkung})
        ' The snippet text is also kept in TempBemerkungen.
        Assert.Equal(Baustein, TempBemerkungen)

        ' Porto accepts digits and the comma but no letters.
        Assert.Equal({True, False, False}, {Abgewiesen(Seite.txtKostenPorto, "x"c), Abgewiesen(Seite.txtKostenPorto, ","c), Abgewiesen(Seite.txtKostenPorto, "5"c)})
        ' Page counts take no comma; the fee adjustment accepts a minus, as the -5,00 above needs.
        Assert.Equal({True, False}, {Abgewiesen(Seite.txtKostenBriefeSeiten, ","c), Abgewiesen(Seite.txtKostenGebuehr2, "-"c)})
        ' The opposing share takes no minus.
        Assert.True(Abgewiesen(Seite.txtAnteilGegner, "-"c))
    End Sub

End Class
