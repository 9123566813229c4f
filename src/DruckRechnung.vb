Imports System.Drawing.Printing

''' <summary>
''' Druckdialog für die Kostenrechnung: die Haupt-Kostenrechnung r0 oder eine zusätzliche Rechnung
''' als Urschrift oder Abschrift, mit den Posten und Summen der Seite »Finanzen«, den Zahlungen,
''' dem noch zu zahlenden Betrag und der Bankverbindung.
''' </summary>
Public Class DruckRechnung

    ''' <summary>
    ''' Eintrag i von comboKostenrechnung steht für Rechnungen(i): r0, dann die zusätzlichen
    ''' Rechnungen wie auf der Seite »Finanzen«. Eintrag i von comboEmpfaenger steht für Personen(i).
    ''' </summary>
    Private Rechnungen As List(Of CuFASDokumentVerfahrenFinanzenRechnung)
    Private Personen As List(Of CuFASDokumentVerfahrenPerson)

    Private Sub DruckRechnung_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Personen = FuellePersonen(comboEmpfaenger)
        With Hauptfenster.HauptSeite7
            .ErstelleListeRechnungen()
            Rechnungen = New List(Of CuFASDokumentVerfahrenFinanzenRechnung)(.RechnungListe)
            Praedikate.FindString = "r0"
            Rechnungen.Insert(0, CuFASVerfahren.Verfahren.Finanzen.Rechnung.Find(AddressOf Praedikate.SucheRechnungID))
            comboKostenrechnung.Items.Add("Haupt-Kostenrechnung")
            For Each Eintrag As Object In .comboZusRechnungen.Items
                comboKostenrechnung.Items.Add(Eintrag)
            Next
        End With
        comboKostenrechnung.SelectedIndex = 0
        comboTyp.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Hat die gewählte Rechnung einen Schuldner, geht sie an ihn.
    ''' </summary>
    Private Sub comboKostenrechnung_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboKostenrechnung.SelectedIndexChanged
        Dim Schuldner As Integer
        Praedikate.FindString = Rechnungen(comboKostenrechnung.SelectedIndex).SchuldnerID
        Schuldner = Personen.FindIndex(AddressOf Praedikate.SuchePersonID)
        If Schuldner >= 0 Then comboEmpfaenger.SelectedIndex = Schuldner
    End Sub

    Friend Overrides Function FehlendeAngaben() As List(Of FehlerRueckgabe)
        Return DruckForderung.BriefAngaben(Personen(comboEmpfaenger.SelectedIndex).IDPerson)
    End Function

    ''' <summary>
    ''' Die Beträge rechnet die Seite »Finanzen«: für r0 ErstelleHauptrechnung mit der Abrechnung
    ''' beider Parteien, für eine zusätzliche Rechnung ErstelleListeRechnungen, deren Summe im Tag
    ''' der Rechnung steht. Posten ohne Betrag entfallen.
    ''' </summary>
    Protected Overrides Sub DruckeSeite(e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim FontNormal As New Font("Arial", 10)
        Dim FontFett As New Font("Arial", 10, FontStyle.Bold)
        Dim Rechnung As CuFASDokumentVerfahrenFinanzenRechnung = Rechnungen(comboKostenrechnung.SelectedIndex)
        Dim Adressat As CuFASDokumentVerfahrenPerson = Personen(comboEmpfaenger.SelectedIndex)
        Dim Posten, Abrechnung As String()()
        Dim Gesamt As String
        Dim Gezahlt As Decimal
        Dim LaufendesY As Single = Briefanfang(g, startX, startY, Adressat, "Kostenrechnung", comboTyp.Text)

        With Hauptfenster.HauptSeite7
            If Rechnung.IDRechnung = "r0" Then
                .ErstelleHauptrechnung()
                Posten = {({"Verfahrensgebühr", .txtKostenGebuehr.Text}), ({"Gebührenanpassung", FormatiereBetrag(Rechnung.Gebuehr.Value)}),
                          ({"Druck von Formularen (" & .txtKostenFormulareSeiten.Text & " Seiten)", .txtKostenFormulare.Text}),
                          ({"Weitere Schreibauslagen (" & Rechnung.Seiten.Value & " Seiten)", .txtKostenBriefe.Text}),
                          ({"Porto für Postzustellungsurkunden", .txtKostenPZU.Text}), ({"Weitere Portokosten", FormatiereBetrag(Rechnung.Porto.Value)}),
                          ({"Dolmetscherkosten", FormatiereBetrag(Rechnung.Dolmetscher.Value)}), ({"Telefon- und Fahrtkosten", FormatiereBetrag(Rechnung.TelefonFahrt.Value)}),
                          ({"Sonstige Kosten", FormatiereBetrag(Rechnung.Sonstiges.Value)})}
                Gesamt = .txtKostenGesamt.Text
                Abrechnung = {({"", "Antragspartei", "Gegenpartei"}), ({"Anteil an den Kosten", .txtAnteilAntrag.Text, FormatiereBetrag(Rechnung.GegnerAnteil)}),
                              ({"Vorschuss gezahlt", .txtVorschussAntrag.Text, ""}), ({"Nach-/Rückzahlungen", .txtZahlungAntrag.Text, .txtZahlungGegner.Text}),
                              ({"Zu zahlen (+) / Erstattung (-)", .txtForderungAntrag.Text, .txtForderungGegner.Text})}
            Else
                .ErstelleListeRechnungen()
                Praedikate.FindString = Rechnung.IDRechnung
                For Each Zahlung As CuFASDokumentVerfahrenFinanzenZahlung In CuFASVerfahren.Verfahren.Finanzen.Zahlung.FindAll(AddressOf Praedikate.SucheZahlung)
                    Gezahlt += Zahlung.Value
                Next
                Posten = {({"Schreibauslagen", FormatiereBetrag(Rechnung.Tag - Rechnung.Porto.Value - Rechnung.TelefonFahrt.Value - Rechnung.Sonstiges.Value)}),
                          ({"Portokosten", FormatiereBetrag(Rechnung.Porto.Value)}), ({"Telefon- und Fahrtkosten", FormatiereBetrag(Rechnung.TelefonFahrt.Value)}),
                          ({"Sonstige Kosten", FormatiereBetrag(Rechnung.Sonstiges.Value)})}
                Gesamt = FormatiereBetrag(Rechnung.Tag)
                Abrechnung = {({"Zahlungen", FormatiereBetrag(Gezahlt)}), ({"Zu zahlen", FormatiereBetrag(Rechnung.Tag - Gezahlt)})}
            End If
        End With

        LaufendesY += TextKasten(g, DruckFormBriefanrede(Adressat) & vbCrLf & vbCrLf & "in dem Verfahren " & DruckFormAgegenB() & " gegen " & DruckFormAgegenB(True) &
                                 " berechne ich folgende Kosten:", FontNormal, LaufendesY, 30, 30).KastenHoehe + 4
        Zeile(g, LaufendesY, FontFett, "Posten", "EUR")
        For Each Eintrag As String() In Posten
            If Eintrag(1) <> "0,00" Then
                LaufendesY += 5
                Zeile(g, LaufendesY, FontNormal, Eintrag)
            End If
        Next
        g.DrawLine(New Pen(Brushes.Black, 0.25), 15, LaufendesY + 5.5F, 195, LaufendesY + 5.5F)
        Zeile(g, LaufendesY + 6, FontFett, "Gesamtkosten", Gesamt)
        LaufendesY += 16
        For Each Eintrag As String() In Abrechnung
            Zeile(g, LaufendesY, FontNormal, Eintrag)
            LaufendesY += 5
        Next
        TextKasten(g, "Bitte überweisen Sie den zu zahlenden Betrag unter Angabe der Geschäftsnummer " & CuFASVerfahren.Verfahren.Geschaeftsnummer &
                   " auf folgendes Konto:" & vbCrLf & vbCrLf & Bankverbindung(), FontNormal, LaufendesY + 5, 250 - LaufendesY - 5, 250 - LaufendesY - 5)
        KastenUnterschrift(g, Unterschrift.Schiedsperson, "", True, "", 260)
    End Sub

    ''' <summary>
    ''' Eine Zeile der Tabelle: die Beschriftung links, die Beträge rechtsbündig in Spalten von
    ''' 40 mm bis zum rechten Rand.
    ''' </summary>
    Private Shared Sub Zeile(ByVal g As Graphics, ByVal Y As Single, ByVal Schrift As Font, ByVal ParamArray Spalten() As String)
        TextKasten(g, Spalten(0), Schrift, Y, 5, 5, 15, 100)
        For i As Integer = 1 To Spalten.Length - 1
            TextKasten(g, Spalten(i), Schrift, Y, 5, 5, 195 - (Spalten.Length - i) * 40, 40, Ausrichtung.RechtsUnten)
        Next
    End Sub

    ''' <summary>
    ''' Die Urschrift und die Abschrift für den Schuldner setzen das Datum der Rechnung, die
    ''' Abschrift für die Stadt-/Gemeindeverwaltung das Datum an die Gemeinde.
    ''' </summary>
    Protected Overrides Sub DruckSpeichern()
        Dim Rechnung As CuFASDokumentVerfahrenFinanzenRechnung = Rechnungen(comboKostenrechnung.SelectedIndex)
        With NeuerDruck(CuFASVerfahren.Formulardruck.Kostenrechnung)
            .RechnungID = Rechnung.IDRechnung
            .RechnungTyp = comboTyp.SelectedIndex
        End With
        If comboTyp.SelectedIndex = CuFASDokumentFormulardruckKostenrechnungRechnungTyp.AbschriftGemeinde Then
            Rechnung.DatumAnGemeinde = DruckZeit.Date
        Else
            Rechnung.Datum = DruckZeit.Date
        End If
    End Sub

End Class
