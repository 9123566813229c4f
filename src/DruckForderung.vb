Imports System.Drawing.Printing

''' <summary>
''' Druckdialog für die Vorschuss-Forderung: ein Brief, der eine Person des Verfahrens um einen
''' Kostenvorschuss auf das Konto der Schiedsperson bittet. BriefAngaben dient auch der
''' Kostenrechnung.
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
        Personen = FuellePersonen(comboAdressat)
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

End Class
