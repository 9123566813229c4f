Imports System.Drawing.Printing

''' <summary>
''' Druckdialog für den Antrag mit Beteiligten, Klagegrund und Antragstext. Antragsdruck zeichnet
''' die Seiten auch in den Druckauftrag von DruckLadung, die eine Abschrift anhängt.
''' </summary>
Public Class DruckAntrag

    ''' <summary>
    ''' Druckt den Vermerk »Abschrift«. Der Dialog setzt es aus checkAbschrift, DruckLadung vor
    ''' jedem Aufruf von Antragsdruck.
    ''' </summary>
    Public DruckeAbschrift As Boolean = False
    ''' <summary>
    ''' Stand von Antragsdruck zwischen zwei Seiten: Seite des Antrags, nächster Textblock, nicht
    ''' gedruckter Rest dieses Blocks und das laufende Y in mm. Nach der letzten Seite stehen sie
    ''' wieder am Anfang.
    ''' </summary>
    Private Seite As Integer = 0, Zaehler As Integer = 0, RestText As String = "", LaufendesY As Single

    ''' <summary>
    ''' Kopfzeile und Aktenzeichen, Beteiligte, Klagegrund und Antragstext.
    ''' </summary>
    Friend Overrides Function FehlendeAngaben() As List(Of FehlerRueckgabe)
        Dim Fehlende As New List(Of FehlerRueckgabe)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Amtsdaten, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.VerfahrensNummern, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Antragspartei, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Gegenpartei, "", 0)
        Return KontrolleAufFehler(Fehlende, FehlerTest.Antrag, "", 0)
    End Function

    Protected Overrides Sub DruckeSeite(e As PrintPageEventArgs)
        DruckeAbschrift = checkAbschrift.Checked
        Antragsdruck(e, startX, startY)
    End Sub

    Protected Overrides Sub DruckSpeichern()
        NeuerDruck(CuFASVerfahren.Formulardruck.Antrag).Abschrift = checkAbschrift.Checked
    End Sub

    ''' <summary>
    ''' Zeichnet die nächste Seite des Antrags in einen beliebigen Druckauftrag; X und Y sind die
    ''' harten Ränder in mm. Setzt e.HasMorePages, solange Seiten folgen, und braucht weder Load
    ''' noch einen Eintrag. Die Blöcke wechseln zwischen fetter Überschrift und Text; ein Block,
    ''' der nicht mehr passt, wird auf der nächsten Seite mit seinem Rest fortgesetzt.
    ''' </summary>
    Public Sub Antragsdruck(e As PrintPageEventArgs, X As Single, Y As Single)
        Dim g As Graphics = e.Graphics
        Dim FontNormal As New Font("Arial", 10)
        Dim FontFett As New Font("Arial", 10, FontStyle.Bold)
        Dim Kasten As KastenRueckgabe
        Dim TempString As String
        Dim Bloecke() As String = {"Antragspartei", Beteiligte(CuFASVerfahren.Verfahren.Antragspartei),
                                   "Gegenpartei", Beteiligte(CuFASVerfahren.Verfahren.Gegenpartei),
                                   "Klagegrund", CuFASVerfahren.Verfahren.Antrag.Klagegrund,
                                   "Ich erhebe folgenden Anspruch und beantrage:", CuFASVerfahren.Verfahren.Antrag.Text}

        Seite += 1
        ' Seite 1 mit Briefkopf, Folgeseiten nur mit dem kleinen Kasten
        LaufendesY = Seitenanfang(g, X, Y, Seite = 1, "Antrag", DruckFormModus())
        If DruckeAbschrift Then TextKasten(g, "Abschrift", FontFett, LaufendesY - 22, 10, 10, 105, 90, Ausrichtung.RechtsUnten)

        Do While Zaehler < Bloecke.Length
            If RestText <> "" Then TempString = RestText Else TempString = Bloecke(Zaehler)
            Kasten = TextKasten(g, TempString, If(Zaehler Mod 2 = 0, FontFett, FontNormal), LaufendesY, 277 - LaufendesY, 277 - LaufendesY)
            LaufendesY += Kasten.KastenHoehe + If(Zaehler Mod 2 = 0, 1, 4)
            RestText = ""
            If Kasten.ZeichenInKasten < TempString.Length Then RestText = TempString.Substring(Kasten.ZeichenInKasten).Trim()
            If RestText <> "" Then
                e.HasMorePages = True
                Seitenzahl(g, Seite, True)
                Exit Sub
            End If
            Zaehler += 1
        Loop

        ' Die Unterschrift braucht 255 bis 280 mm; sonst folgt sie allein auf der nächsten Seite.
        If LaufendesY > 255 Then
            e.HasMorePages = True
            Seitenzahl(g, Seite, True)
            Exit Sub
        End If
        KastenUnterschrift(g, Unterschrift.Individuell, "Unterschrift Antragsteller/in", False,
                           CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort & ", " & Format(CuFASVerfahren.Verfahren.Antrag.Datum, "dd.MM.yyyy"))
        Seitenzahl(g, Seite, False)
        Seite = 0
        Zaehler = 0
    End Sub

    ''' <summary>
    ''' Eine Zeile je Hauptperson und Vertreter der Partei: Name, Anschrift und gegebenenfalls
    ''' für wen sie handelt. Anwälte ohne Vollmacht fehlen, wie in der Prüfung der Partei.
    ''' </summary>
    Private Function Beteiligte(Partei As List(Of CuFASDokumentVerfahrenPerson)) As String
        Dim Zeilen As New List(Of String)
        For Each Person As CuFASDokumentVerfahrenPerson In Partei
            If Person.Typ = PersonTyp.Hauptperson Or Person.Typ = PersonTyp.GesetzlicherVertreter Or
               Person.Typ = PersonTyp.Bevollmaechtigter Or (Person.Typ = PersonTyp.Anwalt And Person.Bevollmaechtigt) Then
                Zeilen.Add(Verbinde(", ", DruckFormPersonalie(Person.IDPerson, 1), DruckFormPersonalie(Person.IDPerson, 2), DruckFormPersonalie(Person.IDPerson, 3)))
            End If
        Next
        Return Join(Zeilen.ToArray(), vbCrLf)
    End Function

End Class
