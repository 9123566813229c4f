''' <summary>
''' Zeigt den in »Bisherige Druckvorgänge« gewählten Druck; Eintrag i von comboDrucke steht für
''' DruckListe(i). »Löschen« nimmt ihn über seine IDDruck aus seiner Liste und baut die Seiten des
''' Hauptfensters neu auf. Ein gesperrtes Verfahren erlaubt kein Löschen.
''' </summary>
Public Class ZeigeDruck

    ''' <summary>
    ''' VisibleChanged finds these two and buttonLoeschen_Click reads them: the shown print entry
    ''' and the Formulardruck list it was found in, so deleting removes exactly that object.
    ''' </summary>
    Private Eintrag As Druck
    Private Liste As IList

    Private Sub ZeigeDruck_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        ' The combo index is also the index into DruckListe, so an entry must be selected before
        ' the window is shown.
        Dim Auswahl As Druck = Hauptfenster.HauptSeite8.DruckListe(Hauptfenster.HauptSeite8.comboDrucke.SelectedIndex)
        With CuFASVerfahren.Formulardruck
            ' Searches the thirteen print-kind lists in this order for the entry with the same
            ' IDDruck; the first hit ends the search.
            For Each DruckArt As IList In New IList() {.Antrag, .Ladung, .Protokoll, .ErfolglosSuehne, .VorschussForderung, .Quittung, .Kostenrechnung,
                                                       .BescheidOrdnungsgeld, .Terminverlegung, .BestaetigungBehoerden, .PZU, .DatenschutzInfo, .BestaetigungEmpfang}
                Eintrag = Nothing
                For Each Element As Druck In DruckArt
                    If Element.IDDruck = Auswahl.IDDruck Then
                        Eintrag = Element
                        Exit For
                    End If
                Next
                ' Liste is set before the exit check, so on a hit it is the list that holds
                ' Eintrag.
                Liste = DruckArt
                If Eintrag IsNot Nothing Then Exit For
            Next
        End With

        ' D is typed Object so the Case branches below can reach each print kind's own members
        ' through late binding.
        Dim D As Object = Eintrag
        Dim Angaben As String = "Formular: " & Auswahl.Tag & vbCrLf &
            "Gedruckt am: " & Format(Eintrag.DatumUhrzeitDruck, "dd.MM.yyyy, HH:mm") & " Uhr" & vbCrLf &
            "Seiten: " & Eintrag.Seiten & vbCrLf &
            "In der Kostenrechnung: " & If(Eintrag.inKostenrechnung, "ja", "nein") & vbCrLf
        ' Select Case True runs only the first Case whose TypeOf test holds; a print kind with no
        ' Case shows just the common lines above.
        Select Case True
            Case TypeOf D Is CuFASDokumentFormulardruckLadung
                Angaben &= If(D.Benachrichtigung, "Benachrichtigung an: ", "Ladung an: ") & Person(D.AdressatID) & vbCrLf & "Termin: " & TerminDatum(D.TerminID)
            Case TypeOf D Is CuFASDokumentFormulardruckTerminverlegung
                Angaben &= "Adressat: " & Person(D.AdressatID) & vbCrLf & "Termin: " & TerminDatum(D.TerminID)
            Case TypeOf D Is CuFASDokumentFormulardruckVorschussForderung
                Angaben &= "Adressat: " & Person(D.AdressatID) & vbCrLf & "Betrag: " & FormatiereBetrag(D.Betrag) & " EUR"
            Case TypeOf D Is CuFASDokumentFormulardruckPZU
                Angaben &= "Adressat: " & Person(D.AdressatID)
            Case TypeOf D Is CuFASDokumentFormulardruckErfolglosSuehne
                Angaben &= "Empfänger: " & Person(D.EmpfaengerID)
            Case TypeOf D Is CuFASDokumentFormulardruckBestaetigungBehoerden
                Angaben &= "Betreffende Person: " & Person(D.BetreffendePersonID)
            Case TypeOf D Is CuFASDokumentFormulardruckProtokoll
                Angaben &= "Ausfertigung: " & D.ProtokollTyp.ToString
                If D.AbschriftEmpfaengerID <> "" Then Angaben &= vbCrLf & "Empfänger: " & Person(D.AbschriftEmpfaengerID)
            Case TypeOf D Is CuFASDokumentFormulardruckQuittung
                ' FindString is the shared key that SucheZahlungID compares against, so it has to
                ' be set before FindAll; each matching payment appends its own text.
                FindString = D.ZahlungID
                For Each Zahlung In CuFASVerfahren.Verfahren.Finanzen.Zahlung.FindAll(AddressOf SucheZahlungID)
                    Angaben &= "Zahlung: " & FormatiereBetrag(Zahlung.Value) & " EUR vom " & Format(Zahlung.Datum, "dd.MM.yyyy") & " von " & Person(Zahlung.ZahlerID)
                Next
            Case TypeOf D Is CuFASDokumentFormulardruckKostenrechnung
                ' "r0" marks the main bill; any RechnungTyp other than Urschrift and
                ' AbschriftSchuldner is shown as the copy for the Gemeinde.
                Angaben &= If(D.RechnungID = "r0", "Haupt-Kostenrechnung", "Weitere Kostenrechnung") & ", " &
                    If(D.RechnungTyp = CuFASDokumentFormulardruckKostenrechnungRechnungTyp.Urschrift, "Urschrift", If(D.RechnungTyp = CuFASDokumentFormulardruckKostenrechnungRechnungTyp.AbschriftSchuldner, "Abschrift für den Schuldner", "Abschrift für die Gemeinde"))
            Case TypeOf D Is CuFASDokumentFormulardruckBescheidOrdnungsgeld
                ' The fine notice finds its Ordnungsgeld through its RechnungID, which
                ' SucheOrdnungsgeldID matches.
                FindString = D.RechnungID
                For Each Ordnungsgeld In CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld.FindAll(AddressOf SucheOrdnungsgeldID)
                    Angaben &= "Ordnungsgeld: " & FormatiereBetrag(Ordnungsgeld.Value) & " EUR gegen " & Person(Ordnungsgeld.SchuldnerID)
                Next
        End Select
        lblAngaben.Text = Angaben
        buttonLoeschen.Enabled = Not gblnSperren
    End Sub

    Private Shared Function Person(ByVal PersonID As String) As String
        Return FormulierePerson(PersonID, AnredeFormulierung.Keine, False, False, False)
    End Function

    ''' <summary>
    ''' Datum und Uhrzeit des Termins, bei einer Verlegung die des neuen Termins.
    ''' </summary>
    Private Shared Function TerminDatum(ByVal TerminID As String) As String
        ' This uses the same shared-key pattern as the Quittung case; an unknown TerminID yields
        ' an empty string instead of a date.
        FindString = TerminID
        Dim Termin As CuFASDokumentVerfahrenTermine = CuFASVerfahren.Verfahren.Termine.Find(AddressOf SucheTerminID)
        If Termin Is Nothing Then Return ""
        Return Format(DruckDialog.Gueltig(Termin).DatumUhrzeit, "dd.MM.yyyy, HH:mm") & " Uhr"
    End Function

    Private Sub buttonLoeschen_Click(sender As Object, e As EventArgs) Handles buttonLoeschen.Click
        ' Removes the object from the list it came from, then rebuilds the main window's pages so
        ' the combo no longer offers the deleted print.
        Liste.Remove(Eintrag)
        Me.Close()
        Hauptfenster.AktualisiereSeiten()
    End Sub

    Private Sub buttonSchliessen_Click(sender As Object, e As EventArgs) Handles buttonSchliessen.Click
        Me.Close()
    End Sub

End Class
