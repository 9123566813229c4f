''' <summary>
''' Schließt in Tests jedes modale Fenster, das sich öffnet, und merkt sich seinen Namen. Ein
''' Timer desselben Threads tickt auch in der Nachrichtenschleife eines modalen Dialogs.
''' </summary>
Public Class Dialoge
    Implements IDisposable

    Public ReadOnly Geschlossen As New List(Of String)
    Private WithEvents Uhr As New Timer With {.Interval = 100}
    Private Vorher As Action(Of Form)

    ''' <param name="Vorher">Läuft mit jedem Fenster, bevor es geschlossen wird.</param>
    Public Sub New(Optional Vorher As Action(Of Form) = Nothing)
        Me.Vorher = Vorher
        Uhr.Start()
    End Sub

    Private Sub Uhr_Tick(sender As Object, e As EventArgs) Handles Uhr.Tick
        For Each Fenster As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Fenster.Modal And Fenster.Visible Then
                Geschlossen.Add(Fenster.Name)
                If Vorher IsNot Nothing Then Vorher(Fenster)
                Dim Knopf As Control = Fenster.Controls.Find("button1", True).FirstOrDefault()
                If Fenster.AcceptButton IsNot Nothing Then
                    Fenster.AcceptButton.PerformClick()
                ElseIf Knopf IsNot Nothing Then
                    CType(Knopf, Button).PerformClick()
                Else
                    Fenster.DialogResult = DialogResult.Cancel
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Lässt die Nachrichtenschleife laufen, bis die Bedingung gilt (höchstens Sekunden lang).
    ''' </summary>
    Public Shared Function Warte(Bedingung As Func(Of Boolean), Optional Sekunden As Integer = 20) As Boolean
        Dim Ende As Date = Date.Now.AddSeconds(Sekunden)
        While Not Bedingung() And Date.Now < Ende
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return Bedingung()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Uhr.Dispose()
    End Sub
End Class
