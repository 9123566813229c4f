' Keyboard shortcuts on the editor text box select all text or change the font size in steps. Each
' typed character is passed through ErsetzeAnfuehrungszeichen along with the current text and
' caret position. Its result either replaces the typed character or, for four specific codes, is
' spliced straight into the text.
Imports NetSpell.SpellChecker
Public Class Editor

    Private Sub Editor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only closes the user starts go through; any other close reason leaves the form alive but
        ' hidden.
        If e.CloseReason <> CloseReason.UserClosing Then
            'Hide your form
            Me.Hide()
            'Set e.Cancel to true to prevent your form from closing
            e.Cancel = True
        End If
    End Sub

    ReadOnly Property EditorText()
        Get
            Return txtEditor.Text
        End Get
    End Property


    Private Sub txtEditor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEditor.KeyDown
        If e.Control And e.KeyCode = Keys.A Then
            sender.SelectAll()
        ElseIf (e.Control And e.KeyCode = Keys.Add) Or (e.Control And e.KeyCode = Keys.Oemplus) Then
            AendereSchriftGroesse(True, False)
        ElseIf (e.Control And e.KeyCode = Keys.Subtract) Or (e.Control And e.KeyCode = Keys.OemMinus) Then
            AendereSchriftGroesse(False, True)
        ElseIf (e.Control And e.KeyCode = Keys.NumPad0) Or (e.Control And e.KeyCode = Keys.D0) Then
            AendereSchriftGroesse(False, False)
        End If
    End Sub

    ''' <summary>
    ''' Equal flags, both true or both false, reset the size to 12.25. Steps are 2 points: growing
    ''' from 12.25 gives 14.25, 16.25 and 18.25, then stops, while shrinking stops at 10.25.
    ''' </summary>
    Public Sub AendereSchriftGroesse(ByVal Groesser As Boolean, ByVal Kleiner As Boolean)
        If Groesser And Not Kleiner Then
            If txtEditor.Font.Size < 18.25 Then
                txtEditor.Font = New Font(txtEditor.Font.Name, txtEditor.Font.Size + 2, txtEditor.Font.Style, txtEditor.Font.Unit)
            Else : Exit Sub
            End If
        ElseIf Not Groesser And Kleiner Then
            If txtEditor.Font.Size > 10.25 Then
                txtEditor.Font = New Font(txtEditor.Font.Name, txtEditor.Font.Size - 2, txtEditor.Font.Style, txtEditor.Font.Unit)
            Else : Exit Sub
            End If
        Else
            txtEditor.Font = New Font(txtEditor.Font.Name, 12.25!, txtEditor.Font.Style, txtEditor.Font.Unit)
        End If
    End Sub

    Private Sub txtEditor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEditor.KeyPress

        Dim KeyCode As Integer

        KeyCode = ErsetzeAnfuehrungszeichen(Asc(e.KeyChar), sender.Text, sender.SelectionStart)

        ' For these codes the key event is cancelled and the character is inserted at the caret by
        ' rebuilding the whole text, so the caret has to be restored afterwards.
        If KeyCode = 132 Or KeyCode = 147 Or KeyCode = 130 Or KeyCode = 145 Then
            Dim CurrentPos As Integer
            CurrentPos = sender.SelectionStart

            sender.text = sender.Text.ToString.Substring(0, CurrentPos) & Chr(KeyCode) & sender.Text.ToString.Substring(CurrentPos)
            sender.SelectionStart = CurrentPos + 1
            sender.ScrollToCaret()

            e.Handled = True

        Else
            ' Any other code, including an unchanged one, becomes the typed character.
            e.KeyChar = Chr(KeyCode)
        End If

    End Sub

End Class
