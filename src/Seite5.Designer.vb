<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Seite5
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTermine = New System.Windows.Forms.Label()
        Me.listTermine = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'lblTermine
        '
        Me.lblTermine.AutoSize = True
        Me.lblTermine.Location = New System.Drawing.Point(16, 16)
        Me.lblTermine.Name = "lblTermine"
        Me.lblTermine.Text = "Termine des Verfahrens:"
        '
        'listTermine
        '
        Me.listTermine.Location = New System.Drawing.Point(16, 36)
        Me.listTermine.Name = "listTermine"
        Me.listTermine.SelectionMode = System.Windows.Forms.SelectionMode.None
        Me.listTermine.Size = New System.Drawing.Size(400, 200)
        Me.listTermine.TabIndex = 0
        '
        'Seite5
        '
        Me.Controls.Add(Me.listTermine)
        Me.Controls.Add(Me.lblTermine)
        Me.Name = "Seite5"
        Me.Size = New System.Drawing.Size(780, 540)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTermine As System.Windows.Forms.Label
    Friend WithEvents listTermine As System.Windows.Forms.ListBox
End Class
