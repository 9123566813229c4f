' Shared helpers used across the application. CufasArbeitsordner finds the working folder through
' a per-user registry value, and BausteineDatei copies the text-block XML file into the per-user
' data folder on first use. Further helpers convert between amount strings with a comma decimal
' separator and Single values, filter keystrokes for numeric and password fields, swap in
' typographic quotes, and pick the next free ID inside a document's collections. Most functions
' depend only on their arguments, but several read settings from the same HKEY_CURRENT_USER key on
' every call, so a changed setting applies at once. The amount helpers work as a chain:
' NurErstesKomma normalises the input first, then FormatiereBetrag or WandleBetragZurueck check
' the characters and convert.
Imports Microsoft.VisualBasic.FileIO
Imports NetSpell.SpellChecker
Imports System.Web.HttpUtility
Partial Module AllgemeineFunktionen

#Region "Allgemeine Variablen"
#End Region

#Region "Pfade"
    ''' <summary>
    ''' Returns the configured working folder. When the registry value is missing, the first call
    ''' writes the user's Documents folder back as the default, so later calls read that stored
    ''' path.
    ''' </summary>
    Public Function CufasArbeitsordner() As String
        ' In Visual Basic, comparing Nothing with "" using = gives True, so a missing value and an
        ' empty value both take this branch.
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Arbeitsordner", Nothing) = "" Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Arbeitsordner", SpecialDirectories.MyDocuments)
            Return SpecialDirectories.MyDocuments
        Else
            Return My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Arbeitsordner", Nothing)
        End If
    End Function
#End Region


#Region "Bausteine"
    ''' <summary>
    ''' Returns True when the per-user bausteine.xml already exists or was copied there from the
    ''' program folder. Returns False after a failed copy, once the error dialog has been shown and
    ''' closed. An existing per-user file is never overwritten, so user edits survive.
    ''' </summary>
    Public Function BausteineDatei() As Boolean
        Dim BausteineUnbeschaedigt As Boolean = True
        'Textbausteine-Datei überprüfen
        If Not System.IO.File.Exists(AnwendungsdatenPfad & "\bausteine.xml") Then
            Try
                ' The target folder may not exist yet on first start, and File.Copy fails if it is
                ' missing.
                If Not System.IO.Directory.Exists(AnwendungsdatenPfad) Then
                    My.Computer.FileSystem.CreateDirectory(AnwendungsdatenPfad)
                End If
                System.IO.File.Copy(My.Application.Info.DirectoryPath & "\bausteine.xml", AnwendungsdatenPfad & "\bausteine.xml")
                ' Sets the attributes to Normal so a read-only flag carried over from the program
                ' folder does not block later saves of the user's copy.
                System.IO.File.SetAttributes(AnwendungsdatenPfad & "\bausteine.xml", IO.FileAttributes.Normal)
            Catch
                With My.Forms.Infofenster
                    .WindowType = Infofenster.Fenstertyp.Fehler
                    ' Shows a different message depending on the cause: a missing source file, or
                    ' a target folder that cannot be written.
                    If Not System.IO.File.Exists(My.Application.Info.DirectoryPath & "\bausteine.xml") Then
                        .AddInfoItem("Textbausteine-Datei nicht gefunden", "Die Standard-Textbausteine-Datei »bausteine.xml« konnte im CuFAS-Programmverzeichnis nicht gefunden werden. Möglicherweise stehen Ihnen momentan keine Textbausteine zur Verfügung." & vbNewLine & _
                                                    "Sollte sich die Datei noch auf Ihrem Computer befinden, so kopieren Sie sie in das CuFAS-Programmverzeichnis und starten Sie CuFAS neu. Andernfalls installieren Sie das Programm neu oder erstellen Sie manuell eine neue Textbausteine-Datei.", "", "")
                    Else
                        .AddInfoItem("Textbausteine-Datei konnte nicht kopiert werden", "Die Standard-Textbausteine-Datei »bausteine.xml« konnte nicht aus dem CuFAS-Programmverzeichnis in das Anwendungsdaten-Verzeichnis des aktuellen Benutzers kopiert werden. Möglicherweise stehen Ihnen momentan keine Textbausteine zur Verfügung." & vbNewLine & _
                                                     "Bitte stellen Sie sicher, dass ein Zugriff auf das Verzeichnis »" & AnwendungsdatenPfad & "« möglich ist.", "", "")
                    End If
                    ' Turns the dialog into a plain one-button error box: the option checkbox is
                    ' hidden and only OK is offered.
                    .checkInfoOption.Visible = False
                    .ConfigureButtons("OK", "", "")
                    .ShowDialog()
                End With
                BausteineUnbeschaedigt = False
            End Try
        End If

        Return BausteineUnbeschaedigt
    End Function
