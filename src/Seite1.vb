''' <summary>
''' Seite »Verfahren« des Hauptfensters.
''' </summary>
Public Class Seite1

    ''' <summary>
    ''' Copies the number from the loaded Verfahren into the box and makes it read-only while
    ''' gblnSperren is set.
    ''' </summary>
    Public Sub Verfahrensstart()
        txtGeschaeftsnummer.Text = CuFASVerfahren.Verfahren.Geschaeftsnummer
        txtGeschaeftsnummer.ReadOnly = gblnSperren
    End Sub

    Private Sub txtGeschaeftsnummer_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtGeschaeftsnummer.TextChanged
        CuFASVerfahren.Verfahren.Geschaeftsnummer = txtGeschaeftsnummer.Text
    End Sub

End Class
