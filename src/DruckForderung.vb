Imports System.Drawing.Printing

''' <summary>
''' Druckdialog für die Vorschuss-Forderung: ein Brief, der eine Person des Verfahrens um einen
''' Kostenvorschuss auf das Konto der Schiedsperson bittet. Briefanfang, BriefAngaben und
''' Bankverbindung dienen auch der Kostenrechnung.
''' </summary>
Public Class DruckForderung

    ''' <summary>
    ''' Die Personen beider Parteien; Eintrag i von comboAdressat steht für Personen(i).
    ''' </summary>
    Private Personen As List(Of CuFASDokumentVerfahrenPerson)

    ''' <summary>
    ''' Vorgeschlagen wird der Standardvorschuss der Programmeinstellungen.
    ''' </summary>
    Private Sub DruckForderung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Personen = CuFASVerfahren.Verfahren.Antragspartei.Concat(CuFASVerfahren.Verfahren.Gegenpartei).ToList()
        FuellePersonen(comboAdressat, Personen)
        txtBetrag.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "StandardVorschuss", StandardVorschuss))
    End Sub

    ''' <summary>
    ''' Der Betrag nimmt nur Ziffern und ein Komma an.
    ''' </summary>
    Private Sub txtBetrag_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBetrag.KeyPress
        e.Handled = Not NurNummern(Asc(e.KeyChar))
    End Sub

    Friend Overrides Function FehlendeAngaben() As List(Of FehlerRueckgabe)
        Return BriefAngaben(Personen(comboAdressat.SelectedIndex).IDPerson)
    End Function

    Protected Overrides Sub DruckeSeite(e As PrintPageEventArgs)
        Dim Adressat As CuFASDokumentVerfahrenPerson = Personen(comboAdressat.SelectedIndex)
        Dim Oben As Single = Briefanfang(e.Graphics, startX, startY, Adressat, "Kostenvorschuss", DruckFormModus(False))
        TextKasten(e.Graphics, DruckFormBriefanrede(Adressat) & vbCrLf & vbCrLf &
            "in dem Verfahren " & DruckFormAgegenB() & " gegen " & DruckFormAgegenB(True) & " bitte ich Sie, einen Vorschuss auf die Kosten des Verfahrens in Höhe von " &
            FormatiereBetrag(WandleBetragZurueck(txtBetrag.Text)) & " EUR zu zahlen. Das Verfahren wird erst fortgesetzt, wenn der Vorschuss bei mir eingegangen ist." & vbCrLf & vbCrLf &
            "Bitte überweisen Sie den Betrag unter Angabe der Geschäftsnummer " & CuFASVerfahren.Verfahren.Geschaeftsnummer & " auf folgendes Konto:" & vbCrLf & vbCrLf &
            Bankverbindung() & vbCrLf & vbCrLf &
            "Nach dem Ende des Verfahrens wird der Vorschuss mit der Kostenrechnung abgerechnet.",
            New Font("Arial", 10), Oben, 250 - Oben, 250 - Oben)
        KastenUnterschrift(e.Graphics, Unterschrift.Schiedsperson, "", True, "", 260)
    End Sub

    Protected Overrides Sub DruckSpeichern()
        With NeuerDruck(CuFASVerfahren.Formulardruck.VorschussForderung)
            .AdressatID = Personen(comboAdressat.SelectedIndex).IDPerson
            .Betrag = WandleBetragZurueck(txtBetrag.Text)
        End With
    End Sub

    ''' <summary>
    ''' Die Angaben eines Briefs mit Briefkopf, Adressfeld, den Parteien und der Bankverbindung.
    ''' </summary>
    Friend Shared Function BriefAngaben(ByVal AdressatID As String) As List(Of FehlerRueckgabe)
        Dim Fehlende As New List(Of FehlerRueckgabe)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Amtsdaten, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.VerfahrensNummern, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Adressfeld, AdressatID, 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.AGegenB, "", 0)
        Return KontrolleAufFehler(Fehlende, FehlerTest.Bankdaten, "", 0)
    End Function

    ''' <summary>
    ''' Beginnt einen Brief in mm wie DruckLadung: Signatur, Verschiebung um die harten Ränder X
    ''' und Y, Teststempel, Briefkopf mit Adressfeld, rechts Titel und Untertitel, die Aktenzeichen
    ''' der Anwälte, Ort und Datum. Gibt das Y zurück, an dem die Briefanrede beginnt.
    ''' </summary>
    Friend Shared Function Briefanfang(ByVal g As Graphics, ByVal X As Single, ByVal Y As Single, ByVal Adressat As CuFASDokumentVerfahrenPerson, ByVal Titel As String, ByVal Untertitel As String) As Single
        Dim Oben As Single
        g.PageUnit = GraphicsUnit.Millimeter
        CuFASSignatur(g, X, Y, False)
        g.ResetTransform()
        g.TranslateTransform(-X, -Y)
        TestStempel(g, X, Y, False)
        BriefkopfKasten(g)
        TextKasten(g, Titel, New Font("Arial", 12, FontStyle.Bold), 44, 10, 10, 105, 90)
        TextKasten(g, Untertitel, New Font("Arial", 10), 54, 10, 10, 105, 90)
        Adressfeld(g, Adressat)
        Oben = DruckAktenzeichen(g, True) + 2.5
        TextKasten(g, CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort & ", " & Format(Date.Now, "dd.MM.yyyy"), New Font("Arial", 10), Oben, 10, 10, 15, 180, Ausrichtung.RechtsUnten)
        Return Oben + 10
    End Function

    ''' <summary>
    ''' Kontoinhaber, IBAN und BIC oder die ältere Kontonummer mit Bankleitzahl, und das Geldinstitut.
    ''' </summary>
    Friend Shared Function Bankverbindung() As String
        With CuFASVerfahren.Amtsdaten.Schiedsperson
            Return "Kontoinhaber: " & Trim(.Vorname & " " & .Name) & vbCrLf &
                If(.Bankverbindung.IBAN <> "", "IBAN: " & .Bankverbindung.IBAN & "   BIC: " & .Bankverbindung.BIC, "Kontonummer: " & .Bankverbindung.Konto & "   BLZ: " & .Bankverbindung.BLZ) & vbCrLf &
                .Bankverbindung.Bank
        End With
    End Function

End Class