#End Region

#Region "Formatierungen"
    ''' <summary>
    ''' Formats a numeric amount with exactly two decimals and a comma separator, for example 3.5
    ''' becomes "3,50". Replacing the period covers cultures whose Format output uses a period.
    ''' </summary>
    Public Function FormatiereBetrag(ByVal Betrag As Single) As String
        Return Trim(Replace(Format(Betrag, "0.00"), ".", ",", Compare:=CompareMethod.Binary))
    End Function

    ''' <summary>
    ''' Validates and formats typed amount text. Returns "" for invalid characters, or "0,00" when
    ''' FormatierteNullZurueck is set. Empty input always gives "0,00". Example: "1,,5" is reduced
    ''' to "1,5" and then formatted to "1,50". With NegativErlaubt, "-2" becomes "-2,00".
    ''' </summary>
    Public Function FormatiereBetrag(ByVal strWert As String, Optional ByVal FormatierteNullZurueck As Boolean = False, Optional ByVal NegativErlaubt As Boolean = False) As String
        Dim Index As Long
        Dim unformatiert As String
        Dim ZahlString As String
        Dim Negativ As Boolean

        '2010/03/05, wg. Bug unter Win7
        unformatiert = NurErstesKomma(strWert)
        ZahlString = ""

        ' The sign is removed before the character check because "-" (45) counts as invalid below.
        ' Without NegativErlaubt, any leading minus makes the whole input invalid.
        If NegativErlaubt And unformatiert.StartsWith("-") Then
            unformatiert = unformatiert.Substring(1)
            Negativ = True
        End If

        unformatiert = Trim(unformatiert)

        For Index = 0 To unformatiert.Length - 1
            ' Only digits (48 to 57) and the comma (44) pass. Anything below 44 or above 57, plus
            ' "-", "." and "/", rejects the whole string.
            If Asc(unformatiert.Substring(Index, 1)) < 44 Or Asc(unformatiert.Substring(Index, 1)) > 57 Or Asc(unformatiert.Substring(Index, 1)) = 45 Or Asc(unformatiert.Substring(Index, 1)) = 46 Or Asc(unformatiert.Substring(Index, 1)) = 47 Then
                If FormatierteNullZurueck Then
                    ZahlString = "0,00"
                End If
                Return ZahlString
            End If
        Next Index

        If unformatiert = "" Then
            ZahlString = "0,00"
        Else
            ' CSng and Format follow the current culture. The sign is added back only after
            ' formatting, because the number itself was parsed without it.
            ZahlString = Replace(Format(CSng(unformatiert), "0.00"), ".", ",", Compare:=CompareMethod.Binary)
            If Negativ Then ZahlString = "-" & ZahlString
        End If


        Return ZahlString
    End Function

    ''' <summary>
    ''' Converts an amount string back to Single. It returns 0 for "", for a lone "-", and for any
    ''' character other than digits and the comma after an optional leading "+" or "-". Exit
    ''' Function returns the implicit default of 0.
    ''' </summary>
    Public Function WandleBetragZurueck(ByVal Betrag As String) As Single
        Dim Index As Integer
        Dim unformatiert As String
        Dim WiederZahl As Single
        Dim TempString As String

        unformatiert = NurErstesKomma(Betrag)
        WiederZahl = 0

        If unformatiert = "" Or unformatiert = "-" Then Exit Function

        unformatiert = Trim(unformatiert)

        ' Unlike FormatiereBetrag, a leading "+" is accepted here too. The sign is skipped only
        ' for the character check, and CSng still receives the full signed string.
        If unformatiert.StartsWith("+") Or unformatiert.StartsWith("-") Then
            TempString = unformatiert.Substring(1)
        Else
            TempString = unformatiert
        End If

        For Index = 0 To TempString.Length - 1
            If Asc(TempString.Substring(Index, 1)) < 44 Or Asc(TempString.Substring(Index, 1)) > 57 Or Asc(TempString.Substring(Index, 1)) = 45 Or Asc(TempString.Substring(Index, 1)) = 46 Or Asc(TempString.Substring(Index, 1)) = 47 Then
                Exit Function
            End If
        Next Index


        WiederZahl = CSng(unformatiert)

        Return WiederZahl
    End Function

    ''' <summary>
    ''' Returns the integer text of ZahlenString, or "" ("0" with AlsNullZurueck) when CInt cannot
    ''' convert it. Decimal input is rounded by CInt to the nearest integer, with ties going to the
    ''' even one.
    ''' </summary>
    Public Function GibNummer(ByVal ZahlenString As String, Optional ByVal AlsNullZurueck As Boolean = False) As String
        Try
            GibNummer = CStr(CInt(ZahlenString))
        Catch
            If AlsNullZurueck Then
                GibNummer = "0"
            Else
                GibNummer = ""
            End If
        End Try
    End Function

    ''' <summary>
    ''' Keeps the first comma and drops every later one, for example "1,2,3" becomes "1,23". A
    ''' result that is only a comma (from "," or ",,") becomes "", so callers treat it as empty
    ''' input.
    ''' </summary>
    Public Function NurErstesKomma(ByVal strWert As String) As String
        Dim EinKomma As Boolean
        Dim lngIndex As Long
        Dim UnformatierterWert As String

        'Anfang Wegen Bug unter Windows 7 mit der Eingabe von ",,"
        UnformatierterWert = ""
        'Ende

        For lngIndex = 0 To strWert.Length - 1
            If strWert.Substring(CInt(lngIndex), 1) = "," Then
                If Not EinKomma Then UnformatierterWert = UnformatierterWert & strWert.Substring(CInt(lngIndex), 1)
                EinKomma = True
            Else
                UnformatierterWert = UnformatierterWert & strWert.Substring(CInt(lngIndex), 1)
            End If
        Next lngIndex

        If UnformatierterWert = "," Then
            NurErstesKomma = ""
        Else
            NurErstesKomma = UnformatierterWert
        End If
    End Function
