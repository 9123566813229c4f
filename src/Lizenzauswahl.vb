''' <summary>
''' Auswahl der Lizenz beim Programmstart, wenn mehrere Lizenzen installiert sind. Das Fenster
''' schließt nur über »OK« und setzt dabei immer AktiveLizenz.
''' </summary>
Public Class Lizenzauswahl

    ' Dateinamen der Lizenzen, gleiche Reihenfolge wie listLizenzen
    Private LizenzDateien As New List(Of String)
    Private Gewaehlt As Boolean = False

    Private Sub Lizenzauswahl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Zaehler As Integer
        Dim LetzteLizenz As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "LetzteLizenz", "")

        LizenzDateien = ErstelleLizenzListe(True)
        listLizenzen.Items.Clear()
        For Each Eintrag As String In ErstelleLizenzListe(False)
            listLizenzen.Items.Add(Eintrag)
        Next

        ' Zuletzt benutzte Lizenz vorwählen, sonst die erste
        If listLizenzen.Items.Count > 0 Then listLizenzen.SelectedIndex = 0
        For Zaehler = 0 To LizenzDateien.Count - 1
            If LizenzDateien(Zaehler) = LetzteLizenz Then
                listLizenzen.SelectedIndex = Zaehler
            End If
        Next
    End Sub

    Private Sub buttonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonOK.Click
        If listLizenzen.SelectedIndex < 0 Then Exit Sub

        Dim Datei As String = LizenzDateien(listLizenzen.SelectedIndex)
        AktiveLizenz = ErmittleLizenzInhalt(AnwendungsdatenPfad & "\" & Datei)
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "LetzteLizenz", Datei)
        Gewaehlt = True
        Me.Close()
    End Sub

    Private Sub Lizenzauswahl_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Ohne gewählte Lizenz kann das Programm nicht weiterlaufen
        If Not Gewaehlt And e.CloseReason = CloseReason.UserClosing Then e.Cancel = True
    End Sub

End Class
