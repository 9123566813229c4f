<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZeigeDruck
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblAngaben = New System.Windows.Forms.Label()
        Me.buttonLoeschen = New System.Windows.Forms.Button()
        Me.buttonSchliessen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblAngaben
        '
        Me.lblAngaben.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAngaben.Location = New System.Drawing.Point(12, 9)
        Me.lblAngaben.Name = "lblAngaben"
        Me.lblAngaben.Size = New System.Drawing.Size(420, 150)
        Me.lblAngaben.TabIndex = 0
        '
        'buttonLoeschen
        '
        Me.buttonLoeschen.Location = New System.Drawing.Point(276, 170)
        Me.buttonLoeschen.Name = "buttonLoeschen"
        Me.buttonLoeschen.Size = New System.Drawing.Size(75, 23)
        Me.buttonLoeschen.TabIndex = 1
        Me.buttonLoeschen.Text = "Löschen"
        Me.buttonLoeschen.UseVisualStyleBackColor = True
        '
        'buttonSchliessen
        '
        Me.buttonSchliessen.Location = New System.Drawing.Point(357, 170)
        Me.buttonSchliessen.Name = "buttonSchliessen"
        Me.buttonSchliessen.Size = New System.Drawing.Size(75, 23)
        Me.buttonSchliessen.TabIndex = 2
        Me.buttonSchliessen.Text = "Schließen"
        Me.buttonSchliessen.UseVisualStyleBackColor = True
        '
        'ZeigeDruck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.buttonSchliessen
        Me.ClientSize = New System.Drawing.Size(444, 205)
        Me.Controls.Add(Me.buttonSchliessen)
        Me.Controls.Add(Me.buttonLoeschen)
        Me.Controls.Add(Me.lblAngaben)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ZeigeDruck"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Druckvorgang anzeigen / löschen"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblAngaben As System.Windows.Forms.Label
    Friend WithEvents buttonLoeschen As System.Windows.Forms.Button
    Friend WithEvents buttonSchliessen As System.Windows.Forms.Button

End Class
