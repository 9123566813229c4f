Imports System.Drawing.Printing

''' <summary>
''' Druckdialog für die Benachrichtigung über die Verlegung eines Verhandlungstermins, als Brief an
''' eine Person. Seite8 öffnet ihn nur, wenn ein Termin verschoben ist.
''' </summary>
Public Class DruckVerlegung

    ''' <summary>
    ''' Die Einträge von comboTermin und comboAdressat: Eintrag i steht für Verlegte(i) bzw.
    ''' Personen(i).
    ''' </summary>
    Private Verlegte As List(Of CuFASDokumentVerfahrenTermine)
    Private Personen As List(Of CuFASDokumentVerfahrenPerson)

    ''' <summary>
    ''' Zur Wahl stehen die verschobenen Termine, der letzte vorgewählt, und alle Personen beider
    ''' Parteien.
    ''' </summary>
    Private Sub DruckVerlegung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Verlegte = New List(Of CuFASDokumentVerfahrenTermine)
        For Each Termin As CuFASDokumentVerfahrenTermine In CuFASVerfahren.Verfahren.Termine
            If Termin.VerschobenerTermin.DatumUhrzeit.Year <> 1 Then Verlegte.Add(Termin)
        Next
        Verlegte.Sort(AddressOf Praedikate.SortiereTermine)
        For Each Verlegt As CuFASDokumentVerfahrenTermine In Verlegte
            comboTermin.Items.Add(Format(Verlegt.DatumUhrzeit, "dd.MM.yyyy") & " verlegt auf " & Format(Verlegt.VerschobenerTermin.DatumUhrzeit, "dd.MM.yyyy"))
        Next
        comboTermin.SelectedIndex = comboTermin.Items.Count - 1
        Personen = FuellePersonen(comboAdressat)
    End Sub

    ''' <summary>
    ''' Kopfzeile, Aktenzeichen, Anschrift des Adressaten, Parteien und der neue Verhandlungsort.
    ''' </summary>
    Friend Overrides Function FehlendeAngaben() As List(Of FehlerRueckgabe)
        Dim Fehlende As New List(Of FehlerRueckgabe)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Amtsdaten, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.VerfahrensNummern, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Adressfeld, Personen(comboAdressat.SelectedIndex).IDPerson, 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.AGegenB, "", 0)
        Return KontrolleAufFehler(Fehlende, FehlerTest.Verhandlungsort, Verlegte(comboTermin.SelectedIndex).IDTermin, 0)
    End Function

    ''' <summary>
    ''' TerminID ist die ID des Termins selbst, nicht die seiner Verschiebung mit »b«.
    ''' </summary>
    Protected Overrides Sub DruckSpeichern()
        With NeuerDruck(CuFASVerfahren.Formulardruck.Terminverlegung)
            .AdressatID = Personen(comboAdressat.SelectedIndex).IDPerson
            .TerminID = Verlegte(comboTermin.SelectedIndex).IDTermin
        End With
    End Sub

    ''' <summary>
    ''' Ein Brief wie die Ladung: Briefkopf mit Anschrift, alter und neuer Termin mit Ort, Gruß,
    ''' Unterschrift und Dienstsiegel.
    ''' </summary>
    Protected Overrides Sub DruckeSeite(e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim Adressat As CuFASDokumentVerfahrenPerson = Personen(comboAdressat.SelectedIndex)
        Dim Verlegt As CuFASDokumentVerfahrenTermine = Verlegte(comboTermin.SelectedIndex)
        Dim Y As Single
        Y = Briefanfang(g, startX, startY, Adressat, "Terminverlegung", DruckFormModus(False))
        Y = DruckProtokoll.Absatz(g, DruckFormBriefanrede(Adressat), False, Y)
        Y = DruckProtokoll.Absatz(g, "in der Sache " & DruckFormAgegenB(False) & " gegen " & DruckFormAgegenB(True) & " muss ich den Verhandlungstermin am " &
                                  Zeitpunkt(Verlegt.DatumUhrzeit) & " verlegen. Die Verhandlung findet nun statt am", False, Y)
        Y = DruckProtokoll.Absatz(g, Zeitpunkt(Verlegt.VerschobenerTermin.DatumUhrzeit) & vbCrLf &
                                  "Ort: " & Verhandlungsort(Verlegt.VerschobenerTermin), True, Y)
        DruckProtokoll.Absatz(g, "Alle übrigen Angaben zur Verhandlung bleiben unverändert.", False, Y)
        KastenUnterschrift(g, Unterschrift.Schiedsperson, "", True)
        TextKasten(g, "(Dienstsiegel)", New Font("Arial", 6), 262, 10, 10, 102, 96, Ausrichtung.Mitte)
    End Sub

End Class
