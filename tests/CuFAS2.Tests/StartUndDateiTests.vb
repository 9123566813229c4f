Imports System.Xml.Serialization

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Programmstart bis zum Hauptfenster und das Öffnen von Verfahrensdateien.
''' </summary>
Public Class StartUndDateiTests

    ''' <summary>
    ''' Gives the default form instances of the application under test, the same ones its own code
    ''' shows.
    ''' </summary>
    Private Shared Function Fenster() As CuFAS2.My.MyProject.MyForms
        Return CuFAS2.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' Leert das Anwendungsdatenverzeichnis von Lizenzdateien und legt es an, falls es fehlt.
    ''' </summary>
    Friend Shared Sub EntferneLizenzen()
        ' Backslashes are turned into forward slashes so the folder is created as nested folders
        ' where "/" is the path separator.
        Directory.CreateDirectory(AnwendungsdatenPfad.Replace("\", "/"))
        For Each Datei In Directory.GetFiles(AnwendungsdatenPfad, "*.lizenz")
            File.Delete(Datei)
        Next
    End Sub

    Friend Shared Function SpeichereVerfahren(Dokument As CuFASDokument) As String
        ' A GUID name in the temp folder keeps the files of different tests apart; the .cufx
        ' extension marks the current XML format.
        Dim Pfad As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".cufx")
        ' UTF8Encoding(False) writes no byte order mark, so the file starts directly with the XML
        ' declaration.
        Using Schreiber As New StreamWriter(Pfad, False, New Text.UTF8Encoding(False))
            ' Call is needed because a VB statement cannot begin with New.
            Call New XmlSerializer(GetType(CuFASDokument)).Serialize(Schreiber, Dokument)
        End Using
        Return Pfad
    End Function

    Friend Shared Function Verschluessele(Pfad As String, Passwort As String) As String
        ' The encrypted result replaces the file at the same path, which is why that path is
        ' returned.
        VerschluesseleDatei(File.ReadAllBytes(Pfad), Pfad, Passwort)
        Return Pfad
    End Function

    <Fact>
    Public Sub StartOhneLizenzZeigtAssistentenDannHauptfenster()
        EntferneLizenzen()
        ' A licence file holding only a district line, without a valid check, must not license the
        ' program.
        File.WriteAllText(Path.Combine(AnwendungsdatenPfad.Replace("\", "/"), "cufas2-Lizenz-selbstgemacht.lizenz"), "Bezirk=Musterstadt")
        ' Dialoge closes each modal window as it appears and records its name in Geschlossen.
        Using Schliesser As New Dialoge
            Dim Start As CuFAS2.Splash = Fenster.Splash
            Start.Show()
            ' Warte keeps checking the condition and returns whether it became true in time.
            Assert.True(Dialoge.Warte(Function() Fenster.Hauptfenster.Visible))
            ' Eine Lizenzdatei ohne gültige Prüfung lizenziert nicht: der Start-Assistent erscheint.
            Assert.Contains("Einstellungen", Schliesser.Geschlossen)
            ' With no valid licence the district stays N/A, both in the active licence and in the
            ' new procedure.
            Assert.Equal("N/A", AktiveLizenz.Bezirk)
            Assert.Equal("N/A", CuFASVerfahren.Amtsdaten.Bezirk)
            Assert.NotEmpty(Textbausteine.Baustein)
            ' The splash screen is hidden once the main window shows and is disposed only when the
            ' main window closes.
            Assert.False(Start.Visible)
            Fenster.Hauptfenster.Close()
            Assert.True(Start.IsDisposed)
        End Using
        EntferneLizenzen()
    End Sub

    <Fact>
    Public Sub CufxOeffnenZeigtDatenUndMerktDatei()
        NeuesVerfahren()
        CuFASVerfahren.Verfahren.Geschaeftsnummer = "7/2026"
        ' The saved district matches the active licence, so the opened file is not locked.
        CuFASVerfahren.Amtsdaten.Bezirk = AktiveLizenz.Bezirk
        Dim Pfad As String = SpeichereVerfahren(CuFASVerfahren)
        NeuesVerfahren()

        ' A successful read loads the document, fills the main window, remembers the path and adds
        ' it to the recent-file list in the registry.
        Assert.True(XMLDateiLesen(False, Pfad))
        Assert.Equal("7/2026", CuFASVerfahren.Verfahren.Geschaeftsnummer)
        Assert.Equal("7/2026", Fenster.Hauptfenster.HauptSeite1.txtGeschaeftsnummer.Text)
        Assert.Equal(Pfad, gstrOffeneDatei)
        Assert.False(gblnSperren)
        Assert.Equal(Pfad, My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "LetzteDatei1", ""))
        ' The menu entry at position 6 is the first recent file, with an &1 accelerator and the
        ' path shortened to 45 characters.
        Assert.Equal("&1 " & KuerzePfad(Pfad, 45), Fenster.Hauptfenster.MenuDatei.DropDownItems(6).Text)
        File.Delete(Pfad)
    End Sub

    <Fact>
    Public Sub FremderBezirkSperrtVerfahren()
        NeuesVerfahren()
        ' A district that differs from the licence must lock the procedure after loading.
        CuFASVerfahren.Amtsdaten.Bezirk = "Anderswo"
        Dim Pfad As String = SpeichereVerfahren(CuFASVerfahren)
        Assert.True(XMLDateiLesen(False, Pfad))
        Assert.True(gblnSperren)
        Using Schliesser As New Dialoge
            ' Saving a locked procedure fails with an info window and leaves Version at 0, so
            ' nothing was written.
            Assert.False(XMLDateiSchreiben(False))
            Assert.Equal({"Infofenster"}, Schliesser.Geschlossen)
        End Using
        Assert.Equal(0, CuFASVerfahren.Version)
        File.Delete(Pfad)
    End Sub

    <Fact>
    Public Sub BeschaedigteDateiWirdGemeldetUndVerfahrenBleibt()
        NeuesVerfahren()
        CuFASVerfahren.Verfahren.Geschaeftsnummer = "offen"
        Dim Pfad As String = Path.GetTempFileName()
        ' The XML is well formed, but its unknown element makes reading fail; the procedure loaded
        ' before must stay unchanged.
        File.WriteAllText(Pfad, "<?xml version=""1.0"" encoding=""utf-8""?>" & vbCrLf & "<CuFASDokument><Fremd /></CuFASDokument>")
        Using Schliesser As New Dialoge
            Assert.False(XMLDateiLesen(False, Pfad))
            Assert.Equal({"Infofenster"}, Schliesser.Geschlossen)
        End Using
        Assert.Equal("offen", CuFASVerfahren.Verfahren.Geschaeftsnummer)
        File.Delete(Pfad)
    End Sub

    <Fact>
    Public Sub SpeichernUndWiederOeffnenZaehltVersion()
        NeuesVerfahren()
        CuFASVerfahren.Verfahren.Geschaeftsnummer = "8/2026"
        gstrOffeneDatei = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".cufx")
        Dim Pfad As String = gstrOffeneDatei
        ' Each successful save raises Version by one, so two saves give 2 after reopening.
        Assert.True(XMLDateiSchreiben(False))
        Assert.Equal(Pfad, My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "LetzteDatei1", ""))
        ' The XML declaration is exactly 38 ASCII characters, so a byte order mark or other
        ' leading bytes would break the match.
        Assert.Equal("<?xml version=""1.0"" encoding=""utf-8""?>", Text.Encoding.ASCII.GetString(File.ReadAllBytes(Pfad), 0, 38))
        Assert.True(XMLDateiSchreiben(False))
        NeuesVerfahren()
        Assert.True(XMLDateiLesen(False, Pfad))
        Assert.Equal("8/2026", CuFASVerfahren.Verfahren.Geschaeftsnummer)
        Assert.Equal(2, CuFASVerfahren.Version)
        File.Delete(Pfad)
    End Sub

    <Fact>
    Public Sub GeschuetzteDateiBrauchtPasswortUndBleibtGeschuetzt()
        NeuesVerfahren()
        CuFASVerfahren.Verfahren.Geschaeftsnummer = "9/2026"
        Dim Pfad As String = Verschluessele(SpeichereVerfahren(CuFASVerfahren), "geheim7")
        NeuesVerfahren()
        ' Inputs are used in order: a wrong password, an empty one, the right one, and one more
        ' for the later reopening.
        Dim Eingaben As New Queue(Of String)({"falsch", "", "geheim7", "geheim7"})
        Using Schliesser As New Dialoge(Sub(Fenster)
                                            If TypeOf Fenster Is CuFAS2.Entschluesseln Then CType(Fenster, CuFAS2.Entschluesseln).txtPasswort.Text = Eingaben.Dequeue()
                                        End Sub)
            ' The wrong password fails with an info window and leaves the fresh procedure, whose
            ' number is still Nothing.
            Assert.False(XMLDateiLesen(False, Pfad))
            Assert.Null(CuFASVerfahren.Verfahren.Geschaeftsnummer)
            ' Nach leerer Eingabe fragt das Programm, ob erneut eingegeben werden soll (»Ja«).
            Assert.True(XMLDateiLesen(False, Pfad))
            ' The first two windows belong to the failed read; the next three are the empty input,
            ' the question to retry and the right password.
            Assert.Equal({"Entschluesseln", "Infofenster", "Entschluesseln", "Infofenster", "Entschluesseln"}, Schliesser.Geschlossen)
        End Using
        Assert.Equal("9/2026", CuFASVerfahren.Verfahren.Geschaeftsnummer)
        Assert.Equal(Pfad, gstrOffeneDatei)

        ' Gespeichert wird mit demselben Passwort geschützt.
        CuFASVerfahren.Verfahren.Geschaeftsnummer = "10/2026"
        Assert.True(XMLDateiSchreiben(False))
        ' The first line of the saved file is the protection marker, so the password from opening
        ' is kept for saving.
        Assert.Equal(KennungGeschuetzt, File.ReadAllLines(Pfad)(0))
        NeuesVerfahren()
        ' This handler casts every window to Entschluesseln, so the reopening must show nothing
        ' but the password prompt.
        Using Schliesser As New Dialoge(Sub(Fenster) CType(Fenster, CuFAS2.Entschluesseln).txtPasswort.Text = Eingaben.Dequeue())
            Assert.True(XMLDateiLesen(False, Pfad))
        End Using
        Assert.Equal("10/2026", CuFASVerfahren.Verfahren.Geschaeftsnummer)
        File.Delete(Pfad)
    End Sub

    <Fact>
    Public Sub AlteCufDateiWirdMitUmlautenUndEinfacherGebuehrKonvertiert()
        Dim Zeilen(299) As String
        For i = 0 To 299 : Zeilen(i) = "0" : Next
        Zeilen(0) = "CuFAS-NRW-Datei"
        ' The two-digit year 98 must become 1998 on import, as the check of the application date
        ' shows.
        Zeilen(239) = "03.04.98"
        Zeilen(243) = "17.04.98"
        Zeilen(244) = "18:00"
        For Each i In {195, 207, 220, 232} : Zeilen(i) = "unbekannt" : Next
        Zeilen(240) = "Lärm"
        Zeilen(193) = "Bäcker"
        Zeilen(258) = "Vergleich"
        Zeilen(27) = "35,00"
        Dim Pfad As String = Path.GetTempFileName()
        ' Die Dateien der Version 1.x schrieb Windows in seiner Codepage 1252.
        File.WriteAllLines(Pfad, Zeilen, Text.Encoding.GetEncoding(1252))
        NeuesVerfahren()
        Using Schliesser As New Dialoge
            Assert.True(XMLDateiLesen(False, Pfad))
            ' Der Hinweis auf die Konvertierung erscheint.
            Assert.Equal({"Infofenster"}, Schliesser.Geschlossen)
        End Using
        Assert.Equal(New Date(1998, 4, 3), CuFASVerfahren.Verfahren.Antrag.Datum)
        ' A converted file leaves no open file path, so the procedure is not tied to the old .cuf
        ' file.
        Assert.Equal("", gstrOffeneDatei)
        Assert.Equal("Bäcker", CuFASVerfahren.Verfahren.Antragspartei(0).Name)
        ' Die Gebühr mit Vergleich erscheint einmal auf der Seite »Finanzen«.
        With Fenster.Hauptfenster.HauptSeite7
            ' The fee of 35,00 appears once as the fee, the second fee stays 0,00 and the total is
            ' 35,00, so it is not counted twice.
            Assert.Equal({"35,00", "0,00", "35,00"}, {.txtKostenGebuehr.Text, .txtKostenGebuehr2.Text, .txtKostenGesamt.Text})
        End With
        File.Delete(Pfad)
    End Sub

    <Fact>
    Public Sub NotizenWerdenImEditorBearbeitet()
        NeuesVerfahren()
        CuFASVerfahren.Verfahren.Notizen = "alt"
        Dim Gezeigt As String = Nothing
        ' The handler records the text the editor shows and then replaces it, so the test sees
        ' both directions of the exchange.
        Using Schliesser As New Dialoge(Sub(Editor)
                                            Gezeigt = CType(Editor, CuFAS2.Editor).txtEditor.Text
                                            CType(Editor, CuFAS2.Editor).txtEditor.Text = "neu"
                                        End Sub)
            Fenster.Hauptfenster.MenuExtrasNotizen.PerformClick()
            Assert.Equal({"Editor"}, Schliesser.Geschlossen)
        End Using
        Assert.Equal("alt", Gezeigt)
        Assert.Equal("neu", CuFASVerfahren.Verfahren.Notizen)
    End Sub

    <Fact>
    Public Sub MehrereLizenzenFuehrenZurAuswahl()
        EntferneLizenzen()
        For Each Name In {"cufas2-Lizenz-a.lizenz", "cufas2-Lizenz-b.lizenz"}
            File.WriteAllText(Path.Combine(AnwendungsdatenPfad.Replace("\", "/"), Name), "")
        Next
        ' The registry value makes the program ask which licence to use when more than one file
        ' exists.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Lizenzauswahl", "1")
        Using Schliesser As New Dialoge
            Programmstart()
            ' Since both licence files are empty, neither licenses the program, and the settings
            ' assistant follows the choice.
            Assert.Equal({"Lizenzauswahl", "Einstellungen"}, Schliesser.Geschlossen)
        End Using
        ' The licence that was chosen, the first of the two files, is remembered under
        ' LetzteLizenz.
        Assert.Equal("cufas2-Lizenz-a.lizenz", My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "LetzteLizenz", ""))
        Assert.Equal("N/A", AktiveLizenz.Bezirk)
        EntferneLizenzen()
    End Sub

End Class
