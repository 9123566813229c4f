Imports System.Drawing.Printing

''' <summary>
''' Druckdialog für das Protokoll der Schlichtungsverhandlung als Urschrift, Abschrift oder
''' Ausfertigung. Die Shared-Teile nutzen auch die Bescheinigung und die Terminverlegung.
''' </summary>
Public Class DruckProtokoll

    ''' <summary>
    ''' Die Personen der Auswahl comboEmpfaenger, Eintrag i steht für Empfaenger(i).
    ''' </summary>
    Private Empfaenger As List(Of CuFASDokumentVerfahrenPerson)
    ''' <summary>
    ''' Stand zwischen zwei Seiten: die Textblöcke, der nächste Block und der nicht gedruckte Rest.
    ''' </summary>
    Private Bloecke As List(Of String), Zaehler As Integer, RestText As String

    Private Sub DruckProtokoll_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Empfaenger = FuellePersonen(comboEmpfaenger, Parteien())
        comboTyp.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Eine Abschrift oder Ausfertigung geht an eine Person, die Urschrift an niemanden.
    ''' </summary>
    Private Sub comboTyp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboTyp.SelectedIndexChanged
        comboEmpfaenger.Enabled = comboTyp.SelectedIndex > 0
    End Sub

    ''' <summary>
    ''' Kopfzeile, Aktenzeichen, Protokollnummer und -seite, Parteien, Antrag und Protokolltext.
    ''' </summary>
    Friend Overrides Function FehlendeAngaben() As List(Of FehlerRueckgabe)
        Dim Fehlende As New List(Of FehlerRueckgabe)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Amtsdaten, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.VerfahrensNummern, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.ProtoNummern, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.AGegenB, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Antrag, "", 0)
        Return KontrolleAufFehler(Fehlende, FehlerTest.Protokoll, "", 0)
    End Function

    Protected Overrides Sub DruckSpeichern()
        With NeuerDruck(CuFASVerfahren.Formulardruck.Protokoll)
            .ProtokollTyp = comboTyp.SelectedIndex
            If comboTyp.SelectedIndex > 0 Then .AbschriftEmpfaengerID = Empfaenger(comboEmpfaenger.SelectedIndex).IDPerson
        End With
    End Sub

    ''' <summary>
    ''' Zeichnet eine Seite; jede trägt Protokollnummer und Protokollbuchseite, die erste den
    ''' Briefkopf. Die Blöcke wechseln zwischen fetter Überschrift und Text; ein Text, der nicht mehr
    ''' passt, läuft auf der nächsten Seite weiter. Am Ende stehen der Schlusssatz und die
    ''' Unterschriften, bei der Urschrift auch die der Parteien; sonst folgen sie allein.
    ''' </summary>
    Protected Overrides Sub DruckeSeite(e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim FontFett As New Font("Arial", 10, FontStyle.Bold)
        Dim Urschrift As Boolean = comboTyp.SelectedIndex = CuFASDokumentFormulardruckProtokollTyp.Urschrift
        Dim Unterschriften As Single = If(Urschrift, 235, 260)
        Dim Oben As Single = If(SeitenGesamt = 1, 36, 12)
        Dim Y As Single = Oben + 24
        Dim Kasten As KastenRueckgabe
        If SeitenGesamt = 1 Then
            Bloecke = Protokollbloecke()
            Zaehler = 0
            RestText = ""
        End If

        Blatt(g, startX, startY)
        KleinerKasten(g, SeitenGesamt = 1, True, True, SeitenGesamt - 1)
        TextKasten(g, "Protokoll", New Font("Arial", 12, FontStyle.Bold), Oben + 2, 10, 10, 105, 90)
        TextKasten(g, DruckFormModus(), New Font("Arial", 10), Oben + 8, 10, 10, 105, 90)
        TextKasten(g, comboTyp.Text, FontFett, Oben + 2, 10, 10, 105, 90, Ausrichtung.RechtsUnten)

        Do While Zaehler < Bloecke.Count
            If RestText = "" Then RestText = Bloecke(Zaehler)
            Kasten = TextKasten(g, RestText, If(Zaehler Mod 2 = 0, FontFett, New Font("Arial", 10)), Y, 277 - Y, 277 - Y)
            Y += Kasten.KastenHoehe + If(Zaehler Mod 2 = 0, 1, 4)
            RestText = RestText.Substring(Kasten.ZeichenInKasten).Trim()
            If RestText <> "" Then Exit Do
            Zaehler += 1
        Loop
        If Zaehler < Bloecke.Count Or Y > Unterschriften - 14 Then
            e.HasMorePages = True
            Seitenzahl(g, SeitenGesamt, True)
            Exit Sub
        End If

        If Urschrift Then
            TextKasten(g, "Vorgelesen, genehmigt und unterschrieben.", FontFett, Unterschriften - 12, 10, 10)
            KastenUnterschrift(g, Unterschrift.Individuell, "Unterschrift Antragspartei", False, "", Unterschriften)
            ' Der zweite Kasten steht rechts daneben.
            g.TranslateTransform(96, 0)
            KastenUnterschrift(g, Unterschrift.Individuell, "Unterschrift Gegenpartei", False, "", Unterschriften)
            g.TranslateTransform(-96, 0)
        Else
            TextKasten(g, If(comboTyp.SelectedIndex = CuFASDokumentFormulardruckProtokollTyp.Abschrift, "Die Übereinstimmung dieser Abschrift mit der Urschrift wird beglaubigt. Abschrift für ", "Vorstehende Ausfertigung wird ") &
                       FormulierePerson(Empfaenger(comboEmpfaenger.SelectedIndex).IDPerson, AnredeFormulierung.Empfaenger) &
                       If(comboTyp.SelectedIndex = CuFASDokumentFormulardruckProtokollTyp.Abschrift, ".", " erteilt."), New Font("Arial", 10), Unterschriften - 12, 10, 10)
        End If
        ' Die Urschrift unterschreibt die Schiedsperson am Tag der Verhandlung, Abschrift und
        ' Ausfertigung am Tag des Drucks.
        KastenUnterschrift(g, Unterschrift.Schiedsperson, "", False,
                           CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort & ", " & Format(If(Urschrift, Verhandlung().DatumUhrzeit, DruckZeit), "dd.MM.yyyy"))
        TextKasten(g, "(Dienstsiegel)", New Font("Arial", 6), 262, 10, 10, 102, 96, Ausrichtung.Mitte)
        Seitenzahl(g, SeitenGesamt, False)
    End Sub

    ''' <summary>
    ''' Überschrift und Text im Wechsel: Verhandlung, Sache, Erscheinen und Vermerke, Antrag,
    ''' Verlauf und Ergebnis. Leere Vermerke fallen mit ihrer Überschrift weg.
    ''' </summary>
    Private Function Protokollbloecke() As List(Of String)
        Dim Ergebnis() As String = {"Ein Ergebnis wurde nicht festgestellt.", "Die Parteien haben sich verglichen.",
                                    "Die Schlichtung ist erfolglos geblieben.", "Ein erneuter Aufruf der Sache ist festgelegt."}
        Dim Grund() As String = {"", " Die Schlichtungsverhandlung wurde nicht durchgeführt.", " Die Parteien sind erschienen, haben sich aber nicht geeinigt."}
        Dim Schiedsperson As String = "der Schiedsmann "
        If CuFASVerfahren.Amtsdaten.Schiedsperson.Anrede = PersonAnrede.Frau Then Schiedsperson = "die Schiedsfrau "
        With CuFASVerfahren.Verfahren
            Dim Liste As New List(Of String)
            Liste.AddRange(New String() {
                "Verhandlung", "am " & Zeitpunkt(Verhandlung().DatumUhrzeit) & vbCrLf & "Ort: " & Verhandlungsort(Verhandlung()) & vbCrLf &
                               "Es verhandelt " & Schiedsperson & Trim(CuFASVerfahren.Amtsdaten.Schiedsperson.Vorname & " " & CuFASVerfahren.Amtsdaten.Schiedsperson.Name) & ".",
                "In der Sache", DruckFormAgegenB(False) & " gegen " & DruckFormAgegenB(True),
                "Erschienen", Trim(.Protokoll.Vermerk1.Value & vbCrLf & .Protokoll.Vermerk2.Value),
                "Antrag", "Klagegrund: " & .Antrag.Klagegrund & vbCrLf & .Antrag.Text,
                "Verhandlungsverlauf", .Protokoll.Text,
                "Ergebnis", Ergebnis(.Protokoll.Ergebnis) & If(.Protokoll.Ergebnis = CuFASDokumentVerfahrenProtokollErgebnis.Erfolglos, Grund(.Protokoll.ErfolglosGrund), "")})
            If Liste(5) = "" Then Liste.RemoveRange(4, 2)
            Return Liste
        End With
    End Function

    ''' <summary>
    ''' Die Personen der Parteien, die ein Schriftstück erhalten können: Hauptpersonen, gesetzliche
    ''' Vertreter, Bevollmächtigte und Anwälte.
    ''' </summary>
    Friend Shared Function Parteien() As List(Of CuFASDokumentVerfahrenPerson)
        Dim Alle As New List(Of CuFASDokumentVerfahrenPerson)(CuFASVerfahren.Verfahren.Antragspartei)
        Dim Personen As New List(Of CuFASDokumentVerfahrenPerson)
        Alle.AddRange(CuFASVerfahren.Verfahren.Gegenpartei)
        For Each Person As CuFASDokumentVerfahrenPerson In Alle
            Select Case Person.Typ
                Case PersonTyp.Hauptperson, PersonTyp.GesetzlicherVertreter, PersonTyp.Bevollmaechtigter, PersonTyp.Anwalt
                    Personen.Add(Person)
            End Select
        Next
        Return Personen
    End Function

    ''' <summary>
    ''' Die Verhandlung des Protokolls: der Termin Protokoll.TerminID, ohne ihn der späteste; ein
    ''' verschobener Termin mit Datum und Ort seiner Verschiebung.
    ''' </summary>
    Friend Shared Function Verhandlung() As Termin
        Dim Termine As New List(Of CuFASDokumentVerfahrenTermine)(CuFASVerfahren.Verfahren.Termine)
        Termine.Sort(AddressOf Praedikate.SortiereTermine)
        Praedikate.FindString = CuFASVerfahren.Verfahren.Protokoll.TerminID
        Return Gueltig(If(Termine.Find(AddressOf Praedikate.SucheTerminID), Termine(Termine.Count - 1)))
    End Function

    ''' <summary>
    ''' Schreibt einen Absatz über die volle Breite ab Y und gibt das Y nach ihm und 4 mm Abstand
    ''' zurück.
    ''' </summary>
    Friend Shared Function Absatz(ByVal g As Graphics, ByVal Text As String, ByVal Fett As Boolean, ByVal Y As Single) As Single
        Return Y + TextKasten(g, Text, New Font("Arial", 10, If(Fett, FontStyle.Bold, FontStyle.Regular)), Y, 250 - Y, 250 - Y).KastenHoehe + 4
    End Function

End Class
