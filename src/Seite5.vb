''' <summary>
''' Seite »Termine« des Hauptfensters: die Termine des Verfahrens nach Datum, nur zum Lesen.
''' </summary>
Public Class Seite5

    ''' <summary>
    ''' Die Termine des Verfahrens nach ihrem gültigen (ggf. verschobenen) Datum.
    ''' </summary>
    Public TerminListe As New List(Of CuFASDokumentVerfahrenTermine)

    Public Sub Verfahrensstart()
        TerminListe.Clear()
        TerminListe.AddRange(CuFASVerfahren.Verfahren.Termine)
        TerminListe.Sort(AddressOf Praedikate.SortiereTermine)
        listTermine.Items.Clear()
        For Each Termin As CuFASDokumentVerfahrenTermine In TerminListe
            If Termin.VerschobenerTermin.DatumUhrzeit.Year = 1 Then
                listTermine.Items.Add(Format(Termin.DatumUhrzeit, "dd.MM.yyyy, HH:mm") & " Uhr")
            Else
                listTermine.Items.Add(Format(Termin.VerschobenerTermin.DatumUhrzeit, "dd.MM.yyyy, HH:mm") & " Uhr (verlegt vom " & Format(Termin.DatumUhrzeit, "dd.MM.yyyy") & ")")
            End If
        Next
    End Sub

End Class
