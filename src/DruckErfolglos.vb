Imports System.Drawing.Printing

''' <summary>
''' Druckdialog für die Erfolglosigkeitsbescheinigung, in Strafsachen die Sühnebescheinigung: Der
''' Einigungsversuch in der Verhandlung ist erfolglos geblieben. Seite8 öffnet ihn nur mit einem
''' Termin und dem Ergebnis »erfolglos«.
''' </summary>
Public Class DruckErfolglos

    ''' <summary>
    ''' Die Personen der Auswahl comboEmpfaenger, Eintrag i steht für Empfaenger(i).
    ''' </summary>
    Private Empfaenger As List(Of CuFASDokumentVerfahrenPerson)

    ''' <summary>
    ''' Die Bezeichnung, wie sie Seite8 beim Öffnen verwendet.
    ''' </summary>
    Private Function Titel() As String
        If CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht Then Return "Erfolglosigkeitsbescheinigung"
        Return "Sühnebescheinigung"
    End Function

    Private Sub DruckErfolglos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "Druck Formular »" & Titel() & "«"
        Empfaenger = FuellePersonen(comboEmpfaenger, DruckProtokoll.Parteien())
    End Sub

    ''' <summary>
    ''' Kopfzeile, Aktenzeichen, Parteien, Klagegrund und das Ende des Verfahrens.
    ''' </summary>
    Friend Overrides Function FehlendeAngaben() As List(Of FehlerRueckgabe)
        Dim Fehlende As New List(Of FehlerRueckgabe)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Amtsdaten, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.VerfahrensNummern, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.AGegenB, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Antrag, "", 1)
        Return KontrolleAufFehler(Fehlende, FehlerTest.Verfahrensende, "", 0)
    End Function

    Protected Overrides Sub DruckSpeichern()
        NeuerDruck(CuFASVerfahren.Formulardruck.ErfolglosSuehne).EmpfaengerID = Empfaenger(comboEmpfaenger.SelectedIndex).IDPerson
    End Sub

    ''' <summary>
    ''' Eine Seite: die Sache, der erfolglose Versuch am Tag der Verhandlung, das Ende des
    ''' Verfahrens, für wen die Bescheinigung ist, Unterschrift und Dienstsiegel.
    ''' </summary>
    Protected Overrides Sub DruckeSeite(e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim Versuch As String = "Sühneversuch"
        If CuFASVerfahren.Verfahren.Rechtsform = CuFASDokumentVerfahrenRechtsform.Zivilrecht Then Versuch = "Einigungsversuch"
        Dim Y As Single = Seitenanfang(g, startX, startY, True, Titel(), DruckFormModus())
        With CuFASVerfahren.Verfahren
            Y = DruckProtokoll.Absatz(g, "In der Sache", False, Y)
            Y = DruckProtokoll.Absatz(g, DruckFormAgegenB(False) & vbCrLf & "gegen" & vbCrLf & DruckFormAgegenB(True), True, Y)
            Y = DruckProtokoll.Absatz(g, "wegen " & .Antrag.Klagegrund, False, Y)
            Y = DruckProtokoll.Absatz(g, "bescheinige ich, dass der " & Versuch & " in der Schlichtungsverhandlung am " &
                                      Zeitpunkt(DruckProtokoll.Verhandlung().DatumUhrzeit) & " erfolglos geblieben ist. Das Verfahren ist am " &
                                      Format(.DatumVerfahrensende, "dd.MM.yyyy") & " beendet worden.", False, Y)
        End With
        DruckProtokoll.Absatz(g, "Diese Bescheinigung wird " & FormulierePerson(Empfaenger(comboEmpfaenger.SelectedIndex).IDPerson, AnredeFormulierung.Empfaenger) & " erteilt.", False, Y)
        KastenUnterschrift(g, Unterschrift.Schiedsperson, "", False, CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort & ", " & Format(DruckZeit, "dd.MM.yyyy"))
        TextKasten(g, "(Dienstsiegel)", New Font("Arial", 6), 262, 10, 10, 102, 96, Ausrichtung.Mitte)
    End Sub

End Class