#End Region

#Region "Texte"
    ''' <summary>
    ''' Cuts text longer than Laenge to its first Laenge characters and appends "...". For example,
    ''' "Hallo Welt" with 5 gives "Hallo...", so the result can be up to three characters longer
    ''' than Laenge.
    ''' </summary>
    Public Function KuerzeText(ByVal LangerText As String, ByVal Laenge As Long) As String
        If LangerText.Length <= Laenge Then Return LangerText
        Return LangerText.Substring(0, CInt(Laenge)) & "..."
    End Function

    ''' <summary>
    ''' Shortens a path by keeping the first segment, as many following folders as fit, and always
    ''' the last segment, with "\...\" in between. Example with Laenge 25:
    ''' "C:\Daten\Akten\2010\datei.xml" (29 characters) becomes "C:\Daten\Akten\...\datei.xml" (28
    ''' characters).
    ''' </summary>
    Public Function KuerzePfad(ByVal Pfad As String, ByVal Laenge As Integer) As String
        Dim Index As Integer
        Dim PfadArray() As String
        Dim Erg As String

        Erg = ""

        If Pfad.Length > Laenge Then
            PfadArray = Pfad.Split("\"c)

            Erg = PfadArray(0)
            For Index = 1 To PfadArray.Length - 2
                ' The check adds 2 for separators but not the 5 characters of "\...\", so the
                ' length of the result is not capped at Laenge.
                If Erg.Length + PfadArray(Index).Length + PfadArray(PfadArray.Length - 1).Length + 2 < Laenge Then
                    Erg = Erg & "\" & PfadArray(Index)
                Else
                    Exit For
                End If
            Next

            Erg = Erg & "\...\" & PfadArray(PfadArray.Length - 1)
        Else
            Erg = Pfad
        End If

        Return Erg
    End Function
#End Region

#Region "Prüfungen"
    ''' <summary>
    ''' KeyPress filter that returns False for a rejected key and beeps if audio signals are
    ''' enabled, which is the default when the setting is missing. Backspace (8) and Delete (127)
    ''' always pass. MitKommaMinus is checked before MitKomma, so it wins when both are True.
    ''' </summary>
    Public Function NurNummern(ByVal TasteAscii As Integer, Optional ByVal MitKomma As Boolean = True, Optional ByVal MitKommaMinus As Boolean = False) As Boolean
        NurNummern = True

        If TasteAscii = 8 Or TasteAscii = 127 Then
        ElseIf MitKommaMinus Then
            ' Allows digits, the comma (44) and the minus (45). Unlike the amount parsers, a minus
            ' is allowed in any position here.
            If TasteAscii < 44 Or TasteAscii > 57 Or TasteAscii = 46 Or TasteAscii = 47 Then
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "AkustischeSignale", "1") = "1" Then Beep()
                NurNummern = False
            End If
        ElseIf MitKomma Then
            If TasteAscii < 44 Or TasteAscii > 57 Or TasteAscii = 45 Or TasteAscii = 46 Or TasteAscii = 47 Then
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "AkustischeSignale", "1") = "1" Then Beep()
                NurNummern = False
            End If
        Else
            ' Without either option, only the digits 0 to 9 pass.
            If TasteAscii < 48 Or TasteAscii > 57 Then
                If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "AkustischeSignale", "1") = "1" Then Beep()
                NurNummern = False
            End If
        End If
    End Function

    ''' <summary>
    ''' KeyPress filter for password fields that allows only ASCII letters and digits, plus
    ''' Backspace and Delete. Any other key is rejected, with the same optional beep.
    ''' </summary>
    Public Function NurPasswortZeichen(ByVal TasteAscii As Integer) As Boolean
        NurPasswortZeichen = True

        If TasteAscii = 8 Or TasteAscii = 127 Then
        ElseIf TasteAscii < 48 Or (TasteAscii > 57 And TasteAscii < 65) Or (TasteAscii > 90 And TasteAscii < 97) Or TasteAscii > 122 Then
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "AkustischeSignale", "1") = "1" Then Beep()
            NurPasswortZeichen = False
        End If
    End Function

    ''' <summary>
    ''' Checks a whole password against the same letter and digit ranges as NurPasswortZeichen and
    ''' stops at the first invalid character. An empty password returns True.
    ''' </summary>
    Public Function PruefePasswort(ByVal Passwort As String) As Boolean
        Dim Index As Long

        PruefePasswort = True

        For Index = 0 To Passwort.Length - 1
            If (Asc(Passwort.Substring(CInt(Index), 1)) < 48) Or (Asc(Passwort.Substring(CInt(Index), 1)) > 57 And Asc(Passwort.Substring(CInt(Index), 1)) < 65) _
            Or (Asc(Passwort.Substring(CInt(Index), 1)) > 90 And Asc(Passwort.Substring(CInt(Index), 1)) < 97) Or (Asc(Passwort.Substring(CInt(Index), 1)) > 122) Then
                PruefePasswort = False
                Exit For
            End If
        Next Index
    End Function
