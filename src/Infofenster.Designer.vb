<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Infofenster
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
        Me.picSymbol = New System.Windows.Forms.PictureBox()
        Me.txtMeldung = New System.Windows.Forms.RichTextBox()
        Me.checkInfoOption = New System.Windows.Forms.CheckBox()
        Me.panelKnoepfe = New System.Windows.Forms.FlowLayoutPanel()
        Me.button3 = New System.Windows.Forms.Button()
        Me.button2 = New System.Windows.Forms.Button()
        Me.button1 = New System.Windows.Forms.Button()
        CType(Me.picSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelKnoepfe.SuspendLayout()
        Me.SuspendLayout()
        '
        'picSymbol
        '
        Me.picSymbol.Location = New System.Drawing.Point(12, 12)
        Me.picSymbol.Name = "picSymbol"
        Me.picSymbol.Size = New System.Drawing.Size(32, 32)
        Me.picSymbol.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picSymbol.TabIndex = 0
        Me.picSymbol.TabStop = False
        '
        'txtMeldung
        '
        Me.txtMeldung.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMeldung.BackColor = System.Drawing.Color.White
        Me.txtMeldung.DetectUrls = False
        Me.txtMeldung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMeldung.Location = New System.Drawing.Point(56, 12)
        Me.txtMeldung.Name = "txtMeldung"
        Me.txtMeldung.ReadOnly = True
        Me.txtMeldung.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtMeldung.Size = New System.Drawing.Size(476, 250)
        Me.txtMeldung.TabIndex = 1
        Me.txtMeldung.TabStop = False
        Me.txtMeldung.Text = ""
        '
        'checkInfoOption
        '
        Me.checkInfoOption.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.checkInfoOption.AutoSize = True
        Me.checkInfoOption.Location = New System.Drawing.Point(56, 272)
        Me.checkInfoOption.Name = "checkInfoOption"
        Me.checkInfoOption.Size = New System.Drawing.Size(215, 17)
        Me.checkInfoOption.TabIndex = 2
        Me.checkInfoOption.Text = "Druckkosten in die Rechnung aufnehmen"
        Me.checkInfoOption.UseVisualStyleBackColor = True
        '
        'panelKnoepfe
        '
        Me.panelKnoepfe.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panelKnoepfe.Controls.Add(Me.button3)
        Me.panelKnoepfe.Controls.Add(Me.button2)
        Me.panelKnoepfe.Controls.Add(Me.button1)
        Me.panelKnoepfe.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.panelKnoepfe.Location = New System.Drawing.Point(12, 298)
        Me.panelKnoepfe.Name = "panelKnoepfe"
        Me.panelKnoepfe.Size = New System.Drawing.Size(520, 32)
        Me.panelKnoepfe.TabIndex = 3
        Me.panelKnoepfe.WrapContents = False
        '
        'button3
        '
        Me.button3.AutoSize = True
        Me.button3.Name = "button3"
        Me.button3.Size = New System.Drawing.Size(100, 25)
        Me.button3.TabIndex = 2
        Me.button3.UseVisualStyleBackColor = True
        '
        'button2
        '
        Me.button2.AutoSize = True
        Me.button2.Name = "button2"
        Me.button2.Size = New System.Drawing.Size(100, 25)
        Me.button2.TabIndex = 1
        Me.button2.UseVisualStyleBackColor = True
        '
        'button1
        '
        Me.button1.AutoSize = True
        Me.button1.Name = "button1"
        Me.button1.Size = New System.Drawing.Size(100, 25)
        Me.button1.TabIndex = 0
        Me.button1.Text = "OK"
        Me.button1.UseVisualStyleBackColor = True
        '
        'Infofenster
        '
        Me.AcceptButton = Me.button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(544, 338)
        Me.ControlBox = False
        Me.Controls.Add(Me.panelKnoepfe)
        Me.Controls.Add(Me.checkInfoOption)
        Me.Controls.Add(Me.txtMeldung)
        Me.Controls.Add(Me.picSymbol)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Infofenster"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Information"
        CType(Me.picSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelKnoepfe.ResumeLayout(False)
        Me.panelKnoepfe.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picSymbol As System.Windows.Forms.PictureBox
    Friend WithEvents txtMeldung As System.Windows.Forms.RichTextBox
    Friend WithEvents checkInfoOption As System.Windows.Forms.CheckBox
    Friend WithEvents panelKnoepfe As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents button1 As System.Windows.Forms.Button
    Friend WithEvents button2 As System.Windows.Forms.Button
    Friend WithEvents button3 As System.Windows.Forms.Button

End Class
