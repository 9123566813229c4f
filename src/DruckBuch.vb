Imports System.Drawing.Printing

''' <summary>
''' Druckdialog für den Vordruck einer leeren Seite des Protokollbuchs oder des Kassenbuchs:
''' eine linierte Seite im Querformat mit den Spaltenköpfen. Eingetragen wird nichts.
''' </summary>
Public Class DruckBuch

    ''' <summary>
    ''' Im Kopf stehen nur die Namen der Schiedsperson.
    ''' </summary>
    Friend Overrides Function FehlendeAngaben() As List(Of FehlerRueckgabe)
        Return KontrolleAufFehler(New List(Of FehlerRueckgabe), FehlerTest.Amtsdaten, "", 2)
    End Function

    ''' <summary>
    ''' Die Buchseite liegt quer; die Grundform stellt vor dem Druck hochkant ein. Mono legt die
    ''' Druckseite gleich nach diesem Ereignis nach den Standardeinstellungen an, nicht je Seite.
    ''' </summary>
    Private Sub Druckjob_BeginPrint(sender As Object, e As PrintEventArgs) Handles Druckjob.BeginPrint
        Druckjob.DefaultPageSettings.Landscape = True
    End Sub

    ''' <summary>
    ''' Mono legt die Seite der Vorschau nach dem Papierformat allein an, ohne das Querformat.
    ''' </summary>
    Private Sub Druckjob_QueryPageSettings(sender As Object, e As QueryPageSettingsEventArgs) Handles Druckjob.QueryPageSettings
        If Type.GetType("Mono.Runtime") IsNot Nothing Then e.PageSettings.PaperSize = New PaperSize("A4 quer", 1169, 827)
    End Sub

    ''' <summary>
    ''' Kopf mit Buch, Schiedsamt und Feldern für Jahr und Seite, darunter die Tabelle von 12 bis
    ''' 285 mm mit einer Kopfzeile und 21 Zeilen zu 8 mm bis 198 mm.
    ''' </summary>
    Protected Overrides Sub DruckeSeite(e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim Stift As New Pen(Brushes.Black, 0.25)
        Dim Titel As String = "Protokollbuch"
        Dim Spalten() As String = {"Protokollnummer", "Datum", "Geschäftsnummer", "Antragspartei", "Gegenpartei", "Gegenstand", "Ergebnis"}
        Dim Breiten() As Single = {34, 25, 36, 52, 52, 41, 33}
        Dim X As Single = 12
        If radioKassenbuch.Checked Then
            Titel = "Kassenbuch"
            Spalten = {"Lfd. Nummer", "Datum", "Geschäftsnummer", "Einzahler / Empfänger", "Verwendungszweck", "Einnahme EUR", "Ausgabe EUR"}
            Breiten = {26, 25, 36, 66, 60, 30, 30}
        End If

        Blatt(g, startX, startY, True)
        TextKasten(g, Titel, New Font("Arial", 14, FontStyle.Bold), 10, 10, 10, 12, 100)
        TextKasten(g, "Schiedsamt " & AktiveLizenz.Bezirk & vbCrLf & FormulierePerson("p0", AnredeFormulierung.Keine), New Font("Arial", 8), 10, 10, 10, 100, 90)
        TextKasten(g, "Jahr: ____________     Seite: ________", New Font("Arial", 10), 12, 10, 10, 185, 100, Ausrichtung.RechtsUnten)
        For i As Integer = 0 To Spalten.Length - 1
            g.DrawRectangle(Stift, X, 20, Breiten(i), 178)
            TextKasten(g, Spalten(i), New Font("Arial", 8, FontStyle.Bold), 21, 8, 8, X + 1, Breiten(i) - 2, Ausrichtung.Mitte)
            X += Breiten(i)
        Next
        For Y As Single = 30 To 190 Step 8
            g.DrawLine(Stift, 12, Y, 285, Y)
        Next
    End Sub

End Class
