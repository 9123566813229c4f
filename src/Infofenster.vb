''' <summary>
''' Meldungsfenster für Fehler und Hinweise. Alle mit AddInfoItem gesammelten Meldungen werden
''' beim nächsten ShowDialog gemeinsam angezeigt. Nach dem Schließen ist das Fenster wieder leer
''' und steht wieder auf »Information«; die Antwort bleibt in UserReturns lesbar.
''' </summary>
Public Class Infofenster

    Public Enum Fenstertyp
        Fehler
        Info
    End Enum

    ''' <summary>
    ''' Titel und Symbol der nächsten Anzeige.
    ''' </summary>
    Public WindowType As Fenstertyp = Fenstertyp.Info

    ''' <summary>
    ''' Antwort der letzten Anzeige: gedrückter Knopf (1 bis 3) und Zustand des Optionsfeldes.
    ''' </summary>
    Friend UserReturns As AllgemeineFunktionen.InfoRueckgabe

    ' Gesammelte Meldungen (Überschrift und Text)
    Private MeldungTitel As New List(Of String)
    Private MeldungText As New List(Of String)

    ''' <summary>
    ''' Fügt eine Meldung hinzu. Der dritte und vierte Text wird von keinem Aufrufer belegt und
    ''' nicht angezeigt.
    ''' </summary>
    Public Sub AddInfoItem(ByVal Titel As String, ByVal Text As String, ByVal Zusatz1 As String, ByVal Zusatz2 As String)
        MeldungTitel.Add(Titel)
        MeldungText.Add(Text)
    End Sub

    ''' <summary>
    ''' Beschriftet die Knöpfe von links nach rechts; ein leerer Text blendet den Knopf aus.
    ''' </summary>
    Public Sub ConfigureButtons(ByVal Knopf1 As String, ByVal Knopf2 As String, ByVal Knopf3 As String)
        button1.Text = Knopf1
        button1.Visible = (Knopf1 <> "")
        button2.Text = Knopf2
        button2.Visible = (Knopf2 <> "")
        button3.Text = Knopf3
        button3.Visible = (Knopf3 <> "")
    End Sub

    Private Sub Infofenster_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Me.Visible Then Exit Sub

        ' Neue Anzeige: alte Antwort verwerfen
        UserReturns = New AllgemeineFunktionen.InfoRueckgabe

        If WindowType = Fenstertyp.Fehler Then
            Me.Text = "Fehler"
            picSymbol.Image = SystemIcons.Error.ToBitmap
        Else
            Me.Text = "Information"
            picSymbol.Image = SystemIcons.Information.ToBitmap
        End If

        ' Alle Meldungen untereinander, Überschriften fett
        Dim Fett As New Font(txtMeldung.Font, FontStyle.Bold)
        Dim Start As Integer
        txtMeldung.Clear()
        For i As Integer = 0 To MeldungTitel.Count - 1
            If i > 0 Then txtMeldung.AppendText(vbNewLine & vbNewLine)
            Start = txtMeldung.TextLength
            txtMeldung.AppendText(MeldungTitel(i))
            txtMeldung.Select(Start, txtMeldung.TextLength - Start)
            txtMeldung.SelectionFont = Fett
            Start = txtMeldung.TextLength
            txtMeldung.AppendText(vbNewLine & MeldungText(i))
            txtMeldung.Select(Start, txtMeldung.TextLength - Start)
            txtMeldung.SelectionFont = txtMeldung.Font
        Next
        txtMeldung.Select(0, 0)

        ' Der erste sichtbare Knopf erhält den Fokus
        If button1.Visible Then
            Me.ActiveControl = button1
        ElseIf button2.Visible Then
            Me.ActiveControl = button2
        Else
            Me.ActiveControl = button3
        End If
    End Sub

    Private Sub Knopf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles button1.Click, button2.Click, button3.Click
        If sender Is button1 Then
            UserReturns.Knopf = 1
        ElseIf sender Is button2 Then
            UserReturns.Knopf = 2
        Else
            UserReturns.Knopf = 3
        End If
        Me.Close()
    End Sub

    Private Sub Infofenster_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Schließen nur über einen der Knöpfe
        If UserReturns.Knopf = 0 And e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Exit Sub
        End If
        UserReturns.Optionsfeld = checkInfoOption.Checked
    End Sub

    Private Sub Infofenster_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Für die nächste Meldung leeren
        MeldungTitel.Clear()
        MeldungText.Clear()
        txtMeldung.Clear()
        WindowType = Fenstertyp.Info
    End Sub

End Class
