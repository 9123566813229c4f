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
