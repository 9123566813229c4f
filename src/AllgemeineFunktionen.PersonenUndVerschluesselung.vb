' Builds German wording for the people in a proceeding and reads and writes password-protected
' proceeding files. The role nouns, salutation words and full name phrases are chosen from a
' person's salutation, party, role and grammatical case. For ID "p0", FormulierePerson reads the
' Schiedsperson from CuFASVerfahren.Amtsdaten; for any other ID it reads the record returned by
' ErmittlePerson. It then appends salutation, names, an optional addition and an optional address,
' in that order. VerschluesseleDatei writes a marker line followed by Base64 of a salt plus the
' AES ciphertext, and EntschluesseleDatei undoes exactly that layout, so salt length, iteration
' count and key and IV sizes must stay the same in both.
Imports System.Security.Cryptography
Imports System.Web


Partial Module AllgemeineFunktionen

#Region "Personen"

    ''' <summary>
    ''' Picks the role noun from the salutation first and then from the role. Initial only changes
    ''' the first letter of the GesetzlicherVertreter forms. Any salutation not tested below, and
    ''' any role not listed under a salutation, returns an empty string. Example: Zeuge, Herr,
    ''' Antragspartei, Komplett True gives "Zeuge der Antragspartei".
    ''' </summary>
    Public Function FormulierePersonenTypen(Typ As PersonTyp, AnredeIndex As PersonAnrede, inPartei As Partei, Optional Komplett As Boolean = False, Optional Initial As Boolean = True) As String
        Dim ergebnis As String = ""

        ' Firma gets the same feminine forms as Frau.
        If ((AnredeIndex = PersonAnrede.Frau) Or (AnredeIndex = PersonAnrede.Firma)) Then
            Select Case Typ
                Case PersonTyp.Hauptperson
                    ' Any party value other than Antragspartei gets the respondent form.
                    If inPartei = Partei.Antragspartei Then ergebnis = "Antragstellerin" Else ergebnis = "Antragsgegnerin"
                Case PersonTyp.GesetzlicherVertreter
                    If Initial Then ergebnis = "Gesetzliche Vertreterin" Else ergebnis = "gesetzliche Vertreterin"
                Case PersonTyp.Beistand
                    ergebnis = "Beistand"
                Case PersonTyp.Bevollmaechtigter
                    ergebnis = "Bevollmächtigte"
                Case PersonTyp.Anwalt
                    ergebnis = "Anwältin"
                Case PersonTyp.Dolmetscher
                    ergebnis = "Dolmetscherin"
                Case PersonTyp.Zeuge
                    ergebnis = "Zeugin"
                Case PersonTyp.Sachverstaendiger
                    ergebnis = "Sachverständige"
            End Select
        ElseIf AnredeIndex = PersonAnrede.Herr Then
            Select Case Typ
                Case PersonTyp.Hauptperson
                    If inPartei = Partei.Antragspartei Then ergebnis = "Antragsteller" Else ergebnis = "Antragsgegner"
                Case PersonTyp.GesetzlicherVertreter
                    If Initial Then ergebnis = "Gesetzlicher Vertreter" Else ergebnis = "gesetzlicher Vertreter"
                Case PersonTyp.Beistand
                    ergebnis = "Beistand"
                Case PersonTyp.Bevollmaechtigter
                    ergebnis = "Bevollmächtigter"
                Case PersonTyp.Anwalt
                    ergebnis = "Anwalt"
                Case PersonTyp.Dolmetscher
                    ergebnis = "Dolmetscher"
                Case PersonTyp.Zeuge
                    ergebnis = "Zeuge"
                Case PersonTyp.Sachverstaendiger
                    ergebnis = "Sachverständiger"
            End Select
        ElseIf AnredeIndex = PersonAnrede.Eheleute Then
            ' Only four roles have a plural wording here; Anwalt, Dolmetscher, Zeuge and
            ' Sachverstaendiger leave the result empty for Eheleute.
            Select Case Typ
                Case PersonTyp.Hauptperson
                    If inPartei = Partei.Antragspartei Then ergebnis = "Antragsteller" Else ergebnis = "Antragsgegner"
                Case PersonTyp.GesetzlicherVertreter
                    If Initial Then ergebnis = "Gesetzliche Vertreter" Else ergebnis = "gesetzliche Vertreter"
                Case PersonTyp.Beistand
                    ergebnis = "Beistand"
                Case PersonTyp.Bevollmaechtigter
                    ergebnis = "Bevollmächtigte"
            End Select
        ElseIf AnredeIndex = PersonAnrede.Neutral Then
            Select Case Typ
                Case PersonTyp.Hauptperson
                    If inPartei = Partei.Antragspartei Then ergebnis = "Antragsteller/in" Else ergebnis = "Antragsgegner/in"
                Case PersonTyp.GesetzlicherVertreter
                    If Initial Then ergebnis = "Gesetzliche/r Vertreter/in" Else ergebnis = "gesetzliche/r Vertreter/in"
                Case PersonTyp.Beistand
                    ergebnis = "Beistand"
                Case PersonTyp.Bevollmaechtigter
                    ergebnis = "Bevollmächtigte/r"
                Case PersonTyp.Anwalt
                    ergebnis = "Anwalt/Anwältin"
                Case PersonTyp.Dolmetscher
                    ergebnis = "Dolmetscher/in"
                Case PersonTyp.Zeuge
                    ergebnis = "Zeuge/Zeugin"
                Case PersonTyp.Sachverstaendiger
                    ergebnis = "Sachverständige/r"
            End Select
        End If
        ' Appends the party suffix to every type except Hauptperson, so Komplett has no effect on
        ' that type.
        If Komplett And (Typ <> PersonTyp.Hauptperson) Then
            ' As with the role noun above, any party other than Antragspartei is worded as the
            ' opposing party.
            If inPartei = Partei.Antragspartei Then ergebnis = ergebnis + " der Antragspartei" Else ergebnis = ergebnis + " der Gegenpartei"
        End If

        Return ergebnis
    End Function

    ''' <summary>
    ''' Only Herr changes with case ("Herrn" in the accusative). Neutral, and any value not listed,
    ''' yields an empty string.
    ''' </summary>
    Public Function FormuliereAnrede(AnredeIndex As PersonAnrede, Optional Akkusativ As Boolean = False) As String
        Dim Anrede As String = ""

        Select Case AnredeIndex
            Case PersonAnrede.Herr
                If Akkusativ Then Anrede = "Herrn" Else Anrede = "Herr"
            Case PersonAnrede.Frau
                Anrede = "Frau"
            Case PersonAnrede.Eheleute
                Anrede = "Eheleute"
            Case PersonAnrede.Firma
                Anrede = "Firma/Organisation"
        End Select
        Return Anrede
    End Function

    ''' <summary>
    ''' The Anrede value selects the case form of the salutation, and the names follow it. Example:
    ''' a Herr with first name X and surname Y, asked with AnredeFormulierung.von, gives "von Herrn
    ''' X Y". With MitAdresse it also gets ", street, postcode town," appended.
    ''' </summary>
    Public Function FormulierePerson(PersonID As String, Anrede As AnredeFormulierung, Optional MitAdresse As Boolean = False, Optional MitZusatz As Boolean = False, Optional FirmaPerson As Boolean = False) As String
        Dim Formulierung As String = ""
        Dim Zusatz As String = ""
        Dim Adresse As String = ""

        ' The ID "p0" is not looked up through ErmittlePerson; its data comes from the
        ' Schiedsperson in Amtsdaten, and MitZusatz and FirmaPerson have no effect for it.
        If PersonID = "p0" Then
            ' Only Herr and Frau produce a salutation here. AnredeFormulierung.Keine, and any
            ' other salutation value, leave it empty, so only the name remains.
            If CuFASVerfahren.Amtsdaten.Schiedsperson.Anrede = PersonAnrede.Herr Then
                Select Case Anrede
                    Case AnredeFormulierung.Normal, AnredeFormulierung.Satzanfang
                        Formulierung = "Herr"
                    Case AnredeFormulierung.Empfaenger, AnredeFormulierung.vonOhneVon
                        Formulierung = "Herrn"
                    Case AnredeFormulierung.von
                        Formulierung = "von Herrn"
                End Select
            ElseIf CuFASVerfahren.Amtsdaten.Schiedsperson.Anrede = PersonAnrede.Frau Then
                Select Case Anrede
                    Case AnredeFormulierung.Normal, AnredeFormulierung.Satzanfang, AnredeFormulierung.Empfaenger, AnredeFormulierung.vonOhneVon
                        Formulierung = "Frau"
                    Case AnredeFormulierung.von
                        Formulierung = "von Frau"
                End Select
            End If
            ' Each join is trimmed, so an empty salutation or first name leaves no leading or
            ' doubled space.
            If CuFASVerfahren.Amtsdaten.Schiedsperson.Vorname <> "" Then Formulierung = Trim(Formulierung + " " + Trim(CuFASVerfahren.Amtsdaten.Schiedsperson.Vorname))
            ' The surname is appended even when empty; the Trim then drops the dangling space.
            Formulierung = Trim(Formulierung + " " + Trim(CuFASVerfahren.Amtsdaten.Schiedsperson.Name))

            ' The address is assembled as "Strasse, PLZ Ort" and wrapped in commas so it reads as
            ' an insertion after the name.
            If MitAdresse Then
                If CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Strasse <> "" Then Adresse = Trim(CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Strasse) + ", "
                If CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.PLZ <> "" Then Adresse = Adresse + Trim(CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.PLZ) + " "
                If CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort <> "" Then Adresse = Adresse + Trim(CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort)
                Adresse = Trim(Adresse)
                ' Example: only a street S gives "S, ", then "S," after Trim, then "S" here, so
                ' the result ends with ", S,".
                If Adresse.EndsWith(",") Then Adresse = Adresse.Substring(0, Adresse.Length - 1)
                If Adresse <> "" Then Formulierung = Formulierung + ", " + Trim(Adresse) + ","
            End If
        Else
            ' Every member access up to End With reads the record returned by this single call.
            With ErmittlePerson(PersonID)
                If .Anrede = PersonAnrede.Herr Then
                    Select Case Anrede
                        Case AnredeFormulierung.Normal, AnredeFormulierung.Satzanfang
                            Formulierung = "Herr"
                        Case AnredeFormulierung.Empfaenger, AnredeFormulierung.vonOhneVon
                            Formulierung = "Herrn"
                        Case AnredeFormulierung.von
                            Formulierung = "von Herrn"
                    End Select
                ElseIf .Anrede = PersonAnrede.Frau Then
                    Select Case Anrede
                        Case AnredeFormulierung.Normal, AnredeFormulierung.Satzanfang, AnredeFormulierung.Empfaenger, AnredeFormulierung.vonOhneVon
                            Formulierung = "Frau"
                        Case AnredeFormulierung.von
                            Formulierung = "von Frau"
                    End Select
                ' Couples have their own case forms with articles: "Die Eheleute" at sentence
                ' start, genitive "der Eheleute" for von, dative "Eheleuten" for vonOhneVon. Keine
                ' still yields "Eheleute".
                ElseIf .Anrede = PersonAnrede.Eheleute Then
                    Select Case Anrede
                        Case AnredeFormulierung.Normal, AnredeFormulierung.Empfaenger, AnredeFormulierung.Keine
                            Formulierung = "Eheleute"
                        Case AnredeFormulierung.Satzanfang
                            Formulierung = "Die Eheleute"
                        Case AnredeFormulierung.von
                            Formulierung = "der Eheleute"
                        Case AnredeFormulierung.vonOhneVon
                            Formulierung = "Eheleuten"
                    End Select

                ElseIf .Anrede = PersonAnrede.Firma Then
                    If FirmaPerson = False Then
                        Select Case Anrede
                            Case AnredeFormulierung.Normal, AnredeFormulierung.Empfaenger, AnredeFormulierung.Keine, AnredeFormulierung.vonOhneVon
                                ' The second assignment on each of these lines wins, so a firm
                                ' that is not a person gets no salutation, only "von" in the von
                                ' form, and its name follows directly.
                                Formulierung = "Firma/Organisation" : Formulierung = ""
                            Case AnredeFormulierung.Satzanfang
                                Formulierung = "Die Firma/Organisation" : Formulierung = ""
                            Case AnredeFormulierung.von
                                Formulierung = "der Firma/Organisation" : Formulierung = "von"
                        End Select
                        'Gib den Namen ein, wenn die Firma keine natürliche Person ist'
                    Else
                        ' With FirmaPerson the firm is addressed through a person of unknown
                        ' gender, whose name comes from Vorname2 and Name2 below.
                        Select Case Anrede
                            Case AnredeFormulierung.Normal, AnredeFormulierung.Satzanfang
                                Formulierung = "Herr/Frau"
                            Case AnredeFormulierung.Empfaenger, AnredeFormulierung.vonOhneVon
                                Formulierung = "Herrn/Frau"
                            Case AnredeFormulierung.von
                                Formulierung = "von Herrn/Frau"
                        End Select
                    End If
                End If

                If .Anrede = PersonAnrede.Eheleute Then
                    ' A couple with a shared surname reads "A und B C"; with different surnames it
                    ' reads "A C und B D". The " und" is added only when something exists on both
                    ' sides.
                    If .Name = .Name2 Then
                        If .Vorname <> "" Then Formulierung = Trim(Formulierung + " " + Trim(.Vorname))
                        If .Vorname <> "" And .Vorname2 <> "" Then Formulierung = Formulierung + " und"
                        If .Vorname2 <> "" Then Formulierung = Trim(Formulierung + " " + Trim(.Vorname2))
                        Formulierung = Trim(Formulierung + " " + Trim(.Name))
                    Else
                        If .Vorname <> "" Then Formulierung = Trim(Formulierung + " " + Trim(.Vorname))
                        Formulierung = Trim(Formulierung + " " + Trim(.Name))
                        If .Vorname + .Name <> "" And .Vorname2 + .Name2 <> "" Then Formulierung = Formulierung + " und"
                        If .Vorname2 <> "" Then Formulierung = Trim(Formulierung + " " + Trim(.Vorname2))
                        Formulierung = Trim(Formulierung + " " + Trim(.Name2))
                    End If
                ElseIf (.Anrede = PersonAnrede.Firma) And (FirmaPerson = True) Then
                    ' Uses the second name fields, so the firm name in Vorname and Name is not
                    ' shown.
                    If .Vorname2 <> "" Then Formulierung = Trim(Formulierung + " " + Trim(.Vorname2))
                    Formulierung = Trim(Formulierung + " " + Trim(.Name2))
                Else
                    If .Vorname <> "" Then Formulierung = Trim(Formulierung + " " + Trim(.Vorname))
                    Formulierung = Trim(Formulierung + " " + Trim(.Name))
                End If

                Zusatz = ""
                ' An addition is built only for Herr or Frau, and for a firm with FirmaPerson
                ' False. Couples and firms addressed through a person get none.
                If MitZusatz Then
                    If .Anrede = PersonAnrede.Herr Or .Anrede = PersonAnrede.Frau Then
                        If .Typ = PersonTyp.Anwalt Then
                            ' Lawyers get their title and, when Name2 is set, the firm as "Kanzlei
                            ' Name2"; for them Name2 is not read as a birth name.
                            If .Anrede = PersonAnrede.Frau Then Zusatz += "Anwältin, " Else Zusatz += "Anwalt, "
                            If .Name2 <> "" Then Zusatz = Zusatz + "Kanzlei " & .Name2
                        Else
                            ' For everyone other than lawyers, Name2 is the birth name.
                            If .Name2 <> "" Then Zusatz = Zusatz + "geb. " + .Name2 + ", "
                            ' Year 1 is the year of Date's default value and counts as no birth
                            ' date. CStr formats the date in the current culture.
                            If .Geburtstag.Year <> 1 Then Zusatz = Zusatz + "geb. am " + CStr(.Geburtstag)
                        End If
                        Zusatz = Trim(Zusatz)
                        ' Removes the comma left by "geb. Name2, " when there is no date, or by
                        ' "Anwalt, " when there is no Kanzlei. Example: title only gives "Anwalt,"
                        ' and then "Anwalt".
                        If Zusatz.EndsWith(",") Then Zusatz = Zusatz.Substring(0, Zusatz.Length - 1)
                        If Zusatz <> "" Then Formulierung = Formulierung + ", " + Trim(Zusatz) + ","
                    ' For a firm, Name2 and Vorname2 name the managing person, shown in
                    ' parentheses without surrounding commas; with an empty Name2 nothing is
                    ' added.
                    ElseIf .Anrede = PersonAnrede.Firma And FirmaPerson = False Then
                        If .Name2 <> "" Then
                            Zusatz = "(Geschäftsführer/in: "
                            If .Vorname2 <> "" Then Zusatz = Zusatz + .Vorname2 + " "
                            Zusatz = Zusatz + .Name2 + ")"
                        End If
                        If Zusatz <> "" Then Formulierung = Formulierung + " " + Trim(Zusatz)
                    End If
                End If
                ' Same address assembly and comma handling as for "p0".
                If MitAdresse Then
                    If .Adresse.Strasse <> "" Then Adresse = Trim(.Adresse.Strasse) + ", "
                    If .Adresse.PLZ <> "" Then Adresse = Adresse + Trim(.Adresse.PLZ) + " "
                    If .Adresse.Ort <> "" Then Adresse = Adresse + Trim(.Adresse.Ort)
                    Adresse = Trim(Adresse)
                    If Adresse.EndsWith(",") Then Adresse = Adresse.Substring(0, Adresse.Length - 1)
                    If Adresse <> "" Then Formulierung = Formulierung + ", " + Trim(Adresse) + ","
                End If
            End With
        End If

        Return Formulierung
    End Function

#End Region

#Region "Geschützte Verfahrensdateien"

    ''' <summary>
    ''' Erste Zeile einer geschützten Verfahrensdatei. Die zweite Zeile ist Base64 aus 16 Byte Salz
    ''' und der mit AES verschlüsselten Verfahrensdatei; Schlüssel und IV leitet Rfc2898DeriveBytes
    ''' aus Passwort und Salz ab.
    ''' </summary>
    Public Const KennungGeschuetzt As String = "CuFAS2-Verfahrensdatei/geschuetzt"

    ''' <summary>
    ''' Entschlüsselt eine geschützte Verfahrensdatei nach Ziel. False bei falschem Passwort oder
    ''' beschädigten Daten; dann wird Ziel nicht beschrieben.
    ''' </summary>
    Public Function EntschluesseleDatei(ByVal Quelle As String, ByVal Ziel As String, ByVal Passwort As String) As Boolean
        ' Every failure ends in the Catch and returns False: missing file, fewer than two lines,
        ' invalid Base64, fewer than 16 data bytes, or a padding error on decryption, which a
        ' wrong password usually causes.
        Try
            Dim Zeilen() As String = IO.File.ReadAllLines(Quelle)
            Dim Daten() As Byte = Convert.FromBase64String(Zeilen(1))
            Dim Salz(15) As Byte
            ' The first 16 bytes are the salt; the ciphertext starts at offset 16.
            Array.Copy(Daten, Salz, 16)
            ' Salt, iteration count and constructor must match VerschluesseleDatei, or a different
            ' key is derived and decryption fails.
            Dim Ableitung As New Rfc2898DeriveBytes(Passwort, Salz, 10000)
            Dim Klartext() As Byte
            Using Verfahren As Aes = Aes.Create()
                ' The two GetBytes calls read one continuous derived stream: the first 32 bytes
                ' are the key and the next 16 the IV. Swapping them or changing a size breaks
                ' existing files. Aes.Create uses CBC with PKCS7 padding by default, matching the
                ' encryptor.
                Klartext = Verfahren.CreateDecryptor(Ableitung.GetBytes(32), Ableitung.GetBytes(16)).TransformFinalBlock(Daten, 16, Daten.Length - 16)
            End Using
            ' Ein falsches Passwort ergibt keinen Klartext, der mit der XML-Deklaration beginnt.
            If Zeilen(0) <> KennungGeschuetzt Or Not Text.Encoding.UTF8.GetString(Klartext).StartsWith("<?xml version=""1.0"" encoding=""utf-8""?>") Then Return False
            ' Reached only after both the marker and the XML declaration check pass, so Ziel is
            ' never written with wrong plaintext.
            IO.File.WriteAllBytes(Ziel, Klartext)
            Return True
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Schreibt den Klartext mit dem Passwort als geschützte Verfahrensdatei nach Ziel, wie
    ''' EntschluesseleDatei sie liest.
    ''' </summary>
    Public Sub VerschluesseleDatei(ByVal Klartext() As Byte, ByVal Ziel As String, ByVal Passwort As String)
        ' A fresh random salt on every write gives a new key and IV each time, so the same file
        ' and password never produce the same output twice.
        Dim Salz(15) As Byte
        RandomNumberGenerator.Create().GetBytes(Salz)
        Dim Ableitung As New Rfc2898DeriveBytes(Passwort, Salz, 10000)
        ' The salt is stored unencrypted in front of the ciphertext, at the offset where
        ' EntschluesseleDatei expects it.
        Dim Daten As New List(Of Byte)(Salz)
        Using Verfahren As Aes = Aes.Create()
            Daten.AddRange(Verfahren.CreateEncryptor(Ableitung.GetBytes(32), Ableitung.GetBytes(16)).TransformFinalBlock(Klartext, 0, Klartext.Length))
        End Using
        ' Base64 contains no line breaks, so the whole payload fits on the second line that
        ' ReadAllLines returns as Zeilen(1).
        IO.File.WriteAllLines(Ziel, New String() {KennungGeschuetzt, Convert.ToBase64String(Daten.ToArray)})
    End Sub

#End Region


End Module
