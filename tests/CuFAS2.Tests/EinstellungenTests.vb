''' <summary>
''' Der Einstellungsdialog: Eingaben, Standardwerte, Speichern, Lizenzen und Textbausteine.
''' </summary>
Public Class EinstellungenTests

    ''' <summary>
    ''' Full registry path passed to Registry.GetValue when checking what the dialog saved; KA below
    ''' is the second key written on OK.
    ''' </summary>
    Private Const KE As String = "HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen"
    Private Const KA As String = "HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten"

    Private Shared Function Zeige() As CuFAS2.Einstellungen
        ' Ein gesperrtes Verfahren aus einem anderen Test sperrte auch »OK«.
        NeuesVerfahren()
        ' Show rather than ShowDialog keeps the test in control while the dialog's Load handling
        ' fills every field from the registry.
        Dim Dialog As New CuFAS2.Einstellungen
        Dialog.Show()
        Return Dialog
    End Function

    ''' <summary>
    ''' Löst ein geschütztes On...-Ereignis eines Steuerelements aus, wie es eine Eingabe täte.
    ''' </summary>
    Private Shared Sub Ausloesen(Element As Control, Methode As String, e As EventArgs)
        ' The lookup starts at the element's runtime type, and NonPublic with Instance also finds
        ' the protected On... methods it inherits; the handlers receive the caller's own args
        ' object, so any change they make to it, such as Handled, stays visible afterwards.
        Element.GetType().GetMethod(Methode, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Element, {e})
    End Sub

    ''' <summary>
    ''' True means a KeyPress handler set Handled, so the key would never reach the field's text.
    ''' </summary>
    Private Shared Function Abgelehnt(Feld As TextBox, Zeichen As Char) As Boolean
        Dim e As New KeyPressEventArgs(Zeichen)
        Ausloesen(Feld, "OnKeyPress", e)
        Return e.Handled
    End Function

    ''' <summary>
    ''' Walks the control tree depth first and yields only editable text boxes; read-only ones are
    ''' skipped because they show derived values the user cannot type.
    ''' </summary>
    Private Shared Iterator Function Textfelder(Element As Control) As IEnumerable(Of TextBox)
        For Each Kind As Control In Element.Controls
            If TypeOf Kind Is TextBox AndAlso Not CType(Kind, TextBox).ReadOnly Then Yield CType(Kind, TextBox)
            For Each Feld In Textfelder(Kind) : Yield Feld : Next
        Next
    End Function

    <Fact>
    Public Sub ZahlenfelderLehnenBuchstabenAb()
        Dim Dialog = Zeige()
        ' Amount fields reject letters but accept the decimal comma.
        Assert.True(Abgelehnt(Dialog.txtProPZU, "a"c))
        Assert.False(Abgelehnt(Dialog.txtProPZU, ","c))
        Assert.False(Abgelehnt(Dialog.txtHoeheAbsender, "7"c))
        ' Postleitzahlen und Seitenzahl ohne Komma
        Assert.True(Abgelehnt(Dialog.txtGerichtPLZ, ","c))
        Assert.True(Abgelehnt(Dialog.txtSeiten, ","c))
        ' Postal code fields still accept digits.
        Assert.False(Abgelehnt(Dialog.txtStadtPLZ, "5"c))
        Dialog.Dispose()
    End Sub

    <Fact>
    Public Sub StandardKnoepfeSetzenVorgaben()
        Dim Dialog = Zeige()
        ' PerformClick only acts on a button that can be selected, so the page holding the default
        ' buttons must be the visible tab.
        Dialog.tabEinstellungen.SelectedTab = Dialog.tabEinstellungenSeite3
        ' Two fields get a foreign value and two are emptied, so the defaults must both overwrite
        ' text and fill blanks.
        Dialog.txtProPZU.Text = "9,99"
        Dialog.txtVorschuss.Text = ""
        Dialog.txtYWertAbsender.Text = "1,00"
        Dialog.txtHoeheNummer.Text = ""
        Dialog.buttonGebuehrenStandard.PerformClick()
        Dialog.buttonKoordinatenStandard.PerformClick()
        Assert.Equal(StandardProPZU, Dialog.txtProPZU.Text)
        Assert.Equal(StandardVorschuss, Dialog.txtVorschuss.Text)
        Assert.Equal(StandardYWertAbsender, Dialog.txtYWertAbsender.Text)
        Assert.Equal(StandardHoeheNummer, Dialog.txtHoeheNummer.Text)
        Dialog.Dispose()
    End Sub

    <Fact>
    Public Sub OKSpeichertAllesFuerNeuenDialogUndNeuesVerfahren()
        Dim Dialog = Zeige()
        Dim Werte As New Dictionary(Of String, String)
        ' The counter gives each field a distinct value: with i = 11 an amount field gets "11,50"
        ' and any other field gets "10011".
        Dim i As Integer = 10
        For Each Feld In Textfelder(Dialog.tabEinstellungenSeite2).Concat(Textfelder(Dialog.tabEinstellungenSeite3))
            i += 1
            ' Werte, die FormatiereZahlen unverändert lässt und die sich alle unterscheiden
            Feld.Text = If(Feld.Parent Is Dialog.boxGebuehren Or Feld.Parent Is Dialog.boxKoordinaten, i & ",50", CStr(10000 + i))
            Werte(Feld.Name) = Feld.Text
        Next
        ' Overrides the loop's value so the page threshold can be checked later as 40.0F in the
        ' new procedure.
        Dialog.txtSeiten.Text = "40"
        Werte("txtSeiten") = "40"
        ' EingabeFehler verlangt »Stadt« oder »Gemeinde« am Anfang
        Dialog.txtStadtName.Text = "Stadt Musterstadt"
        Werte("txtStadtName") = "Stadt Musterstadt"
        ' Each switch is moved off what a fresh installation shows, so reloading proves it was
        ' stored.
        Dialog.radioSchiedsfrau.Checked = True
        Dialog.checkMediator.Checked = True
        Dialog.radioKontonummer.Checked = True
        Dialog.radioVerhandlungsortRaum3.Checked = True
        Dialog.radioVerhandlungsortAdresse2.Checked = True
        Dialog.radioHochachtungsvoll.Checked = True
        Dialog.checkWappen.Checked = False
        Dialog.checkAudio.Checked = False
        Dialog.ZahlDateien.Value = 5
        Dialog.comboZoom.Text = "150%"
        ' OK saves and closes the dialog when validation passes, which IsDisposed confirms.
        Dialog.buttonOK.PerformClick()
        Assert.True(Dialog.IsDisposed)

        ' Schalter als "0"/"1", Zoom mit Punkt, Maße als Betragstext
        Assert.Equal("0", My.Computer.Registry.GetValue(KE, "Grussformel", ""))
        ' A checked box is stored as "1".
        Assert.Equal("1", My.Computer.Registry.GetValue(KA, "SchiedspersonMediator", ""))
        ' "150%" is stored as a factor with a point, not as the combo text.
        Assert.Equal("1.5", My.Computer.Registry.GetValue(KE, "VorschauZoom", ""))
        Assert.Equal(Werte("txtBreiteNummer"), My.Computer.Registry.GetValue(KE, "BNummer", ""))
        ' The default Nothing means this passes only if the IBAN value exists and is empty, not if
        ' it is missing.
        Assert.Equal("", My.Computer.Registry.GetValue(KA, "SchiedspersonIBAN", Nothing))

        ' A second dialog loads from the registry; every editable field on pages 2 and 3 must show
        ' the value saved under its Name.
        Dim Neu = Zeige()
        For Each Feld In Textfelder(Neu.tabEinstellungenSeite2).Concat(Textfelder(Neu.tabEinstellungenSeite3))
            Assert.Equal(Werte(Feld.Name), Feld.Text)
        Next
        Assert.True(Neu.radioSchiedsfrau.Checked And Neu.checkMediator.Checked And Neu.radioKontonummer.Checked And Neu.radioVerhandlungsortRaum3.Checked)
        ' The address panel is enabled because the second meeting-place address was chosen.
        Assert.True(Neu.radioVerhandlungsortAdresse2.Checked And Neu.panelVerhandlungsort.Enabled And Neu.radioHochachtungsvoll.Checked)
        Assert.False(Neu.checkWappen.Checked Or Neu.checkAudio.Checked)
        Assert.Equal(5, Neu.ZahlDateien.Value)
        Assert.Equal("150%", Neu.comboZoom.Text)

        ' IBAN statt Konto, Verhandlungsort an der Adresse der Schiedsperson
        Neu.radioIBAN.Checked = True
        Neu.radioVerhandlungsortAdresse1.Checked = True
        ' Saving again with the other choices shows that OK overwrites the previous values rather
        ' than only adding new ones.
        Neu.buttonOK.PerformClick()
        ' The account number is now empty and the same text box's content lands under the IBAN
        ' value.
        Assert.Equal("", My.Computer.Registry.GetValue(KA, "SchiedspersonKonto", Nothing))
        Assert.Equal(Werte("txtSchiedsmannKonto"), My.Computer.Registry.GetValue(KA, "SchiedspersonIBAN", ""))
        ' With the first address choice the street value is written as empty.
        Assert.Equal("", My.Computer.Registry.GetValue(KA, "VerhandlungsortStrasse", Nothing))

        ' A new procedure takes its office data and fees from the saved settings: the chosen radio
        ' buttons become Frau and Büro, and the text fields become name, IBAN and court town.
        NeuesVerfahren()
        With CuFASVerfahren.Amtsdaten
            Assert.Equal(PersonAnrede.Frau, .Schiedsperson.Anrede)
            Assert.Equal(Werte("txtSchiedsmannName"), .Schiedsperson.Name)
            Assert.Equal(Werte("txtSchiedsmannKonto"), .Schiedsperson.Bankverbindung.IBAN)
            Assert.Equal(CuFASDokumentAmtsdatenVerhandlungsortRaum.Büro, .Verhandlungsort.Raum)
            Assert.Equal(Werte("txtGerichtOrt"), .Gericht.Adresse.Ort)
        End With
        ' CSng reads "NN,50" with the current culture, the same way the settings reached the
        ' procedure.
        Assert.Equal(CSng(Werte("txtProPZU")), CuFASVerfahren.Verfahren.Finanzen.proPZU)
        Assert.Equal(40.0F, CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite)
        ' Andere Tests erwarten die Vorgaben einer frischen Installation.
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\CuFAS2\Einstellungen", False)
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\CuFAS2\Amtsdaten", False)
    End Sub

    <Fact>
    Public Sub LeeresPflichtfeldUndLeereGebuehrHaltenDialogOffen()
        Dim Dialog = Zeige()
        ' Snapshot taken so that any write made despite the failed validation would show up below.
        Dim Vorher As Object = My.Computer.Registry.GetValue(KA, "SchiedspersonVorname", Nothing)
        Dialog.txtSchiedsmannVorname.Text = "Neu"
        ' A single blank counts as empty, as the message names this field.
        Dialog.txtSchiedsmannName.Text = " "
        Dialog.txtOhneVergleich.Text = ""
        Dim Meldung As String = ""
        ' The callback copies the message before the info window is closed.
        Using Schliesser As New Dialoge(Sub(Info) Meldung = CType(Info, CuFAS2.Infofenster).txtMeldung.Text)
            ' Dialoge wählt den ersten Knopf: »Eingaben jetzt ergänzen«
            Dialog.buttonOK.PerformClick()
            ' Exactly one window opened and it was the info window.
            Assert.Equal({"Infofenster"}, Schliesser.Geschlossen)
        End Using
        Assert.Contains("»Schiedsperson: Name«", Meldung)
        Assert.Contains("»Verfahrensgebühr ohne Vergleich«", Meldung)
        ' An empty fee is left empty, not replaced by its default.
        Assert.Equal("", Dialog.txtOhneVergleich.Text)
        Assert.False(Dialog.IsDisposed)
        ' The changed first name was not written, so nothing reaches the registry while the dialog
        ' stays open.
        Assert.Equal(Vorher, My.Computer.Registry.GetValue(KA, "SchiedspersonVorname", Nothing))
        Dialog.Dispose()
    End Sub

    <Fact>
    Public Sub AbweichendeDateiWarntAufAmtsdatenUndKostenBisOK()
        ' Starts from the defaults of a fresh installation.
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\CuFAS2\Einstellungen", False)
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\CuFAS2\Amtsdaten", False)
        ' Ohne Lizenz gilt der Bezirk »N/A« wie in beispiel.cufx.
        StartUndDateiTests.EntferneLizenzen()
        ' Startup windows are closed automatically while the program starts.
        Using Schliesser As New Dialoge
            Programmstart()
        End Using
        ' Before the example file is loaded there is no deviation.
        Assert.False(gblnAbweichung)
        DruckTests.LadeBeispiel()
        Dim Dialog As New CuFAS2.Einstellungen
        Dialog.Show()
        Dim Warnung As New List(Of Boolean)
        ' The warning label is read after each page is selected; it must show on pages 2 and 3 and
        ' hide on page 1.
        For Each Seite In {Dialog.tabEinstellungenSeite2, Dialog.tabEinstellungenSeite3, Dialog.tabEinstellungenSeite1}
            Dialog.tabEinstellungen.SelectedTab = Seite
            Warnung.Add(Dialog.lblWarnung.Visible)
        Next
        Assert.Equal({True, True, False}, Warnung)
        ' OK stores the dialog's values; afterwards the example loads without a deviation, so the
        ' settings now match the file.
        Dialog.buttonOK.PerformClick()
        Assert.True(Dialog.IsDisposed)
        DruckTests.LadeBeispiel()
        Assert.False(gblnAbweichung)
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\CuFAS2\Einstellungen", False)
        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("Software\CuFAS2\Amtsdaten", False)
    End Sub

    <Fact>
    Public Sub LizenzWirdInstalliertGezeigtUndEntfernt()
        ' A licence source file in the temp folder with a single text line.
        Dim Quelle As String = Path.Combine(Path.GetTempPath(), "Musterstadt.liz")
        File.WriteAllText(Quelle, "Bezirk=Musterstadt")
        StartUndDateiTests.EntferneLizenzen()
        ' Kept to prove below that installing a file leaves the active licence object unchanged.
        Dim Lizenz As Lizenz = AktiveLizenz
        Dim Dialog = Zeige()
        ' Im Dateiauswahlfenster den Namen eintragen; Dialoge drückt dann »Open«.
        Using Schliesser As New Dialoge(Sub(Auswahl) Auswahl.Controls.OfType(Of ComboBox)().First(Function(Feld) Feld.Text = "").Text = Quelle)
            Dialog.buttonLizenzInstallieren.PerformClick()
        End Using
        ' The copy is renamed from the source name: Musterstadt.liz becomes
        ' cufas2-Lizenz-Musterstadt.lizenz.
        Assert.Equal({"cufas2-Lizenz-Musterstadt.lizenz"}, ErstelleLizenzListe(True))
        ' The list and detail panel show "N/A" as district and no ID for this file.
        Assert.Equal({"N/A"}, Dialog.listLizenzen.Items.Cast(Of String)())
        Assert.True(Dialog.panelLizenzInhalt.Visible)
        Assert.Equal("N/A", Dialog.lblBezirk.Text)
        Assert.Equal("", Dialog.lblLizenzID.Text)
        ' Eine installierte Datei lizenziert nicht.
        Assert.Same(Lizenz, AktiveLizenz)

        ' Removing deletes the installed file, empties the list and disables the remove button.
        Dialog.buttonLizenzEntfernen.PerformClick()
        Assert.Empty(ErstelleLizenzListe(True))
        Assert.Empty(Dialog.listLizenzen.Items)
        Assert.False(Dialog.buttonLizenzEntfernen.Enabled)
        Dialog.Dispose()
        File.Delete(Quelle)
    End Sub

    <Fact>
    Public Sub TextbausteineWerdenSofortGespeichert()
        ' Rereads the XML so the starting count matches what is stored.
        XMLTextbausteineLesen()
        Dim Anzahl As Integer = Textbausteine.Baustein.Count
        Dim Dialog = Zeige()
        Dialog.tabEinstellungen.SelectedTab = Dialog.tabEinstellungenSeite4
        Dialog.txtTextbausteine.Text = "Neuer Baustein"
        Dialog.buttonTextbausteineHinzu.PerformClick()
        Assert.Equal(Anzahl + 1, Dialog.BausteineListe.Items.Count)

        ' The new snippet sits at the end, at index Anzahl.
        Dialog.BausteineListe.SelectedIndex = Anzahl
        Dialog.buttonTextbausteineBearbeiten.PerformClick()
        Assert.Equal("Neuer Baustein", Dialog.txtTextbausteine.Text)
        Dialog.txtTextbausteine.Text = "Geänderter Baustein"
        ' After Bearbeiten, the same add button replaces the selected snippet instead of
        ' appending, so the count stays Anzahl + 1.
        Dialog.buttonTextbausteineHinzu.PerformClick()
        ' Rereading the file proves the change was written without any OK.
        XMLTextbausteineLesen()
        Assert.Equal(Anzahl + 1, Textbausteine.Baustein.Count)
        Assert.Equal("Geänderter Baustein", Textbausteine.Baustein(Anzahl).Value)

        Dialog.BausteineListe.SelectedIndex = Anzahl
        ' Deleting the selected snippet writes the file and shrinks the dialog list too.
        Dialog.buttonTextbausteineLoeschen.PerformClick()
        XMLTextbausteineLesen()
        Assert.Equal(Anzahl, Textbausteine.Baustein.Count)
        Assert.Equal(Anzahl, Dialog.BausteineListe.Items.Count)
        Dialog.Dispose()
    End Sub

    <Fact>
    Public Sub UmschalterLetzteDateienUndHilfe()
        Dim Dialog = Zeige()
        Dialog.tabEinstellungen.SelectedTab = Dialog.tabEinstellungenSeite2
        Dialog.radioKontonummer.Checked = True
        ' With account number chosen, the bank code label carries the required-field star; with
        ' IBAN it asks for the optional BIC.
        Assert.Equal("Bankleitzahl*", Dialog.lblAmtsdaten12.Text)
        Dialog.radioIBAN.Checked = True
        Assert.Equal("BIC", Dialog.lblAmtsdaten12.Text)
        Dialog.radioVerhandlungsortAdresse2.Checked = True
        Assert.True(Dialog.panelVerhandlungsort.Enabled)
        Dialog.radioVerhandlungsortAdresse1.Checked = True
        Assert.False(Dialog.panelVerhandlungsort.Enabled)

        ' Writes a recent-file entry and rebuilds the File menu so the clear button has something
        ' to remove.
        My.Computer.Registry.SetValue(KE, "LetzteDatei1", "/tmp/alt.cufx")
        LetzteDateienListe()
        Dialog.tabEinstellungen.SelectedTab = Dialog.tabEinstellungenSeite5
        Dialog.buttonListeLoeschen.PerformClick()
        Assert.Null(My.Computer.Registry.GetValue(KE, "LetzteDatei1", Nothing))
        ' Nur die festen Einträge des Dateimenüs bleiben.
        Assert.Equal(7, CuFAS2.My.MyProject.Forms.Hauptfenster.MenuDatei.DropDownItems.Count)

        Dialog.tabEinstellungen.SelectedTab = Dialog.tabEinstellungenSeite1
        ' Raises LinkClicked for the first link as a real click would.
        Ausloesen(Dialog.lblHilfeLink, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Dialog.lblHilfeLink.Links(0)))
        ' The help window opens with the licence page selected and its text loaded.
        Assert.Equal("Seite »Lizenzen«", CuFAS2.My.MyProject.Forms.Hilfe.treeMenue.SelectedNode.Text)
        Assert.Contains("Lizenz", CuFAS2.My.MyProject.Forms.Hilfe.txtSeite.Text)
        ' Closes the help window opened by the link.
        CuFAS2.My.MyProject.Forms.Hilfe.Close()
        Dialog.Dispose()
    End Sub

End Class
