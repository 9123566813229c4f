' Loads the official data (Amtsdaten) and the fee settings from HKEY_CURRENT_USER\Software\CuFAS2
' into the shared CuFASVerfahren object. It also copies settings from the older VB GetSetting
' store into that key, and keeps the recent-files list in both the registry and the Datei menu of
' Hauptfenster. The registry key is the link between the routines: UebertrageAlteReg writes values
' there that AmtsdatenInVerfahren only sees when it runs afterwards. Codes written during that
' copy, such as 0 for Anrede or for the room, are turned into valid values by the range checks on
' reading. LetzteDateienListe rewrites the registry list and the menu block in a single pass.
Imports System.Web

Partial Module AllgemeineFunktionen
#Region "Konstanten"

#End Region

#Region "Funktionen für Programmeinstellungen"

    ''' <summary>
    ''' Every value comes from the Amtsdaten subkey with "" as default. Because of On Error Resume
    ''' Next, a statement that fails is skipped and the field keeps its previous value. For example,
    ''' CInt("") for a missing SchiedspersonAnrede throws, so Anrede stays as it was until the range
    ''' check below.
    ''' </summary>
    Public Sub AmtsdatenInVerfahren()
        On Error Resume Next
        CuFASVerfahren.Amtsdaten.Schiedsperson.IDPerson = "p0"
        CuFASVerfahren.Amtsdaten.Schiedsperson.Vorname = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonVorname", ""))
        CuFASVerfahren.Amtsdaten.Schiedsperson.Name = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonName", ""))
        CuFASVerfahren.Amtsdaten.Schiedsperson.Anrede = _
           CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonAnrede", ""))
        ' Any value outside 1..4 falls back to Herr. UebertrageAlteReg stores "0" for every legacy
        ' entry other than "Frau", so such a copied value becomes Herr here, while "1" passes
        ' unchanged.
        If CuFASVerfahren.Amtsdaten.Schiedsperson.Anrede < 1 Or CuFASVerfahren.Amtsdaten.Schiedsperson.Anrede > 4 Then CuFASVerfahren.Amtsdaten.Schiedsperson.Anrede = PersonAnrede.Herr
        ' Only the exact string "1" sets Mediator. Any other value, the default "" or a missing
        ' key (GetValue then returns Nothing) gives False.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonMediator", "") = "1" Then
            CuFASVerfahren.Amtsdaten.Schiedsperson.Mediator = True
        Else
            CuFASVerfahren.Amtsdaten.Schiedsperson.Mediator = False
        End If
        CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Strasse = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonStrasse", ""))
        CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Adresszusatz = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonAdresszusatz", ""))
        CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.PLZ = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonPLZ", ""))
        CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonOrt", ""))
        CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.Telefon = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonTelefon", ""))
        CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.Telefax = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonTelefax", ""))
        CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.EMail = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonEMail", ""))
        CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.Konto = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonKonto", ""))
        CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.Bank = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonBank", ""))
        CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.BLZ = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonBLZ", ""))
        CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.IBAN = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonIBAN", ""))
        CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.BIC = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonBIC", ""))
        CuFASVerfahren.Amtsdaten.Verhandlungsort.Raum = _
            CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortRaum", ""))
        ' The valid range is 1..3. The copied "meiner Wohnung" is stored as 0, which lands here
        ' and becomes Wohnung; "meinem Amtsraum" (1) and "meinem Büro" (2) pass unchanged. A
        ' failed CInt leaves the earlier value, which is then checked the same way.
        If CuFASVerfahren.Amtsdaten.Verhandlungsort.Raum < 1 Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Raum > 3 Then
            CuFASVerfahren.Amtsdaten.Verhandlungsort.Raum = CuFASDokumentAmtsdatenVerhandlungsortRaum.Wohnung
        End If
        CuFASVerfahren.Amtsdaten.Verhandlungsort.Name = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortName", ""))
        CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Strasse = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortStrasse", ""))
        CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Adresszusatz = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortAdresszusatz", ""))
        CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.PLZ = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortPLZ", ""))
        CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Ort = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortOrt", ""))
        CuFASVerfahren.Amtsdaten.Kommune.Name = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommuneName", ""))
        CuFASVerfahren.Amtsdaten.Kommune.Adresse.Strasse = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommuneStrasse", ""))
        CuFASVerfahren.Amtsdaten.Kommune.Adresse.Adresszusatz = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommuneAdresszusatz", ""))
        CuFASVerfahren.Amtsdaten.Kommune.Adresse.PLZ = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommunePLZ", ""))
        CuFASVerfahren.Amtsdaten.Kommune.Adresse.Ort = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommuneOrt", ""))
        CuFASVerfahren.Amtsdaten.Gericht.Name = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtName", ""))
        CuFASVerfahren.Amtsdaten.Gericht.Adresse.Strasse = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtStrasse", ""))
        CuFASVerfahren.Amtsdaten.Gericht.Adresse.Adresszusatz = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtAdresszusatz", ""))
        CuFASVerfahren.Amtsdaten.Gericht.Adresse.PLZ = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtPLZ", ""))
        CuFASVerfahren.Amtsdaten.Gericht.Adresse.Ort = _
           CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtOrt", ""))

        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Each fee is read as Single, with a Standard* constant as the registry default, so a missing
    ''' value yields that constant. A stored string is parsed by CSng under the current culture; if
    ''' it cannot be converted, Resume Next skips the assignment and the field keeps its previous
    ''' value.
    ''' </summary>
    Public Sub GebuehrenInVerfahren()
        On Error Resume Next
        CuFASVerfahren.Verfahren.Finanzen.ohneVergleich = _
            CSng(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "GebuehrenOhneVergleich", StandardOhneVergleich))
        CuFASVerfahren.Verfahren.Finanzen.mitVergleich = _
            CSng(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "GebuehrenMitVergleich", StandardMitVergleich))
        CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite = _
            CSng(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "GebuehrenProFormular2AbSeite", StandardSeiten))
        CuFASVerfahren.Verfahren.Finanzen.proFormular1 = _
            CSng(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "GebuehrenProFormular1", StandardProFormular1))
        CuFASVerfahren.Verfahren.Finanzen.proFormular2 = _
            CSng(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "GebuehrenProFormular2", StandardProFormular2))
        CuFASVerfahren.Verfahren.Finanzen.proPZU = _
            CSng(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "GebuehrenProPZU", StandardProPZU))
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Copies values from the legacy GetSetting store (application "Cufas", sections "amtsdaten"
    ''' and "general") into the CuFAS2 key, overwriting what is already there. Most Amtsdaten fields
    ''' are written without a check, so a missing legacy value is written as an empty string,
    ''' because GetSetting returns "" by default.
    ''' </summary>
    Private Sub UebertrageAlteReg()
        'Programm-Amtsdaten
        If Not GetSetting("Cufas", "amtsdaten", "name", "") = "" Then
            ' The last space-separated word becomes the surname and the rest the first name. For
            ' "Anna Maria Muster", Vorname is "Anna Maria" and Name is "Muster". A single word
            ' "Muster" gives an empty Vorname because String.Join is then called with a count of
            ' 0.
            Dim Namensteile() As String = Trim(GetSetting("Cufas", "amtsdaten", "name", "")).Split(" ")
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonVorname", Trim(String.Join(" ", Namensteile, 0, Namensteile.Length - 1)))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonName", Namensteile(Namensteile.Length - 1))
        End If
        ' Only "Frau" is stored as 1. Everything else, including a missing value, is stored as 0,
        ' which AmtsdatenInVerfahren later maps to Herr.
        If GetSetting("Cufas", "amtsdaten", "geschlecht", "") = "Frau" Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonAnrede", CStr(1))
        Else
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonAnrede", CStr(0))
        End If
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonStrasse", GetSetting("Cufas", "amtsdaten", "strasse"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonPLZ", GetSetting("Cufas", "amtsdaten", "plz"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonOrt", GetSetting("Cufas", "amtsdaten", "ort"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonTelefon", GetSetting("Cufas", "amtsdaten", "telefon"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonTelefax", GetSetting("Cufas", "amtsdaten", "fax"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonEMail", GetSetting("Cufas", "amtsdaten", "email"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonKonto", GetSetting("Cufas", "amtsdaten", "konto"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonBank", GetSetting("Cufas", "amtsdaten", "bank"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "SchiedspersonBLZ", GetSetting("Cufas", "amtsdaten", "blz"))
        ' Only these three exact phrases are converted, to codes 2, 1 and 0. Any other text leaves
        ' VerhandlungsortRaum in the new key untouched.
        If GetSetting("Cufas", "amtsdaten", "verhandlungsort", "") = "meinem Büro" Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortRaum", CStr(2))
        ElseIf GetSetting("Cufas", "amtsdaten", "verhandlungsort", "") = "meinem Amtsraum" Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortRaum", CStr(1))
        ElseIf GetSetting("Cufas", "amtsdaten", "verhandlungsort", "") = "meiner Wohnung" Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "VerhandlungsortRaum", CStr(0))
        End If
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommuneName", GetSetting("Cufas", "amtsdaten", "stadtname"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommuneStrasse", GetSetting("Cufas", "amtsdaten", "stadtstrasse"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommunePLZ", GetSetting("Cufas", "amtsdaten", "stadtplz"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "KommuneOrt", GetSetting("Cufas", "amtsdaten", "stadtort"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtName", GetSetting("Cufas", "amtsdaten", "gerichtname"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtStrasse", GetSetting("Cufas", "amtsdaten", "gerichtstrasse"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtPLZ", GetSetting("Cufas", "amtsdaten", "gerichtplz"))
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten", "GerichtOrt", GetSetting("Cufas", "amtsdaten", "gerichtort"))

        'Programm-Einstellungen
        If Not GetSetting("Cufas", "general", "XNummer", "") = "" Then
            ' The position values X/Y for Nummer, Absender and Adresse are copied only when the
            ' legacy value is not empty, so existing values are not replaced by blanks.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "XNummer", GetSetting("Cufas", "general", "XNummer", ""))
        End If
        If Not GetSetting("Cufas", "general", "YNummer", "") = "" Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "YNummer", GetSetting("Cufas", "general", "YNummer", ""))
        End If
        If Not GetSetting("Cufas", "general", "XAbsender", "") = "" Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "XAbsender", GetSetting("Cufas", "general", "XAbsender", ""))
        End If
        If Not GetSetting("Cufas", "general", "YAbsender", "") = "" Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "YAbsender", GetSetting("Cufas", "general", "YAbsender", ""))
        End If
        If Not GetSetting("Cufas", "general", "XAdresse", "") = "" Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "XAdresse", GetSetting("Cufas", "general", "XAdresse", ""))
        End If
        If Not GetSetting("Cufas", "general", "YAdresse", "") = "" Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "YAdresse", GetSetting("Cufas", "general", "YAdresse", ""))
        End If
        ' Unlike the position values, the greeting is always written, as "" when the legacy
        ' "Formel" entry is missing.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Grussformel", GetSetting("Cufas", "general", "Formel", ""))
    End Sub

    ''' <summary>
    ''' Liest alle letzten Dateien ein und schreibt sie ins Menü
    ''' </summary>
    ''' <param name="Datei">Falls vorhanden, eine Datei die oben stehen soll</param>
    ''' <param name="Leeren">Nur das Menü leeren, nichts anderes tun</param>
    ''' <remarks>Soviele Dateien, wie in den Einstellungen festgelegt</remarks>
    Public Sub LetzteDateienListe(Optional ByVal Datei As String = "", Optional ByVal Leeren As Boolean = False)
        ' Anzahl, which defaults to "4", is how many entries are written back and shown. Dateien
        ' has 11 slots (0..10); at most 1 + 8 entries are collected, and the loops below read up
        ' to Dateien(Anzahl - 1).
        Dim Anzahl As Integer = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", _
                                                             "AnzahlLetzteDateien", _
                                                             "4"))
        Dim Dateien(10) As String
        Dim Eintraege, i As Integer
        Dim Ziel As Integer
        ' Anfang is the menu index where the recent-files block begins. The first six items
        ' (indices 0..5) are never touched.
        Dim Anfang As Integer = 6 'Position in DateiMenü, an der die letzten Dateien eingehängt werden
        ' Tiefe is the number of items at the end of the menu that stay below the recent-files
        ' block.
        Dim Tiefe As Integer = 1

        If Leeren = False Then
            Eintraege = 0
            ' The given Datei goes into slot 0 so it becomes the first entry. With Leeren = True,
            ' Eintraege stays at its default 0 and no file is placed first.
            If Not Datei = "" Then
                Dateien(Eintraege) = Datei
                Eintraege = Eintraege + 1
            End If
        End If
        For i = 1 To 8
            ' Entries equal to Datei are skipped, so that file moves to the top instead of
            ' appearing twice. Empty or missing entries are skipped as well (Nothing compares
            ' equal to ""). Example: LetzteDatei1=A, 2=B, 3=C and Datei=B give Dateien = B, A, C.
            If (My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", _
                                              "LetzteDatei" & CStr(i), _
                                              Nothing) <> Datei _
                And _
                My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", _
                                              "LetzteDatei" & CStr(i), _
                                              Nothing) <> "") Then
                Dateien(Eintraege) = CStr(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", _
                                                                         "LetzteDatei" & CStr(i), _
                                                                         Nothing))
                Eintraege = Eintraege + 1
            End If
            ' Each LetzteDatei1..8 value is deleted right after it is read, also when Leeren =
            ' True. The registry list is therefore rebuilt from Dateien below, or stays empty when
            ' Leeren is set. DeleteValue with False does not throw if the value is absent.
            Dim Schluessel = My.Computer.Registry.CurrentUser.OpenSubKey("Software\CuFAS2\Einstellungen", True)
            If Not Schluessel Is Nothing Then
                Schluessel.DeleteValue("LetzteDatei" & CStr(i), False)
                Schluessel.Close()
            End If
        Next i
        If Leeren = False Then
            ' Only the first Anzahl collected entries are written back, renumbered from 1, so
            ' duplicates and gaps disappear. With Anzahl 2 and Dateien B, A, C, the list becomes
            ' LetzteDatei1=B and LetzteDatei2=A, and C is dropped.
            For Ziel = 1 To Anzahl
                If Not Dateien(Ziel - 1) = "" Then
                    My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", _
                                                  "LetzteDatei" & CStr(Ziel), _
                                                  Dateien(Ziel - 1))
                End If
            Next
        End If

        'Alte letzte Dateien löschen
        For i = (Hauptfenster.MenuDatei.DropDownItems.Count - (Tiefe + 1)) To Anfang Step -1
            ' Removes items from index Count - 2 down to Anfang, going backwards so the remaining
            ' indices stay valid. With 10 items, indices 8, 7 and 6 are removed, leaving items
            ' 0..5 and the last item; the old separator goes too. With fewer than 8 items the loop
            ' does not run.
            Hauptfenster.MenuDatei.DropDownItems.RemoveAt(i)
        Next
        'neue hinzufügen
        If Leeren = False Then
            For Ziel = 1 To Anzahl 'neu einfügen und Dopplungen vermeiden
                ' Entries whose file-name part is empty get no menu item.
                If Not IO.Path.GetFileName(Dateien(Ziel - 1)) = "" Then
                    Dim NeueDatei As New ToolStripMenuItem
                    With NeueDatei
                        ' The "&" makes the number the keyboard mnemonic of the item (Alt+1,
                        ' Alt+2, ...). The path is passed through KuerzePfad with 45 before it is
                        ' displayed.
                        .Text = "&" & CStr(Ziel) & " " & KuerzePfad(Dateien(Ziel - 1), 45)
                        ' Tag keeps the full path, while Text holds only the shortened display
                        ' form.
                        .Tag = Dateien(Ziel - 1)
                        .Name = "MenuDateiLetzte" & CStr(Ziel)
                        AddHandler NeueDatei.Click, AddressOf Hauptfenster.MenuDateiLetzte_Click
                        ' Index Anfang - 1 + Ziel puts file 1 at index 6, file 2 at 7 and so on,
                        ' directly after the fixed items and before the kept last item.
                        Hauptfenster.MenuDatei.DropDownItems.Insert(Anfang - 1 + Ziel, NeueDatei)
                    End With
                End If
            Next
            'Trennstrich noch dranhängen, falls nicht vorhanden
            If Hauptfenster.MenuDatei.DropDownItems.Count > Anfang + Tiefe Then
                ' After the removal, the menu has at most Anfang + Tiefe = 7 items, so Count > 7
                ' means at least one file was inserted. The separator then goes in front of the
                ' last Tiefe item; with two files, Count is 9 and the separator is inserted at
                ' index 8.
                Dim NeuerSeparator As New ToolStripSeparator
                NeuerSeparator.Name = "MenuDateiLetzteSep"
                Hauptfenster.MenuDatei.DropDownItems.Insert(Hauptfenster.MenuDatei.DropDownItems.Count - Tiefe, NeuerSeparator)
            End If
        End If
    End Sub


#End Region 'Programm Einstellungen


End Module
