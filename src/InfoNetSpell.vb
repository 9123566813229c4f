''' <summary>
''' Hinweis auf die Komponente NetSpell, aufgerufen aus dem Info-Fenster.
''' </summary>
Public Class InfoNetSpell

    Private Sub buttonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonOK.Click
        Me.Close()
    End Sub

End Class
