Imports System.Drawing.Printing

''' <summary>
''' Druckdialog für die Ladungs-Empfangsbestätigung: Der Geladene bestätigt mit Name, Datum und
''' Unterschrift den Empfang der Ladung und sendet das Blatt an das Schiedsamt zurück.
''' </summary>
Public Class DruckEmpfang

    ''' <summary>
    ''' Rücksendeanschrift, Aktenzeichen und Parteien.
    ''' </summary>
    Friend Overrides Function FehlendeAngaben() As List(Of FehlerRueckgabe)
        Dim Fehlende As New List(Of FehlerRueckgabe)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Amtsdaten, "", 1)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.VerfahrensNummern, "", 0)
        Return KontrolleAufFehler(Fehlende, FehlerTest.AGegenB, "", 0)
    End Function

    ''' <summary>
    ''' Ohne Briefkopf: die Anschrift des Schiedsamts im Adressfeld für den Fensterumschlag, die
    ''' Bestätigung, Zeilen für Name und Datum und der Kasten für die Unterschrift.
    ''' </summary>
    Protected Overrides Sub DruckeSeite(e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim Stift As New Pen(Brushes.Black, 0.25)
        Dim Y As Single = Seitenanfang(g, startX, startY, False, "Empfangsbestätigung", DruckFormModus())
        g.DrawRectangle(Stift, 12, Y, 90, 40)
        Schreibe(g, "Zurück an:", New Font("Arial", 6), Brushes.Black, 15, Y + 1)
        TextKasten(g, DruckPZU.Absender(), New Font("Arial", 10), Y + 5, 35, 35, 20, 74, VAusrichtung:=Ausrichtung.Mitte)
        Y += 50
        Y += TextKasten(g, "Hiermit bestätige ich den Empfang der Ladung zur Schlichtungsverhandlung in dem Schlichtungsverfahren " &
                        DruckFormAgegenB(False) & " gegen " & DruckFormAgegenB(True) & ".", New Font("Arial", 10), Y, 40, 40).KastenHoehe
        For Each Zeile As String In {"Name, Vorname", "Datum des Empfangs"}
            Y += 20
            g.DrawLine(Stift, 15, Y, 195, Y)
            Schreibe(g, Zeile, New Font("Arial", 6), Brushes.Black, 15, Y + 1)
        Next
        KastenUnterschrift(g, Unterschrift.Individuell, "Unterschrift", False, "", Y + 15)
    End Sub

    Protected Overrides Sub DruckSpeichern()
        NeuerDruck(CuFASVerfahren.Formulardruck.BestaetigungEmpfang)
    End Sub

End Class
