<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Lizenzauswahl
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
        Me.lblAuswahl = New System.Windows.Forms.Label()
        Me.listLizenzen = New System.Windows.Forms.ListBox()
        Me.lblHinweis = New System.Windows.Forms.Label()
        Me.buttonOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblAuswahl
        '
        Me.lblAuswahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAuswahl.Location = New System.Drawing.Point(12, 9)
        Me.lblAuswahl.Name = "lblAuswahl"
        Me.lblAuswahl.Size = New System.Drawing.Size(360, 52)
        Me.lblAuswahl.TabIndex = 0
        Me.lblAuswahl.Text = "Für den aktuellen Benutzer sind mehrere Lizenzen installiert. Bitte wählen Sie die Lizenz aus, mit der Sie arbeiten möchten."
        '
        'listLizenzen
        '
        Me.listLizenzen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listLizenzen.FormattingEnabled = True
        Me.listLizenzen.IntegralHeight = False
        Me.listLizenzen.ItemHeight = 16
        Me.listLizenzen.Location = New System.Drawing.Point(12, 64)
        Me.listLizenzen.Name = "listLizenzen"
        Me.listLizenzen.Size = New System.Drawing.Size(360, 120)
        Me.listLizenzen.TabIndex = 1
        '
        'lblHinweis
        '
        Me.lblHinweis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHinweis.Location = New System.Drawing.Point(12, 192)
        Me.lblHinweis.Name = "lblHinweis"
        Me.lblHinweis.Size = New System.Drawing.Size(360, 42)
        Me.lblHinweis.TabIndex = 2
        Me.lblHinweis.Text = "Diese Abfrage beim Programmstart können Sie in den Programmeinstellungen auf der Seite »weitere Optionen« abschalten."
        '
        'buttonOK
        '
        Me.buttonOK.Location = New System.Drawing.Point(297, 240)
        Me.buttonOK.Name = "buttonOK"
        Me.buttonOK.Size = New System.Drawing.Size(75, 23)
        Me.buttonOK.TabIndex = 3
        Me.buttonOK.Text = "OK"
        Me.buttonOK.UseVisualStyleBackColor = True
        '
        'Lizenzauswahl
        '
        Me.AcceptButton = Me.buttonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(384, 275)
        Me.ControlBox = False
        Me.Controls.Add(Me.buttonOK)
        Me.Controls.Add(Me.lblHinweis)
        Me.Controls.Add(Me.listLizenzen)
        Me.Controls.Add(Me.lblAuswahl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Lizenzauswahl"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lizenzauswahl"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblAuswahl As System.Windows.Forms.Label
    Friend WithEvents listLizenzen As System.Windows.Forms.ListBox
    Friend WithEvents lblHinweis As System.Windows.Forms.Label
    Friend WithEvents buttonOK As System.Windows.Forms.Button

End Class
