''' <summary>
''' Fragt das Passwort einer geschützten Verfahrensdatei ab. Der Aufrufer setzt lblPasswort und
''' liest nach dem Schließen txtPasswort; »Abbrechen« leert es.
''' </summary>
Public Class Entschluesseln

    Private Sub txtPasswort_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPasswort.KeyPress
        If Not NurPasswortZeichen(Asc(e.KeyChar)) Then e.Handled = True
    End Sub

    Private Sub buttonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonOK.Click
        ' Eingefügter Text kann Zeichen enthalten, die die Tastatur nicht durchlässt.
        If Not PruefePasswort(txtPasswort.Text) Then
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Ungültiges Passwort", "Das Passwort darf nur Buchstaben (ohne Umlaute) und Ziffern enthalten.", "", "")
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
            Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub buttonAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAbbrechen.Click
        txtPasswort.Text = ""
        Me.Close()
    End Sub

End Class
