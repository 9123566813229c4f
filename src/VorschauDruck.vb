''' <summary>
''' Druckvorschau der Formulare. Der Druckdialog setzt VorschauElement.Document und zeigt das
''' Fenster modal; sein EndPrint trägt lblSeite und AnzahlSeiten ein, sobald die Seiten berechnet
''' sind.
''' </summary>
Public Class VorschauDruck

    ''' <summary>
    ''' Seitenzahl der angezeigten Vorschau, gesetzt vom EndPrint des Druckdialogs.
    ''' </summary>
    Public AnzahlSeiten As Integer

    ''' <summary>
    ''' Jede Anzeige berechnet die Seiten neu und beginnt auf Seite 1 mit der Zoomstufe aus den
    ''' Einstellungen: "0" ist die ganze Seite, sonst der Faktor mit Punkt ("0.5" bis "3").
    ''' </summary>
    Private Sub VorschauDruck_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub
        Dim Zoom As Double = Val(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "VorschauZoom", "0"))
        VorschauElement.InvalidatePreview()
        VorschauElement.StartPage = 0
        If Zoom > 0 Then VorschauElement.Zoom = Zoom Else VorschauElement.AutoZoom = True
    End Sub

    Private Sub buttonZurueck_Click(sender As Object, e As EventArgs) Handles buttonZurueck.Click
        If VorschauElement.StartPage > 0 Then VorschauElement.StartPage -= 1
    End Sub

    Private Sub buttonVor_Click(sender As Object, e As EventArgs) Handles buttonVor.Click
        If VorschauElement.StartPage < AnzahlSeiten - 1 Then VorschauElement.StartPage += 1
    End Sub

    Private Sub VorschauElement_StartPageChanged(sender As Object, e As EventArgs) Handles VorschauElement.StartPageChanged
        lblSeite.Text = "Seite " & VorschauElement.StartPage + 1 & "/" & AnzahlSeiten
    End Sub

End Class
