''' <summary>
''' Seite »Termine« des Hauptfensters: die Termine des Verfahrens nach Datum, nur zum Lesen.
''' </summary>
Public Class Seite5

    ''' <summary>
    ''' Die Termine des Verfahrens nach ihrem gültigen (ggf. verschobenen) Datum.
    ''' </summary>
    Public TerminListe As New List(Of CuFASDokumentVerfahrenTermine)

    Public Sub Verfahrensstart()
        Dim Eintrag As String
        TerminListe.Clear()
        TerminListe.AddRange(CuFASVerfahren.Verfahren.Termine)
        TerminListe.Sort(AddressOf Praedikate.SortiereTermine)
        listTermine.Items.Clear()
        For Each Termin As CuFASDokumentVerfahrenTermine In TerminListe
            ' Der gültige Termin wie in den Druckdialogen; ein verlegter nennt dazu seinen alten Tag.
            Eintrag = Format(DruckDialog.Gueltig(Termin).DatumUhrzeit, "dd.MM.yyyy, HH:mm") & " Uhr"
            If DruckDialog.Gueltig(Termin) IsNot Termin Then Eintrag &= " (verlegt vom " & Format(Termin.DatumUhrzeit, "dd.MM.yyyy") & ")"
            listTermine.Items.Add(Eintrag)
        Next
    End Sub

End Class
