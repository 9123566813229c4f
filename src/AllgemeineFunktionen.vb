' Holds the program-wide state of the open procedure and the routines that start the program,
' create, open, check and save procedure files, choose a license, load text modules and look up
' persons. Programmstart runs once at startup. It migrates or seeds registry values, creates the
' application data folder and sets AktiveLizenz. It then calls NeuesVerfahren, may show the
' settings form, and finally loads text modules. NeuesVerfahren resets CuFASVerfahren,
' gstrOffeneDatei, gstrSchluessel, gblnAbweichung and gblnSperren, and XMLDateiLesen sets them
' together. XMLDateiSchreiben reads gblnSperren and gstrSchluessel to decide whether and how to
' write. Person lookups go through the shared Praedikate.FindString, which must be set before a
' search predicate runs.
Imports System.IO
Imports System.Xml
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
    ''' <summary>
    ''' XMLDateiLesen and XMLDateiSchreiben set this to the full path after a successful open or
    ''' save, and NeuesVerfahren clears it. XMLDateiSchreiben then writes to it without asking
    ''' unless a dialog is requested.
    ''' </summary>
    Public gstrOffeneDatei As String                                'Enthält die offene Datei (ggf. nur den Dateinamen aus dem Einstellungsverzeichnis)
    ''' <summary>
    ''' XMLDateiLesen sets this from WeichtAb, so it is True when the loaded file's Amtsdaten or
    ''' fees differ from the current settings. NeuesVerfahren resets it to False.
    ''' </summary>
    Public gblnAbweichung As Boolean                                'Wurde das Dokument verändert?
    ''' <summary>
    ''' XMLDateiLesen sets this when the file's Bezirk differs from AktiveLizenz.Bezirk. While it is
    ''' True, XMLDateiSchreiben refuses to save.
    ''' </summary>
    Public gblnSperren As Boolean                                   'Verfahren ist gesperrt und kann nicht mehr geändert werden
    ''' <summary>
    ''' XMLDateiLesen stores the password of a protected file here. When it is non-empty,
    ''' XMLDateiSchreiben writes the file encrypted with it.
    ''' </summary>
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
    ''' These defaults are strings with a decimal comma, not numbers, so any arithmetic on them
    ''' depends on a culture that reads the comma as the decimal separator.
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
    ''' License files and bausteine.xml are looked up here. Programmstart creates this folder when
    ''' it is missing by building the same path again.
    ''' </summary>
    Public AnwendungsdatenPfad As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\CuFAS2"
#End Region

#Region " Rückgabetypen und Aufzählungen "
    Public Enum AnredeFormulierung
        Normal
        Satzanfang
        Empfaenger
        von
        vonOhneVon
        Keine
        GarKeine
    End Enum

    Public Enum Partei
        Antragspartei
        Gegenpartei
    End Enum

    Public Enum IDBereich
        Personen
        RechnungenOG
        Termine
        Zahlungen
        Drucke
    End Enum

    Public Enum DatumsElemente
        Wochentag
        Monat
    End Enum

    ''' <summary>
    ''' Die Partei, in deren Liste eine Person steht: als Liste, als Typ und als Text.
    ''' </summary>
    Public Class ParteiRueckgabe
        Public AlsListe As List(Of CuFASDokumentVerfahrenPerson)
        Public AlsTyp As Partei
        Public AlsText As String
    End Class

    Public Structure FehlerRueckgabe
        Public Fehlertext1 As String
        Public Fehlertext2 As String
    End Structure

    ''' <summary>
    ''' Knopf ist der gedrückte Knopf des Infofensters (ab 1), Optionsfeld der Zustand des
    ''' Optionsfeldes beim Schließen.
    ''' </summary>
    Public Structure InfoRueckgabe
        Public Knopf As Integer
        Public Optionsfeld As Boolean
    End Structure

    ''' <summary>
    ''' Eine Verfahrensdatei im Jahresbericht mit ihren Zählern.
    ''' </summary>
    Public Class BerichtElement
        Public Pfad As String
        Public Lizenz As String
        Public Zivil As Integer
        Public ZivilBeideErschienen As Integer
        Public ZivilEineErschienen As Integer
        Public ZivilVergleich As Integer
        Public ZivilNichtDurchgefuehrt As Integer
        Public Straf As Integer
        Public StrafBeideErschienen As Integer
        Public StrafVergleich As Integer
        Public StrafOrdnungsgeld As Integer
        Public Gebuehren As Decimal
    End Class
