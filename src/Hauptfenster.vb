''' <summary>
''' Das Hauptfenster mit dem Menü und den Seiten des offenen Verfahrens.
''' </summary>
Public Class Hauptfenster

    ''' <summary>
    ''' Baut alle Seiten aus CuFASVerfahren neu auf; nach Neu, Öffnen und jedem Formulardruck.
    ''' </summary>
    Public Sub AktualisiereSeiten()
        If gstrOffeneDatei = "" Then
            Me.Text = "CuFAS - Neues Verfahren"
        Else
            Me.Text = "CuFAS - " & IO.Path.GetFileName(gstrOffeneDatei)
        End If
        HauptSeite1.Verfahrensstart()
        HauptSeite5.Verfahrensstart()
    End Sub

    ''' <summary>
    ''' Liest die Textbausteine neu ein, die Programmeinstellungen können sie geändert haben.
    ''' </summary>
    Public Sub FuelleBausteineListen()
        XMLTextbausteineLesen()
    End Sub

    Public Sub MenuDateiLetzte_Click(ByVal sender As Object, ByVal e As EventArgs)
        XMLDateiLesen(False, CType(sender, ToolStripMenuItem).Tag)
    End Sub

    Private Sub Hauptfenster_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LetzteDateienListe()
        AktualisiereSeiten()
    End Sub

    Private Sub Hauptfenster_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Das Startfenster ist das Hauptformular der Anwendung: Erst sein Schließen beendet sie.
        Splash.Close()
    End Sub

    Private Sub MenuDateiNeu_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDateiNeu.Click
        NeuesVerfahren()
        AktualisiereSeiten()
    End Sub

    Private Sub MenuDateiOeffnen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDateiOeffnen.Click
        XMLDateiLesen(True)
    End Sub

    Private Sub MenuDateiSpeichern_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDateiSpeichern.Click
        XMLDateiSchreiben(False)
    End Sub

    Private Sub MenuDateiSpeichernUnter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDateiSpeichernUnter.Click
        XMLDateiSchreiben(True)
    End Sub

    Private Sub MenuDateiBeenden_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuDateiBeenden.Click
        Me.Close()
    End Sub

    Private Sub MenuExtrasNotizen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuExtrasNotizen.Click
        Editor.Text = "Notizen zum Verfahren"
        Editor.txtEditor.Text = CuFASVerfahren.Verfahren.Notizen
        Editor.ShowDialog(Me)
        CuFASVerfahren.Verfahren.Notizen = Editor.EditorText
    End Sub

    Private Sub MenuExtrasEinstellungen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuExtrasEinstellungen.Click
        Einstellungen.ShowDialog(Me)
    End Sub

    Private Sub MenuHilfeHilfe_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuHilfeHilfe.Click
        Hilfe.Show()
    End Sub

    Private Sub MenuHilfeInfo_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MenuHilfeInfo.Click
        InfoCuFAS.ShowDialog(Me)
    End Sub

End Class
