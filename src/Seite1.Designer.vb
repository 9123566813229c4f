<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Seite1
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
        Me.lblGeschaeftsnummer = New System.Windows.Forms.Label()
        Me.txtGeschaeftsnummer = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblGeschaeftsnummer
        '
        Me.lblGeschaeftsnummer.AutoSize = True
        Me.lblGeschaeftsnummer.Location = New System.Drawing.Point(16, 19)
        Me.lblGeschaeftsnummer.Name = "lblGeschaeftsnummer"
        Me.lblGeschaeftsnummer.Text = "Geschäftsnummer:"
        '
        'txtGeschaeftsnummer
        '
        Me.txtGeschaeftsnummer.Location = New System.Drawing.Point(140, 16)
        Me.txtGeschaeftsnummer.MaxLength = 50
        Me.txtGeschaeftsnummer.Name = "txtGeschaeftsnummer"
        Me.txtGeschaeftsnummer.Size = New System.Drawing.Size(200, 20)
        Me.txtGeschaeftsnummer.TabIndex = 0
        '
        'Seite1
        '
        Me.Controls.Add(Me.txtGeschaeftsnummer)
        Me.Controls.Add(Me.lblGeschaeftsnummer)
        Me.Name = "Seite1"
        Me.Size = New System.Drawing.Size(780, 540)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblGeschaeftsnummer As System.Windows.Forms.Label
    Friend WithEvents txtGeschaeftsnummer As System.Windows.Forms.TextBox
End Class