#End Region

    ''' <summary>
    ''' Startup order matters. Registry values and the data folder must exist before the license
    ''' lookup, and a license must be chosen before NeuesVerfahren copies its Bezirk into the new
    ''' document. The settings form is shown only after that document exists, and text modules are
    ''' loaded last.
    ''' </summary>
    Public Sub Programmstart()
        'Kontrollfunktion
        'Old Registry prüfen und übernehmen
        Dim Schluessel = My.Computer.Registry.CurrentUser.OpenSubKey("Software\CuFAS2")
        ' Legacy settings are migrated only when the program's own key is missing and the old
        ' settings store has a non-empty DatenStatus. An existing key is only opened to test for
        ' it and then closed.
        If Schluessel Is Nothing Then
            If GetSetting("Cufas", "general", "DatenStatus") <> "" Then UebertrageAlteReg()
        Else
            Schluessel.Close()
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
            My.Computer.FileSystem.CreateDirectory(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\CuFAS2")
        End If
        ' Lizenzmanagement
        Dim liste As List(Of String) = ErstelleLizenzListe(True)
        Dim waehleLizenz As Boolean = False
        ' Three cases follow. With one file, its content is used directly. With several files, the
        ' Lizenzauswahl setting decides whether the dialog is shown, and its default is "1", so
        ' the dialog shows when the value is missing. With no file, a placeholder with Bezirk
        ' "N/A" is used and LetzteLizenz is cleared.
        If liste.Count = 1 Then 'Nur eine Lizenz  --->  die Lizenz wird automatisch ermittelt
            AktiveLizenz = ErmittleLizenzInhalt(AnwendungsdatenPfad & "\" & liste(0))
        ElseIf liste.Count > 1 Then 'Mehr als eine Lizenz ---> automatische Ermittlung nötig?
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Lizenzauswahl", "1") = "1" Then
                waehleLizenz = True
            Else
                Try
                    ' The last used license is reloaded only if its file still exists. A missing
                    ' file, an empty Bezirk or any exception while reading falls back to the
                    ' selection dialog.
                    If My.Computer.FileSystem.FileExists(AnwendungsdatenPfad & "\" & My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "LetzteLizenz", "")) = True Then
                        AktiveLizenz = ErmittleLizenzInhalt(AnwendungsdatenPfad & "\" & My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "LetzteLizenz", ""))
                        If AktiveLizenz.Bezirk = "" Then waehleLizenz = True
                    Else
                        waehleLizenz = True
                    End If
                Catch ex As Exception
                    waehleLizenz = True
                End Try
            End If
        Else
            AktiveLizenz = New Lizenz
            AktiveLizenz.Bezirk = "N/A"
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "LetzteLizenz", "")
        End If
        If waehleLizenz = True Then Lizenzauswahl.ShowDialog()
        ' Neues, leeres Verfahren etablieren
        NeuesVerfahren()
        ' Without an official license, the settings form is shown as a start assistant. Four tab
        ' pages are removed, the cancel button is relabelled "OK", moved and made the accept
        ' button, and the real OK button is hidden.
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
    ''' Resets every global that describes the open procedure, then builds a fresh document with
    ''' default content. The Bezirk is set after AmtsdatenInVerfahren, so the license value wins
    ''' over whatever that call puts there.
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
        TempAdresseTermin.Adresszusatz = ""
        TempAdresseTermin.Name = ""
        TempAdresseTermin.Ort = ""
        TempAdresseTermin.PLZ = ""
        TempAdresseTermin.Strasse = ""

        'Neues Dokument
        CuFASVerfahren = New CuFASDokument

        CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht
        ' The creation stamp combines the program's major and minor version with the local time.
        ' For example, version 2.3 gives "CuFAS 2.3 / " followed by the date and time.
        CuFASVerfahren.Erstellt = "CuFAS " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & " / " & Format(Date.Now, "dd.MM.yyyy HH:mm:ss")
        AmtsdatenInVerfahren()
        GebuehrenInVerfahren()
        CuFASVerfahren.Amtsdaten.Bezirk = AktiveLizenz.Bezirk
        CuFASVerfahren.Verfahren.Antrag.Datum = Date.Now
        CuFASVerfahren.Verfahren.Protokoll.istErschienenAntrag = False
        CuFASVerfahren.Verfahren.Protokoll.istErschienenGegner = False
        'Automation
        CuFASVerfahren.Verfahren.Protokoll.Vermerk1.AutoText = True
        CuFASVerfahren.Verfahren.Protokoll.Vermerk2.AutoText = True

        'Standardpersonen
        CuFASVerfahren.Verfahren.Antragspartei.Add(New CuFASDokumentVerfahrenPerson)
        ' The default persons get the IDs "p1" and "p2", each as the main person of its party. The
        ' lookups further down find persons through these IDs.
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
            ' The date part comes from the current day, and the time is fixed at 15:00:00.
            .DatumUhrzeit = New DateTime(Now.Year, Now.Month, Now.Day, 15, 0, 0) 'Verhandelt wird am selben Tag um 15 Uhr
            .WiederaufnahmeZweiterTermin = False
            .HinweisOnline = "Über die technischen Details zur Teilnahme an der Online-Videokonferenz informiere ich in einer gesonderten Mitteilung."
            .VerschobenerTermin.IDTermin = "t0b"
            .VerschobenerTermin.HinweisOnline = "Über die technischen Details zur Teilnahme an der Online-Videokonferenz informiere ich in einer gesonderten Mitteilung."
        End With

        'Standardrechnung (eine)
        CuFASVerfahren.Verfahren.Finanzen.Rechnung.Add(New CuFASDokumentVerfahrenFinanzenRechnung)
        With CuFASVerfahren.Verfahren.Finanzen.Rechnung.Item(0)
            .IDRechnung = "r0" 'Standard ID = r0
            ' "p0" matches neither default person ID, so the debtor starts out unassigned.
            .SchuldnerID = "p0" 'leeres Feld
        End With
    End Sub




    ''' <summary>
    ''' Öffnet eine Verfahrensdatei (.cufx, geschützte .cufx oder alte .cuf). Mit Dialog = True wird
    ''' die Datei zuerst erfragt. Bei einem Fehler bleibt das offene Verfahren erhalten.
    ''' </summary>
    Public Function XMLDateiLesen(ByVal Dialog As Boolean, Optional ByVal Datei As String = "") As Boolean
        ' The file type is decided by the first line. Either header prefix sends the file to the
        ' old-format converter. An empty first line or the XML declaration marks an unprotected
        ' file, and anything else is treated as encrypted.
        Dim ErsteZeile As String = ""
        Dim Klartext As String = ""                                     'Die lesbare Fassung: die Datei selbst oder ihre entschlüsselte Kopie
        Dim Geschuetzt As Boolean = False
        Dim Passwort As String = ""
        If Dialog Then
            Using Auswahl As New OpenFileDialog
                Auswahl.Title = "Verfahrensdatei öffnen"
                Auswahl.Filter = "CuFAS-Verfahrensdateien (*.cufx)|*.cufx|Alte CuFAS-Verfahrensdateien (*.cuf)|*.cuf"
                Auswahl.InitialDirectory = CufasArbeitsordner()
                ' Cancelling the dialog returns False before any global is touched.
                If Auswahl.ShowDialog() <> DialogResult.OK Then Return False
                Datei = Auswahl.FileName
            End Using
        End If
        Try
            Using Leser As New StreamReader(Datei)
                ErsteZeile = Leser.ReadLine()
            End Using
            ' An empty file makes ErsteZeile Nothing, so StartsWith throws and the Catch branch
            ' reports the file as unreadable.
            If ErsteZeile.StartsWith("CuFAS-NRW-Datei") Or ErsteZeile.StartsWith("CuFAS-Datei/1.1") Then
                ' Die Konvertierung meldet ihre Fehler selbst.
                If Not LadeAlteCUFDatei(Datei) Then Return False
            Else
                Klartext = Datei
                If ErsteZeile <> "" And ErsteZeile <> "<?xml version=""1.0"" encoding=""utf-8""?>" Then
                    ' Geschützte Datei: Passwort erfragen, bei leerer Eingabe auf Wunsch erneut
                    Do While Passwort = ""
                        Using Abfrage As New Entschluesseln
                            Abfrage.lblPasswort.Text = "Bitte geben Sie das entsprechende Passwort ein, um die verschlüsselte Verfahrensdatei »" & Path.GetFileName(Datei) & "« zu öffnen."
                            Abfrage.ShowDialog()
                            Passwort = Abfrage.txtPasswort.Text
                        End Using
                        If Passwort = "" Then
                            With Infofenster
                                .WindowType = Infofenster.Fenstertyp.Fehler
                                .AddInfoItem("Kein Passwort eingegeben", "Um eine verschlüsselte " & _
                                             "Verfahrensdatei öffnen zu können, ist die Eingabe " & _
                                             "des entsprechenden Passwortes erforderlich." & _
                                             vbNewLine & vbNewLine & "Möchten Sie die Eingabe wiederholen?", "", "")
                                .checkInfoOption.Visible = False
                                .ConfigureButtons("Ja", "Nein", "")
                                .ShowDialog()
                                If .UserReturns.Knopf <> 1 Then Return False
                            End With
                        End If
                    Loop
                    ' Geschuetzt is set only after the temporary path exists, so Finally deletes
                    ' exactly the decrypted copy. A failed decryption throws into Catch, whose
                    ' message then adds the wrong-password cause.
                    Klartext = My.Computer.FileSystem.GetTempFileName
                    Geschuetzt = True
                    If Not EntschluesseleDatei(Datei, Klartext, Passwort) Then Throw New InvalidDataException
                End If
                ' Schema check and deserialization both run before CuFASVerfahren changes, so a
                ' failure in either leaves the open procedure untouched.
                If ErweitertesValidieren(Klartext) = -1 Then Throw New InvalidDataException
                Dim NeuesDokument As CuFASDokument
                Using Leser As New StreamReader(Klartext)
                    NeuesDokument = CType(New XmlSerializer(GetType(CuFASDokument)).Deserialize(Leser), CuFASDokument)
                End Using
                ' Die Einstellungen warnen, wenn Amtsdaten oder Gebühren der Datei von ihnen abweichen.
                CuFASVerfahren = New CuFASDokument
                AmtsdatenInVerfahren()
                GebuehrenInVerfahren()
                ' Der Bezirk kommt aus der Lizenz, nicht aus den Einstellungen.
                CuFASVerfahren.Amtsdaten.Bezirk = NeuesDokument.Amtsdaten.Bezirk
                gblnAbweichung = WeichtAb(CuFASVerfahren, NeuesDokument)
                CuFASVerfahren = NeuesDokument
                gstrOffeneDatei = Datei
                gstrSchluessel = Passwort
                ' Eine Datei aus einem fremden Bezirk wird nur gelesen.
                gblnSperren = (CuFASVerfahren.Amtsdaten.Bezirk <> AktiveLizenz.Bezirk)
            End If
        Catch
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Fehler beim Öffnen der Verfahrensdatei", _
                                "Die CuFAS-Verfahrensdatei »" & Path.GetFileName(Datei) & "« konnte nicht gelesen werden. Dies kann mehrere Ursachen haben:" & _
                                vbNewLine & _
                                vbNewLine & _
                                "1. Die Datei befindet sich nicht (mehr) am angegebenen Ort." & vbNewLine & _
                                "2. Die Datei wurde manuell verändert." & vbNewLine & _
                                "3. Es handelt sich nicht um eine mit CuFAS NRW 2 erstellte CuFAS-Verfahrensdatei (.cufx)." & _
                                If(Geschuetzt, vbNewLine & "4. Die Datei ist verschlüsselt, und Sie haben ein falsches Passwort eingegeben.", ""), "", "")
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
            Return False
        Finally
            ' Finally also runs on each Return False inside Try, so the decrypted temporary copy
            ' never outlives this call.
            If Geschuetzt Then File.Delete(Klartext)
        End Try
        ' Both the old-format path and the XML path reach this point only on success, so only
        ' opened files enter the recent-files list.
        LetzteDateienListe(Datei)
        Hauptfenster.AktualisiereSeiten()
        Return True
    End Function

    ''' <summary>
    ''' True, wenn die Amtsdaten oder die Gebühren der beiden Verfahren voneinander abweichen.
    ''' </summary>
    Private Function WeichtAb(ByVal Einstellungen As CuFASDokument, ByVal Verfahren As CuFASDokument) As Boolean
        ' Each side's Amtsdaten is serialized inside an otherwise empty document and the XML texts
        ' are compared, so any difference in any Amtsdaten field counts. The six fee fields are
        ' then compared one by one. For example, equal Amtsdaten with ohneVergleich "20,00"
        ' against "25,00" gives True.
        Dim Texte As New List(Of String)
        For Each Dokument As CuFASDokument In New CuFASDokument() {Einstellungen, Verfahren}
            Dim Vergleich As New CuFASDokument
            Vergleich.Amtsdaten = Dokument.Amtsdaten
            Using Schreiber As New StringWriter
                Call New XmlSerializer(GetType(CuFASDokument)).Serialize(Schreiber, Vergleich)
                Texte.Add(Schreiber.ToString)
            End Using
        Next
        With Einstellungen.Verfahren.Finanzen
            ' Or does not short-circuit, so every comparison is evaluated. With Amtsdaten equal
            ' and all six fee fields equal, the result is False.
            Return Texte(0) <> Texte(1) Or .ohneVergleich <> Verfahren.Verfahren.Finanzen.ohneVergleich Or _
                .mitVergleich <> Verfahren.Verfahren.Finanzen.mitVergleich Or .proFormular1 <> Verfahren.Verfahren.Finanzen.proFormular1 Or _
                .proFormular2 <> Verfahren.Verfahren.Finanzen.proFormular2 Or .proFormular2abSeite <> Verfahren.Verfahren.Finanzen.proFormular2abSeite Or _
                .proPZU <> Verfahren.Verfahren.Finanzen.proPZU
        End With
    End Function

    ''' <summary>
    ''' Speichert das offene Verfahren als .cufx (UTF-8 ohne BOM), ein mit Passwort geöffnetes mit
    ''' demselben Passwort geschützt. Mit Dialog = True oder ohne
    ''' offene Datei wird der Dateiname erfragt. Ein Verfahren einer fremden Lizenz wird nicht
    ''' gespeichert.
    ''' </summary>
    Public Function XMLDateiSchreiben(ByVal Dialog As Boolean) As Boolean
        Dim Datei As String = gstrOffeneDatei
        ' A locked procedure is refused before any dialog, and the timestamp and version stay
        ' unchanged.
        If gblnSperren Then
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Speichern ist nicht möglich", "Die geöffnete Verfahrensdatei wurde mit einer fremden Lizenz erstellt. Speichern ist nicht möglich.", "", "")
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
            Return False
        End If
        ' The save dialog appears for "save as" and for a procedure that has never been saved.
        If Dialog Or Datei = "" Then
            Using Auswahl As New SaveFileDialog
                Auswahl.Title = "Verfahrensdatei speichern"
                Auswahl.Filter = "CuFAS-Verfahrensdateien (*.cufx)|*.cufx"
                Auswahl.InitialDirectory = CufasArbeitsordner()
                If Auswahl.ShowDialog() <> DialogResult.OK Then Return False
                Datei = Auswahl.FileName
            End Using
        End If
        ' Each save that gets past the dialog updates the edit stamp and raises Version by one,
        ' before the data is serialized.
        CuFASVerfahren.ZuletztBearbeitet = Format(Date.Now, "dd.MM.yyyy HH:mm:ss")
        CuFASVerfahren.Version += 1
        Try
            ' The StreamWriter closes the MemoryStream when its Using block ends, but ToArray
            ' still returns the written bytes from a closed MemoryStream.
            Dim Puffer As New MemoryStream
            ' Without a BOM, the unprotected file starts directly with the serializer's XML
            ' declaration. XMLDateiLesen checks for that line to recognise an unprotected file.
            Using Schreiber As New StreamWriter(Puffer, New Text.UTF8Encoding(False))
                Call New XmlSerializer(GetType(CuFASDokument)).Serialize(Schreiber, CuFASVerfahren)
            End Using
            ' Ein mit Passwort geöffnetes Verfahren wird wieder geschützt geschrieben.
            If gstrSchluessel = "" Then
                File.WriteAllBytes(Datei, Puffer.ToArray)
            Else
                VerschluesseleDatei(Puffer.ToArray, Datei, gstrSchluessel)
            End If
        Catch
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Fehler beim Speichern der Verfahrensdatei", "Die CuFAS-Verfahrensdatei »" & Path.GetFileName(Datei) & "« konnte nicht gespeichert werden. Prüfen Sie, ob der Ort beschreibbar ist und kein anderes Programm auf die Datei zugreift.", "", "")
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
            Return False
        End Try
        ' The open file, recent-files list and window title are updated only after a successful
        ' write.
        gstrOffeneDatei = Datei
        LetzteDateienListe(Datei)
        Hauptfenster.Text = "CuFAS - " & Path.GetFileName(Datei)
        Return True
    End Function

    ''' <summary>
    ''' Prüft eine unverschlüsselte Verfahrensdatei gegen das Schema aus der Ressource
    ''' CuFAS_Verfahren: -1 bei einer ungültigen oder unlesbaren Datei, sonst 0.
    ''' </summary>
    Public Function ErweitertesValidieren(ByVal Datei As String) As Integer
        ' No validation event handler is set, so a schema error raises an exception and ends the
        ' read. A missing or malformed file also lands in Catch, so every failure gives -1.
        Dim Pruefung As New XmlReaderSettings
        Pruefung.ValidationType = ValidationType.Schema
        Pruefung.Schemas.Add(Nothing, XmlReader.Create(New StringReader(My.Resources.CuFAS_Verfahren)))
        Try
            ' Reading to the end is enough: the validating reader checks each node as it passes.
            Using Leser As XmlReader = XmlReader.Create(Datei, Pruefung)
                While Leser.Read()
                End While
            End Using
            Return 0
        Catch
            Return -1
        End Try
    End Function

#End Region

#Region " Lizenzen "
    ''' <summary>
    ''' Die installierten Lizenzdateien: mit Dateinamen = True ihre Namen, sonst ihre Bezirke, in
    ''' derselben Reihenfolge.
    ''' </summary>
    Public Function ErstelleLizenzListe(ByVal Dateinamen As Boolean) As List(Of String)
        ' A missing data folder gives an empty list. Programmstart treats that as running without
        ' a license.
        Dim Liste As New List(Of String)
        If Directory.Exists(AnwendungsdatenPfad) Then
            Dim LizDateien() As String = Directory.GetFiles(AnwendungsdatenPfad, "cufas2-Lizenz*.lizenz")
            ' Sorting gives both call modes the same order, so an index into the Bezirk list
            ' matches the same index in the file-name list.
            Array.Sort(LizDateien)
            For Each LizDatei As String In LizDateien
                If Dateinamen Then
                    Liste.Add(Path.GetFileName(LizDatei))
                Else
                    Liste.Add(ErmittleLizenzInhalt(LizDatei).Bezirk)
                End If
            Next
        End If
        Return Liste
    End Function

    ''' <summary>
    ''' Diesem Programm liegt kein Schlüssel bei, mit dem sich eine Lizenz prüfen ließe: Jede
    ''' Lizenzdatei gilt als ungültig, das Ergebnis ist der Platzhalter ohne Lizenz (Bezirk "N/A").
    ''' </summary>
    Public Function ErmittleLizenzInhalt(ByVal Pfad As String) As Lizenz
        Dim Inhalt As New Lizenz
        Inhalt.Bezirk = "N/A"
        Return Inhalt
    End Function
#End Region

#Region " Textbausteine "
    ''' <summary>
    ''' Liest die Textbausteine des Benutzers (bausteine.xml im Anwendungsdatenverzeichnis).
    ''' </summary>
    Public Sub XMLTextbausteineLesen()
        ' BausteineDatei decides whether to read at all. When it returns False, the current
        ' Textbausteine stay unchanged.
        If Not BausteineDatei() Then Exit Sub
        Try
            Using Leser As New StreamReader(AnwendungsdatenPfad & "\bausteine.xml")
                Textbausteine = CType(New XmlSerializer(GetType(CuFASTextbausteine)).Deserialize(Leser), CuFASTextbausteine)
            End Using
        Catch
            ' A broken file leaves an empty collection rather than a partly read one, and the user
            ' is told that no text modules are available.
            Textbausteine = New CuFASTextbausteine
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Textbausteine-Datei fehlerhaft", "Die Textbausteine-Datei »" & AnwendungsdatenPfad & "\bausteine.xml« konnte nicht gelesen werden. Momentan stehen Ihnen keine Textbausteine zur Verfügung.", "", "")
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
        End Try
    End Sub
#End Region

#Region " Personen und Formate "
    ''' <summary>
    ''' Die Partei, in deren Liste die Person steht; nicht gefunden: die Gegenpartei.
    ''' </summary>
    Public Function InWelcherPartei(ByVal PersonID As String) As ParteiRueckgabe
        ' Praedikate.FindString is shared state that SuchePersonID reads, so it must be set before
        ' Exists runs. An ID found in neither list still counts as the opposing party, and the
        ' result can then point at a list that does not contain the person.
        Dim Ergebnis As New ParteiRueckgabe
        Praedikate.FindString = PersonID
        If CuFASVerfahren.Verfahren.Antragspartei.Exists(AddressOf Praedikate.SuchePersonID) Then
            Ergebnis.AlsListe = CuFASVerfahren.Verfahren.Antragspartei
            Ergebnis.AlsTyp = Partei.Antragspartei
            Ergebnis.AlsText = "Antragspartei"
        Else
            Ergebnis.AlsListe = CuFASVerfahren.Verfahren.Gegenpartei
            Ergebnis.AlsTyp = Partei.Gegenpartei
            Ergebnis.AlsText = "Gegenpartei"
        End If
        Return Ergebnis
    End Function

    ''' <summary>
    ''' Die gesetzlichen Vertreter der Person aus ihrer Partei.
    ''' </summary>
    Public Function ErmittleVertreter(ByVal PersonID As String) As List(Of CuFASDokumentVerfahrenPerson)
        Dim Vertreter As New List(Of CuFASDokumentVerfahrenPerson)
        ' Only the person's own party list is searched, and a match needs both the
        ' legal-representative type and a BezugZuPersonID equal to the given ID.
        For Each Person As CuFASDokumentVerfahrenPerson In InWelcherPartei(PersonID).AlsListe
            If Person.Typ = PersonTyp.GesetzlicherVertreter And Person.BezugZuPersonID = PersonID Then Vertreter.Add(Person)
        Next
        Return Vertreter
    End Function

    ''' <summary>
    ''' Returns the matching person from the list that InWelcherPartei chose. List.Find gives
    ''' Nothing when the ID is in neither party.
    ''' </summary>
    Public Function ErmittlePerson(ByVal PersonID As String) As CuFASDokumentVerfahrenPerson
        Praedikate.FindString = PersonID
        Return InWelcherPartei(PersonID).AlsListe.Find(AddressOf Praedikate.SuchePersonID)
    End Function

    ''' <summary>
    ''' Wochentag: 0 = Sonntag wie DayOfWeek; Monat: 1 bis 12.
    ''' </summary>
    Public Function DeutschesDatum(ByVal Element As DatumsElemente, ByVal Wert As Integer) As String
        ' The index goes straight into the array, so a value outside 0 to 6 for weekdays or 1 to
        ' 12 for months throws. For example, weekday 3 gives "Mittwoch" and month 3 gives "März".
        If Element = DatumsElemente.Wochentag Then
            Return {"Sonntag", "Montag", "Dienstag", "Mittwoch", "Donnerstag", "Freitag", "Samstag"}(Wert)
        Else
            Return {"Januar", "Februar", "März", "April", "Mai", "Juni", "Juli", "August", "September", "Oktober", "November", "Dezember"}(Wert - 1)
        End If
    End Function

    ''' <summary>
    ''' Hundertstel Zoll in Millimeter.
    ''' </summary>
    Public Function InMM(ByVal Wert As Single) As Single
        ' One hundredth of an inch is 0.254 mm. For example, 827 gives 210.058.
        Return Wert * 25.4F / 100
    End Function

    ''' <summary>
    ''' Zweistellige Jahreszahl vierstellig: bis 29 im 21., ab 30 im 20. Jahrhundert.
    ''' </summary>
    Public Function LangesJahr(ByVal Jahr As String) As Integer
        ' CInt throws on text that is not a number. More than two characters after trimming
        ' returns the value unchanged, so "0029" gives 29, while "29" gives 2029 and "30" gives
        ' 1930.
        Dim Wert As Integer = CInt(Jahr)
        If Jahr.Trim.Length > 2 Then Return Wert
        If Wert < 30 Then Return 2000 + Wert Else Return 1900 + Wert
    End Function

#End Region

End Module
