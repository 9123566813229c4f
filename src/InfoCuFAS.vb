Public Class InfoCuFAS
    Private Sub buttonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonOK.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub Info_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' In diesem Fall die Versionsangaben dynamisch festlegen
        lblVersion.Text = My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build & "." & My.Application.Info.Version.Revision
        ' The date label shows the assembly's Trademark attribute, so the date text comes from
        ' that attribute.
        lblDatum.Text = My.Application.Info.Trademark
        lblCopyright.Text = My.Application.Info.Copyright & "." & vbCrLf & "Alle Rechte vorbehalten. All rights reserved."
    End Sub

    Private Sub lblWeblink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblWeblink.LinkClicked
        Try
            Process.Start("http://www.formular-hilfe.example/")
        Catch
            ' Infofenster is configured in place before ShowDialog, so these settings apply to the
            ' window that is shown.
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("CuFAS-Homepage konnte nicht geöffnet werden", "Beim Öffnen der CuFAS-Homepage (http://www.formular-hilfe.example/) ist ein Fehler aufgetreten. Möglicherweise ließ sich Ihr Internet-Browser nicht öffnen. Beachten Sie, dass für einen Besuch der Homepage außerdem eine aktive Internetverbindung bestehen muss.", "", "")
                .checkInfoOption.Visible = False
                ' Only the first button gets a caption here.
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
        End Try

    End Sub

    Private Sub buttonNetSpell_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonNetSpell.Click
        InfoNetSpell.ShowDialog()
    End Sub
End Class
