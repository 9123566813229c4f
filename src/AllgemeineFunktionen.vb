Imports System.IO
Imports System.Xml.XPath
Imports System.Xml.Serialization
Imports Microsoft.Win32
Imports NetSpell.SpellChecker

Partial Module AllgemeineFunktionen
    'Allgemeine und ggf. Programmweite Funktionen des Cufas2

#Region " Globale Variablen "
    'Aktuelle Dokumentinhalte und -zustände
    Public CuFASVerfahren As CuFASDokument                          'Enthält das aktuelle CuFAS-Dokument / Verfahren als zentrale Datenstruktur
    Public Textbausteine As New CuFASTextbausteine                  'Enthält alle Textbausteinen
    Public gstrOffeneDatei As String                                'Enthält die offene Datei (ggf. nur den Dateinamen aus dem Einstellungsverzeichnis)
    Public gblnAbweichung As Boolean                                'Wurde das Dokument verändert?
    Public gblnSperren As Boolean                                   'Verfahren ist gesperrt und kann nicht mehr geändert werden
    Public gstrSchluessel As String                                 'gstrSchluessel ist der inhaltlicher Schlüssel für die Versionierung
    Public AktiveLizenz As New Lizenz
    Public AktuellerDrucker As String                               'Speichert den aktuell verwendeten Drucker

    'Zwischenablage und temporäre Puffer
    Public ZwischenablagePerson As New CuFASDokumentVerfahrenPerson 'für Parteien; übernimmt bisher nur TYP und Adresse
    Public TempBemerkungen As String                                'Für Textbausteine in Bemerkungen
    Public TempVermerk1 As String                                   'Für Textbausteine in Vermerk 1
    Public TempVermerk2 As String                                   'Für Textbausteine in Vermerk 2
    Public TempAdresseTermin As New TerminAdresse                   'Für die neue kalendarische Ladung

    'Standardwerte in neuer V2
    Public WithEvents DeutschTest As New Rechtschreib               'Zentrale Instanz für die Rechtschreibprüfung
    ''' <summary>
    ''' Fee and layout defaults are kept as text with a German decimal comma; parsing them with an
    ''' invariant culture reads "20,00" as 2000.
    ''' </summary>
    Public StandardOhneVergleich As String = "20,00"                'Haupt- und zwei weitere Streitwerte
    Public StandardMitVergleich As String = "30,00"
    Public StandardSeiten As String = "50"
    Public StandardProFormular1 As String = "0,50"
    Public StandardProFormular2 As String = "0,15"
    Public StandardProPZU As String = "3,45"                        'Paragraph100-Zettel
    Public StandardVorschuss As String = "80,00"
    Public StandardXWertNummer As String = "20,00"
    Public StandardYWertNummer As String = "13,00"
    Public StandardBreiteNummer As String = "85,00"
    Public StandardHoeheNummer As String = "7,00"
    Public StandardXWertAdresse As String = "20,00"
    Public StandardYWertAdresse As String = "24,00"
    Public StandardBreiteAdresse As String = "85,00"
    Public StandardHoeheAdresse As String = "35,00"
    Public StandardXWertAbsender As String = "20,00"
    Public StandardYWertAbsender As String = "236,00"
    Public StandardBreiteAbsender As String = "90,00"
    Public StandardHoeheAbsender As String = "45,00"

    'Programmpfade als globale Variablen für mehrsprachige Zugriffe
    Public HilfeStartPfad As String = My.Application.Info.DirectoryPath & "\hilfe"
    ''' <summary>
    ''' Evaluated once when the module is first used.
    ''' </summary>
    Public AnwendungsdatenPfad As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\CuFAS2"
#End Region

    Public Sub Programmstart()
        'Kontrollfunktion
        'Old Registry prüfen und übernehmen
        If My.Computer.Registry.CurrentUser.OpenSubKey("Software\CuFAS2") Is Nothing Then
            ' Legacy settings are migrated only once: when the new key is still missing and the
            ' old VB settings store has a DatenStatus entry.
            If GetSetting("Cufas", "general", "DatenStatus") <> "" Then UebertrageAlteReg()
        End If
        ' Standardwerte prüfen und setzen
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonName", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonName", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonStrasse", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonStrasse", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonPLZ", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonPLZ", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonOrt", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonOrt", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommuneName", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommuneName", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommuneStrasse", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommuneStrasse", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommunePLZ", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommunePLZ", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommuneOrt", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommuneOrt", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtName", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtName", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtStrasse", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtStrasse", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtPLZ", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtPLZ", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtOrt", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtOrt", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortStrasse", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortStrasse", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortPLZ", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortPLZ", "")
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortOrt", Nothing) = "" Then My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortOrt", "")
        'Arbeitsverzeichnis anlegen
        If Not Directory.Exists(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\CuFAS2") Then
            ' This is the same folder as AnwendungsdatenPfad; it must exist before the licence
            ' list below is read from it.
            My.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\CuFAS2")
        End If
        ' Lizenzmanagement
        Dim liste As List(Of String) = ErstelleLizenzListe(True)
        Dim waehleLizenz As Boolean = False
        If liste.Count = 1 Then 'Nur eine Lizenz  --->  die Lizenz wird automatisch ermittelt
            AktiveLizenz = ErmittleLizenzInhalt(AnwendungsdatenPfad & "\" & liste(0))
        ElseIf liste.Count > 1 Then 'Mehr als eine Lizenz ---> automatische Ermittlung nötig?
            ' A missing Lizenzauswahl value defaults to "1", so with several licences the
            ' selection dialog is shown unless it was switched off.
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Lizenzauswahl", "1") = "1" Then
                waehleLizenz = True
            Else
                Try
                    ' An empty LetzteLizenz points at the folder itself, so FileExists fails and
                    ' the dialog is shown.
                    If My.Computer.FileSystem.FileExists(AnwendungsdatenPfad & "\" & My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "LetzteLizenz", "")) = True Then
                        AktiveLizenz = ErmittleLizenzInhalt(AnwendungsdatenPfad & "\" & My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "LetzteLizenz", ""))
                        ' A licence that reads without a district counts as unusable.
                        If AktiveLizenz.Bezirk = "" Then waehleLizenz = True
                    Else
                        waehleLizenz = True
                    End If
                Catch ex As Exception
                    ' Any failure while reading the last licence falls back to asking the user.
                    waehleLizenz = True
                End Try
            End If
        Else
            ' No licence file: a placeholder with district "N/A" is used and the remembered
            ' licence is cleared.
            AktiveLizenz = New Lizenz
            AktiveLizenz.Bezirk = "N/A"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "LetzteLizenz", "")
        End If
        If waehleLizenz = True Then Lizenzauswahl.ShowDialog()
        ' Neues, leeres Verfahren etablieren
        NeuesVerfahren()
        ' Only the first settings page is shown; the cancel button becomes the single "OK" button.
        If AktiveLizenz.Bezirk = "N/A" Then
            'Es ist kein amtlicher Betrieb, daher Start-Assistent aufrufen
            With Einstellungen
                .tabEinstellungen.TabPages.Remove(.tabEinstellungenSeite2)
                .tabEinstellungen.TabPages.Remove(.tabEinstellungenSeite3)
                .tabEinstellungen.TabPages.Remove(.tabEinstellungenSeite4)
                .tabEinstellungen.TabPages.Remove(.tabEinstellungenSeite5)
                .buttonAbbrechen.Text = "OK"
                .buttonAbbrechen.Location = New System.Drawing.Point(668, 14)
                .AcceptButton = .buttonAbbrechen
                .buttonOK.Visible = False
                .ShowDialog()
            End With
        End If
        'Textbausteine einlesen
        XMLTextbausteineLesen()
        'Individuellen Hilfepfad ermitteln
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "HilfeStartPfad", Nothing) <> "" Then HilfeStartPfad = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "HilfeStartPfad", Nothing)
    End Sub

#Region " Allgemeine Prozeduren im Umgang mit Dateien (Alle Programmversionen) "

    ''' <summary>
    ''' Resets all per-case globals and builds a fresh document with default parties, hearing and
    ''' invoice.
    ''' </summary>
    Public Sub NeuesVerfahren()
        'Aufräumen
        gblnSperren = False
        gblnAbweichung = False
        gstrOffeneDatei = ""
        gstrSchluessel = ""
        TempBemerkungen = ""
        TempVermerk1 = ""
        TempVermerk2 = ""
        ' Fields are cleared one by one, so no hearing address from the previous case carries
        ' over.
        TempAdresseTermin.Adresszusatz = ""
        TempAdresseTermin.Name = ""
        TempAdresseTermin.Ort = ""
        TempAdresseTermin.PLZ = ""
        TempAdresseTermin.Strasse = ""

        'Neues Dokument
        CuFASVerfahren = New CuFASDokument

        CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht
        ' Only major and minor version are recorded; build and revision are dropped.
        CuFASVerfahren.Erstellt = "CuFAS " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & " / " & Format(Date.Now, "dd.MM.yyyy HH:mm:ss")
        AmtsdatenInVerfahren()
        GebuehrenInVerfahren()
        ' Set after AmtsdatenInVerfahren, so the district always comes from the active licence.
        CuFASVerfahren.Amtsdaten.Bezirk = AktiveLizenz.Bezirk
        CuFASVerfahren.Verfahren.Antrag.Datum = Date.Now
        CuFASVerfahren.Verfahren.Protokoll.istErschienenAntrag = False
        CuFASVerfahren.Verfahren.Protokoll.istErschienenGegner = False
        'Automation
        CuFASVerfahren.Verfahren.Protokoll.Vermerk1.AutoText = True
        CuFASVerfahren.Verfahren.Protokoll.Vermerk2.AutoText = True

        'Standardpersonen
        CuFASVerfahren.Verfahren.Antragspartei.Add(New CuFASDokumentVerfahrenPerson)
        ' Item(0) relies on the list of a new document being empty before the Add above.
        With CuFASVerfahren.Verfahren.Antragspartei.Item(0)
            .IDPerson = "p1" 'Standard Antragsteller
            .Typ = PersonTyp.Hauptperson
        End With

        CuFASVerfahren.Verfahren.Gegenpartei.Add(New CuFASDokumentVerfahrenPerson)
        With CuFASVerfahren.Verfahren.Gegenpartei.Item(0)
            .IDPerson = "p2" 'Standard Antragsgegner
            .Typ = PersonTyp.Hauptperson
        End With

        'Standardtermin
        CuFASVerfahren.Verfahren.Termine.Add(New CuFASDokumentVerfahrenTermine)
        With CuFASVerfahren.Verfahren.Termine.Item(0)
            .IDTermin = "t0" 'Standard ID = t0
            ' Date part is today, time fixed at 15:00:00; a case created at 17:00 gets a hearing
            ' time already past.
            .DatumUhrzeit = New DateTime(Now.Year, Now.Month, Now.Day, 15, 0, 0) 'Verhandelt wird am selben Tag um 15 Uhr
            .WiederaufnahmeZweiterTermin = False
            .HinweisOnline = "Über die technischen Details zur Teilnahme an der Online-Videokonferenz informiere ich in einer gesonderten Mitteilung."
            ' The postponed hearing uses its own ID, derived from the main hearing's "t0".
            .VerschobenerTermin.IDTermin = "t0b"
            .VerschobenerTermin.HinweisOnline = "Über die technischen Details zur Teilnahme an der Online-Videokonferenz informiere ich in einer gesonderten Mitteilung."
        End With

        'Standardrechnung (eine)
        CuFASVerfahren.Verfahren.Finanzen.Rechnung.Add(New CuFASDokumentVerfahrenFinanzenRechnung)
        With CuFASVerfahren.Verfahren.Finanzen.Rechnung.Item(0)
            .IDRechnung = "r0" 'Standard ID = r0
            ' "p0" matches neither default party ("p1", "p2"), so no debtor is selected yet.
            .SchuldnerID = "p0" 'leeres Feld
        End With
    End Sub




#End Region

End Module
