Imports NetSpell.SpellChecker

Partial Public Class Einstellungen
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Postal codes and the page count become plain numbers; only the fees and offsets are
    ''' formatted as money.
    ''' </summary>
    Private Function FormatiereZahlen() As Boolean 'Formatiert alle Eingaben in Währung
        'Zahlen
        txtSchiedsmannPLZ.Text = GibNummer(txtSchiedsmannPLZ.Text, False)
        txtVerhandlungsortPLZ.Text = GibNummer(txtVerhandlungsortPLZ.Text, False)
        txtStadtPLZ.Text = GibNummer(txtStadtPLZ.Text, False)
        txtGerichtPLZ.Text = GibNummer(txtGerichtPLZ.Text, False)

        'Eure Honorar
        txtOhneVergleich.Text = FormatiereBetrag(txtOhneVergleich.Text, True, False)
        txtMitVergleich.Text = FormatiereBetrag(txtMitVergleich.Text, True, False)
        ' Page count is normalised as a number with the flag True, unlike the postal codes above,
        ' which use False.
        txtSeiten.Text = GibNummer(txtSeiten.Text, True)
        txtProFormular1.Text = FormatiereBetrag(txtProFormular1.Text, True, False)
        txtProFormular2.Text = FormatiereBetrag(txtProFormular2.Text, True, False)
        txtProPZU.Text = FormatiereBetrag(txtProPZU.Text, True, False)
        txtVorschuss.Text = FormatiereBetrag(txtVorschuss.Text, True, False)

        ' Print offsets go through the same money formatting as the fees, so they get the same
        ' decimal format.
        txtXWertNummer.Text = FormatiereBetrag(txtXWertNummer.Text, True, False)
        txtYWertNummer.Text = FormatiereBetrag(txtYWertNummer.Text, True, False)
        txtXWertAdresse.Text = FormatiereBetrag(txtXWertAdresse.Text, True, False)
        txtYWertAdresse.Text = FormatiereBetrag(txtYWertAdresse.Text, True, False)
        txtXWertAbsender.Text = FormatiereBetrag(txtXWertAbsender.Text, True, False)
        txtYWertAbsender.Text = FormatiereBetrag(txtYWertAbsender.Text, True, False)
    End Function

    ''' <summary>
    ''' Beträge und Maße: nur Ziffern und Komma.
    ''' </summary>
    Private Sub Betrag_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOhneVergleich.KeyPress, txtMitVergleich.KeyPress, txtProFormular1.KeyPress, txtProFormular2.KeyPress, txtProPZU.KeyPress, txtVorschuss.KeyPress, _
        txtXWertNummer.KeyPress, txtYWertNummer.KeyPress, txtBreiteNummer.KeyPress, txtHoeheNummer.KeyPress, txtXWertAdresse.KeyPress, txtYWertAdresse.KeyPress, txtBreiteAdresse.KeyPress, txtHoeheAdresse.KeyPress, _
        txtXWertAbsender.KeyPress, txtYWertAbsender.KeyPress, txtBreiteAbsender.KeyPress, txtHoeheAbsender.KeyPress
        TasteUnzulaessig = Not NurNummern(Asc(e.KeyChar))
        e.Handled = TasteUnzulaessig
    End Sub

    ''' <summary>
    ''' Postleitzahlen und Seitenzahl: nur Ziffern, ohne Komma.
    ''' </summary>
    Private Sub Nummer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSchiedsmannPLZ.KeyPress, txtVerhandlungsortPLZ.KeyPress, txtStadtPLZ.KeyPress, txtGerichtPLZ.KeyPress, txtSeiten.KeyPress
        TasteUnzulaessig = Not NurNummern(Asc(e.KeyChar), False)
        e.Handled = TasteUnzulaessig
    End Sub

    Private Sub buttonGebuehrenStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonGebuehrenStandard.Click
        txtOhneVergleich.Text = StandardOhneVergleich
        txtMitVergleich.Text = StandardMitVergleich
        txtSeiten.Text = StandardSeiten
        txtProFormular1.Text = StandardProFormular1
        txtProFormular2.Text = StandardProFormular2
        txtProPZU.Text = StandardProPZU
        txtVorschuss.Text = StandardVorschuss
    End Sub

    Private Sub buttonKoordinatenStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonKoordinatenStandard.Click
        txtXWertNummer.Text = StandardXWertNummer
        txtYWertNummer.Text = StandardYWertNummer
        txtBreiteNummer.Text = StandardBreiteNummer
        txtHoeheNummer.Text = StandardHoeheNummer
        txtXWertAdresse.Text = StandardXWertAdresse
        txtYWertAdresse.Text = StandardYWertAdresse
        txtBreiteAdresse.Text = StandardBreiteAdresse
        txtHoeheAdresse.Text = StandardHoeheAdresse
        txtXWertAbsender.Text = StandardXWertAbsender
        txtYWertAbsender.Text = StandardYWertAbsender
        txtBreiteAbsender.Text = StandardBreiteAbsender
        txtHoeheAbsender.Text = StandardHoeheAbsender
    End Sub

    ''' <summary>
    ''' Zeigt den Inhalt der markierten Lizenzdatei.
    ''' </summary>
    Private Sub listLizenzen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listLizenzen.SelectedIndexChanged
        ' Beim Leeren der Liste ist nichts markiert.
        If listLizenzen.SelectedIndex < 0 Then Exit Sub
        Dim Inhalt As Lizenz = ErmittleLizenzInhalt(AnwendungsdatenPfad & "\" & LizenzDateienListe(listLizenzen.SelectedIndex))
        lblErstellt.Text = Inhalt.Erstellt
        lblLizenzID.Text = Inhalt.LizenzID
        lblBezirk.Text = Inhalt.Bezirk
        lblKommune.Text = Inhalt.Kommune
        lblAmtsgericht.Text = Inhalt.Amtsgericht
    End Sub

    ''' <summary>
    ''' Kopiert eine gewählte *.liz-Datei als cufas2-Lizenz-....lizenz ins Anwendungsdatenverzeichnis.
    ''' </summary>
    Private Sub buttonLizenzInstallieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonLizenzInstallieren.Click
        If DialogDateiOeffnen.ShowDialog() <> DialogResult.OK Then Exit Sub
        IO.File.Copy(DialogDateiOeffnen.FileName, AnwendungsdatenPfad & "\cufas2-Lizenz-" & IO.Path.GetFileNameWithoutExtension(DialogDateiOeffnen.FileName) & ".lizenz", True)
        FuelleLizenzListe()
    End Sub

    Private Sub buttonLizenzEntfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonLizenzEntfernen.Click
        IO.File.Delete(AnwendungsdatenPfad & "\" & LizenzDateienListe(listLizenzen.SelectedIndex))
        FuelleLizenzListe()
    End Sub

    Private Sub FuelleLizenzListe()

        LizenzDateienListe.Clear()
        listLizenzen.Items.Clear()

        ' The field gets the list from the call with True, while the ListBox below is filled from
        ' a separate call with False, so the two lists can differ.
        LizenzDateienListe = ErstelleLizenzListe(True)

        For Each LizDatei As String In ErstelleLizenzListe(False)
            listLizenzen.Items.Add(LizDatei)
        Next


        'Wenn noch keine Lizenz vorhanden ist, dann werden nicht klickbare UI-Elemente unklickbar gemacht
        If listLizenzen.Items.Count = 0 Then
            buttonLizenzEntfernen.Enabled = False
            panelLizenzInhalt.Visible = False
        Else
            buttonLizenzEntfernen.Enabled = True
            panelLizenzInhalt.Visible = True
        End If

        Dim Zaehler As Integer
        If listLizenzen.Items.Count > 0 Then
            ' Preselect the first entry so there is always a selection before the loop looks for
            ' the active district. Setting SelectedIndex raises SelectedIndexChanged.
            listLizenzen.SelectedIndex = 0

            For Zaehler = 0 To listLizenzen.Items.Count - 1
                ' If several entries equal the active district, the last one stays selected; if
                ' none matches, the first entry stays selected.
                If listLizenzen.Items.Item(Zaehler).ToString = AktiveLizenz.Bezirk Then
                    listLizenzen.SelectedIndex = Zaehler
                End If
            Next

        End If

        ' With zero or one licence there is nothing to choose between, so the checkbox stays
        ' disabled.
        If listLizenzen.Items.Count <= 1 Then
            checkLizenzAuswahl.Enabled = False
        Else
            checkLizenzAuswahl.Enabled = True
        End If


    End Sub

End Class
