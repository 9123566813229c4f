Imports System.Drawing.Printing

''' <summary>
''' Druckdialog für den Ordnungsgeldbescheid an eine Person, die der Verhandlung unentschuldigt
''' ferngeblieben ist oder sie vorzeitig verlassen hat. Zur Wahl stehen die nicht aufgehobenen
''' Ordnungsgelder; Seite8 öffnet den Dialog nur, wenn es eines gibt.
''' </summary>
Public Class DruckOrdnungsgeld

    ''' <summary>
    ''' Die IDs der wählbaren Ordnungsgelder; Eintrag i der Auswahl steht für IDs(i).
    ''' </summary>
    Private IDs As New List(Of String)

    ''' <summary>
    ''' Füllt die Auswahl und wählt das erste Ordnungsgeld. Wie beim Einlesen alter Dateien gehen
    ''' die Druckkosten der Urschrift zunächst nicht in die Kostenrechnung.
    ''' </summary>
    Private Sub DruckOrdnungsgeld_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each Ordnungsgeld As CuFASDokumentVerfahrenFinanzenOrdnungsgeld In CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld
            If Not Ordnungsgeld.Aufgehoben Then
                IDs.Add(Ordnungsgeld.IDOrdnungsgeld)
                comboOrdnungsgeld.Items.Add(Format(Ordnungsgeld.Datum, "dd.MM.yyyy") & " | " & FormatiereBetrag(Ordnungsgeld.Value) & " EUR | " & FormulierePerson(Ordnungsgeld.SchuldnerID, AnredeFormulierung.Keine))
            End If
        Next
        comboOrdnungsgeld.SelectedIndex = 0
        checkRechnung.Checked = False
    End Sub

    Private Function Gewaehlt() As CuFASDokumentVerfahrenFinanzenOrdnungsgeld
        Praedikate.FindString = IDs(comboOrdnungsgeld.SelectedIndex)
        Return CuFASVerfahren.Verfahren.Finanzen.Ordnungsgeld.Find(AddressOf Praedikate.SucheOrdnungsgeldID)
    End Function

    ''' <summary>
    ''' Briefkopf, Aktenzeichen, Anschrift des Schuldners, das Amtsgericht der Belehrung und die
    ''' Bankverbindung für die Zahlung.
    ''' </summary>
    Friend Overrides Function FehlendeAngaben() As List(Of FehlerRueckgabe)
        Dim Fehlende As New List(Of FehlerRueckgabe)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Amtsdaten, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.VerfahrensNummern, "", 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Adressfeld, Gewaehlt().SchuldnerID, 0)
        Fehlende = KontrolleAufFehler(Fehlende, FehlerTest.Gericht, "", 0)
        Return KontrolleAufFehler(Fehlende, FehlerTest.Bankdaten, "", 0)
    End Function

    ''' <summary>
    ''' Ein Brief wie die erste Seite der Ladung: Anschrift des Schuldners, Grund und Höhe des
    ''' Ordnungsgeldes mit dem Verhandlungstermin (dem verschobenen, wenn es ihn gibt), die
    ''' Bankverbindung, die Belehrung mit dem zuständigen Amtsgericht und die Unterschrift.
    ''' </summary>
    Protected Overrides Sub DruckeSeite(e As PrintPageEventArgs)
        Dim g As Graphics = e.Graphics
        Dim FontNormal As New Font("Arial", 10)
        Dim Ordnungsgeld As CuFASDokumentVerfahrenFinanzenOrdnungsgeld = Gewaehlt()
        Dim Schuldner As CuFASDokumentVerfahrenPerson = ErmittlePerson(Ordnungsgeld.SchuldnerID)
        Praedikate.FindString = Ordnungsgeld.TerminID
        Dim Termin As CuFASDokumentVerfahrenTermine = CuFASVerfahren.Verfahren.Termine.Find(AddressOf Praedikate.SucheTerminID)
        Dim TempString As String = Zeitpunkt(Gueltig(Termin).DatumUhrzeit) & ", "
        If Ordnungsgeld.Grund = CuFASDokumentVerfahrenFinanzenOrdnungsgeldGrund.NichtErschienen Then
            TempString = "zu der Verhandlung am " & TempString & "sind Sie ohne genügende Entschuldigung nicht erschienen."
        Else
            TempString = "die Verhandlung am " & TempString & "haben Sie ohne genügende Entschuldigung vor ihrem Schluss verlassen."
        End If
        TempString &= " Deshalb setze ich gegen Sie ein Ordnungsgeld in Höhe von " & FormatiereBetrag(Ordnungsgeld.Value) & " EUR fest." & vbCrLf & vbCrLf &
            "Bitte überweisen Sie den Betrag innerhalb von zwei Wochen unter Angabe der Geschäftsnummer " & CuFASVerfahren.Verfahren.Geschaeftsnummer & " auf folgendes Konto:" & vbCrLf & vbCrLf & Bankverbindung()

        Dim Y As Single = Briefanfang(g, startX, startY, Schuldner, "Ordnungsgeldbescheid", DruckFormModus(False))
        Y += TextKasten(g, DruckFormBriefanrede(Schuldner), FontNormal, Y, 10, 10).KastenHoehe + 4
        Y += TextKasten(g, TempString, FontNormal, Y, 80, 80).KastenHoehe + 4
        TextKasten(g, My.Resources.ordnungsgeld_belehrung & vbCrLf & "Zuständig ist das " & DruckFormAnschrift(True) & ".", New Font("Arial", 8), Y + 4, 255 - Y, 255 - Y)
        KastenUnterschrift(g, Unterschrift.Schiedsperson)
    End Sub

    Protected Overrides Sub DruckSpeichern()
        With NeuerDruck(CuFASVerfahren.Formulardruck.BescheidOrdnungsgeld)
            .RechnungID = IDs(comboOrdnungsgeld.SelectedIndex)
            .BescheidTyp = CuFASDokumentFormulardruckBescheidOrdnungsgeldBescheidTyp.Urschrift
        End With
    End Sub

End Class