#End Region

#Region "Weitere"

    ''' <summary>
    ''' Returns the key code to insert in place of KeyAscii. When the TypoAnf setting is on (the
    ''' default), a double quote becomes the Windows-1252 low opening mark at the start, or after a
    ''' space, colon or line feed, and otherwise the closing mark. The single quote is handled the
    ''' same way. All other keys come back unchanged.
    ''' </summary>
    Public Function ErsetzeAnfuehrungszeichen(ByVal KeyAscii As Integer, ByVal strText As String, ByVal lngPosition As Long) As Integer
        ErsetzeAnfuehrungszeichen = KeyAscii

        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "TypoAnf", "1") = "1" Then
            If KeyAscii = Asc("""") Then
                ' lngPosition is the insertion point, so the character before it is at lngPosition
                ' - 1. Position 0 means the start of the text and always gives an opening mark.
                If lngPosition <> 0 Then
                    If Asc(strText.Substring(CInt(lngPosition - 1), 1)) = 32 Or Asc(strText.Substring(CInt(lngPosition - 1), 1)) = 58 Or Asc(strText.Substring(CInt(lngPosition - 1), 1)) = 10 Then
                        ErsetzeAnfuehrungszeichen = 132 '„
                    Else
                        ErsetzeAnfuehrungszeichen = 147 '“
                    End If
                Else
                    ErsetzeAnfuehrungszeichen = 132 '„
                End If
            End If

            If KeyAscii = Asc("'") Then
                If lngPosition <> 0 Then
                    If Asc(strText.Substring(CInt(lngPosition - 1), 1)) = 32 Or Asc(strText.Substring(CInt(lngPosition - 1), 1)) = 58 Or Asc(strText.Substring(CInt(lngPosition - 1), 1)) = 10 Then
                        ErsetzeAnfuehrungszeichen = 130 '‚
                    Else
                        ErsetzeAnfuehrungszeichen = 145 '‘
                    End If
                Else
                    ErsetzeAnfuehrungszeichen = 130 '‚
                End If
            End If
        End If

    End Function

#End Region

#Region "IDs"
    ''' <summary>
    ''' Returns the next free ID for a section by taking the largest numeric suffix among existing
    ''' IDs (the text after the first letter) and adding 1. Empty IDs are skipped. A suffix that
    ''' CInt cannot convert throws. Any Bereich value not handled below returns "".
    ''' </summary>
    Public Function NeueID(ByVal Bereich As IDBereich, ByVal Verfahrensklasse As CuFASDokument) As String
        Dim lngMax As Integer = 0

        NeueID = ""

        Select Case Bereich
            Case IDBereich.Personen
                ' The two parties share one "p" numbering. Because the count starts at 0, the
                ' first person gets "p1".
                For Each Person As CuFASDokumentVerfahrenPerson In Verfahrensklasse.Verfahren.Antragspartei
                    If Person.IDPerson <> "" Then
                        If CInt(Person.IDPerson.Substring(1)) > lngMax Then lngMax = CInt(Person.IDPerson.Substring(1))
                    End If

                Next Person

                For Each Person As CuFASDokumentVerfahrenPerson In Verfahrensklasse.Verfahren.Gegenpartei
                    If Person.IDPerson <> "" Then
                        If CInt(Person.IDPerson.Substring(1)) > lngMax Then lngMax = CInt(Person.IDPerson.Substring(1))
                    End If
                Next Person

                NeueID = "p" & CStr(lngMax + 1)
            Case IDBereich.RechnungenOG
                ' Invoices and administrative fines share the "r" prefix and one counter, so their
                ' IDs never collide. The first one gets "r1".
                For Each Rechnung As CuFASDokumentVerfahrenFinanzenRechnung In Verfahrensklasse.Verfahren.Finanzen.Rechnung
                    If Rechnung.IDRechnung <> "" Then
                        If CInt(Rechnung.IDRechnung.Substring(1)) > lngMax Then lngMax = CInt(Rechnung.IDRechnung.Substring(1))
                    End If
                Next Rechnung

                For Each Ordnungsgeld As CuFASDokumentVerfahrenFinanzenOrdnungsgeld In Verfahrensklasse.Verfahren.Finanzen.Ordnungsgeld
                    If Ordnungsgeld.IDOrdnungsgeld <> "" Then
                        If CInt(Ordnungsgeld.IDOrdnungsgeld.Substring(1)) > lngMax Then lngMax = CInt(Ordnungsgeld.IDOrdnungsgeld.Substring(1))
                    End If
                Next Ordnungsgeld

                NeueID = "r" & CStr(lngMax + 1)
            Case IDBereich.Termine
                ' An empty appointment list starts at -1, so the first appointment gets "t0". A
                ' list whose entries all have empty IDs keeps lngMax at 0 and gives "t1".
                If Verfahrensklasse.Verfahren.Termine.Count = 0 Then
                    lngMax = -1
                Else
                    For Each Termin As CuFASDokumentVerfahrenTermine In Verfahrensklasse.Verfahren.Termine
                        If Termin.IDTermin <> "" Then
                            If CInt(Termin.IDTermin.Substring(1)) > lngMax Then lngMax = CInt(Termin.IDTermin.Substring(1))
                        End If
                    Next Termin
                End If

                NeueID = "t" & CStr(lngMax + 1)
            Case IDBereich.Zahlungen
                ' Payments start at -1, so the first payment gets "z0".
                lngMax = -1
                For Each Zahlung As CuFASDokumentVerfahrenFinanzenZahlung In Verfahrensklasse.Verfahren.Finanzen.Zahlung
                    If Zahlung.IDZahlung <> "" Then
                        If CInt(Zahlung.IDZahlung.Substring(1)) > lngMax Then lngMax = CInt(Zahlung.IDZahlung.Substring(1))
                    End If
                Next Zahlung

                NeueID = "z" & CStr(lngMax + 1)
            Case IDBereich.Drucke
                'Formulardrucke
                lngMax = -1

                For Each Druck As CuFASDokumentFormulardruckAntrag In Verfahrensklasse.Formulardruck.Antrag
                    If Druck.IDDruck <> "" Then
                        If CInt(Druck.IDDruck.Substring(1)) > lngMax Then lngMax = CInt(Druck.IDDruck.Substring(1))
                    End If
                Next Druck

                For Each Druck As CuFASDokumentFormulardruckLadung In Verfahrensklasse.Formulardruck.Ladung
                    If Druck.IDDruck <> "" Then
                        If CInt(Druck.IDDruck.Substring(1)) > lngMax Then lngMax = CInt(Druck.IDDruck.Substring(1))
                    End If
                Next Druck

                For Each Druck As CuFASDokumentFormulardruckProtokoll In Verfahrensklasse.Formulardruck.Protokoll
                    If Druck.IDDruck <> "" Then
                        If CInt(Druck.IDDruck.Substring(1)) > lngMax Then lngMax = CInt(Druck.IDDruck.Substring(1))
                    End If
                Next Druck

                For Each Druck As CuFASDokumentFormulardruckErfolglosSuehne In Verfahrensklasse.Formulardruck.ErfolglosSuehne
                    If Druck.IDDruck <> "" Then
                        If CInt(Druck.IDDruck.Substring(1)) > lngMax Then lngMax = CInt(Druck.IDDruck.Substring(1))
                    End If
                Next Druck

                For Each Druck As CuFASDokumentFormulardruckVorschussForderung In Verfahrensklasse.Formulardruck.VorschussForderung
                    If Druck.IDDruck <> "" Then
                        If CInt(Druck.IDDruck.Substring(1)) > lngMax Then lngMax = CInt(Druck.IDDruck.Substring(1))
                    End If
                Next Druck

                For Each Druck As CuFASDokumentFormulardruckQuittung In Verfahrensklasse.Formulardruck.Quittung
                    If Druck.IDDruck <> "" Then
                        If CInt(Druck.IDDruck.Substring(1)) > lngMax Then lngMax = CInt(Druck.IDDruck.Substring(1))
                    End If
                Next Druck

                For Each Druck As CuFASDokumentFormulardruckKostenrechnung In Verfahrensklasse.Formulardruck.Kostenrechnung
                    If Druck.IDDruck <> "" Then
                        If CInt(Druck.IDDruck.Substring(1)) > lngMax Then lngMax = CInt(Druck.IDDruck.Substring(1))
                    End If
                Next Druck

                For Each Druck As CuFASDokumentFormulardruckBescheidOrdnungsgeld In Verfahrensklasse.Formulardruck.BescheidOrdnungsgeld
                    If Druck.IDDruck <> "" Then
                        If CInt(Druck.IDDruck.Substring(1)) > lngMax Then lngMax = CInt(Druck.IDDruck.Substring(1))
                    End If
                Next Druck

                For Each Druck As CuFASDokumentFormulardruckTerminverlegung In Verfahrensklasse.Formulardruck.Terminverlegung
                    If Druck.IDDruck <> "" Then
                        If CInt(Druck.IDDruck.Substring(1)) > lngMax Then lngMax = CInt(Druck.IDDruck.Substring(1))
                    End If
                Next Druck

                For Each Druck As CuFASDokumentFormulardruckBestaetigungBehoerden In Verfahrensklasse.Formulardruck.BestaetigungBehoerden
                    If Druck.IDDruck <> "" Then
                        If CInt(Druck.IDDruck.Substring(1)) > lngMax Then lngMax = CInt(Druck.IDDruck.Substring(1))
                    End If
                Next Druck

                For Each Druck As CuFASDokumentFormulardruckPZU In Verfahrensklasse.Formulardruck.PZU
                    If Druck.IDDruck <> "" Then
                        If CInt(Druck.IDDruck.Substring(1)) > lngMax Then lngMax = CInt(Druck.IDDruck.Substring(1))
                    End If
                Next Druck

                For Each Druck As CuFASDokumentFormulardruckDatenschutzInfo In Verfahrensklasse.Formulardruck.DatenschutzInfo
                    If Druck.IDDruck <> "" Then
                        If CInt(Druck.IDDruck.Substring(1)) > lngMax Then lngMax = CInt(Druck.IDDruck.Substring(1))
                    End If
                Next Druck

                For Each Druck As CuFASDokumentFormulardruckBestaetigungEmpfang In Verfahrensklasse.Formulardruck.BestaetigungEmpfang
                    If Druck.IDDruck <> "" Then
                        If CInt(Druck.IDDruck.Substring(1)) > lngMax Then lngMax = CInt(Druck.IDDruck.Substring(1))
                    End If
                Next Druck

                NeueID = "d" & CStr(lngMax + 1)
        End Select
    End Function
#End Region

End Module
