Imports System.Drawing.Printing

''' <summary>
''' Druckdialog für die Bedruckung eines vorgedruckten Formulars »Postzustellungsurkunde«: nur
''' Geschäftsnummer, Adressat und Absender, jeweils an der Stelle und in der Größe aus den
''' Programmeinstellungen. Kopf, Rahmen und Signatur entfallen; der Teststempel liegt zwischen
''' den Feldern.
''' </summary>
Public Class DruckPZU

    ''' <summary>
    ''' Die Personen beider Parteien; Eintrag i von comboAdressat steht für Personen(i).
    ''' </summary>
    Private Personen As List(Of CuFASDokumentVerfahrenPerson)

    Private Sub DruckPZU_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Personen = FuellePersonen(comboAdressat)
    End Sub

    ''' <summary>
    ''' Adressat, Absender und Geschäftsnummer.
    ''' </summary>
    Friend Overrides Function FehlendeAngaben() As List(Of FehlerRueckgabe)
        Dim Fehlende As New List(Of FehlerRueckgabe)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Adressfeld, Personen(comboAdressat.SelectedIndex).IDPerson, 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Amtsdaten, "", 1)
        Return KontrolleAufFehler(Fehlende, FehlerTest.VerfahrensNummern, "", 1)
    End Function

    Protected Overrides Sub DruckeSeite(e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        g.PageUnit = GraphicsUnit.Millimeter
        g.ResetTransform()
        g.TranslateTransform(-startX, -startY)
        TestStempel(g, startX, startY, False)
        Feld(g, "Nummer", CuFASVerfahren.Verfahren.Geschaeftsnummer, StandardXWertNummer, StandardYWertNummer, StandardBreiteNummer, StandardHoeheNummer)
        Feld(g, "Adresse", DruckFormAdresse(Personen(comboAdressat.SelectedIndex)), StandardXWertAdresse, StandardYWertAdresse, StandardBreiteAdresse, StandardHoeheAdresse)
        Feld(g, "Absender", Absender(), StandardXWertAbsender, StandardYWertAbsender, StandardBreiteAbsender, StandardHoeheAbsender)
    End Sub

    Protected Overrides Sub DruckSpeichern()
        NeuerDruck(CuFASVerfahren.Formulardruck.PZU).AdressatID = Personen(comboAdressat.SelectedIndex).IDPerson
    End Sub

    ''' <summary>
    ''' Schreibt den Text in das Feld, dessen X, Y, Breite und Höhe in mm unter X, Y, B und H mit
    ''' dem Feldnamen eingestellt sind; ohne Einstellung gelten die Standardwerte.
    ''' </summary>
    Private Shared Sub Feld(ByVal g As Graphics, ByVal Feldname As String, ByVal Text As String, ByVal X As String, ByVal Y As String, ByVal B As String, ByVal H As String)
        TextKasten(g, Text, New Font("Arial", 10), Wert("Y" & Feldname, Y), Wert("H" & Feldname, H), Wert("H" & Feldname, H), Wert("X" & Feldname, X), Wert("B" & Feldname, B))
    End Sub

    ''' <summary>
    ''' Eine Stelle in mm; fehlt der Schlüssel ganz, liefert GetValue Nothing statt des Standardwerts.
    ''' </summary>
    Private Shared Function Wert(ByVal Name As String, ByVal Standard As String) As Single
        Return WandleBetragZurueck(If(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", Name, Standard), Standard))
    End Function

    ''' <summary>
    ''' Die Anschrift des Schiedsamts als Absender, mehrzeilig.
    ''' </summary>
    Friend Shared Function Absender() As String
        With CuFASVerfahren.Amtsdaten.Schiedsperson
            Return Verbinde(vbCrLf, "Schiedsamt " & AktiveLizenz.Bezirk, If(.Anrede = PersonAnrede.Frau, "Schiedsfrau ", "Schiedsmann ") & Trim(.Vorname & " " & .Name),
                            .Adresse.Strasse, .Adresse.Adresszusatz, Trim(.Adresse.PLZ & " " & .Adresse.Ort))
        End With
    End Function

End Class
