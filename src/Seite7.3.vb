Partial Public Class Seite7
    Inherits System.Windows.Forms.UserControl

    Public Sub ErstelleListeOrdnungsgelder()
        Dim i, j As Integer
        Dim ZahlSummeSaldo As Single
        Dim ausstaendig As Boolean = False
        comboOrdnungsgelder.Items.Clear()
        ' The combo box and the list are cleared together so that their indices stay in step.
        OrdnungsgeldListe.Clear()

        ' Fines are listed only for criminal cases.
        If AllgemeineFunktionen.CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht Then
            OrdnungsgeldListe.AddRange(AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld)
            OrdnungsgeldListe.Sort(AddressOf Praedikate.SortiereOrdnungsgelder)
            For j = 0 To OrdnungsgeldListe.Count - 1
                comboOrdnungsgelder.Items.Add(Format(OrdnungsgeldListe.Item(j).Datum, "dd.MM.yyyy") & " | " & _
                                              AllgemeineFunktionen.FormulierePerson(OrdnungsgeldListe.Item(j).SchuldnerID, _
                                              AllgemeineFunktionen.AnredeFormulierung.Keine, False, False, False))
                ' Cancelled fines are still listed, but they never mark the list as outstanding.
                If Not OrdnungsgeldListe.Item(j).Aufgehoben = True Then
                    ZahlSummeSaldo = 0
                    ' SucheZahlung reads the shared FindString, so it must be set to this fine's
                    ' ID before FindAll runs.
                    Praedikate.FindString = OrdnungsgeldListe.Item(j).IDOrdnungsgeld
                    TempZahlungListe = AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.Zahlung.FindAll( _
                                    AddressOf Praedikate.SucheZahlung)
                    For i = 0 To TempZahlungListe.Count - 1
                        ZahlSummeSaldo = ZahlSummeSaldo + TempZahlungListe.Item(i).Value
                    Next

                    ' A fine counts as outstanding only if its payments total less than its value.
                    ' Exact payment or overpayment counts as settled.
                    If ZahlSummeSaldo < OrdnungsgeldListe.Item(j).Value Then
                        ausstaendig = True
                    End If
                End If
            Next

            If comboOrdnungsgelder.Items.Count > 0 Then
                ' The last entry in the sorted order is preselected.
                comboOrdnungsgelder.SelectedIndex = comboOrdnungsgelder.Items.Count - 1
                ' The first picture is shown when everything is paid, and the second when anything
                ' is outstanding.
                If ausstaendig = False Then
                    picOrdnungsgelder1.Visible = True
                    picOrdnungsgelder2.Visible = False
                Else
                    picOrdnungsgelder1.Visible = False
                    picOrdnungsgelder2.Visible = True
                End If
                buttonOrdnungsgeldBearbeiten.Enabled = True
                buttonKostenButton4.Enabled = True
            Else
                picOrdnungsgelder1.Visible = False
                picOrdnungsgelder2.Visible = False
                buttonOrdnungsgeldBearbeiten.Enabled = False
                buttonKostenButton4.Enabled = False
            End If
        End If
        ' The tooltip is set after the selection so that it shows the selected entry's text.
        ToolTipKosten2.SetToolTip(comboOrdnungsgelder, comboOrdnungsgelder.Text)

        Hauptfenster.AutoTextBemerkungen()
    End Sub

    Public Sub ErstelleListeRechnungen()
        Dim i, j As Integer
        Dim ZahlSummeSaldo As Single
        Dim SeitenZuelage As Single = 0
        Dim SeitenSoll As Single = 0
        Dim AnzahlFormulare As Integer = 0
        Dim ausstaendig As Boolean = False
        comboZusRechnungen.Items.Clear()
        RechnungListe.Clear()

        RechnungListe.AddRange(AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.Rechnung)
        RechnungListe.Sort(AddressOf Praedikate.SortiereRechnungen)

        ' Invoices matched by the ID "r0" are removed before the combo box is filled. This keeps
        ' combo index j aligned with RechnungListe item j.
        Praedikate.FindString = "r0"
        RechnungListe.RemoveAll(AddressOf Praedikate.SucheRechnungID)
        For j = 0 To RechnungListe.Count - 1
            With RechnungListe.Item(j)
                comboZusRechnungen.Items.Add(Format(.Datum, "dd.MM.yyyy") & " | " & _
                                             AllgemeineFunktionen.FormulierePerson(.SchuldnerID, _
                                             AllgemeineFunktionen.AnredeFormulierung.Keine, False, False, False))
                ZahlSummeSaldo = 0
                ' SucheZahlung reads the shared FindString, so it must be set to this invoice's ID
                ' before FindAll runs.
                Praedikate.FindString = .IDRechnung
                TempZahlungListe = AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.Zahlung.FindAll( _
                                AddressOf Praedikate.SucheZahlung)
                For i = 0 To TempZahlungListe.Count - 1
                    ZahlSummeSaldo = ZahlSummeSaldo + TempZahlungListe.Item(i).Value
                Next

                ' Counters are reset for each invoice so that totals from the previous invoice do
                ' not carry over.
                AnzahlFormulare = 0

                ' Only printed forms assigned to this invoice count toward its page total, which
                ' covers all four form kinds.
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

                SeitenZuelage = 0
                SeitenSoll = 0

                ' Form pages are priced in two tiers. Pages up to proFormular2abSeite cost
                ' proFormular1 each, and pages beyond it cost proFormular2. For example, with a
                ' threshold of 50 and 60 pages, the fee is 50 × proFormular1 + 10 × proFormular2.
                Select Case AnzahlFormulare
                    Case <= AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite
                        SeitenZuelage = AnzahlFormulare * _
                            AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular1
                    Case > AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite
                        SeitenZuelage = AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite * _
                            AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular1 + _
                            (AnzahlFormulare - AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite) * _
                            AllgemeineFunktionen.CuFASVerfahren.Verfahren.Finanzen.proFormular2
                End Select

                ' The invoice's own pages continue the count after the form pages, so the tier
                ' boundary applies to the combined total. With a threshold of 50, 45 form pages
                ' and 10 own pages, the fee is 5 × proFormular1 + 5 × proFormular2. If the form
                ' pages already reach the threshold, every own page is charged at proFormular2.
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

                ' Tag is overwritten with the invoice total on every refresh and is then compared
                ' against the payments.
                .Tag = SeitenZuelage + SeitenSoll + .Porto.Value + _
                    .TelefonFahrt.Value + .Sonstiges.Value

                ' One underpaid invoice is enough to flag the whole list. The flag is never reset
                ' inside the loop.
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
            buttonKostenButton6.Enabled = True
        Else
            picZusRechnungen1.Visible = False
            picZusRechnungen2.Visible = False
            buttonZusRechnungBearbeiten.Enabled = False
            buttonKostenButton6.Enabled = False
        End If
        ToolTipKosten2.SetToolTip(comboZusRechnungen, comboZusRechnungen.Text)
    End Sub

End Class
