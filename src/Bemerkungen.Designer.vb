<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Bemerkungen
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
        Me.lblGebuehr = New System.Windows.Forms.Label()
        Me.txtGebuehr = New System.Windows.Forms.TextBox()
        Me.lblSeiten = New System.Windows.Forms.Label()
        Me.txtSeiten = New System.Windows.Forms.TextBox()
        Me.lblPorto = New System.Windows.Forms.Label()
        Me.txtPorto = New System.Windows.Forms.TextBox()
        Me.lblDolmetscher = New System.Windows.Forms.Label()
        Me.txtDolmetscher = New System.Windows.Forms.TextBox()
        Me.lblTelefonFahrt = New System.Windows.Forms.Label()
        Me.txtTelefonFahrt = New System.Windows.Forms.TextBox()
        Me.lblSonstiges = New System.Windows.Forms.Label()
        Me.txtSonstiges = New System.Windows.Forms.TextBox()
        Me.lblBausteine = New System.Windows.Forms.Label()
        Me.comboBausteine = New System.Windows.Forms.ComboBox()
        Me.buttonEinfuegen = New System.Windows.Forms.Button()
        Me.buttonOK = New System.Windows.Forms.Button()
        Me.buttonAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblGebuehr
        '
        Me.lblGebuehr.AutoSize = True
        Me.lblGebuehr.Location = New System.Drawing.Point(12, 15)
        Me.lblGebuehr.Name = "lblGebuehr"
        Me.lblGebuehr.Size = New System.Drawing.Size(117, 16)
        Me.lblGebuehr.TabIndex = 2
        Me.lblGebuehr.Text = "Verfahrensgebühr"
        '
        'txtGebuehr
        '
        Me.txtGebuehr.Location = New System.Drawing.Point(190, 12)
        Me.txtGebuehr.Name = "txtGebuehr"
        Me.txtGebuehr.Size = New System.Drawing.Size(260, 22)
        Me.txtGebuehr.TabIndex = 3
        '
        'lblSeiten
        '
        Me.lblSeiten.AutoSize = True
        Me.lblSeiten.Location = New System.Drawing.Point(12, 45)
        Me.lblSeiten.Name = "lblSeiten"
        Me.lblSeiten.Size = New System.Drawing.Size(167, 16)
        Me.lblSeiten.TabIndex = 4
        Me.lblSeiten.Text = "Weitere Schreibauslagen"
        '
        'txtSeiten
        '
        Me.txtSeiten.Location = New System.Drawing.Point(190, 42)
        Me.txtSeiten.Name = "txtSeiten"
        Me.txtSeiten.Size = New System.Drawing.Size(260, 22)
        Me.txtSeiten.TabIndex = 5
        '
        'lblPorto
        '
        Me.lblPorto.AutoSize = True
        Me.lblPorto.Location = New System.Drawing.Point(12, 75)
        Me.lblPorto.Name = "lblPorto"
        Me.lblPorto.Size = New System.Drawing.Size(138, 16)
        Me.lblPorto.TabIndex = 6
        Me.lblPorto.Text = "Weitere Portokosten"
        '
        'txtPorto
        '
        Me.txtPorto.Location = New System.Drawing.Point(190, 72)
        Me.txtPorto.Name = "txtPorto"
        Me.txtPorto.Size = New System.Drawing.Size(260, 22)
        Me.txtPorto.TabIndex = 7
        '
        'lblDolmetscher
        '
        Me.lblDolmetscher.AutoSize = True
        Me.lblDolmetscher.Location = New System.Drawing.Point(12, 105)
        Me.lblDolmetscher.Name = "lblDolmetscher"
        Me.lblDolmetscher.Size = New System.Drawing.Size(124, 16)
        Me.lblDolmetscher.TabIndex = 8
        Me.lblDolmetscher.Text = "Dolmetscherkosten"
        '
        'txtDolmetscher
        '
        Me.txtDolmetscher.Location = New System.Drawing.Point(190, 102)
        Me.txtDolmetscher.Name = "txtDolmetscher"
        Me.txtDolmetscher.Size = New System.Drawing.Size(260, 22)
        Me.txtDolmetscher.TabIndex = 9
        '
        'lblTelefonFahrt
        '
        Me.lblTelefonFahrt.AutoSize = True
        Me.lblTelefonFahrt.Location = New System.Drawing.Point(12, 135)
        Me.lblTelefonFahrt.Name = "lblTelefonFahrt"
        Me.lblTelefonFahrt.Size = New System.Drawing.Size(174, 16)
        Me.lblTelefonFahrt.TabIndex = 10
        Me.lblTelefonFahrt.Text = "Telefon- und Fahrtkosten"
        '
        'txtTelefonFahrt
        '
        Me.txtTelefonFahrt.Location = New System.Drawing.Point(190, 132)
        Me.txtTelefonFahrt.Name = "txtTelefonFahrt"
        Me.txtTelefonFahrt.Size = New System.Drawing.Size(260, 22)
        Me.txtTelefonFahrt.TabIndex = 11
        '
        'lblSonstiges
        '
        Me.lblSonstiges.AutoSize = True
        Me.lblSonstiges.Location = New System.Drawing.Point(12, 165)
        Me.lblSonstiges.Name = "lblSonstiges"
        Me.lblSonstiges.Size = New System.Drawing.Size(110, 16)
        Me.lblSonstiges.TabIndex = 12
        Me.lblSonstiges.Text = "Sonstige Kosten"
        '
        'txtSonstiges
        '
        Me.txtSonstiges.Location = New System.Drawing.Point(190, 162)
        Me.txtSonstiges.Name = "txtSonstiges"
        Me.txtSonstiges.Size = New System.Drawing.Size(260, 22)
        Me.txtSonstiges.TabIndex = 13
        '
        'lblBausteine
        '
        Me.lblBausteine.AutoSize = True
        Me.lblBausteine.Location = New System.Drawing.Point(12, 195)
        Me.lblBausteine.Name = "lblBausteine"
        Me.lblBausteine.Size = New System.Drawing.Size(89, 16)
        Me.lblBausteine.TabIndex = 14
        Me.lblBausteine.Text = "Textbaustein"
        '
        'comboBausteine
        '
        Me.comboBausteine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboBausteine.FormattingEnabled = True
        Me.comboBausteine.Location = New System.Drawing.Point(190, 192)
        Me.comboBausteine.Name = "comboBausteine"
        Me.comboBausteine.Size = New System.Drawing.Size(260, 24)
        Me.comboBausteine.TabIndex = 15
        '
        'buttonEinfuegen
        '
        Me.buttonEinfuegen.Location = New System.Drawing.Point(190, 222)
        Me.buttonEinfuegen.Name = "buttonEinfuegen"
        Me.buttonEinfuegen.Size = New System.Drawing.Size(260, 27)
        Me.buttonEinfuegen.TabIndex = 16
        Me.buttonEinfuegen.Text = "Einfügen"
        Me.buttonEinfuegen.UseVisualStyleBackColor = True
        '
        'buttonOK
        '
        Me.buttonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.buttonOK.Location = New System.Drawing.Point(270, 262)
        Me.buttonOK.Name = "buttonOK"
        Me.buttonOK.Size = New System.Drawing.Size(85, 27)
        Me.buttonOK.TabIndex = 0
        Me.buttonOK.Text = "OK"
        Me.buttonOK.UseVisualStyleBackColor = True
        '
        'buttonAbbrechen
        '
        Me.buttonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonAbbrechen.Location = New System.Drawing.Point(365, 262)
        Me.buttonAbbrechen.Name = "buttonAbbrechen"
        Me.buttonAbbrechen.Size = New System.Drawing.Size(85, 27)
        Me.buttonAbbrechen.TabIndex = 1
        Me.buttonAbbrechen.Text = "Abbrechen"
        Me.buttonAbbrechen.UseVisualStyleBackColor = True
        '
        'Bemerkungen
        '
        Me.AcceptButton = Me.buttonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.buttonAbbrechen
        Me.ClientSize = New System.Drawing.Size(462, 300)
        Me.Controls.Add(Me.buttonAbbrechen)
        Me.Controls.Add(Me.buttonOK)
        Me.Controls.Add(Me.buttonEinfuegen)
        Me.Controls.Add(Me.comboBausteine)
        Me.Controls.Add(Me.lblBausteine)
        Me.Controls.Add(Me.txtSonstiges)
        Me.Controls.Add(Me.lblSonstiges)
        Me.Controls.Add(Me.txtTelefonFahrt)
        Me.Controls.Add(Me.lblTelefonFahrt)
        Me.Controls.Add(Me.txtDolmetscher)
        Me.Controls.Add(Me.lblDolmetscher)
        Me.Controls.Add(Me.txtPorto)
        Me.Controls.Add(Me.lblPorto)
        Me.Controls.Add(Me.txtSeiten)
        Me.Controls.Add(Me.lblSeiten)
        Me.Controls.Add(Me.txtGebuehr)
        Me.Controls.Add(Me.lblGebuehr)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Bemerkungen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Bemerkungen zu den Rechnungs-Positionen"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblGebuehr As System.Windows.Forms.Label
    Friend WithEvents txtGebuehr As System.Windows.Forms.TextBox
    Friend WithEvents lblSeiten As System.Windows.Forms.Label
    Friend WithEvents txtSeiten As System.Windows.Forms.TextBox
    Friend WithEvents lblPorto As System.Windows.Forms.Label
    Friend WithEvents txtPorto As System.Windows.Forms.TextBox
    Friend WithEvents lblDolmetscher As System.Windows.Forms.Label
    Friend WithEvents txtDolmetscher As System.Windows.Forms.TextBox
    Friend WithEvents lblTelefonFahrt As System.Windows.Forms.Label
    Friend WithEvents txtTelefonFahrt As System.Windows.Forms.TextBox
    Friend WithEvents lblSonstiges As System.Windows.Forms.Label
    Friend WithEvents txtSonstiges As System.Windows.Forms.TextBox
    Friend WithEvents lblBausteine As System.Windows.Forms.Label
    Friend WithEvents comboBausteine As System.Windows.Forms.ComboBox
    Friend WithEvents buttonEinfuegen As System.Windows.Forms.Button
    Friend WithEvents buttonOK As System.Windows.Forms.Button
    Friend WithEvents buttonAbbrechen As System.Windows.Forms.Button

End Class
