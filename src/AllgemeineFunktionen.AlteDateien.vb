' Converts a case file in the 1.x format, a text file holding one value per line at fixed
' positions, into a new CuFASDokument and makes it the current case. LadeAlteCUFDatei reads the
' lines into a fixed array of 301 entries indexed by position, checks the header in entry 0, and
' then copies entries field by field into persons, appointments, finances and print records. The
' IDs p0, p1, p2, r0, t0 and t1 are set early and referred to by literal string throughout, while
' further persons, payments, fines and prints get IDs from NeueID. Only after every step has
' succeeded does the result replace CuFASVerfahren and reset the global open-file state. A read
' failure, a wrong header or any exception during conversion ends in one error dialog with code
' B1, B2 or B3, and the Boolean result tells the caller whether the case was loaded.
Imports System.IO

Partial Module AllgemeineFunktionen

#Region ":: Dateien laden und speichern"
    ''' <summary>
    ''' Returns True only when the file was read, carried the expected header and was converted
    ''' without an exception. Each value is taken from the array position fixed by the 1.x layout,
    ''' so an index used below is the zero-based position of that line in the file. Failures are
    ''' never thrown to the caller. They are turned into a message in strFehlermeldung and shown
    ''' once at the end, and CuFASVerfahren is assigned only after the whole conversion has run
    ''' through.
    ''' </summary>
    Private Function LadeAlteCUFDatei(ByVal Datei As String) As Boolean
        'Hierbei handelt es sich um die Funktion zum Laden von altbekannten cuf Dateien bevor die CuFAS-Umstellung vorgenommen wurde.
        Dim i As Integer
        ' Holds the appointment date that the municipality copies of the invoice are based on. It
        ' is written only inside that block's loop and read after the loop, so it carries the
        ' value from the last pass.
        Dim tmpDatum As Date
        ' Line k of the file lands at index k, with the header at index 0, and positions up to 279
        ' are read below. Positions the file does not reach stay Nothing. The VB Trim function
        ' turns Nothing into an empty string, so a short file reads as blank fields instead of
        ' failing at once.
        Dim lesStrZeile(300) As String
        Dim ReadStr As String
        ' Outcome flag shared by all three stages. It is cleared by a read failure, by a wrong
        ' header or by an exception during conversion, and it is what the function returns.
        Dim blnImportOK As Boolean = True
        ' Offence text chosen from the code in entry 241. It stays empty for any code outside 1 to
        ' 8, and that decides how Klagegrund is built from it and the free text.
        Dim strStraftat As String = ""
        ' Words of the mediator's full name from entry 6, split on single spaces.
        Dim strNamen As String()
        ' ID of the applicant side's legal representative, kept only in civil cases. When it is
        ' set, summons for the applicant's first main person are addressed to this person instead
        ' of p1.
        Dim strBenutzerPerson As String = ""
        ' Counterpart of strBenutzerPerson for the opposing side. When set, it replaces p2 as
        ' addressee of the summons for the opponent's first main person.
        Dim strGegenPerson As String = ""
        ' Text of the most recent failure. A later stage may overwrite an earlier one before the
        ' single dialog at the end shows it.
        Dim strFehlermeldung As String = ""

        ' Any exception while opening or reading is caught here and recorded as code B1. This
        ' includes writing past index 300 of the array.
        Try
            ' The 1.x files were written in the Windows code page 1252, the ANSI code page of the
            ' German Windows, so their umlauts are read with it on every system.
            Using sR As New StreamReader(Datei, System.Text.Encoding.GetEncoding(1252))
                ' ReadLine returns Nothing at the end of the file. That Nothing is still stored
                ' and counted before the loop test stops the loop, so a file of n lines fills
                ' indices 0 to n-1 and writes Nothing at index n. Example: a 280-line file uses
                ' indices 0 to 280, and the last of them holds Nothing.
                Do
                    ReadStr = sR.ReadLine()
                    lesStrZeile(i) = ReadStr
                    i += 1
                Loop Until ReadStr Is Nothing
                sR.Close()
            End Using

        Catch
            ' Reading stops at the first failure, but the entries read before it stay in the
            ' array, and the header check below still runs on them.
            blnImportOK = False
            strFehlermeldung = "Beim Einlesen der von Ihnen ausgewählten Datei »" & Path.GetFileName(Datei) & "« ist ein unbekannter Fehler aufgetreten." & vbNewLine & vbNewLine & "(Fehlercode: B1)"

        End Try

        ' This check also runs after a read failure. If nothing was stored, entry 0 is Nothing and
        ' compares as an empty string, so the B2 text replaces the B1 text. If the file overflowed
        ' the array, entry 0 was already read, and the B1 text stays when it is the header.
        If Not lesStrZeile(0) = "CuFAS-NRW-Datei" Then
            blnImportOK = False
            strFehlermeldung = "Beim Einlesen der von Ihnen ausgewählten Datei »" & Path.GetFileName(Datei) & "« ist ein unbekannter Fehler aufgetreten." & vbNewLine & vbNewLine & "(Fehlercode: B2)"
        End If

        ' Conversion runs only when reading succeeded and the header matched. Otherwise control
        ' goes straight to the error dialog.
        If blnImportOK Then
            ' The new document is built completely in this local variable. It is assigned to
            ' CuFASVerfahren only after every step below has run without an exception.
            Dim NeuesDokument As New CuFASDokument

            ' These IDs are fixed: p0 is the mediator, p1 the first applicant, p2 the first
            ' opponent and r0 the only invoice. Later steps refer to them by literal string, for
            ' example payments from p1 to p0, fines owed by p2 and prints charged to r0, so
            ' changing one here means changing every such reference. They are assigned before the
            ' first NeueID call, which is handed this same document.
            With NeuesDokument
                ' The creation note records the running program's major and minor version, the
                ' marker for a converted file and the moment of conversion, formatted as
                ' day.month.year with a 24-hour time.
                .Erstellt = "CuFAS " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & " (konvertiert)/ " & Format(Date.Now, "dd.MM.yyyy HH:mm:ss")
                .Amtsdaten.Schiedsperson.IDPerson = "p0"
                .Verfahren.Antragspartei.Add(New CuFASDokumentVerfahrenPerson)  'Die erste Person hinzufügen
                .Verfahren.Antragspartei(0).IDPerson = "p1"   'Immer auf p1 für Auftraggeber und p2 für Auftragnehmer festlegen
                .Verfahren.Antragspartei(0).Typ = PersonTyp.Hauptperson
                .Verfahren.Gegenpartei.Add(New CuFASDokumentVerfahrenPerson)  'Die erste Person hinzufügen
                .Verfahren.Gegenpartei(0).IDPerson = "p2"   'Immer auf p1 für Auftraggeber und p2 für Auftragnehmer festlegen
                .Verfahren.Gegenpartei(0).Typ = PersonTyp.Hauptperson
                ' A single invoice is created up front. Every fee, cost item and charged print
                ' read below attaches to this entry at index 0.
                .Verfahren.Finanzen.Rechnung.Add(New CuFASDokumentVerfahrenFinanzenRechnung)
                .Verfahren.Finanzen.Rechnung(0).IDRechnung = "r0"
            End With

            ' Every conversion step sits inside this Try. Any exception from a cast, a date, a
            ' list index or a search that found nothing is therefore reported as code B3, and the
            ' half-built document is dropped.
            Try
                ' Entry 3 is compared with the number 1, so its text is converted to a number
                ' first. "1" gives civil law, and any other number gives criminal law. Text that
                ' is not numeric throws and ends in B3. Rechtsform is set at the very start
                ' because the representative blocks and the second appointment below branch on it.
                With NeuesDokument
                    'Schiedsmann
                    If Trim(lesStrZeile(3)) = 1 Then .Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht Else .Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht
                    ' Case numbers come from entries 187 to 190 and are trimmed like every other
                    ' text field.
                    .Verfahren.Geschaeftsnummer = Trim(lesStrZeile(187))
                    .Verfahren.Vorblattnummer = Trim(lesStrZeile(188))
                    .Verfahren.Protokollnummer = Trim(lesStrZeile(189))
                    .Verfahren.Protokollseite = Trim(lesStrZeile(190))
                    ' Each occurrence of the three characters backslash, n and asterisk in the
                    ' stored text becomes a Windows line break, which is how multi-line text fits
                    ' on one file line. The application text and the protocol text are restored
                    ' the same way.
                    .Verfahren.Notizen = Trim(lesStrZeile(275)).Replace("\n*", vbNewLine)


                    ' Entries 4 to 25 hold the mediator's office data in a fixed order: district,
                    ' full name, street, postcode, city, phone numbers, bank data, municipality,
                    ' court, hearing place and salutation.
                    .Amtsdaten.Bezirk = Trim(lesStrZeile(4))

                    ' An empty name leaves both parts empty. Otherwise the last space-separated
                    ' word becomes the surname and all earlier words, joined again with spaces,
                    ' become the first name. Example: "Anna Maria Muster" gives Vorname "Anna
                    ' Maria" and Name "Muster". A single word gives an empty Vorname and that word
                    ' as Name.
                    If Not Trim(lesStrZeile(6)) = "" Then
                        'Details der Einlesung
                        strNamen = Trim(lesStrZeile(6)).Split(" ")
                        'Namen auf Spitze der Namensliste finden
                        .Amtsdaten.Schiedsperson.Vorname = Trim(String.Join(" ", strNamen, 0, strNamen.Length - 1))
                        .Amtsdaten.Schiedsperson.Name = (strNamen(strNamen.Length - 1))
                    Else
                        .Amtsdaten.Schiedsperson.Vorname = ""
                        .Amtsdaten.Schiedsperson.Name = ""
                    End If

                    .Amtsdaten.Schiedsperson.Adresse.Strasse = Trim(lesStrZeile(7))
                    .Amtsdaten.Schiedsperson.Adresse.PLZ = Trim(lesStrZeile(8))
                    .Amtsdaten.Schiedsperson.Adresse.Ort = Trim(lesStrZeile(9))
                    .Amtsdaten.Schiedsperson.Rufnummern.Telefon = Trim(lesStrZeile(10))
                    .Amtsdaten.Schiedsperson.Rufnummern.Telefax = Trim(lesStrZeile(11))
                    .Amtsdaten.Schiedsperson.Rufnummern.EMail = Trim(lesStrZeile(12))
                    ' The bank data is taken in the order account, bank name and bank code from
                    ' entries 13, 14 and 15.
                    .Amtsdaten.Schiedsperson.Bankverbindung.Konto = Trim(lesStrZeile(13))
                    .Amtsdaten.Schiedsperson.Bankverbindung.Bank = Trim(lesStrZeile(14))
                    .Amtsdaten.Schiedsperson.Bankverbindung.BLZ = Trim(lesStrZeile(15))
                    'Gemeinde/Stadt
                    .Amtsdaten.Kommune.Name = Trim(lesStrZeile(16))
                    .Amtsdaten.Kommune.Adresse.Strasse = Trim(lesStrZeile(17))
                    .Amtsdaten.Kommune.Adresse.PLZ = Trim(lesStrZeile(18))
                    .Amtsdaten.Kommune.Adresse.Ort = Trim(lesStrZeile(19))
                    'Amtsgericht
                    .Amtsdaten.Gericht.Name = Trim(lesStrZeile(20))
                    .Amtsdaten.Gericht.Adresse.Strasse = Trim(lesStrZeile(21))
                    .Amtsdaten.Gericht.Adresse.PLZ = Trim(lesStrZeile(22))
                    ' After the court's address, entry 24 picks the hearing room by exact text:
                    ' "meinem Büro" gives Büro, "meinem Amtsraum" gives Amtsraum, and anything
                    ' else, blank included, gives Wohnung. Entry 25 then sets the mediator's
                    ' salutation: "Frau" gives Frau and any other text Herr.
                    .Amtsdaten.Gericht.Adresse.Ort = Trim(lesStrZeile(23))
                    'Ort der Verhandlung
                    If Trim(lesStrZeile(24)) = "meinem Büro" Then .Amtsdaten.Verhandlungsort.Raum = CuFASDokumentAmtsdatenVerhandlungsortRaum.Büro Else If Trim(lesStrZeile(24)) = "meinem Amtsraum" Then .Amtsdaten.Verhandlungsort.Raum = CuFASDokumentAmtsdatenVerhandlungsortRaum.Amtsraum Else .Amtsdaten.Verhandlungsort.Raum = CuFASDokumentAmtsdatenVerhandlungsortRaum.Wohnung
                    'Schiedsmann Anrede
                    If Trim(lesStrZeile(25)) = "Frau" Then .Amtsdaten.Schiedsperson.Anrede = PersonAnrede.Frau Else .Amtsdaten.Schiedsperson.Anrede = PersonAnrede.Herr

                    '''''       EINLESUNG DER MENSCHEN/PERSONEN      '''''

                    'Antragspartei:
                    If Trim(lesStrZeile(191)) = "Frau" Then .Verfahren.Antragspartei(0).Anrede = PersonAnrede.Frau Else .Verfahren.Antragspartei(0).Anrede = PersonAnrede.Herr
                    ' The applicant's first main person, p1, is read from entries 191 to 201 in
                    ' this order: salutation text, first name, surname, second name, birthday,
                    ' street, postcode, city, phone and identity. Entry 200 is not read.
                    .Verfahren.Antragspartei(0).Vorname = Trim(lesStrZeile(192))
                    .Verfahren.Antragspartei(0).Name = Trim(lesStrZeile(193))
                    .Verfahren.Antragspartei(0).Name2 = Trim(lesStrZeile(194))
                    ' The birthday text "unbekannt" stores a date with year 1, the same year as
                    ' the default value of a Date. Any other text goes through CDate under the
                    ' current culture, and a text it cannot read throws and ends in B3.
                    If Trim(lesStrZeile(195)) = "unbekannt" Then .Verfahren.Antragspartei(0).Geburtstag = CDate("01.01.0001") Else .Verfahren.Antragspartei(0).Geburtstag = CDate(Trim(lesStrZeile(195)))
                    .Verfahren.Antragspartei(0).Adresse.Strasse = Trim(lesStrZeile(196))
                    .Verfahren.Antragspartei(0).Adresse.PLZ = Trim(lesStrZeile(197))
                    .Verfahren.Antragspartei(0).Adresse.Ort = Trim(lesStrZeile(198))
                    .Verfahren.Antragspartei(0).Rufnummern.Telefon = Trim(lesStrZeile(199))
                    ' An identity entry of "141175" is replaced by the text "persönlich bekannt",
                    ' and any other entry is copied unchanged. Every person read below gets the
                    ' same mapping for their identity entry.
                    If Trim(lesStrZeile(201)) = "141175" Then .Verfahren.Antragspartei(0).IdentitaetLegitimation = "persönlich bekannt" Else .Verfahren.Antragspartei(0).IdentitaetLegitimation = Trim(lesStrZeile(201))


                    ' A second main person on the applicant side exists only when entry 202 is
                    ' "1". Its fields follow in entries 203 to 213 in the same order as the first
                    ' person's. Because it is added after p1, it becomes the last Hauptperson of
                    ' the list, and the FindLast searches in the summons and postponement blocks
                    ' rely on that.
                    If Trim(lesStrZeile(202)) = "1" Then
                        .Verfahren.Antragspartei.Add(New CuFASDokumentVerfahrenPerson)
                        ' Count - 1 addresses the entry just added. Each person block sets its ID
                        ' right after Add, before any other field.
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IDPerson = NeueID(IDBereich.Personen, NeuesDokument)
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Typ = PersonTyp.Hauptperson
                        If Trim(lesStrZeile(203)) = "Frau" Then .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Anrede = PersonAnrede.Frau Else .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Anrede = PersonAnrede.Herr
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Vorname = Trim(lesStrZeile(204))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Name = Trim(lesStrZeile(205))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Name2 = Trim(lesStrZeile(206))

                        If Trim(lesStrZeile(207)) = "unbekannt" Then .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Geburtstag = CDate("01.01.0001") Else .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Geburtstag = CDate(Trim(lesStrZeile(207)))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.Strasse = Trim(lesStrZeile(208))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.PLZ = Trim(lesStrZeile(209))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.Ort = Trim(lesStrZeile(210))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Rufnummern.Telefon = Trim(lesStrZeile(211))
                        If Trim(lesStrZeile(213)) = "141175" Then .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IdentitaetLegitimation = "persönlich bekannt" Else .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IdentitaetLegitimation = Trim(lesStrZeile(213))
                    End If

                    'Gesetzlicher Vertreter Antragspartei
                    If Not (Trim(lesStrZeile(46)) = "" And Trim(lesStrZeile(47)) = "" And Trim(lesStrZeile(50)) = "") Then
                        ' A legal representative is created unless first name, surname and city
                        ' (entries 46, 47 and 50) are all blank. Unlike the main persons, the
                        ' salutation here is coded as "1" for Frau instead of by text, and the
                        ' person is marked Bevollmaechtigt. Each block of this kind adds at most
                        ' one person of its type per side.
                        .Verfahren.Antragspartei.Add(New CuFASDokumentVerfahrenPerson)
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IDPerson = NeueID(IDBereich.Personen, NeuesDokument)
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Typ = PersonTyp.GesetzlicherVertreter
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Bevollmaechtigt = True
                        If Trim(lesStrZeile(45)) = "1" Then .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Anrede = PersonAnrede.Frau Else .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Anrede = PersonAnrede.Herr
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Vorname = Trim(lesStrZeile(46))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Name = Trim(lesStrZeile(47))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.Strasse = Trim(lesStrZeile(48))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.PLZ = Trim(lesStrZeile(49))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.Ort = Trim(lesStrZeile(50))
                        If Trim(lesStrZeile(51)) = "141175" Then .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IdentitaetLegitimation = "persönlich bekannt" Else .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IdentitaetLegitimation = Trim(lesStrZeile(51))

                        ' The representative is remembered as summons addressee only in civil
                        ' cases; in criminal cases those summons still go to p1. This relies on
                        ' Rechtsform having already been set from entry 3.
                        If .Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht Then
                            ' Den gesetzlichen Vertreter merken
                            strBenutzerPerson = .Verfahren.Antragspartei.Item(.Verfahren.Antragspartei.Count - 1).IDPerson
                        End If
                    End If

                    'Anwalt Antragspartei
                    If Not (Trim(lesStrZeile(53)) = "" And Trim(lesStrZeile(54)) = "" And Trim(lesStrZeile(57)) = "") Then
                        ' The applicant's lawyer, witness, expert and interpreter follow the same
                        ' pattern in blocks of seven entries: salutation code, first name,
                        ' surname, street, postcode, city and identity. The blocks start at
                        ' entries 52, 59, 66 and 73. Each person is created unless first name,
                        ' surname and city are all blank.
                        .Verfahren.Antragspartei.Add(New CuFASDokumentVerfahrenPerson)
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IDPerson = NeueID(IDBereich.Personen, NeuesDokument)
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Typ = PersonTyp.Anwalt
                        If Trim(lesStrZeile(52)) = "1" Then .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Anrede = PersonAnrede.Frau Else .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Anrede = PersonAnrede.Herr
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Vorname = Trim(lesStrZeile(53))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Name = Trim(lesStrZeile(54))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.Strasse = Trim(lesStrZeile(55))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.PLZ = Trim(lesStrZeile(56))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.Ort = Trim(lesStrZeile(57))
                        If Trim(lesStrZeile(58)) = "141175" Then .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IdentitaetLegitimation = "persönlich bekannt" Else .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IdentitaetLegitimation = Trim(lesStrZeile(58))

                    End If

                    'Zeugen Antragspartei
                    If Not (Trim(lesStrZeile(60)) = "" And Trim(lesStrZeile(61)) = "" And Trim(lesStrZeile(64)) = "") Then
                        ' The type Zeuge set here is what the witness summons and witness
                        ' postponement blocks search for with Find, so a nonzero witness print
                        ' count needs this person to exist.
                        .Verfahren.Antragspartei.Add(New CuFASDokumentVerfahrenPerson)
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IDPerson = NeueID(IDBereich.Personen, NeuesDokument)
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Typ = PersonTyp.Zeuge
                        If Trim(lesStrZeile(59)) = "1" Then .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Anrede = PersonAnrede.Frau Else .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Anrede = PersonAnrede.Herr
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Vorname = Trim(lesStrZeile(60))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Name = Trim(lesStrZeile(61))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.Strasse = Trim(lesStrZeile(62))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.PLZ = Trim(lesStrZeile(63))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.Ort = Trim(lesStrZeile(64))
                        If Trim(lesStrZeile(65)) = "141175" Then .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IdentitaetLegitimation = "persönlich bekannt" Else .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IdentitaetLegitimation = Trim(lesStrZeile(65))
                    End If

                    'Sachverständige Antragspartei
                    If Not (Trim(lesStrZeile(67)) = "" And Trim(lesStrZeile(68)) = "" And Trim(lesStrZeile(71)) = "") Then
                        ' The type Sachverstaendiger is the one the expert summons and
                        ' postponement prints search for.
                        .Verfahren.Antragspartei.Add(New CuFASDokumentVerfahrenPerson)
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IDPerson = NeueID(IDBereich.Personen, NeuesDokument)
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Typ = PersonTyp.Sachverstaendiger
                        If Trim(lesStrZeile(66)) = "1" Then .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Anrede = PersonAnrede.Frau Else .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Anrede = PersonAnrede.Herr
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Vorname = Trim(lesStrZeile(67))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Name = Trim(lesStrZeile(68))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.Strasse = Trim(lesStrZeile(69))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.PLZ = Trim(lesStrZeile(70))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.Ort = Trim(lesStrZeile(71))
                        If Trim(lesStrZeile(72)) = "141175" Then .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IdentitaetLegitimation = "persönlich bekannt" Else .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IdentitaetLegitimation = Trim(lesStrZeile(72))
                    End If

                    'Dolmetscher Antragspartei
                    If Not (Trim(lesStrZeile(74)) = "" And Trim(lesStrZeile(75)) = "" And Trim(lesStrZeile(78)) = "") Then
                        ' The type Dolmetscher is the one the interpreter summons and postponement
                        ' prints search for.
                        .Verfahren.Antragspartei.Add(New CuFASDokumentVerfahrenPerson)
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IDPerson = NeueID(IDBereich.Personen, NeuesDokument)
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Typ = PersonTyp.Dolmetscher
                        If Trim(lesStrZeile(73)) = "1" Then .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Anrede = PersonAnrede.Frau Else .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Anrede = PersonAnrede.Herr
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Vorname = Trim(lesStrZeile(74))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Name = Trim(lesStrZeile(75))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.Strasse = Trim(lesStrZeile(76))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.PLZ = Trim(lesStrZeile(77))
                        .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).Adresse.Ort = Trim(lesStrZeile(78))
                        If Trim(lesStrZeile(79)) = "141175" Then .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IdentitaetLegitimation = "persönlich bekannt" Else .Verfahren.Antragspartei(.Verfahren.Antragspartei.Count - 1).IdentitaetLegitimation = Trim(lesStrZeile(79))
                    End If

                    'Antraggegner
                    If Trim(lesStrZeile(216)) = "Frau" Then .Verfahren.Gegenpartei(0).Anrede = PersonAnrede.Frau Else .Verfahren.Gegenpartei(0).Anrede = PersonAnrede.Herr
                    ' The opponent's first main person, p2, mirrors the applicant's layout 25
                    ' positions later. The salutation comes from entry 216 and the remaining
                    ' fields from entries 217 to 226, with entry 225 not read.
                    .Verfahren.Gegenpartei(0).Vorname = Trim(lesStrZeile(217))
                    .Verfahren.Gegenpartei(0).Name = Trim(lesStrZeile(218))
                    .Verfahren.Gegenpartei(0).Name2 = Trim(lesStrZeile(219))
                    If Trim(lesStrZeile(220)) = "unbekannt" Then .Verfahren.Gegenpartei(0).Geburtstag = CDate("01.01.0001") Else .Verfahren.Gegenpartei(0).Geburtstag = CDate(Trim(lesStrZeile(220)))
                    .Verfahren.Gegenpartei(0).Adresse.Strasse = Trim(lesStrZeile(221))
                    .Verfahren.Gegenpartei(0).Adresse.PLZ = Trim(lesStrZeile(222))
                    .Verfahren.Gegenpartei(0).Adresse.Ort = Trim(lesStrZeile(223))
                    .Verfahren.Gegenpartei(0).Rufnummern.Telefon = Trim(lesStrZeile(224))
                    If Trim(lesStrZeile(226)) = "141175" Then .Verfahren.Gegenpartei(0).IdentitaetLegitimation = "persönlich bekannt" Else .Verfahren.Gegenpartei(0).IdentitaetLegitimation = Trim(lesStrZeile(226))

                    ' Entry 227 = "1" adds a second opponent from entries 228 to 238. As on the
                    ' applicant side, it becomes the last Hauptperson of Gegenpartei.
                    If Trim(lesStrZeile(227)) = "1" Then

                        .Verfahren.Gegenpartei.Add(New CuFASDokumentVerfahrenPerson)
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IDPerson = NeueID(IDBereich.Personen, NeuesDokument)
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Typ = PersonTyp.Hauptperson
                        If Trim(lesStrZeile(228)) = "Frau" Then .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Anrede = PersonAnrede.Frau Else .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Anrede = PersonAnrede.Herr
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Vorname = Trim(lesStrZeile(229))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Name = Trim(lesStrZeile(230))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Name2 = Trim(lesStrZeile(231))
                        If Trim(lesStrZeile(232)) = "unbekannt" Then .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Geburtstag = CDate("01.01.0001") Else .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Geburtstag = CDate(Trim(lesStrZeile(232)))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.Strasse = Trim(lesStrZeile(233))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.PLZ = Trim(lesStrZeile(234))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.Ort = Trim(lesStrZeile(235))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Rufnummern.Telefon = Trim(lesStrZeile(236))
                        If Trim(lesStrZeile(238)) = "141175" Then .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IdentitaetLegitimation = "persönlich bekannt" Else .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IdentitaetLegitimation = Trim(lesStrZeile(238))
                    End If

                    'Gesetzlicher Vertreter Antraggegner
                    If Not (Trim(lesStrZeile(81)) = "" And Trim(lesStrZeile(82)) = "" And Trim(lesStrZeile(85)) = "") Then
                        ' The opponent's representative, lawyer, witness, expert and interpreter
                        ' use the same seven-entry blocks as the applicant's, 35 positions later,
                        ' starting at entries 80, 87, 94, 101 and 108.
                        .Verfahren.Gegenpartei.Add(New CuFASDokumentVerfahrenPerson)
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IDPerson = NeueID(IDBereich.Personen, NeuesDokument)
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Typ = PersonTyp.GesetzlicherVertreter
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Bevollmaechtigt = True
                        If Trim(lesStrZeile(80)) = "1" Then .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Anrede = PersonAnrede.Frau Else .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Anrede = PersonAnrede.Herr
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Vorname = Trim(lesStrZeile(81))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Name = Trim(lesStrZeile(82))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.Strasse = Trim(lesStrZeile(83))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.PLZ = Trim(lesStrZeile(84))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.Ort = Trim(lesStrZeile(85))
                        If Trim(lesStrZeile(86)) = "141175" Then .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IdentitaetLegitimation = "persönlich bekannt" Else .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IdentitaetLegitimation = Trim(lesStrZeile(86))
                        ' In civil cases this ID replaces p2 as addressee of the summons for the
                        ' opponent's first main person.
                        If .Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht Then
                            ' Den gesetzlichen Vertreter merken
                            strGegenPerson = .Verfahren.Gegenpartei.Item(.Verfahren.Gegenpartei.Count - 1).IDPerson
                        End If
                    End If

                    'Anwalt Antraggegner
                    If Not (Trim(lesStrZeile(88)) = "" And Trim(lesStrZeile(89)) = "" And Trim(lesStrZeile(92)) = "") Then
                        .Verfahren.Gegenpartei.Add(New CuFASDokumentVerfahrenPerson)
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IDPerson = NeueID(IDBereich.Personen, NeuesDokument)
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Typ = PersonTyp.Anwalt
                        If Trim(lesStrZeile(87)) = "1" Then .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Anrede = PersonAnrede.Frau Else .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Anrede = PersonAnrede.Herr
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Vorname = Trim(lesStrZeile(88))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Name = Trim(lesStrZeile(89))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.Strasse = Trim(lesStrZeile(90))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.PLZ = Trim(lesStrZeile(91))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.Ort = Trim(lesStrZeile(92))
                        If Trim(lesStrZeile(93)) = "141175" Then .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IdentitaetLegitimation = "persönlich bekannt" Else .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IdentitaetLegitimation = Trim(lesStrZeile(93))
                    End If

                    'Zeugen Antraggegner
                    If Not (Trim(lesStrZeile(95)) = "" And Trim(lesStrZeile(96)) = "" And Trim(lesStrZeile(99)) = "") Then
                        .Verfahren.Gegenpartei.Add(New CuFASDokumentVerfahrenPerson)
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IDPerson = NeueID(IDBereich.Personen, NeuesDokument)
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Typ = PersonTyp.Zeuge
                        If Trim(lesStrZeile(94)) = "1" Then .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Anrede = PersonAnrede.Frau Else .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Anrede = PersonAnrede.Herr
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Vorname = Trim(lesStrZeile(95))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Name = Trim(lesStrZeile(96))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.Strasse = Trim(lesStrZeile(97))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.PLZ = Trim(lesStrZeile(98))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.Ort = Trim(lesStrZeile(99))
                        If Trim(lesStrZeile(100)) = "141175" Then .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IdentitaetLegitimation = "persönlich bekannt" Else .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IdentitaetLegitimation = Trim(lesStrZeile(100))
                    End If

                    'Sachverständige Antraggegner
                    If Not (Trim(lesStrZeile(102)) = "" And Trim(lesStrZeile(103)) = "" And Trim(lesStrZeile(106)) = "") Then
                        .Verfahren.Gegenpartei.Add(New CuFASDokumentVerfahrenPerson)
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IDPerson = NeueID(IDBereich.Personen, NeuesDokument)
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Typ = PersonTyp.Sachverstaendiger
                        If Trim(lesStrZeile(101)) = "1" Then .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Anrede = PersonAnrede.Frau Else .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Anrede = PersonAnrede.Herr
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Vorname = Trim(lesStrZeile(102))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Name = Trim(lesStrZeile(103))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.Strasse = Trim(lesStrZeile(104))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.PLZ = Trim(lesStrZeile(105))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.Ort = Trim(lesStrZeile(106))
                        If Trim(lesStrZeile(107)) = "141175" Then .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IdentitaetLegitimation = "persönlich bekannt" Else .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IdentitaetLegitimation = Trim(lesStrZeile(107))
                    End If

                    'Dolmetscher Antraggegner
                    If Not (Trim(lesStrZeile(109)) = "" And Trim(lesStrZeile(110)) = "" And Trim(lesStrZeile(113)) = "") Then
                        .Verfahren.Gegenpartei.Add(New CuFASDokumentVerfahrenPerson)
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IDPerson = NeueID(IDBereich.Personen, NeuesDokument)
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Typ = PersonTyp.Dolmetscher
                        If Trim(lesStrZeile(108)) = "1" Then .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Anrede = PersonAnrede.Frau Else .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Anrede = PersonAnrede.Herr
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Vorname = Trim(lesStrZeile(109))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Name = Trim(lesStrZeile(110))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.Strasse = Trim(lesStrZeile(111))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.PLZ = Trim(lesStrZeile(112))
                        .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).Adresse.Ort = Trim(lesStrZeile(113))
                        If Trim(lesStrZeile(114)) = "141175" Then .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IdentitaetLegitimation = "persönlich bekannt" Else .Verfahren.Gegenpartei(.Verfahren.Gegenpartei.Count - 1).IdentitaetLegitimation = Trim(lesStrZeile(114))
                    End If

                    '''''       EINLESUNG DER VERFAHREN/FALLZUORDNUNG      '''''

                    Select Case Trim(lesStrZeile(241))
                        Case "1"
                            strStraftat = "Hausfriedensbruch (§ 123 StGB)"
                        Case "2"
                            strStraftat = "Beleidigung (§ 185 StGB)"
                        Case "3"
                            strStraftat = "Üble Nachrede (§ 186 StGB)"
                        Case "4"
                            strStraftat = "Verleumdung (§187 StGB)"
                        Case "5"
                            strStraftat = "Verletzung des Briefgeheimnisses (§ 202 StGB)"
                        Case "6"
                            strStraftat = "Körperverletzung (§ 223 StGB)"
                        Case "7"
                            strStraftat = "Bedrohung (§ 241 StGB)"
                        Case "8"
                            strStraftat = "Sachbeschädigung (§ 303 StGB)"
                    End Select
                    ' Entry 241 holds an offence code from 1 to 8, and entry 240 holds free text.
                    ' With no matching code, the free text alone is used. With a code and no text,
                    ' the offence name alone is used. With both, they are joined by a comma.
                    ' Example: code "2" and text "vor Zeugen" give "Beleidigung (§ 185 StGB), vor
                    ' Zeugen".
                    If strStraftat = "" Then
                        .Verfahren.Antrag.Klagegrund = Trim(lesStrZeile(240))
                    Else
                        If Trim(lesStrZeile(240)) = "" Then
                            .Verfahren.Antrag.Klagegrund = strStraftat
                        Else
                            .Verfahren.Antrag.Klagegrund = strStraftat & ", " & Trim(lesStrZeile(240))
                        End If
                    End If

                    ' Only "1" sets Gemischt; any other entry, blank included, clears it.
                    If Trim(lesStrZeile(242)) = "1" Then .Verfahren.Gemischt = True Else .Verfahren.Gemischt = False
                    ' Entry 239 is split on dots into day, month and year. The year part goes
                    ' through LangesJahr, and the Date constructor converts the month and day
                    ' strings to numbers. Example: "07.11.98" splits into "07", "11" and "98",
                    ' giving day 7 and month 11. Fewer than three parts or an impossible day
                    ' throws and ends in B3. Most prints and both advance payments below reuse
                    ' this date.
                    .Verfahren.Antrag.Datum = New Date(LangesJahr(Trim(lesStrZeile(239)).Split(".")(2)), Trim(lesStrZeile(239)).Split(".")(1), Trim(lesStrZeile(239)).Split(".")(0))
                    .Verfahren.Antrag.Text = Trim(lesStrZeile(276)).Replace("\n*", vbNewLine)


                    '''''       EINLESUNG TERMINE      '''''

                    If Trim(lesStrZeile(278)) <> "0" Then
                        .Verfahren.Termine.Add(New CuFASDokumentVerfahrenTermine)
                        ' The first appointment is indexed directly as Termine(0), and the second
                        ' below as Termine(1). The list order must therefore stay t0 then t1, and
                        ' any appointment exists only when entry 278 is not "0"; a blank entry
                        ' also counts as not "0".
                        .Verfahren.Termine(0).IDTermin = "t0"
                        ' The first appointment is never marked as a resumption.
                        .Verfahren.Termine(0).WiederaufnahmeZweiterTermin = False

                        .Verfahren.Termine(0).VerschobenerTermin.IDTermin = "t0b"
                        'Zeiten des ersten Termins
                        .Verfahren.Termine(0).DatumUhrzeit = New Date(LangesJahr(Trim(lesStrZeile(243)).Split(".")(2)), Trim(lesStrZeile(243)).Split(".")(1), Trim(lesStrZeile(243)).Split(".")(0), Trim(lesStrZeile(244)).Split(":")(0), Trim(lesStrZeile(244)).Split(":")(1), Trim(lesStrZeile(244)).Split(":")(2))

                        'Ort des ersten Termins 
                        If Not (Trim(lesStrZeile(115)) = "" And Trim(lesStrZeile(116)) = "" And Trim(lesStrZeile(117)) = "" And Trim(lesStrZeile(118)) = "") Then
                            ' The meeting place is copied only when at least one of name, street,
                            ' postcode and city (entries 115 to 118) is filled. Otherwise Adresse
                            ' keeps its initial values.
                            .Verfahren.Termine(0).Adresse.Name = Trim(lesStrZeile(115))
                            .Verfahren.Termine(0).Adresse.Strasse = Trim(lesStrZeile(116))
                            .Verfahren.Termine(0).Adresse.PLZ = Trim(lesStrZeile(117))
                            .Verfahren.Termine(0).Adresse.Ort = Trim(lesStrZeile(118))
                        End If

                        'Verlegung des ersten Termins.
                        'Zeiten
                        If Not Trim(lesStrZeile(245)) = "0" Then
                            ' A postponement is read only when entry 245 is not "0". Otherwise
                            ' VerschobenerTermin.DatumUhrzeit keeps the Date default with year 1,
                            ' and the fine and print blocks below test for that year to decide
                            ' that the original date applies.
                            .Verfahren.Termine(0).VerschobenerTermin.DatumUhrzeit = New Date(LangesJahr(Trim(lesStrZeile(246)).Split(".")(2)), Trim(lesStrZeile(246)).Split(".")(1), Trim(lesStrZeile(246)).Split(".")(0), Trim(lesStrZeile(247)).Split(":")(0), Trim(lesStrZeile(247)).Split(":")(1), Trim(lesStrZeile(247)).Split(":")(2))

                            'Ort 
                            If Not (Trim(lesStrZeile(119)) = "" And Trim(lesStrZeile(120)) = "" And Trim(lesStrZeile(121)) = "" And Trim(lesStrZeile(122)) = "") Then
                                ' The place of the postponed first appointment comes from entries
                                ' 119 to 122, copied under the same rule as the original place.
                                .Verfahren.Termine(0).VerschobenerTermin.Adresse.Name = Trim(lesStrZeile(119))
                                .Verfahren.Termine(0).VerschobenerTermin.Adresse.Strasse = Trim(lesStrZeile(120))
                                .Verfahren.Termine(0).VerschobenerTermin.Adresse.PLZ = Trim(lesStrZeile(121))
                                .Verfahren.Termine(0).VerschobenerTermin.Adresse.Ort = Trim(lesStrZeile(122))
                            End If

                        End If

                        ' The second appointment is nested inside the first, so t1 never exists
                        ' without t0. It reads date and time from entries 250 and 251 and its
                        ' place from entries 123 to 126.
                        If Trim(lesStrZeile(249)) <> "0" Then
                            .Verfahren.Termine.Add(New CuFASDokumentVerfahrenTermine)
                            .Verfahren.Termine(1).IDTermin = "t1"
                            .Verfahren.Termine(1).VerschobenerTermin.IDTermin = "t1b"

                            'Zeiten des zweiten Termins
                            .Verfahren.Termine(1).DatumUhrzeit = New Date(LangesJahr(Trim(lesStrZeile(250)).Split(".")(2)), Trim(lesStrZeile(250)).Split(".")(1), Trim(lesStrZeile(250)).Split(".")(0), Trim(lesStrZeile(251)).Split(":")(0), Trim(lesStrZeile(251)).Split(":")(1), Trim(lesStrZeile(251)).Split(":")(2))

                            'Ort des zweiten Termins 
                            If Not (Trim(lesStrZeile(123)) = "" And Trim(lesStrZeile(124)) = "" And Trim(lesStrZeile(125)) = "" And Trim(lesStrZeile(126)) = "") Then
                                .Verfahren.Termine(1).Adresse.Name = Trim(lesStrZeile(123))
                                .Verfahren.Termine(1).Adresse.Strasse = Trim(lesStrZeile(124))
                                .Verfahren.Termine(1).Adresse.PLZ = Trim(lesStrZeile(125))
                                .Verfahren.Termine(1).Adresse.Ort = Trim(lesStrZeile(126))
                            End If

                            'Wiederaufnahme eines Termins
                            If .Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Strafrecht Or (Trim(lesStrZeile(252)) = "1" And .Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht) Then
                                ' Criminal cases always mark the second appointment as a
                                ' resumption. Civil cases do so only when entry 252 is "1".
                                ' Example: a civil case with entry 252 blank gives False.
                                .Verfahren.Termine(1).WiederaufnahmeZweiterTermin = True
                            Else
                                .Verfahren.Termine(1).WiederaufnahmeZweiterTermin = False
                            End If
                        End If

                        ' This check sits outside the second-appointment block but writes into
                        ' Termine(1). It therefore expects entry 253 to be "0" whenever entry 249
                        ' was "0"; otherwise the index throws and the catch reports B3. Date, time
                        ' and place come from entries 254, 255 and 127 to 130.
                        If Not Trim(lesStrZeile(253)) = "0" Then
                            .Verfahren.Termine(1).VerschobenerTermin.DatumUhrzeit = New Date(LangesJahr(Trim(lesStrZeile(254)).Split(".")(2)), Trim(lesStrZeile(254)).Split(".")(1), Trim(lesStrZeile(254)).Split(".")(0), Trim(lesStrZeile(255)).Split(":")(0), Trim(lesStrZeile(255)).Split(":")(1), Trim(lesStrZeile(255)).Split(":")(2))

                            'Ort 
                            If Not (Trim(lesStrZeile(127)) = "" And Trim(lesStrZeile(128)) = "" And Trim(lesStrZeile(129)) = "" And Trim(lesStrZeile(130)) = "") Then
                                .Verfahren.Termine(1).VerschobenerTermin.Adresse.Name = Trim(lesStrZeile(127))
                                .Verfahren.Termine(1).VerschobenerTermin.Adresse.Strasse = Trim(lesStrZeile(128))
                                .Verfahren.Termine(1).VerschobenerTermin.Adresse.PLZ = Trim(lesStrZeile(129))
                                .Verfahren.Termine(1).VerschobenerTermin.Adresse.Ort = Trim(lesStrZeile(130))
                            End If

                        End If
                    End If

                    '''''       EINLESUNG VERHANDLUNGSTERMIN (Abwärtskompatibel)      '''''

                    If Trim(lesStrZeile(257)) = "1" Then
                        ' Entry 257 = "1" switches on the first note's auto text and marks both
                        ' parties as having appeared. Any other value clears all three fields
                        ' together.
                        .Verfahren.Protokoll.Vermerk1.AutoText = True
                        .Verfahren.Protokoll.istErschienenAntrag = True
                        .Verfahren.Protokoll.istErschienenGegner = True
                    Else
                        .Verfahren.Protokoll.Vermerk1.AutoText = False
                        .Verfahren.Protokoll.istErschienenAntrag = False
                        .Verfahren.Protokoll.istErschienenGegner = False
                    End If


                    If Trim(lesStrZeile(279)) = "1" Then
                        ' Entry 279 affects only the second note's auto text.
                        .Verfahren.Protokoll.Vermerk2.AutoText = True
                    Else
                        .Verfahren.Protokoll.Vermerk2.AutoText = False
                    End If

                    ' The result is read as text. "Erfolglos" also sets the reason
                    ' ZivilStrafErschienen, "Vergleich" gives Vergleich, and any other text, blank
                    ' included, gives Kein. The fee calculation below branches on this result.
                    If Trim(lesStrZeile(258)) = "Erfolglos" Then
                        .Verfahren.Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Erfolglos
                        .Verfahren.Protokoll.ErfolglosGrund = CuFASDokumentVerfahrenProtokollErfolglosGrund.ZivilStrafErschienen
                    ElseIf Trim(lesStrZeile(258)) = "Vergleich" Then
                        .Verfahren.Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Vergleich
                    Else
                        .Verfahren.Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Kein
                    End If

                    ' A filled entry 182 links the protocol to the last appointment read. With one
                    ' appointment, TerminID is t0 and ErsterTerminID is empty; with two, TerminID
                    ' is t1 and ErsterTerminID is t0. With no appointments neither branch runs.
                    ' ErsterTerminID later decides whether print dates come from Termine(0) or
                    ' Termine(1).
                    If Not Trim(lesStrZeile(182)) = "" Then
                        If .Verfahren.Termine.Count = 1 Then
                            .Verfahren.Protokoll.TerminID = "t0"
                            .Verfahren.Protokoll.ErsterTerminID = ""
                        ElseIf .Verfahren.Termine.Count = 2 Then
                            .Verfahren.Protokoll.TerminID = "t1"
                            .Verfahren.Protokoll.ErsterTerminID = "t0"
                        End If

                    Else
                        .Verfahren.Protokoll.TerminID = ""
                        .Verfahren.Protokoll.ErsterTerminID = ""
                    End If


                    ' The protocol text gets the same line-break restoration as the notes and the
                    ' application text.
                    .Verfahren.Protokoll.Text = Trim(lesStrZeile(277)).Replace("\n*", vbNewLine)


                    '''''       EINLESUNG DER FINANZDATEN      '''''

                    'Standardwerte
                    .Verfahren.Finanzen.ohneVergleich = WandleBetragZurueck(Trim(lesStrZeile(26)))
                    ' The standard amounts come from entries 26 to 29 through WandleBetragZurueck.
                    ' The second-form price and its page threshold are taken from
                    ' StandardProFormular2 and StandardSeiten, not from the file.
                    .Verfahren.Finanzen.mitVergleich = WandleBetragZurueck(Trim(lesStrZeile(27)))
                    .Verfahren.Finanzen.proFormular1 = WandleBetragZurueck(Trim(lesStrZeile(28)))
                    .Verfahren.Finanzen.proPZU = WandleBetragZurueck(Trim(lesStrZeile(29)))
                    .Verfahren.Finanzen.proFormular2 = StandardProFormular2
                    .Verfahren.Finanzen.proFormular2abSeite = StandardSeiten
                    ' The invoice debtor starts as the mediator p0. It is changed to p1 when any
                    ' invoice print count below is nonzero.
                    .Verfahren.Finanzen.Rechnung(0).SchuldnerID = "p0"


                    'Gebühr für Schiedsmann
                    If Trim(lesStrZeile(266)) = "1" Or Trim(lesStrZeile(267)) = "1" Then
                        ' When entry 266 or 267 is "1", the fee is the amount in entry 268 with
                        ' the remark from entry 260. Otherwise it is the standard fee for the
                        ' result: ohneVergleich for Erfolglos, mitVergleich for Vergleich and 0
                        ' for Kein, with the remark from entry 259.
                        .Verfahren.Finanzen.Rechnung(0).Gebuehr.Value = WandleBetragZurueck(Trim(lesStrZeile(268)))
                        .Verfahren.Finanzen.Rechnung(0).Gebuehr.Bemerkung = Trim(lesStrZeile(260))
                    Else
                        If .Verfahren.Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Erfolglos Then
                            .Verfahren.Finanzen.Rechnung(0).Gebuehr.Value = .Verfahren.Finanzen.ohneVergleich
                        ElseIf .Verfahren.Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Vergleich Then
                            .Verfahren.Finanzen.Rechnung(0).Gebuehr.Value = .Verfahren.Finanzen.mitVergleich
                        Else
                            .Verfahren.Finanzen.Rechnung(0).Gebuehr.Value = 0
                        End If
                        .Verfahren.Finanzen.Rechnung(0).Gebuehr.Bemerkung = Trim(lesStrZeile(259))
                    End If
                    ' The costs page and the annual report add Gebuehr to the fee for the result,
                    ' so it keeps only the difference of the 1.x fee from that fee.
                    If .Verfahren.Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Vergleich Then
                        ' Example: an explicit fee of 35 with result Erfolglos and ohneVergleich
                        ' 25 stores 10. Without an explicit fee, the stored value is 0 for
                        ' Erfolglos and Vergleich, since the standard fee just taken is subtracted
                        ' again. For Kein it is 0 minus ohneVergleich, so an ohneVergleich of 20
                        ' stores minus 20.
                        .Verfahren.Finanzen.Rechnung(0).Gebuehr.Value -= .Verfahren.Finanzen.mitVergleich
                    Else
                        .Verfahren.Finanzen.Rechnung(0).Gebuehr.Value -= .Verfahren.Finanzen.ohneVergleich
                    End If

                    'Beurkundungsverfahren, Attest
                    .Verfahren.Finanzen.Rechnung(0).Seiten.Bemerkung = Trim(lesStrZeile(261))
                    ' Each further cost item pairs a remark entry with an amount entry: pages 261
                    ' and 273, postage 262 and 269, interpreter 263 and 270, phone and travel 264
                    ' and 271, and other expenses 265 and 272.
                    .Verfahren.Finanzen.Rechnung(0).Seiten.Value = WandleBetragZurueck(Trim(lesStrZeile(273)))

                    'Portokosten
                    .Verfahren.Finanzen.Rechnung(0).Porto.Bemerkung = Trim(lesStrZeile(262))
                    .Verfahren.Finanzen.Rechnung(0).Porto.Value = WandleBetragZurueck(Trim(lesStrZeile(269)))

                    'Dolmetscherkosten
                    .Verfahren.Finanzen.Rechnung(0).Dolmetscher.Bemerkung = Trim(lesStrZeile(263))
                    .Verfahren.Finanzen.Rechnung(0).Dolmetscher.Value = WandleBetragZurueck(Trim(lesStrZeile(270)))

                    'Sonstiges (Telefon, Fahrt)
                    .Verfahren.Finanzen.Rechnung(0).TelefonFahrt.Bemerkung = Trim(lesStrZeile(264))
                    .Verfahren.Finanzen.Rechnung(0).TelefonFahrt.Value = WandleBetragZurueck(Trim(lesStrZeile(271)))

                    'Sonstige Aufwendungen
                    .Verfahren.Finanzen.Rechnung(0).Sonstiges.Bemerkung = Trim(lesStrZeile(265))
                    .Verfahren.Finanzen.Rechnung(0).Sonstiges.Value = WandleBetragZurueck(Trim(lesStrZeile(272)))

                    'Evtl. Vorschussbetrag
                    If Not (Trim(lesStrZeile(214)) = "0" Or Trim(lesStrZeile(214)) = "") Then
                        .Verfahren.Finanzen.Zahlung.Add(New CuFASDokumentVerfahrenFinanzenZahlung)
                        ' A first advance is recorded when entry 214 is neither "0" nor blank. It
                        ' becomes payment z0 from p1 to p0 against invoice r0, dated on the
                        ' application date. The receipt block below falls back to this fixed ID
                        ' z0.
                        .Verfahren.Finanzen.Zahlung(.Verfahren.Finanzen.Zahlung.Count - 1).IDZahlung = "z0"
                        .Verfahren.Finanzen.Zahlung(.Verfahren.Finanzen.Zahlung.Count - 1).RechnungID = "r0"
                        .Verfahren.Finanzen.Zahlung(.Verfahren.Finanzen.Zahlung.Count - 1).ZahlungTyp = CuFASDokumentVerfahrenFinanzenZahlungZahlungTyp.Vorschuss
                        .Verfahren.Finanzen.Zahlung(.Verfahren.Finanzen.Zahlung.Count - 1).Value = WandleBetragZurueck(Trim(lesStrZeile(214)))
                        .Verfahren.Finanzen.Zahlung(.Verfahren.Finanzen.Zahlung.Count - 1).Datum = .Verfahren.Antrag.Datum
                        .Verfahren.Finanzen.Zahlung(.Verfahren.Finanzen.Zahlung.Count - 1).ZahlerID = "p1"
                        .Verfahren.Finanzen.Zahlung(.Verfahren.Finanzen.Zahlung.Count - 1).EmpfaengerID = "p0"
                    End If
                    'Evtl. weiterer Vorschussbetrag
                    If Not (Trim(lesStrZeile(215)) = "0" Or Trim(lesStrZeile(215)) = "") Then
                        .Verfahren.Finanzen.Zahlung.Add(New CuFASDokumentVerfahrenFinanzenZahlung)
                        ' A second advance from entry 215 gets its ID from NeueID instead of a
                        ' fixed one. Payer, recipient, invoice and date are the same as for the
                        ' first advance.
                        .Verfahren.Finanzen.Zahlung(.Verfahren.Finanzen.Zahlung.Count - 1).IDZahlung = NeueID(IDBereich.Zahlungen, NeuesDokument)
                        .Verfahren.Finanzen.Zahlung(.Verfahren.Finanzen.Zahlung.Count - 1).RechnungID = "r0"
                        .Verfahren.Finanzen.Zahlung(.Verfahren.Finanzen.Zahlung.Count - 1).ZahlungTyp = CuFASDokumentVerfahrenFinanzenZahlungZahlungTyp.Vorschuss
                        .Verfahren.Finanzen.Zahlung(.Verfahren.Finanzen.Zahlung.Count - 1).Value = WandleBetragZurueck(Trim(lesStrZeile(215)))
                        .Verfahren.Finanzen.Zahlung(.Verfahren.Finanzen.Zahlung.Count - 1).Datum = .Verfahren.Antrag.Datum
                        .Verfahren.Finanzen.Zahlung(.Verfahren.Finanzen.Zahlung.Count - 1).ZahlerID = "p1"
                        .Verfahren.Finanzen.Zahlung(.Verfahren.Finanzen.Zahlung.Count - 1).EmpfaengerID = "p0"
                    End If


                    'Ordnungsgeldermittlung
                    If .Verfahren.Termine.Count > 0 Then
                        'Neue Einlesung des Ordnungsgeldes: mit Angabe der Terminnummer und des zugehörigen Grundes
                        If Not (Trim(lesStrZeile(30)) = "0" Or Trim(lesStrZeile(30)) = "") Then
                            ' Fines need at least one appointment. For t0, a not-appeared fine
                            ' from entry 30 takes precedence over a left-early fine from entry 32,
                            ' so at most one fine is created per appointment. Every fine is owed
                            ' by p2.
                            .Verfahren.Finanzen.Ordnungsgeld.Add(New CuFASDokumentVerfahrenFinanzenOrdnungsgeld)
                            .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).IDOrdnungsgeld = NeueID(IDBereich.RechnungenOG, NeuesDokument)
                            .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).SchuldnerID = "p2"
                            .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).TerminID = "t0"
                            .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Value = WandleBetragZurueck(Trim(lesStrZeile(30)))
                            .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Grund = CuFASDokumentVerfahrenFinanzenOrdnungsgeldGrund.NichtErschienen
                            ' The fine is dated on the postponed date when one was read (a year
                            ' other than 1), else on the original date, and .Date cuts off the
                            ' time. Example: an original appointment at 18:00 with a postponement
                            ' read for a later day at 19:00 gives that later day at midnight.
                            If .Verfahren.Termine(0).VerschobenerTermin.DatumUhrzeit.Year = 1 Then
                                .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Datum = .Verfahren.Termine(0).DatumUhrzeit.Date
                            Else
                                .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Datum = .Verfahren.Termine(0).VerschobenerTermin.DatumUhrzeit.Date
                            End If
                        ElseIf Not (Trim(lesStrZeile(32)) = "0" Or Trim(lesStrZeile(32)) = "") Then
                            .Verfahren.Finanzen.Ordnungsgeld.Add(New CuFASDokumentVerfahrenFinanzenOrdnungsgeld)
                            .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).IDOrdnungsgeld = NeueID(IDBereich.RechnungenOG, NeuesDokument)
                            .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).SchuldnerID = "p2"
                            .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).TerminID = "t0"
                            .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Value = WandleBetragZurueck(Trim(lesStrZeile(32)))
                            .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Grund = CuFASDokumentVerfahrenFinanzenOrdnungsgeldGrund.VorzeitigVerlassen
                            If .Verfahren.Termine(0).VerschobenerTermin.DatumUhrzeit.Year = 1 Then
                                .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Datum = .Verfahren.Termine(0).DatumUhrzeit.Date
                            Else
                                .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Datum = .Verfahren.Termine(0).VerschobenerTermin.DatumUhrzeit.Date
                            End If
                        End If
                        ' The second appointment's fines use entry 31 for not appeared and entry
                        ' 33 for left early. The same precedence applies, and the dating rule is
                        ' the same but uses Termine(1).
                        If .Verfahren.Termine.Count > 1 Then
                            If Not (Trim(lesStrZeile(31)) = "0" Or Trim(lesStrZeile(31)) = "") Then
                                .Verfahren.Finanzen.Ordnungsgeld.Add(New CuFASDokumentVerfahrenFinanzenOrdnungsgeld)
                                .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).IDOrdnungsgeld = NeueID(IDBereich.RechnungenOG, NeuesDokument)
                                .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).SchuldnerID = "p2"
                                .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).TerminID = "t1"
                                .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Value = WandleBetragZurueck(Trim(lesStrZeile(31)))
                                .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Grund = CuFASDokumentVerfahrenFinanzenOrdnungsgeldGrund.NichtErschienen
                                If .Verfahren.Termine(1).VerschobenerTermin.DatumUhrzeit.Year = 1 Then
                                    .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Datum = .Verfahren.Termine(1).DatumUhrzeit.Date
                                Else
                                    .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Datum = .Verfahren.Termine(1).VerschobenerTermin.DatumUhrzeit.Date
                                End If
                            ElseIf Not (Trim(lesStrZeile(33)) = "0" Or Trim(lesStrZeile(33)) = "") Then
                                .Verfahren.Finanzen.Ordnungsgeld.Add(New CuFASDokumentVerfahrenFinanzenOrdnungsgeld)
                                .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).IDOrdnungsgeld = NeueID(IDBereich.RechnungenOG, NeuesDokument)
                                .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).SchuldnerID = "p2"
                                .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).TerminID = "t1"
                                .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Value = WandleBetragZurueck(Trim(lesStrZeile(33)))
                                .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Grund = CuFASDokumentVerfahrenFinanzenOrdnungsgeldGrund.VorzeitigVerlassen
                                If .Verfahren.Termine(1).VerschobenerTermin.DatumUhrzeit.Year = 1 Then
                                    .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Datum = .Verfahren.Termine(1).DatumUhrzeit.Date
                                Else
                                    .Verfahren.Finanzen.Ordnungsgeld(.Verfahren.Finanzen.Ordnungsgeld.Count - 1).Datum = .Verfahren.Termine(1).VerschobenerTermin.DatumUhrzeit.Date
                                End If
                            End If
                        End If
                    End If

                    '''''       EINLESUNG DER DRUCKÜBERSICHT      '''''

                    If Not Trim(lesStrZeile(131)) = "0" Then
                        ' Entry 131 counts one-page application prints, and entry 132, read only
                        ' when 131 is "0", counts two-page ones. Each print gets a new ID, the
                        ' application date and a charge to r0. A blank count is not "0", so
                        ' CInt("") throws and ends in B3. The loop reuses i, whose value from
                        ' reading no longer matters.
                        For i = 1 To CInt(Trim(lesStrZeile(131)))
                            .Formulardruck.Antrag.Add(New CuFASDokumentFormulardruckAntrag)
                            .Formulardruck.Antrag(.Formulardruck.Antrag.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            .Formulardruck.Antrag(.Formulardruck.Antrag.Count - 1).Abschrift = False
                            ' Every application print takes the application date as its print
                            ' date; no separate print date is read.
                            .Formulardruck.Antrag(.Formulardruck.Antrag.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            ' inKostenrechnung True together with inKostenrechnungID r0 charges
                            ' the print to the single invoice.
                            .Formulardruck.Antrag(.Formulardruck.Antrag.Count - 1).inKostenrechnung = True
                            .Formulardruck.Antrag(.Formulardruck.Antrag.Count - 1).inKostenrechnungID = "r0"
                            .Formulardruck.Antrag(.Formulardruck.Antrag.Count - 1).Seiten = 1
                        Next
                    ElseIf Not Trim(lesStrZeile(132)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(132)))
                            .Formulardruck.Antrag.Add(New CuFASDokumentFormulardruckAntrag)
                            .Formulardruck.Antrag(.Formulardruck.Antrag.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            .Formulardruck.Antrag(.Formulardruck.Antrag.Count - 1).Abschrift = False
                            .Formulardruck.Antrag(.Formulardruck.Antrag.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Antrag(.Formulardruck.Antrag.Count - 1).inKostenrechnung = True
                            .Formulardruck.Antrag(.Formulardruck.Antrag.Count - 1).inKostenrechnungID = "r0"
                            .Formulardruck.Antrag(.Formulardruck.Antrag.Count - 1).Seiten = 2
                        Next
                    End If

                    'Auf Seiten der ersten Partei
                    If Not Trim(lesStrZeile(133)) = "0" Then
                        ' Summons for the applicant's first main person: entries 133, 137 and 141
                        ' count one-, two- and three-page summons, and only the first of them that
                        ' is not "0" is read. The two- and three-page variants carry a copy of the
                        ' application. All of them are tied to t0.
                        For i = 1 To CInt(Trim(lesStrZeile(133)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            ' A representative remembered in a civil case takes precedence over p1
                            ' as addressee.
                            If strBenutzerPerson = "" Then .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = "p1" Else .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = strBenutzerPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = False
                            ' Summons to main persons carry the PZU note. The witness, expert and
                            ' interpreter summons further down are printed without it.
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 1
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    ElseIf Not Trim(lesStrZeile(137)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(137)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            If strBenutzerPerson = "" Then .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = "p1" Else .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = strBenutzerPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 2
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    ElseIf Not Trim(lesStrZeile(141)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(141)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            If strBenutzerPerson = "" Then .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = "p1" Else .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = strBenutzerPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 3
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    End If

                    ' Summons for the applicant's last main person use the same three-way choice
                    ' on entries 134, 138 and 142. FindLast over type Hauptperson returns the
                    ' second main person when entry 202 added one, and p1 otherwise.
                    ' Praedikate.FindTyp is assigned right before each search that is handed
                    ' SuchePersonenTyp.
                    If Not Trim(lesStrZeile(134)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(134)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Hauptperson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = .Verfahren.Antragspartei.FindLast(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 1
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"

                        Next
                    ElseIf Not Trim(lesStrZeile(138)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(138)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Hauptperson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = .Verfahren.Antragspartei.FindLast(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 2
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    ElseIf Not Trim(lesStrZeile(142)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(142)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Hauptperson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = .Verfahren.Antragspartei.FindLast(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 3
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    End If

                    ' Witness, expert and interpreter summons on the applicant side (entries 145,
                    ' 146 and 147) are single-page, with neither an application copy nor a PZU
                    ' note. Find returns Nothing when no person of that type was read, and reading
                    ' IDPerson then throws, so a nonzero count needs the matching person.
                    If Not Trim(lesStrZeile(145)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(145)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Zeuge
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = .Verfahren.Antragspartei.Find(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 1
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    End If
                    ' This block is the same as the witness block, but it searches for the expert.
                    If Not Trim(lesStrZeile(146)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(146)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Sachverstaendiger
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = .Verfahren.Antragspartei.Find(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 1
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    End If
                    ' This block is the same as the witness block, but it searches for the
                    ' interpreter.
                    If Not Trim(lesStrZeile(147)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(147)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Dolmetscher
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = .Verfahren.Antragspartei.Find(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 1
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    End If

                    'Auf Seiten der Antragsgegnerseite
                    If Not Trim(lesStrZeile(135)) = "0" Then
                        ' Opponent-side summons mirror the applicant side. Entries 135, 139 and
                        ' 143 cover the first main person, addressed to the representative
                        ' remembered in a civil case or to p2.
                        For i = 1 To CInt(Trim(lesStrZeile(135)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            If strGegenPerson = "" Then .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = "p2" Else .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = strGegenPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 1
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    ElseIf Not Trim(lesStrZeile(139)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(139)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            If strGegenPerson = "" Then .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = "p2" Else .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = strGegenPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 2
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    ElseIf Not Trim(lesStrZeile(143)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(143)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            If strGegenPerson = "" Then .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = "p2" Else .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = strGegenPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 3
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    End If

                    ' Entries 136, 140 and 144 address the opponent side's last main person. That
                    ' is the second opponent when entry 227 added one, and p2 otherwise.
                    If Not Trim(lesStrZeile(136)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(136)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Hauptperson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = .Verfahren.Gegenpartei.FindLast(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 1
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    ElseIf Not Trim(lesStrZeile(140)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(140)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Hauptperson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = .Verfahren.Gegenpartei.FindLast(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 2
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    ElseIf Not Trim(lesStrZeile(144)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(144)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Hauptperson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = .Verfahren.Gegenpartei.FindLast(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 3
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    End If

                    'Ladungen der restlichen Verfahrensbeteiligten Antragsgegnerseite
                    If Not Trim(lesStrZeile(148)) = "0" Then
                        ' The remaining opponent-side summons from entries 148, 149 and 150 follow
                        ' the applicant-side rule for witnesses, experts and interpreters,
                        ' including the need for that person to exist.
                        For i = 1 To CInt(Trim(lesStrZeile(148)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Zeuge
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = .Verfahren.Gegenpartei.Find(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 1
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    End If

                    If Not Trim(lesStrZeile(149)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(149)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Sachverstaendiger
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = .Verfahren.Gegenpartei.Find(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 1
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    End If
                    If Not Trim(lesStrZeile(150)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(150)))
                            .Formulardruck.Ladung.Add(New CuFASDokumentFormulardruckLadung)
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Dolmetscher
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).AdressatID = .Verfahren.Gegenpartei.Find(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitAbschriftAntrag = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).mitPZUVermerk = False
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).Seiten = 1
                            .Formulardruck.Ladung(.Formulardruck.Ladung.Count - 1).TerminID = "t0"
                        Next
                    End If

                    'Terminverlegungen auf Seiten der Antragspartei einlesen
                    If Not Trim(lesStrZeile(151)) = "0" Then
                        ' Postponement notices from entry 151 go to p1. They are dated on the
                        ' first appointment's original date with the time cut off, never on the
                        ' postponed date. They read Termine(0), so a nonzero count needs at least
                        ' one appointment.
                        For i = 1 To CInt(Trim(lesStrZeile(151)))
                            .Formulardruck.Terminverlegung.Add(New CuFASDokumentFormulardruckTerminverlegung)
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).AdressatID = "p1"
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(0).DatumUhrzeit.Date
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).Seiten = 1
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).TerminID = "t0"
                        Next
                    End If

                    ' Entry 152 addresses the applicant's last main person, found the same way as
                    ' in the summons blocks.
                    If Not Trim(lesStrZeile(152)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(152)))
                            .Formulardruck.Terminverlegung.Add(New CuFASDokumentFormulardruckTerminverlegung)
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Hauptperson
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).AdressatID = .Verfahren.Antragspartei.FindLast(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(0).DatumUhrzeit.Date
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).Seiten = 1
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).TerminID = "t0"
                        Next

                    End If


                    ' Entries 155, 156 and 157 address the applicant's witness, expert and
                    ' interpreter, and each needs that person to exist.
                    If Not Trim(lesStrZeile(155)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(155)))
                            .Formulardruck.Terminverlegung.Add(New CuFASDokumentFormulardruckTerminverlegung)
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Zeuge
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).AdressatID = .Verfahren.Antragspartei.Find(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(0).DatumUhrzeit.Date
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).Seiten = 1
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).TerminID = "t0"
                        Next

                    End If


                    If Not Trim(lesStrZeile(156)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(156)))
                            .Formulardruck.Terminverlegung.Add(New CuFASDokumentFormulardruckTerminverlegung)
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Sachverstaendiger
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).AdressatID = .Verfahren.Antragspartei.Find(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(0).DatumUhrzeit.Date
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).Seiten = 1
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).TerminID = "t0"
                        Next
                    End If

                    If Not Trim(lesStrZeile(157)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(157)))
                            .Formulardruck.Terminverlegung.Add(New CuFASDokumentFormulardruckTerminverlegung)
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Dolmetscher
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).AdressatID = .Verfahren.Antragspartei.Find(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(0).DatumUhrzeit.Date
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).Seiten = 1
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).TerminID = "t0"
                        Next
                    End If

                    'Terminverlegungen auf Seiten der Antragsgegnerseite einlesen
                    If Not Trim(lesStrZeile(153)) = "0" Then
                        ' Opponent-side postponement notices: entry 153 goes to p2, entry 154 to
                        ' the last main person, and entries 158 to 160 to witness, expert and
                        ' interpreter. All are dated like the applicant-side notices.
                        For i = 1 To CInt(Trim(lesStrZeile(153)))
                            .Formulardruck.Terminverlegung.Add(New CuFASDokumentFormulardruckTerminverlegung)
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).AdressatID = "p2"
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(0).DatumUhrzeit.Date
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).Seiten = 1
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).TerminID = "t0"
                        Next
                    End If

                    If Not Trim(lesStrZeile(154)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(154)))
                            .Formulardruck.Terminverlegung.Add(New CuFASDokumentFormulardruckTerminverlegung)
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Hauptperson
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).AdressatID = .Verfahren.Gegenpartei.FindLast(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(0).DatumUhrzeit.Date
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).Seiten = 1
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).TerminID = "t0"
                        Next
                    End If

                    If Not Trim(lesStrZeile(158)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(158)))
                            .Formulardruck.Terminverlegung.Add(New CuFASDokumentFormulardruckTerminverlegung)
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Zeuge
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).AdressatID = .Verfahren.Gegenpartei.Find(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(0).DatumUhrzeit.Date
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).Seiten = 1
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).TerminID = "t0"
                        Next
                    End If

                    If Not Trim(lesStrZeile(159)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(159)))
                            .Formulardruck.Terminverlegung.Add(New CuFASDokumentFormulardruckTerminverlegung)
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Sachverstaendiger
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).AdressatID = .Verfahren.Gegenpartei.Find(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(0).DatumUhrzeit.Date
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).Seiten = 1
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).TerminID = "t0"
                        Next
                    End If
                    If Not Trim(lesStrZeile(160)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(160)))
                            .Formulardruck.Terminverlegung.Add(New CuFASDokumentFormulardruckTerminverlegung)
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Dolmetscher
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).AdressatID = .Verfahren.Gegenpartei.Find(AddressOf Praedikate.SuchePersonenTyp).IDPerson
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(0).DatumUhrzeit.Date
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).inKostenrechnung = True
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).Seiten = 1
                            .Formulardruck.Terminverlegung(.Formulardruck.Terminverlegung.Count - 1).TerminID = "t0"
                        Next
                    End If

                    '''''       PROTOKOLLE EINLESEN      '''''

                    If Not Trim(lesStrZeile(164)) = "0" Then
                        ' Entry 164 counts original protocols. They stay linked to r0 but are not
                        ' charged.
                        For i = 1 To CInt(Trim(lesStrZeile(164)))
                            .Formulardruck.Protokoll.Add(New CuFASDokumentFormulardruckProtokoll)

                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)

                            'Termin
                            Dim LetzerTermin As Integer
                            ' In VB, a local declared inside a loop body keeps its value from the
                            ' previous pass unless assigned, so it is reset to 0 (Nothing for an
                            ' Integer) on each pass. It becomes 1 when ErsterTerminID is set, that
                            ' is, when the protocol belongs to the second appointment.
                            LetzerTermin = Nothing
                            If Not .Verfahren.Protokoll.ErsterTerminID = "" Then LetzerTermin = 1
                            ' The print date is that appointment's postponed date when one was
                            ' read, else its original date, with the time kept. This needs at
                            ' least one appointment; with an empty Termine list the index throws
                            ' and B3 follows. Every later print block with LetzerTermin dates its
                            ' prints the same way.
                            If Not .Verfahren.Termine(LetzerTermin).VerschobenerTermin.DatumUhrzeit.Year = 1 Then .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(LetzerTermin).VerschobenerTermin.DatumUhrzeit Else .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(LetzerTermin).DatumUhrzeit
                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).inKostenrechnung = False
                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).inKostenrechnungID = "r0"
                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).Seiten = 2
                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).ProtokollTyp = CuFASDokumentFormulardruckProtokollTyp.Urschrift
                        Next
                    End If
                    ' Entry 165 counts protocol copies sent to parties. Copy i goes to the person
                    ' with ID "p" & i when either side has one, else to p1. Example: if no person
                    ' holds p3, three copies go to p1, p2 and p1.
                    If Not Trim(lesStrZeile(165)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(165)))
                            .Formulardruck.Protokoll.Add(New CuFASDokumentFormulardruckProtokoll)

                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)

                            'Schicke irgendeine Partei mit ID p1 bis p9
                            Praedikate.FindString = "p" & i
                            ' Praedikate.FindString holds the ID just built. Or, unlike OrElse,
                            ' runs both Exists calls, so both lists are always searched.
                            If .Verfahren.Antragspartei.Exists(AddressOf Praedikate.SuchePersonID) Or .Verfahren.Gegenpartei.Exists(AddressOf Praedikate.SuchePersonID) Then
                                .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).AbschriftEmpfaengerID = "p" & i
                            Else
                                .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).AbschriftEmpfaengerID = "p1"
                            End If
                            Dim LetzerTermin As Integer
                            LetzerTermin = Nothing
                            If Not .Verfahren.Protokoll.ErsterTerminID = "" Then LetzerTermin = 1
                            If Not .Verfahren.Termine(LetzerTermin).VerschobenerTermin.DatumUhrzeit.Year = 1 Then .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(LetzerTermin).VerschobenerTermin.DatumUhrzeit Else .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(LetzerTermin).DatumUhrzeit
                            ' Copies are charged to r0, unlike the originals above.
                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).inKostenrechnung = True
                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).inKostenrechnungID = "r0"
                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).Seiten = 2
                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).ProtokollTyp = CuFASDokumentFormulardruckProtokollTyp.Abschrift
                        Next
                    End If

                    ' Entry 166 counts Ausfertigung prints. They are handled exactly like the
                    ' copies above, with the same recipient rotation and dating, and differ only
                    ' in ProtocolTyp.
                    If Not Trim(lesStrZeile(166)) = "0" Then
                        For i = 1 To CInt(Trim(lesStrZeile(166)))
                            .Formulardruck.Protokoll.Add(New CuFASDokumentFormulardruckProtokoll)

                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)

                            'Schicke irgendeine Partei mit ID p1 bis p9
                            Praedikate.FindString = "p" & i
                            If .Verfahren.Antragspartei.Exists(AddressOf Praedikate.SuchePersonID) Or .Verfahren.Gegenpartei.Exists(AddressOf Praedikate.SuchePersonID) Then
                                .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).AbschriftEmpfaengerID = "p" & i
                            Else
                                .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).AbschriftEmpfaengerID = "p1"
                            End If
                            Dim LetzerTermin As Integer
                            LetzerTermin = Nothing
                            If Not .Verfahren.Protokoll.ErsterTerminID = "" Then LetzerTermin = 1
                            If Not .Verfahren.Termine(LetzerTermin).VerschobenerTermin.DatumUhrzeit.Year = 1 Then .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(LetzerTermin).VerschobenerTermin.DatumUhrzeit Else .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(LetzerTermin).DatumUhrzeit
                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).inKostenrechnung = True
                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).inKostenrechnungID = "r0"
                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).Seiten = 2
                            .Formulardruck.Protokoll(.Formulardruck.Protokoll.Count - 1).ProtokollTyp = CuFASDokumentFormulardruckProtokollTyp.Ausfertigung
                        Next
                    End If

                    '''''       ERFOLGLOS-SÜHNE EINLESEN      '''''

                    If Not Trim(lesStrZeile(167)) = "0" Then
                        ' Entry 167 counts ErfolglosSuehne prints. They are always addressed to
                        ' p1, have two pages, are charged to r0 and are dated like the protocols.
                        For i = 1 To CInt(Trim(lesStrZeile(167)))
                            .Formulardruck.ErfolglosSuehne.Add(New CuFASDokumentFormulardruckErfolglosSuehne)
                            .Formulardruck.ErfolglosSuehne(.Formulardruck.ErfolglosSuehne.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)

                            'Termin
                            Dim LetzerTermin As Integer
                            LetzerTermin = Nothing
                            If Not .Verfahren.Protokoll.ErsterTerminID = "" Then LetzerTermin = 1
                            If Not .Verfahren.Termine(LetzerTermin).VerschobenerTermin.DatumUhrzeit.Year = 1 Then .Formulardruck.ErfolglosSuehne(.Formulardruck.ErfolglosSuehne.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(LetzerTermin).VerschobenerTermin.DatumUhrzeit Else .Formulardruck.ErfolglosSuehne(.Formulardruck.ErfolglosSuehne.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(LetzerTermin).DatumUhrzeit
                            .Formulardruck.ErfolglosSuehne(.Formulardruck.ErfolglosSuehne.Count - 1).EmpfaengerID = "p1"
                            .Formulardruck.ErfolglosSuehne(.Formulardruck.ErfolglosSuehne.Count - 1).inKostenrechnung = True
                            .Formulardruck.ErfolglosSuehne(.Formulardruck.ErfolglosSuehne.Count - 1).inKostenrechnungID = "r0"
                            .Formulardruck.ErfolglosSuehne(.Formulardruck.ErfolglosSuehne.Count - 1).Seiten = 2
                        Next
                    End If


                    '''''       KOSTENRECHNUNGEN EINLESEN      '''''

                    'Schiedsmann
                    If Not Trim(lesStrZeile(168)) = "0" Then
                        ' Entry 168 counts invoice originals, dated like the protocols and not
                        ' charged. After the loop, invoice r0 takes the date of the last print
                        ' without its time, and p1 becomes its debtor. Rechnung.Count - 1 is 0
                        ' here because r0 is the only invoice.
                        For i = 1 To CInt(Trim(lesStrZeile(168)))
                            .Formulardruck.Kostenrechnung.Add(New CuFASDokumentFormulardruckKostenrechnung)
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Dim LetzerTermin As Integer
                            LetzerTermin = Nothing
                            If Not .Verfahren.Protokoll.ErsterTerminID = "" Then LetzerTermin = 1
                            If Not .Verfahren.Termine(LetzerTermin).VerschobenerTermin.DatumUhrzeit.Year = 1 Then .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(LetzerTermin).VerschobenerTermin.DatumUhrzeit Else .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(LetzerTermin).DatumUhrzeit
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).inKostenrechnung = False 'Das Original liegt bei der Behörde
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).RechnungID = "r0"
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).RechnungTyp = CuFASDokumentFormulardruckKostenrechnungRechnungTyp.Urschrift
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).Seiten = 1
                        Next
                        ' Building a new Date from year, month and day drops the time of day.
                        .Verfahren.Finanzen.Rechnung(.Verfahren.Finanzen.Rechnung.Count - 1).Datum = New Date(.Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).DatumUhrzeitDruck.Year, .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).DatumUhrzeitDruck.Month, .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).DatumUhrzeitDruck.Day)
                        .Verfahren.Finanzen.Rechnung(.Verfahren.Finanzen.Rechnung.Count - 1).SchuldnerID = "p1"
                    End If

                    'Zusatz einer Abschriftrechnung bei Schiedsmann
                    If Not Trim(lesStrZeile(169)) = "0" Then
                        ' Entry 169 counts debtor copies. They get the same dating and the same
                        ' update of r0's date and debtor as the originals.
                        For i = 1 To CInt(Trim(lesStrZeile(169)))
                            .Formulardruck.Kostenrechnung.Add(New CuFASDokumentFormulardruckKostenrechnung)
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Dim LetzerTermin As Integer
                            LetzerTermin = Nothing
                            If Not .Verfahren.Protokoll.ErsterTerminID = "" Then LetzerTermin = 1
                            If Not .Verfahren.Termine(LetzerTermin).VerschobenerTermin.DatumUhrzeit.Year = 1 Then .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(LetzerTermin).VerschobenerTermin.DatumUhrzeit Else .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).DatumUhrzeitDruck = .Verfahren.Termine(LetzerTermin).DatumUhrzeit
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).inKostenrechnung = False  ' Das Exemplar liegt in den Akten des Schiedsmannes
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).RechnungID = "r0"
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).RechnungTyp = CuFASDokumentFormulardruckKostenrechnungRechnungTyp.AbschriftSchuldner
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).Seiten = 1
                        Next
                        .Verfahren.Finanzen.Rechnung(.Verfahren.Finanzen.Rechnung.Count - 1).Datum = New Date(.Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).DatumUhrzeitDruck.Year, .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).DatumUhrzeitDruck.Month, .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).DatumUhrzeitDruck.Day)
                        .Verfahren.Finanzen.Rechnung(.Verfahren.Finanzen.Rechnung.Count - 1).SchuldnerID = "p1"
                    End If

                    'Gemeinde/Stadt
                    If Not Trim(lesStrZeile(170)) = "0" Then
                        ' Entry 170 counts municipality copies, printed one month after the
                        ' relevant appointment date. AddMonths keeps the day where it can and
                        ' clamps it to the last day of a shorter month, so day 31 in a month
                        ' followed by a 30-day month becomes day 30.
                        For i = 1 To CInt(Trim(lesStrZeile(170)))
                            .Formulardruck.Kostenrechnung.Add(New CuFASDokumentFormulardruckKostenrechnung)
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Dim LetzerTermin As Integer
                            LetzerTermin = Nothing
                            If Not .Verfahren.Protokoll.ErsterTerminID = "" Then LetzerTermin = 1
                            If Not .Verfahren.Termine(LetzerTermin).VerschobenerTermin.DatumUhrzeit.Year = 1 Then tmpDatum = .Verfahren.Termine(LetzerTermin).VerschobenerTermin.DatumUhrzeit Else tmpDatum = .Verfahren.Termine(LetzerTermin).DatumUhrzeit
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).DatumUhrzeitDruck = tmpDatum.AddMonths(1)
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).inKostenrechnung = False  ' Das Exemplar liegt in den Akten der Gemeinde, während die Rechnung zurück zur Partei geht
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).RechnungID = "r0"
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).RechnungTyp = CuFASDokumentFormulardruckKostenrechnungRechnungTyp.AbschriftGemeinde
                            .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).Seiten = 1
                        Next
                        ' The invoice date is the appointment date itself, while DatumAnGemeinde
                        ' is one month later. tmpDatum still holds its value from the last loop
                        ' pass.
                        .Verfahren.Finanzen.Rechnung(.Verfahren.Finanzen.Rechnung.Count - 1).Datum = New Date(tmpDatum.Year, tmpDatum.Month, tmpDatum.Day)
                        .Verfahren.Finanzen.Rechnung(.Verfahren.Finanzen.Rechnung.Count - 1).DatumAnGemeinde = New Date(.Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).DatumUhrzeitDruck.Year, .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).DatumUhrzeitDruck.Month, .Formulardruck.Kostenrechnung(.Formulardruck.Kostenrechnung.Count - 1).DatumUhrzeitDruck.Day)
                        .Verfahren.Finanzen.Rechnung(.Verfahren.Finanzen.Rechnung.Count - 1).SchuldnerID = "p1"

                    End If

                    '''''       GEBÜHRENMAHNUNG EINLESEN      '''''

                    'Vorschussforderung
                    If Not Trim(lesStrZeile(161)) = "0" Then
                        ' Entry 161 counts advance demands addressed to p1. Their amount is that
                        ' of the first Vorschuss payment in the list, which is z0 when entry 214
                        ' gave one and otherwise the second advance. With no advance at all, a
                        ' fixed 50 is used.
                        For i = 1 To CInt(Trim(lesStrZeile(161)))
                            .Formulardruck.VorschussForderung.Add(New CuFASDokumentFormulardruckVorschussForderung)
                            .Formulardruck.VorschussForderung(.Formulardruck.VorschussForderung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            .Formulardruck.VorschussForderung(.Formulardruck.VorschussForderung.Count - 1).AdressatID = "p1"
                            Praedikate.FindZTyp = CuFASDokumentVerfahrenFinanzenZahlungZahlungTyp.Vorschuss
                            ' Praedikate.FindZTyp is assigned just before both Exists and Find are
                            ' handed SucheZahlungTyp.
                            If .Verfahren.Finanzen.Zahlung.Exists(AddressOf Praedikate.SucheZahlungTyp) Then
                                .Formulardruck.VorschussForderung(.Formulardruck.VorschussForderung.Count - 1).Betrag = .Verfahren.Finanzen.Zahlung.Find(AddressOf Praedikate.SucheZahlungTyp).Value
                            Else
                                .Formulardruck.VorschussForderung(.Formulardruck.VorschussForderung.Count - 1).Betrag = 50
                            End If

                            .Formulardruck.VorschussForderung(.Formulardruck.VorschussForderung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.VorschussForderung(.Formulardruck.VorschussForderung.Count - 1).inKostenrechnung = True
                            .Formulardruck.VorschussForderung(.Formulardruck.VorschussForderung.Count - 1).Seiten = 1
                        Next
                    End If

                    'Quittung
                    If Not Trim(lesStrZeile(162)) = "0" Then
                        ' Receipts from entry 162 are created only when some advance payment
                        ' exists; otherwise the count is ignored. Each receipt is dated on the
                        ' application date.
                        Praedikate.FindZTyp = CuFASDokumentVerfahrenFinanzenZahlungZahlungTyp.Vorschuss
                        If .Verfahren.Finanzen.Zahlung.Exists(AddressOf Praedikate.SucheZahlungTyp) Then
                            For i = 1 To CInt(Trim(lesStrZeile(162)))
                                .Formulardruck.Quittung.Add(New CuFASDokumentFormulardruckQuittung)
                                .Formulardruck.Quittung(.Formulardruck.Quittung.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                                .Formulardruck.Quittung(.Formulardruck.Quittung.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                                .Formulardruck.Quittung(.Formulardruck.Quittung.Count - 1).inKostenrechnung = True
                                .Formulardruck.Quittung(.Formulardruck.Quittung.Count - 1).Seiten = 1
                                ' Subtraction binds tighter than &, so this builds "z" followed by
                                ' i - 1. Receipt 1 looks for z0 and receipt 2 for z1, and a
                                ' receipt falls back to z0 when no payment has that ID. Example:
                                ' two receipts with only z0 present both link to z0.
                                Praedikate.FindString = "z" & i - 1
                                If .Verfahren.Finanzen.Zahlung.Exists(AddressOf Praedikate.SucheZahlungID) Then
                                    .Formulardruck.Quittung(.Formulardruck.Quittung.Count - 1).ZahlungID = "z" & i - 1
                                Else
                                    .Formulardruck.Quittung(.Formulardruck.Quittung.Count - 1).ZahlungID = "z0"
                                End If
                            Next
                        End If
                    End If

                    'Bescheid Ordnungsgeld
                    If Not Trim(lesStrZeile(171)) = "0" Then
                        ' Entry 171 counts fine notices. Notice i is matched to fine i - 1 in
                        ' creation order, and notices beyond the number of fines reuse the first
                        ' fine. Example: three notices and two fines use fines 0, 1 and 0. At
                        ' least one fine must exist, since Ordnungsgeld(0) is read otherwise.
                        For i = 1 To CInt(Trim(lesStrZeile(171)))
                            .Formulardruck.BescheidOrdnungsgeld.Add(New CuFASDokumentFormulardruckBescheidOrdnungsgeld)
                            .Formulardruck.BescheidOrdnungsgeld(.Formulardruck.BescheidOrdnungsgeld.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            .Formulardruck.BescheidOrdnungsgeld(.Formulardruck.BescheidOrdnungsgeld.Count - 1).BescheidTyp = CuFASDokumentFormulardruckBescheidOrdnungsgeldBescheidTyp.Urschrift
                            ' Not (Count < i) means at least i fines exist, so index i - 1 is
                            ' valid.
                            If Not (.Verfahren.Finanzen.Ordnungsgeld.Count < i) Then
                                .Formulardruck.BescheidOrdnungsgeld(.Formulardruck.BescheidOrdnungsgeld.Count - 1).DatumUhrzeitDruck = .Verfahren.Finanzen.Ordnungsgeld(i - 1).Datum
                                .Formulardruck.BescheidOrdnungsgeld(.Formulardruck.BescheidOrdnungsgeld.Count - 1).RechnungID = .Verfahren.Finanzen.Ordnungsgeld(i - 1).IDOrdnungsgeld
                            Else
                                .Formulardruck.BescheidOrdnungsgeld(.Formulardruck.BescheidOrdnungsgeld.Count - 1).DatumUhrzeitDruck = .Verfahren.Finanzen.Ordnungsgeld(0).Datum
                                .Formulardruck.BescheidOrdnungsgeld(.Formulardruck.BescheidOrdnungsgeld.Count - 1).RechnungID = .Verfahren.Finanzen.Ordnungsgeld(0).IDOrdnungsgeld
                            End If
                            .Formulardruck.BescheidOrdnungsgeld(.Formulardruck.BescheidOrdnungsgeld.Count - 1).inKostenrechnung = False    ' von der Urschrift darf keinesfalls eine Kopie gemacht werden
                            .Formulardruck.BescheidOrdnungsgeld(.Formulardruck.BescheidOrdnungsgeld.Count - 1).Seiten = 1
                        Next
                    End If

                    '''''       POSTZUSTELLUNGSURKUNDE EINLESEN      '''''

                    ' Die Post-Zustellungs-Urkunde ist etwas kompliziert, weil zu einer Unterperson
                    '  erst der Hauptperson zugestellt werden muss. Eine Zustellung ist daher eine
                    '  doppelte Zustellung

                    If Not Trim(lesStrZeile(172)) = "0" Then
                        ' Entry 172 counts PZU prints. The addressee list holds all main persons
                        ' of the applicant side followed by those of the opponent side. PZU i goes
                        ' to entry i - 1 of that list, and any PZU beyond its length goes to p1.
                        ' Example: p1, a second applicant and p2 give addressees in that order,
                        ' and a fourth PZU goes to p1.
                        For i = 1 To CInt(Trim(lesStrZeile(172)))
                            .Formulardruck.PZU.Add(New CuFASDokumentFormulardruckPZU)
                            .Formulardruck.PZU(.Formulardruck.PZU.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            Praedikate.FindTyp = PersonTyp.Hauptperson
                            ' FindAll returns a new list, so AddRange extends only this local list
                            ' and leaves Antragspartei unchanged.
                            Dim pers As List(Of CuFASDokumentVerfahrenPerson) = .Verfahren.Antragspartei.FindAll(AddressOf Praedikate.SuchePersonenTyp)
                            pers.AddRange(.Verfahren.Gegenpartei.FindAll(AddressOf Praedikate.SuchePersonenTyp))
                            If Not pers.Count < i Then
                                .Formulardruck.PZU(.Formulardruck.PZU.Count - 1).AdressatID = pers(i - 1).IDPerson
                            Else
                                .Formulardruck.PZU(.Formulardruck.PZU.Count - 1).AdressatID = "p1"
                            End If
                            .Formulardruck.PZU(.Formulardruck.PZU.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.PZU(.Formulardruck.PZU.Count - 1).inKostenrechnung = True
                            .Formulardruck.PZU(.Formulardruck.PZU.Count - 1).Seiten = 1
                        Next
                    End If
                    'Bestätigung für Behörden
                    If Not Trim(lesStrZeile(163)) = "0" Then
                        ' Entry 163 counts confirmations for authorities. Each concerns p2 and is
                        ' dated on the application date.
                        For i = 1 To CInt(Trim(lesStrZeile(163)))
                            .Formulardruck.BestaetigungBehoerden.Add(New CuFASDokumentFormulardruckBestaetigungBehoerden)
                            .Formulardruck.BestaetigungBehoerden(.Formulardruck.BestaetigungBehoerden.Count - 1).IDDruck = NeueID(IDBereich.Drucke, NeuesDokument)
                            .Formulardruck.BestaetigungBehoerden(.Formulardruck.BestaetigungBehoerden.Count - 1).BetreffendePersonID = "p2"
                            .Formulardruck.BestaetigungBehoerden(.Formulardruck.BestaetigungBehoerden.Count - 1).DatumUhrzeitDruck = .Verfahren.Antrag.Datum
                            .Formulardruck.BestaetigungBehoerden(.Formulardruck.BestaetigungBehoerden.Count - 1).inKostenrechnung = True
                            .Formulardruck.BestaetigungBehoerden(.Formulardruck.BestaetigungBehoerden.Count - 1).Seiten = 1
                        Next
                    End If

                End With
                ' The finished document replaces the current case only here, after every
                ' conversion step has succeeded. An exception earlier leaves CuFASVerfahren as it
                ' was.
                CuFASVerfahren = Nothing
                CuFASVerfahren = NeuesDokument

                ' gstrOffeneDatei, gstrSchluessel, gblnSperren and gblnAbweichung are reset to
                ' empty and False only after the new document is in place.
                gstrOffeneDatei = ""
                gstrSchluessel = ""
                gblnSperren = False
                gblnAbweichung = False
                ' The info dialog runs inside the Try, so an exception while showing it would be
                ' reported as B3 even though CuFASVerfahren was already replaced.
                With Infofenster
                    .WindowType = Infofenster.Fenstertyp.Info
                    .AddInfoItem("CuFAS-1.x-Format wurde konvertiert", "Die CuFAS-Verfahrensdatei »" & Path.GetFileName(Datei) & "« wurde mit einer älteren CuFAS-Version (1.x) erstellt und konnte erfolgreich in das neue Format konvertiert werden. Beachten Sie folgendes:" & vbNewLine & vbNewLine & "1. Da das alte Format nur eine limitierte Menge an Informationen gespeichert hat, mussten bei der Konvertierung einige Angaben automatisch generiert werden. Dabei kann es zu Ungenauigkeiten gekommen sein. Überprüfen Sie daher alle Daten und korrigieren Sie sie gegebenenfalls." & vbNewLine & vbNewLine & "2. Sollten Sie sich inmitten des Verfahrens befinden und bereits Formulare gedruckt haben, so wird empfohlen, das Verfahren mit der alten CuFAS-Version zu beenden, da sich die neuen Formulare in Gestaltung und Inhalt von den alten unterscheiden." & vbNewLine & vbNewLine & "3. Das Verfahren wurde bislang nur geladen, aber noch nicht im neuen Format gespeichert.", "", "")
                    .checkInfoOption.Visible = False
                    .ConfigureButtons("OK", "", "")
                    .ShowDialog()
                End With

            Catch
                ' Any exception in the conversion lands here, and NeuesDokument is discarded.
                ' Because this stage runs only when reading and the header check succeeded, no
                ' earlier message is overwritten.
                blnImportOK = False
                strFehlermeldung = "Der Inhalt der von Ihnen ausgewählten CuFAS-Verfahrensdatei »" & Path.GetFileName(Datei) & "« entspricht nicht dem Format für Verfahrensdateien. Entweder wurde die Datei manuell verändert, oder es handelt sich nicht um eine CuFAS-Verfahrensdatei." & vbNewLine & vbNewLine & "(Fehlercode: B3)"
            End Try

        End If

        ' One error dialog serves codes B1, B2 and B3; strFehlermeldung holds the text of the
        ' last failure recorded.
        If Not blnImportOK Then
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Fehler beim Öffnen der Verfahrensdatei", strFehlermeldung, "", "")
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
        End If
        ' True means the converted document is now CuFASVerfahren and the info dialog was shown.
        ' False means the error dialog was shown with the last recorded message.
        Return blnImportOK
    End Function

#End Region
End Module
