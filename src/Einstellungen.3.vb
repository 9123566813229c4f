Partial Public Class Einstellungen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills every page of the dialog. Office, court, municipality and fee data come from the
    ''' opened case data (CuFASVerfahren); print positions, the advance fee and user preferences
    ''' come from the per-user registry.
    ''' </summary>
    Private Sub Einstellungen_Load (ByVal sender As System.Object,ByVal e As System.EventArgs) Handles MyBase.Load
        lblAmtsdaten28.Text = "* Pflichtangabe   ** inkl. Bezeichnung der Körperschaft, z.B." & Chr(132) & "Stadt Köln" & Chr(147)

        tabEinstellungen.BackColor = Color.Transparent

        ' A differing file with a licence of its own keeps the warning hidden at first; the tab
        ' change handler shows it only on the pages holding file data. A locked file shows it from
        ' the start on every page.
        If gblnAbweichung And Not gblnSperren Then
            lblWarnung.Text = "ACHTUNG: Die hier angezeigten Einstellungen wurden aus der geöffneten Datei übernommen. Mit »OK« werden sie dauerhaft gespeichert."
            lblWarnung.Visible = False
        ElseIf gblnSperren Then
            lblWarnung.Text = "ACHTUNG: Die hier angezeigten Einstellungen wurden aus der geöffneten Datei übernommen, die mit einer fremden Lizenz erstellt wurde. Speichern ist nicht möglich."
            lblWarnung.Visible = True
        Else
            lblWarnung.Visible = False
        End If
        ' A locked file cannot be saved, so OK is disabled and the licence district from the file
        ' replaces the licence selection.
        If gblnSperren Then
            buttonOK.Enabled = False
            boxLizenz.Visible  = False
            boxLizenzAlternativ.Visible  = True
            txtLizenzAlternativ.Text = CuFASVerfahren.Amtsdaten.Bezirk
        End If

        ' Must run before the licence choice checkbox is enabled or disabled at the end of this
        ' method, which depends on the number of listed licences.
        FuelleLizenzListe()

        ' Allgemein
        txtBenutzer.Text = Environment.UserName

        ' Formulardruck
        txtXWertNummer.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "XNummer", StandardXWertNummer))
        ' Each print position comes from the registry. The Standard constant applies when the
        ' value name is missing, and GetValue returns Nothing when the key itself does not exist.
        txtYWertNummer.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "YNummer", StandardYWertNummer))
        txtBreiteNummer.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "BNummer", StandardBreiteNummer))
        txtHoeheNummer.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "HNummer", StandardHoeheNummer))
        txtXWertAdresse.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "XAdresse", StandardXWertAdresse))
        txtYWertAdresse.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "YAdresse", StandardYWertAdresse))
        txtBreiteAdresse.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "BAdresse", StandardBreiteAdresse))
        txtHoeheAdresse.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "HAdresse", StandardHoeheAdresse))
        txtXWertAbsender.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "XAbsender", StandardXWertAbsender))
        txtYWertAbsender.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "YAbsender", StandardYWertAbsender))
        txtBreiteAbsender.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "BAbsender", StandardBreiteAbsender))
        txtHoeheAbsender.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "HAbsender", StandardHoeheAbsender))

        ' Vorbereitung zur Datenübernahme  >>> erst prüfen, dann vorbelegen
        If CuFASVerfahren.Amtsdaten.Schiedsperson.Anrede = PersonAnrede.Frau Then
            ' Only the Frau case is set here; for any other salutation the radio button checked in
            ' the designer stays in effect.
            radioSchiedsfrau.Checked = True
        End If
        If CuFASVerfahren.Amtsdaten.Schiedsperson.Mediator = True Then
            checkMediator.Checked = True
        Else
            checkMediator.Checked = False
        End If
        txtSchiedsmannVorname.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Vorname
        txtSchiedsmannName.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Name
        txtSchiedsmannStrasse.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Strasse
        txtSchiedsmannZusatz.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Adresszusatz
        txtSchiedsmannPLZ.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.PLZ
        txtSchiedsmannOrt.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort
        txtSchiedsmannTelefon.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.Telefon
        txtSchiedsmannTelefax.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.Telefax
        txtSchiedsmannEmail.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.EMail
        ' The same two text boxes hold either account number and bank code or IBAN and BIC. A
        ' non-empty account number selects the account mode, where the asterisk marks bank name
        ' and bank code as required; otherwise IBAN and BIC are shown and only the labels change.
        If Not CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.Konto = "" Then
            txtSchiedsmannKonto.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.Konto
            radioKontonummer.Checked = True
            txtSchiedsmannBLZ.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.BLZ
            lblAmtsdaten11.Text = "Geldinstitut*"
            lblAmtsdaten12.Text = "Bankleitzahl*"
        Else
            txtSchiedsmannKonto.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.IBAN
            radioIBAN.Checked = True
            txtSchiedsmannBLZ.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.BIC
            lblAmtsdaten11.Text = "Geldinstitut"
            lblAmtsdaten12.Text = "BIC"
        End If
        txtSchiedsmannBank.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.Bank
        ' With any other room value neither radio button is set here, so the designer default
        ' stays checked.
        If CuFASVerfahren.Amtsdaten.Verhandlungsort.Raum = CuFASDokumentAmtsdatenVerhandlungsortRaum.Amtsraum Then
            radioVerhandlungsortRaum2.Checked = True
        ElseIf CuFASVerfahren.Amtsdaten.Verhandlungsort.Raum = CuFASDokumentAmtsdatenVerhandlungsortRaum.Büro Then
            radioVerhandlungsortRaum3.Checked = True
        End If
        ' A separate venue address counts as given when any one of its five fields is non-empty;
        ' only then are its text boxes filled, otherwise they keep their designer contents.
        If CuFASVerfahren.Amtsdaten.Verhandlungsort.Name <> "" _
         Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Strasse <> "" _
         Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Adresszusatz <> "" _
         Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.PLZ <> "" _
         Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Ort <> "" Then
            radioVerhandlungsortAdresse2.Checked = True
            txtVerhandlungsortName.Text = CuFASVerfahren.Amtsdaten.Verhandlungsort.Name
            txtVerhandlungsortStrasse.Text = CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Strasse
            txtVerhandlungsortZusatz.Text = CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Adresszusatz
            txtVerhandlungsortPLZ.Text = CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.PLZ
            txtVerhandlungsortOrt.Text = CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Ort
        End If
        txtStadtName.Text = CuFASVerfahren.Amtsdaten.Kommune.Name
        txtStadtStrasse.Text = CuFASVerfahren.Amtsdaten.Kommune.Adresse.Strasse
        txtStadtZusatz.Text = CuFASVerfahren.Amtsdaten.Kommune.Adresse.Adresszusatz
        txtStadtPLZ.Text = CuFASVerfahren.Amtsdaten.Kommune.Adresse.PLZ
        txtStadtOrt.Text = CuFASVerfahren.Amtsdaten.Kommune.Adresse.Ort
        txtGerichtName.Text = CuFASVerfahren.Amtsdaten.Gericht.Name
        txtGerichtStrasse.Text = CuFASVerfahren.Amtsdaten.Gericht.Adresse.Strasse
        txtGerichtZusatz.Text = CuFASVerfahren.Amtsdaten.Gericht.Adresse.Adresszusatz
        txtGerichtPLZ.Text = CuFASVerfahren.Amtsdaten.Gericht.Adresse.PLZ
        txtGerichtOrt.Text = CuFASVerfahren.Amtsdaten.Gericht.Adresse.Ort

        txtOhneVergleich.Text = FormatiereBetrag(CuFASVerfahren.Verfahren.Finanzen.ohneVergleich)
        txtMitVergleich.Text = FormatiereBetrag(CuFASVerfahren.Verfahren.Finanzen.mitVergleich)
        ' CInt rounds to the nearest even number on .5, so 2.5 shows as 2 and 3.5 as 4.
        txtSeiten.Text = CInt(CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite)
        txtProFormular1.Text = FormatiereBetrag(CuFASVerfahren.Verfahren.Finanzen.proFormular1)
        txtProFormular2.Text = FormatiereBetrag(CuFASVerfahren.Verfahren.Finanzen.proFormular2)
        txtProPZU.Text = FormatiereBetrag(CuFASVerfahren.Verfahren.Finanzen.proPZU)
        ' Unlike the other fees, the advance comes from the registry and not from the opened file.
        txtVorschuss.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "StandardVorschuss", StandardVorschuss))

        ' Einstellungen (Arbeitsbereich)
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Grussformel", "1") = "0" Then
            ' Registry flags are stored as strings. Only "0" counts as off, so a missing value
            ' (default "1") or any other text selects the second option.
            radioHochachtungsvoll.Checked = True
        Else
            radioGruesse.Checked = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Wappen", "1") = "0" Then
            checkWappen.Checked = False
        Else
            checkWappen.Checked = True
        End If
        txtPfad.Text = CufasArbeitsordner()
        ' Unlike the font size below, this conversion is not wrapped in Try.
        ZahlDateien.Value = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "AnzahlLetzteDateien", "4"))
        Try
            ' An unreadable value, or one that NumericUpDown rejects as out of range, falls back
            ' to 1.
            ZahlZoom.Value = CSng(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "SchriftGroesse", "1"))
        Catch
            ZahlZoom.Value = 1
        End Try
        ' Only these exact strings map to a zoom step; the default "0" and any other value show
        ' the whole page.
        Select Case My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "VorschauZoom", "0")
            Case "0.5"
                comboZoom.Text = "50%"
            Case "1"
                comboZoom.Text = "100%"
            Case "1.5"
                comboZoom.Text = "150%"
            Case "2"
                comboZoom.Text = "200%"
            Case "3"
                comboZoom.Text = "300%"
            Case Else
                comboZoom.Text = "Ganze Seite"
        End Select

        ' Einstellungen (Bausteine)
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "AkustischeSignale", "1") = "0" Then
            ' These checkboxes are only ever cleared here, so their checked state when the value
            ' is not "0" comes from the designer.
            checkAudio.Checked = False
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "TypoAnf", "1") = "0" Then
            checkTypo.Checked = False
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Lizenzauswahl", "1") = "0" Then
            checkLizenzAuswahl.Checked = False
        End If
        ' Choosing a licence at startup only makes sense with at least two licences; with zero or
        ' one the checkbox is disabled but keeps its stored value.
        If Not listLizenzen.Items.Count > 1 Then checkLizenzAuswahl.Enabled = False

        ErstelleBausteinListe()
    End Sub

    Private Sub tabEinstellungen_Deselecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles tabEinstellungen.Deselecting
        ' Pages 1 and 2 hold the amount and position fields, so their numbers are reformatted
        ' whenever the user leaves one of them.
        If e.TabPageIndex = 1 Or e.TabPageIndex = 2 Then FormatiereZahlen()
    End Sub

    Private Sub tabEinstellungen_SelectedIndexChanged (ByVal sender As Object,ByVal e As System.EventArgs) Handles tabEinstellungen.SelectedIndexChanged
        ' Roten Warnhinweis anpassen
        mblnSeiteAufgerufen(tabEinstellungen.SelectedIndex) = True
        ' Pages 1 (office data) and 2 (fees and form printing) show values taken from the opened
        ' file, so the warning is shown only there.
        If gblnAbweichung And Not gblnSperren Then  ' nicht, wenn erst eine falsche oder keine Lizenz akzeptiert werden muss bzw. es keine eigene Lizenz gibt. Dann muss der Warnhinweis ständig angezeigt werden, neue Warnung unnötig.
            Select Case tabEinstellungen.SelectedIndex
                Case 0 : lblWarnung.Visible = False
                Case 1 : lblWarnung.Visible = True
                Case 2 : lblWarnung.Visible = True
                Case 3 : lblWarnung.Visible = False
                Case 4 : lblWarnung.Visible = False
            End Select
        End If
    End Sub

    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown ' Kommt ohne KeyPreview aus (erst seit VS2005)
        ' bei F1 Direkt-Hilfe
        If e.Control = False And e.KeyCode = Keys.F1 Then
            ' Plain F1 opens help where it was last; Ctrl+F1 also jumps to the page for the
            ' current tab.
            Hilfe.Show()
        ElseIf e.Control = True And e.KeyCode = Keys.F1 Then
            Hilfe.Show()
            ' The cases follow the tab order: licences, office data, fees and form printing, text
            ' modules, further options. Reordering the tabs requires changing this list.
            Select Case tabEinstellungen.SelectedIndex
                Case 0 : Hilfe.SynchronisiereMenue("003__Arbeitsbereich\003__Programmeinstellungen\002__Seite »Lizenzen«.html")
                Case 1 : Hilfe.SynchronisiereMenue("003__Arbeitsbereich\003__Programmeinstellungen\003__Seite »Amtsdaten«.html")
                Case 2 : Hilfe.SynchronisiereMenue("003__Arbeitsbereich\003__Programmeinstellungen\004__Seite »Verfahrenskosten () Formulardruck«.html")
                Case 3 : Hilfe.SynchronisiereMenue("003__Arbeitsbereich\003__Programmeinstellungen\005__Seite »Textbausteine«.html")
                Case 4 : Hilfe.SynchronisiereMenue("003__Arbeitsbereich\003__Programmeinstellungen\006__Seite »weitere Optionen«.html")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Schreibt alle angezeigten Werte unter den Namen, unter denen Einstellungen_Load,
    ''' AmtsdatenInVerfahren und GebuehrenInVerfahren sie lesen; Schalter als "0"/"1".
    ''' </summary>
    Private Sub buttonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonOK.Click
        Const KE As String = "HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen"
        Const KA As String = "HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten"
        If EingabeFehler() Then Exit Sub
        FormatiereZahlen()

        ' Dasselbe Textfeldpaar hält Kontonummer und BLZ oder IBAN und BIC; gespeichert wird nur
        ' die gewählte Art, die andere leer (Load wählt die Art nach der Kontonummer).
        Dim Konto As Boolean = radioKontonummer.Checked
        ' Verhandlungsort an der Adresse der Schiedsperson: die fünf Felder bleiben leer.
        Dim Ort As Boolean = radioVerhandlungsortAdresse2.Checked
        With My.Computer.Registry
            ' Breite und Höhe formatiert FormatiereZahlen nicht mit.
            .SetValue(KE, "XNummer", txtXWertNummer.Text)
            .SetValue(KE, "YNummer", txtYWertNummer.Text)
            .SetValue(KE, "BNummer", FormatiereBetrag(txtBreiteNummer.Text, True))
            .SetValue(KE, "HNummer", FormatiereBetrag(txtHoeheNummer.Text, True))
            .SetValue(KE, "XAdresse", txtXWertAdresse.Text)
            .SetValue(KE, "YAdresse", txtYWertAdresse.Text)
            .SetValue(KE, "BAdresse", FormatiereBetrag(txtBreiteAdresse.Text, True))
            .SetValue(KE, "HAdresse", FormatiereBetrag(txtHoeheAdresse.Text, True))
            .SetValue(KE, "XAbsender", txtXWertAbsender.Text)
            .SetValue(KE, "YAbsender", txtYWertAbsender.Text)
            .SetValue(KE, "BAbsender", FormatiereBetrag(txtBreiteAbsender.Text, True))
            .SetValue(KE, "HAbsender", FormatiereBetrag(txtHoeheAbsender.Text, True))

            .SetValue(KA, "SchiedspersonAnrede", CStr(IIf(radioSchiedsfrau.Checked, CInt(PersonAnrede.Frau), CInt(PersonAnrede.Herr))))
            .SetValue(KA, "SchiedspersonMediator", IIf(checkMediator.Checked, "1", "0"))
            .SetValue(KA, "SchiedspersonVorname", txtSchiedsmannVorname.Text)
            .SetValue(KA, "SchiedspersonName", txtSchiedsmannName.Text)
            .SetValue(KA, "SchiedspersonStrasse", txtSchiedsmannStrasse.Text)
            .SetValue(KA, "SchiedspersonAdresszusatz", txtSchiedsmannZusatz.Text)
            .SetValue(KA, "SchiedspersonPLZ", txtSchiedsmannPLZ.Text)
            .SetValue(KA, "SchiedspersonOrt", txtSchiedsmannOrt.Text)
            .SetValue(KA, "SchiedspersonTelefon", txtSchiedsmannTelefon.Text)
            .SetValue(KA, "SchiedspersonTelefax", txtSchiedsmannTelefax.Text)
            .SetValue(KA, "SchiedspersonEMail", txtSchiedsmannEmail.Text)
            .SetValue(KA, "SchiedspersonKonto", IIf(Konto, txtSchiedsmannKonto.Text, ""))
            .SetValue(KA, "SchiedspersonBLZ", IIf(Konto, txtSchiedsmannBLZ.Text, ""))
            .SetValue(KA, "SchiedspersonIBAN", IIf(Konto, "", txtSchiedsmannKonto.Text))
            .SetValue(KA, "SchiedspersonBIC", IIf(Konto, "", txtSchiedsmannBLZ.Text))
            .SetValue(KA, "SchiedspersonBank", txtSchiedsmannBank.Text)
            If radioVerhandlungsortRaum2.Checked Then
                .SetValue(KA, "VerhandlungsortRaum", CStr(CInt(CuFASDokumentAmtsdatenVerhandlungsortRaum.Amtsraum)))
            ElseIf radioVerhandlungsortRaum3.Checked Then
                .SetValue(KA, "VerhandlungsortRaum", CStr(CInt(CuFASDokumentAmtsdatenVerhandlungsortRaum.Büro)))
            Else
                .SetValue(KA, "VerhandlungsortRaum", CStr(CInt(CuFASDokumentAmtsdatenVerhandlungsortRaum.Wohnung)))
            End If
            .SetValue(KA, "VerhandlungsortName", IIf(Ort, txtVerhandlungsortName.Text, ""))
            .SetValue(KA, "VerhandlungsortStrasse", IIf(Ort, txtVerhandlungsortStrasse.Text, ""))
            .SetValue(KA, "VerhandlungsortAdresszusatz", IIf(Ort, txtVerhandlungsortZusatz.Text, ""))
            .SetValue(KA, "VerhandlungsortPLZ", IIf(Ort, txtVerhandlungsortPLZ.Text, ""))
            .SetValue(KA, "VerhandlungsortOrt", IIf(Ort, txtVerhandlungsortOrt.Text, ""))
            .SetValue(KA, "KommuneName", txtStadtName.Text)
            .SetValue(KA, "KommuneStrasse", txtStadtStrasse.Text)
            .SetValue(KA, "KommuneAdresszusatz", txtStadtZusatz.Text)
            .SetValue(KA, "KommunePLZ", txtStadtPLZ.Text)
            .SetValue(KA, "KommuneOrt", txtStadtOrt.Text)
            .SetValue(KA, "GerichtName", txtGerichtName.Text)
            .SetValue(KA, "GerichtStrasse", txtGerichtStrasse.Text)
            .SetValue(KA, "GerichtAdresszusatz", txtGerichtZusatz.Text)
            .SetValue(KA, "GerichtPLZ", txtGerichtPLZ.Text)
            .SetValue(KA, "GerichtOrt", txtGerichtOrt.Text)

            .SetValue(KE, "GebuehrenOhneVergleich", txtOhneVergleich.Text)
            .SetValue(KE, "GebuehrenMitVergleich", txtMitVergleich.Text)
            .SetValue(KE, "GebuehrenProFormular2AbSeite", txtSeiten.Text)
            .SetValue(KE, "GebuehrenProFormular1", txtProFormular1.Text)
            .SetValue(KE, "GebuehrenProFormular2", txtProFormular2.Text)
            .SetValue(KE, "GebuehrenProPZU", txtProPZU.Text)
            .SetValue(KE, "StandardVorschuss", txtVorschuss.Text)

            .SetValue(KE, "Grussformel", IIf(radioGruesse.Checked, "1", "0"))
            .SetValue(KE, "Wappen", IIf(checkWappen.Checked, "1", "0"))
            .SetValue(KE, "Arbeitsordner", txtPfad.Text)
            .SetValue(KE, "AnzahlLetzteDateien", CStr(ZahlDateien.Value))
            .SetValue(KE, "SchriftGroesse", CStr(ZahlZoom.Value))
            ' Gleiche Reihenfolge wie die Einträge von comboZoom, mit Punkt als Dezimalzeichen.
            .SetValue(KE, "VorschauZoom", {"0", "0.5", "1", "1.5", "2", "3"}(comboZoom.SelectedIndex))
            .SetValue(KE, "AkustischeSignale", IIf(checkAudio.Checked, "1", "0"))
            .SetValue(KE, "TypoAnf", IIf(checkTypo.Checked, "1", "0"))
            .SetValue(KE, "Lizenzauswahl", IIf(checkLizenzAuswahl.Checked, "1", "0"))
        End With

        ' Das offene Verfahren übernimmt Amtsdaten und Gebühren und weicht nicht mehr ab, das Menü die neue Dateianzahl.
        AmtsdatenInVerfahren()
        GebuehrenInVerfahren()
        gblnAbweichung = False
        LetzteDateienListe()
        Hauptfenster.FuelleBausteineListen()
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Kontonummer mit Bankleitzahl (Geldinstitut und BLZ Pflicht) oder IBAN mit BIC, wie Load
    ''' die Beschriftungen setzt.
    ''' </summary>
    Private Sub radioKonto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIBAN.CheckedChanged, radioKontonummer.CheckedChanged
        If radioKontonummer.Checked Then
            lblAmtsdaten11.Text = "Geldinstitut*"
            lblAmtsdaten12.Text = "Bankleitzahl*"
        Else
            lblAmtsdaten11.Text = "Geldinstitut"
            lblAmtsdaten12.Text = "BIC"
        End If
    End Sub

    Private Sub radioVerhandlungsort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioVerhandlungsortAdresse1.CheckedChanged, radioVerhandlungsortAdresse2.CheckedChanged
        ' Nur eine andere Adresse braucht eigene Felder.
        panelVerhandlungsort.Enabled = radioVerhandlungsortAdresse2.Checked
    End Sub

    Private Sub buttonPfad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonPfad.Click
        DialogOrdnerAuswahl.SelectedPath = txtPfad.Text
        If DialogOrdnerAuswahl.ShowDialog() = DialogResult.OK Then txtPfad.Text = DialogOrdnerAuswahl.SelectedPath
    End Sub

    Private Sub buttonListeLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonListeLoeschen.Click
        LetzteDateienListe(, True)
    End Sub

    Private Sub lblHilfeLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHilfeLink.LinkClicked
        Hilfe.Show()
        Hilfe.SynchronisiereMenue("003__Arbeitsbereich\003__Programmeinstellungen\002__Seite »Lizenzen«.html")
    End Sub

    Private Sub lblWeblink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblWeblink.LinkClicked
        Try
            Process.Start("http://" & lblWeblink.Text)
        Catch
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Internetseite konnte nicht geöffnet werden", "Beim Öffnen der Seite »" & lblWeblink.Text & "« ist ein Fehler aufgetreten. Möglicherweise ließ sich Ihr Internet-Browser nicht öffnen.", "", "")
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
        End Try
    End Sub

    Private Sub buttonAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAbbrechen.Click
        ' Runs on cancel as well, before the dialog closes.
        Hauptfenster.FuelleBausteineListen()  ' könnten sich geändert haben
        Me.Close()
        Me.Dispose()
    End Sub

End Class
