Imports System.Drawing.Printing

''' <summary>
''' Druckdialog für die Quittung über eine bei der Schiedsperson eingegangene Zahlung: Zahler,
''' Tag, Betrag und wofür gezahlt wurde. Zur Wahl stehen die Zahlungen, deren Zahler nicht die
''' Schiedsperson (p0) ist; Seite8 öffnet den Dialog nur, wenn es eine gibt.
''' </summary>
Public Class DruckQuittung

    ''' <summary>
    ''' Die wählbaren Zahlungen; Eintrag i der Auswahl steht für Zahlungen(i).
    ''' </summary>
    Private Zahlungen As List(Of CuFASDokumentVerfahrenFinanzenZahlung)

    ''' <summary>
    ''' Füllt die Auswahl nach Datum wie die Seite »Finanzen« und wählt die letzte Zahlung.
    ''' </summary>
    Private Sub DruckQuittung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Zahlungen = New List(Of CuFASDokumentVerfahrenFinanzenZahlung)
        For Each Zahlung As CuFASDokumentVerfahrenFinanzenZahlung In CuFASVerfahren.Verfahren.Finanzen.Zahlung
            If Zahlung.ZahlerID <> "p0" Then Zahlungen.Add(Zahlung)
        Next
        Zahlungen.Sort(AddressOf Praedikate.SortiereZahlungen)
        For Each Zahlung In Zahlungen
            comboZahlung.Items.Add(Format(Zahlung.Datum, "dd.MM.yyyy") & " | " & FormatiereBetrag(Zahlung.Value) & " EUR | " & FormulierePerson(Zahlung.ZahlerID, AnredeFormulierung.Keine))
        Next
        comboZahlung.SelectedIndex = comboZahlung.Items.Count - 1
    End Sub

    ''' <summary>
    ''' Kopfzeile, Aktenzeichen und Name und Anschrift des Zahlers.
    ''' </summary>
    Friend Overrides Function FehlendeAngaben() As List(Of FehlerRueckgabe)
        Dim Fehlende As New List(Of FehlerRueckgabe)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Amtsdaten, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.VerfahrensNummern, "", 0)
        Return KontrolleAufFehler(Fehlende, FehlerTest.Adressfeld, Zahlungen(comboZahlung.SelectedIndex).ZahlerID, 0)
    End Function

    ''' <summary>
    ''' Eine Seite: Briefkopf, die Angaben der Zahlung und die Unterschrift der Schiedsperson mit
    ''' Ort und Tag des Drucks.
    ''' </summary>
    Protected Overrides Sub DruckeSeite(e As PrintPageEventArgs)
        Dim Zahlung As CuFASDokumentVerfahrenFinanzenZahlung = Zahlungen(comboZahlung.SelectedIndex)
        Dim Y As Single = Seitenanfang(e.Graphics, startX, startY, True, "Quittung", DruckFormModus())
        Dim Art As String = "Zahlung"
        If Zahlung.ZahlungTyp = CuFASDokumentVerfahrenFinanzenZahlungZahlungTyp.Vorschuss Then Art = "Vorschuss"

        Y += TextKasten(e.Graphics, "Den Empfang der folgenden Zahlung bestätige ich hiermit:", New Font("Arial", 10), Y, 10, 10).KastenHoehe + 4
        Angaben(e.Graphics, Y, "Betrag:", FormatiereBetrag(Zahlung.Value) & " EUR",
                "Eingezahlt von:", DruckFormPersonalie(Zahlung.ZahlerID, 1) & vbCrLf & DruckFormPersonalie(Zahlung.ZahlerID, 2),
                "Eingegangen am:", Format(Zahlung.Datum, "dd.MM.yyyy"),
                "Art der Zahlung:", Art,
                "Bezahlt wird:", Verwendung(Zahlung.RechnungID),
                "Kassenbuch-Nummer:", Zahlung.KassenbuchNr)
        KastenUnterschrift(e.Graphics, Unterschrift.Schiedsperson, "", False, CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort & ", " & Format(DruckZeit, "dd.MM.yyyy"))
    End Sub

    Protected Overrides Sub DruckSpeichern()
        NeuerDruck(CuFASVerfahren.Formulardruck.Quittung).ZahlungID = Zahlungen(comboZahlung.SelectedIndex).IDZahlung
    End Sub

    ''' <summary>
    ''' Wofür die Zahlung ist, in den Worten der Seite »Finanzen«: die Haupt-Kostenrechnung, eine
    ''' weitere Kostenrechnung oder ein Ordnungsgeld; ohne Bezug leer.
    ''' </summary>
    Private Shared Function Verwendung(ByVal RechnungID As String) As String
        If RechnungID = "r0" Then Return "Haupt-Kostenrechnung"
        Praedikate.FindString = RechnungID
        Dim Ordnungsgeld = CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld.Find(AddressOf Praedikate.SucheOrdnungsgeldID)
        If Ordnungsgeld IsNot Nothing Then Return "Ordnungsgeld vom " & Format(Ordnungsgeld.Datum, "dd.MM.yyyy")
        Dim Rechnung = CuFASVerfahren.Verfahren.Finanzen.Rechnung.Find(AddressOf Praedikate.SucheRechnungID)
        If Rechnung IsNot Nothing Then Return "Kostenrechnung vom " & Format(Rechnung.Datum, "dd.MM.yyyy")
        Return ""
    End Function

    ''' <summary>
    ''' Schreibt Paare aus Bezeichnung und Angabe untereinander, die Bezeichnung fett ab 15 mm, die
    ''' Angabe ab 70 mm. Paare ohne Angabe entfallen. Gibt das Y unter dem letzten Paar zurück.
    ''' </summary>
    Private Shared Function Angaben(ByVal g As Graphics, ByVal Y As Single, ByVal ParamArray Paare() As String) As Single
        For i As Integer = 0 To Paare.Length - 2 Step 2
            If Paare(i + 1) <> "" Then
                TextKasten(g, Paare(i), New Font("Arial", 10, FontStyle.Bold), Y, 10, 10, 15, 55)
                Y += TextKasten(g, Paare(i + 1), New Font("Arial", 10), Y, 30, 30, 70, 125).KastenHoehe + 2
            End If
        Next
        Return Y
    End Function

End Class
