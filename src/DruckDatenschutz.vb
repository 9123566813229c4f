Imports System.Drawing.Printing

''' <summary>
''' Druckdialog für das Datenschutz-Informationsblatt: wie die Schiedsperson die Daten der
''' Beteiligten verarbeitet. Infodruck zeichnet das Blatt auch in den Druckauftrag von DruckLadung.
''' </summary>
Public Class DruckDatenschutz

    ''' <summary>
    ''' Kopfzeile, Aktenzeichen und die Stadt-/Gemeindeverwaltung im Text.
    ''' </summary>
    Friend Overrides Function FehlendeAngaben() As List(Of FehlerRueckgabe)
        ' The list is passed through each KontrolleAufFehler call and returned by it, so the
        ' missing items appear in check order: Amtsdaten, VerfahrensNummern, Kommune. An empty
        ' result lets the base dialog print without asking.
        Dim Fehlende As New List(Of FehlerRueckgabe)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Amtsdaten, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.VerfahrensNummern, "", 0)
        Return KontrolleAufFehler(Fehlende, FehlerTest.Kommune, "", 0)
    End Function

    Protected Overrides Sub DruckeSeite(e As PrintPageEventArgs)
        ' startX and startY are the hard margins for a real print and 0 in preview, as set by the
        ' base dialog. Infodruck never sets HasMorePages, so each job has exactly one page and
        ' SeitenGesamt ends at 1.
        Infodruck(e, startX, startY)
    End Sub

    Protected Overrides Sub DruckSpeichern()
        ' Called only after a real print, from EndPrint. It appends the entry to the
        ' DatenschutzInfo list; this form adds no fields of its own to that entry.
        NeuerDruck(CuFASVerfahren.Formulardruck.DatenschutzInfo)
    End Sub

    ''' <summary>
    ''' Zeichnet das Blatt, eine Seite, in einen beliebigen Druckauftrag; X und Y sind die harten
    ''' Ränder in mm. Es braucht weder Load noch einen Eintrag und lässt e.HasMorePages unberührt.
    ''' </summary>
    Public Sub Infodruck(e As PrintPageEventArgs, X As Single, Y As Single)
        ' With Kopf set to True, Seitenanfang uses a top of 36 mm and returns 36 + 24 = 60, so the
        ' text starts 60 mm down.
        Dim Anfang As Single = Seitenanfang(e.Graphics, X, Y, True, "Datenschutz-Information", "nach Art. 13 und 14 DSGVO")
        Dim Schiedsperson As String = "Schiedsmann"
        ' Any salutation other than Frau keeps "Schiedsmann".
        If CuFASVerfahren.Amtsdaten.Schiedsperson.Anrede = PersonAnrede.Frau Then Schiedsperson = "Schiedsfrau"

        With CuFASVerfahren.Amtsdaten.Schiedsperson
            ' Trim only drops the stray space when Vorname or Name is empty. Both trailing
            ' arguments are 277 - Anfang, so with Anfang = 60 each is 217.
            TextKasten(e.Graphics,
                "Als " & Schiedsperson & " verarbeite ich personenbezogene Daten der Beteiligten, um das Schlichtungs- oder Sühneverfahren durchzuführen. Darüber informiere ich Sie mit diesem Blatt." & vbCrLf & vbCrLf &
                "Verantwortlich: " & Trim(.Vorname & " " & .Name) & ", " & .Adresse.Strasse & ", " & .Adresse.PLZ & " " & .Adresse.Ort & ", Tel. " & .Rufnummern.Telefon & "." & vbCrLf & vbCrLf &
                "Fragen zum Datenschutz: Das Schiedsamt gehört zur Stadt-/Gemeindeverwaltung. Deren Datenschutzbeauftragte erreichen Sie unter: " & DruckFormAnschrift() & "." & vbCrLf & vbCrLf &
                "Zweck und Rechtsgrundlage: Ihre Daten werden nur für das Verfahren verarbeitet, an dem Sie beteiligt sind (Art. 6 Abs. 1 Buchst. c und e DSGVO in Verbindung mit dem Schiedsamtsgesetz NRW)." & vbCrLf & vbCrLf &
                "Welche Daten: Namen, Anschriften und Kontaktdaten der Beteiligten, die Angaben zur Sache, die Termine, das Protokoll und die Kosten des Verfahrens." & vbCrLf & vbCrLf &
                "Empfänger: Die Beteiligten des Verfahrens erhalten die Daten, soweit sie sie für das Verfahren brauchen. Gerichte und Behörden erhalten sie nur, wenn das Gesetz es vorsieht." & vbCrLf & vbCrLf &
                "Speicherdauer: Akten, Protokollbuch und Kassenbuch bewahre ich so lange auf, wie es die Vorschriften für das Schiedsamt verlangen. Danach werden die Daten gelöscht." & vbCrLf & vbCrLf &
                "Ihre Rechte: Sie können Auskunft über Ihre Daten verlangen, ihre Berichtigung oder Löschung und die Einschränkung der Verarbeitung, soweit das Gesetz es zulässt, und der Verarbeitung widersprechen. Beschweren können Sie sich bei der Landesbeauftragten für Datenschutz und Informationsfreiheit Nordrhein-Westfalen.",
                New Font("Arial", 10), Anfang, 277 - Anfang, 277 - Anfang)
        End With
    End Sub

End Class
