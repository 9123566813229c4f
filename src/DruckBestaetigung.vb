Imports System.Drawing.Printing

''' <summary>
''' Druckdialog für die Bestätigung zur Vorlage bei Behörden: Die gewählte Person ist am
''' Verfahren beteiligt und zum gewählten Verhandlungstermin geladen.
''' </summary>
Public Class DruckBestaetigung

    ''' <summary>
    ''' Die Personen beider Parteien und die Termine nach Datum; Eintrag i von comboPerson und
    ''' comboTermine steht für Personen(i) und Termine(i).
    ''' </summary>
    Private Personen As List(Of CuFASDokumentVerfahrenPerson)
    Private Termine As List(Of CuFASDokumentVerfahrenTermine)

    ''' <summary>
    ''' Füllt Personen und Termine; gewählt ist der letzte Termin.
    ''' </summary>
    Private Sub DruckBestaetigung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Personen = FuellePersonen(comboPerson)
        Termine = Hauptfenster.HauptSeite5.TerminListe.ToList()
        For i As Integer = 0 To Termine.Count - 1
            comboTermine.Items.Add(Format(Gueltig(Termine(i)).DatumUhrzeit, "dd.MM.yyyy") & " | " & i + 1 & ". Termin")
        Next
        comboTermine.SelectedIndex = comboTermine.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Kopfzeile, Aktenzeichen, die Person, die Parteien und Termin mit Verhandlungsort.
    ''' </summary>
    Friend Overrides Function FehlendeAngaben() As List(Of FehlerRueckgabe)
        Dim Fehlende As New List(Of FehlerRueckgabe)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Amtsdaten, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.VerfahrensNummern, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Adressfeld, Personen(comboPerson.SelectedIndex).IDPerson, 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.AGegenB, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Termin, "", 0)
        If comboTermine.SelectedIndex < 0 Then Return Fehlende
        Return KontrolleAufFehler(Fehlende, FehlerTest.Verhandlungsort, Termine(comboTermine.SelectedIndex).IDTermin, 0)
    End Function

    ''' <summary>
    ''' Einleitung und Person, Beteiligung und Termin im Wechsel von Text und eingerückten fetten
    ''' Angaben; ohne Termin bleibt dessen Angabe leer.
    ''' </summary>
    Protected Overrides Sub DruckeSeite(e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim Y As Single = Seitenanfang(g, startX, startY, True, "Bestätigung", "zur Vorlage bei Behörden")
        Dim Person As CuFASDokumentVerfahrenPerson = Personen(comboPerson.SelectedIndex)
        Dim Rolle As String = FormulierePersonenTypen(Person.Typ, Person.Anrede, InWelcherPartei(Person.IDPerson).AlsTyp, False, False)
        If Person.Typ <> PersonTyp.Hauptperson Then Rolle &= " der " & InWelcherPartei(Person.IDPerson).AlsText
        Dim Termin As String = ""
        If comboTermine.SelectedIndex >= 0 Then Termin = Zeitpunkt(Gueltig(Termine(comboTermine.SelectedIndex)).DatumUhrzeit) & vbCrLf & Verhandlungsort(Gueltig(Termine(comboTermine.SelectedIndex)))
        Dim Bloecke() As String = {"Hiermit bestätige ich, dass",
                                   DruckFormPersonalie(Person.IDPerson, 1) & vbCrLf & DruckFormPersonalie(Person.IDPerson, 2),
                                   "als " & Rolle & " an dem bei mir anhängigen Schlichtungsverfahren " & DruckFormAgegenB(False) & " gegen " & DruckFormAgegenB(True) &
                                   " beteiligt ist und zu folgendem Termin zur Schlichtungsverhandlung geladen wurde:",
                                   Termin}
        For i As Integer = 0 To Bloecke.Length - 1
            If i Mod 2 = 0 Then
                Y += TextKasten(g, Bloecke(i), New Font("Arial", 10), Y, 40, 40).KastenHoehe + 4
            Else
                Y += TextKasten(g, Bloecke(i), New Font("Arial", 10, FontStyle.Bold), Y, 40, 40, 25, 170).KastenHoehe + 4
            End If
        Next
        KastenUnterschrift(g, Unterschrift.Schiedsperson, "", False, CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort & ", " & Format(DruckZeit, "dd.MM.yyyy"))
        TextKasten(g, "(Dienstsiegel)", New Font("Arial", 6), 262, 10, 10, 102, 96, Ausrichtung.Mitte)
    End Sub

    Protected Overrides Sub DruckSpeichern()
        NeuerDruck(CuFASVerfahren.Formulardruck.BestaetigungBehoerden).BetreffendePersonID = Personen(comboPerson.SelectedIndex).IDPerson
    End Sub

End Class
