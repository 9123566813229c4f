<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RechnungBearbeiten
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
        Me.lblDatum = New System.Windows.Forms.Label()
        Me.dateDatum = New System.Windows.Forms.DateTimePicker()
        Me.lblSchuldner = New System.Windows.Forms.Label()
        Me.comboSchuldner = New System.Windows.Forms.ComboBox()
        Me.lblSeiten = New System.Windows.Forms.Label()
        Me.txtSeiten = New System.Windows.Forms.TextBox()
        Me.lblPorto = New System.Windows.Forms.Label()
        Me.txtPorto = New System.Windows.Forms.TextBox()
        Me.lblTelefonFahrt = New System.Windows.Forms.Label()
        Me.txtTelefonFahrt = New System.Windows.Forms.TextBox()
        Me.lblSonstiges = New System.Windows.Forms.Label()
        Me.txtSonstiges = New System.Windows.Forms.TextBox()
        Me.buttonOK = New System.Windows.Forms.Button()
        Me.buttonAbbrechen = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblDatum
        '
        Me.lblDatum.AutoSize = True
        Me.lblDatum.Location = New System.Drawing.Point(12, 15)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(39, 16)
        Me.lblDatum.TabIndex = 2
        Me.lblDatum.Text = "Datum"
        '
        'dateDatum
        '
        Me.dateDatum.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.dateDatum.Location = New System.Drawing.Point(190, 12)
        Me.dateDatum.Name = "dateDatum"
        Me.dateDatum.Size = New System.Drawing.Size(260, 22)
        Me.dateDatum.TabIndex = 3
        '
        'lblSchuldner
        '
        Me.lblSchuldner.AutoSize = True
        Me.lblSchuldner.Location = New System.Drawing.Point(12, 45)
        Me.lblSchuldner.Name = "lblSchuldner"
        Me.lblSchuldner.Size = New System.Drawing.Size(67, 16)
        Me.lblSchuldner.TabIndex = 4
        Me.lblSchuldner.Text = "Schuldner"
        '
        'comboSchuldner
        '
        Me.comboSchuldner.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboSchuldner.FormattingEnabled = True
        Me.comboSchuldner.Location = New System.Drawing.Point(190, 42)
        Me.comboSchuldner.Name = "comboSchuldner"
        Me.comboSchuldner.Size = New System.Drawing.Size(260, 24)
        Me.comboSchuldner.TabIndex = 5
        '
        'lblSeiten
        '
        Me.lblSeiten.AutoSize = True
        Me.lblSeiten.Location = New System.Drawing.Point(12, 75)
        Me.lblSeiten.Name = "lblSeiten"
        Me.lblSeiten.Size = New System.Drawing.Size(174, 16)
        Me.lblSeiten.TabIndex = 6
        Me.lblSeiten.Text = "Schreibauslagen (Seiten)"
        '
        'txtSeiten
        '
        Me.txtSeiten.Location = New System.Drawing.Point(190, 72)
        Me.txtSeiten.MaxLength = 4
        Me.txtSeiten.Name = "txtSeiten"
        Me.txtSeiten.Size = New System.Drawing.Size(260, 22)
        Me.txtSeiten.TabIndex = 7
        Me.txtSeiten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPorto
        '
        Me.lblPorto.AutoSize = True
        Me.lblPorto.Location = New System.Drawing.Point(12, 105)
        Me.lblPorto.Name = "lblPorto"
        Me.lblPorto.Size = New System.Drawing.Size(124, 16)
        Me.lblPorto.TabIndex = 8
        Me.lblPorto.Text = "Portokosten (EUR)"
        '
        'txtPorto
        '
        Me.txtPorto.Location = New System.Drawing.Point(190, 102)
        Me.txtPorto.MaxLength = 8
        Me.txtPorto.Name = "txtPorto"
        Me.txtPorto.Size = New System.Drawing.Size(260, 22)
        Me.txtPorto.TabIndex = 9
        Me.txtPorto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTelefonFahrt
        '
        Me.lblTelefonFahrt.AutoSize = True
        Me.lblTelefonFahrt.Location = New System.Drawing.Point(12, 135)
        Me.lblTelefonFahrt.Name = "lblTelefonFahrt"
        Me.lblTelefonFahrt.Size = New System.Drawing.Size(138, 16)
        Me.lblTelefonFahrt.TabIndex = 10
        Me.lblTelefonFahrt.Text = "Telefon/Fahrt (EUR)"
        '
        'txtTelefonFahrt
        '
        Me.txtTelefonFahrt.Location = New System.Drawing.Point(190, 132)
        Me.txtTelefonFahrt.MaxLength = 8
        Me.txtTelefonFahrt.Name = "txtTelefonFahrt"
        Me.txtTelefonFahrt.Size = New System.Drawing.Size(260, 22)
        Me.txtTelefonFahrt.TabIndex = 11
        Me.txtTelefonFahrt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSonstiges
        '
        Me.lblSonstiges.AutoSize = True
        Me.lblSonstiges.Location = New System.Drawing.Point(12, 165)
        Me.lblSonstiges.Name = "lblSonstiges"
        Me.lblSonstiges.Size = New System.Drawing.Size(153, 16)
        Me.lblSonstiges.TabIndex = 12
        Me.lblSonstiges.Text = "Sonstige Kosten (EUR)"
        '
        'txtSonstiges
        '
        Me.txtSonstiges.Location = New System.Drawing.Point(190, 162)
        Me.txtSonstiges.MaxLength = 8
        Me.txtSonstiges.Name = "txtSonstiges"
        Me.txtSonstiges.Size = New System.Drawing.Size(260, 22)
        Me.txtSonstiges.TabIndex = 13
        Me.txtSonstiges.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'buttonOK
        '
        Me.buttonOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.buttonOK.Location = New System.Drawing.Point(270, 202)
        Me.buttonOK.Name = "buttonOK"
        Me.buttonOK.Size = New System.Drawing.Size(85, 27)
        Me.buttonOK.TabIndex = 0
        Me.buttonOK.Text = "OK"
        Me.buttonOK.UseVisualStyleBackColor = True
        '
        'buttonAbbrechen
        '
        Me.buttonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonAbbrechen.Location = New System.Drawing.Point(365, 202)
        Me.buttonAbbrechen.Name = "buttonAbbrechen"
        Me.buttonAbbrechen.Size = New System.Drawing.Size(85, 27)
        Me.buttonAbbrechen.TabIndex = 1
        Me.buttonAbbrechen.Text = "Abbrechen"
        Me.buttonAbbrechen.UseVisualStyleBackColor = True
        '
        'RechnungBearbeiten
        '
        Me.AcceptButton = Me.buttonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.buttonAbbrechen
        Me.ClientSize = New System.Drawing.Size(462, 240)
        Me.Controls.Add(Me.buttonAbbrechen)
        Me.Controls.Add(Me.buttonOK)
        Me.Controls.Add(Me.txtSonstiges)
        Me.Controls.Add(Me.lblSonstiges)
        Me.Controls.Add(Me.txtTelefonFahrt)
        Me.Controls.Add(Me.lblTelefonFahrt)
        Me.Controls.Add(Me.txtPorto)
        Me.Controls.Add(Me.lblPorto)
        Me.Controls.Add(Me.txtSeiten)
        Me.Controls.Add(Me.lblSeiten)
        Me.Controls.Add(Me.comboSchuldner)
        Me.Controls.Add(Me.lblSchuldner)
        Me.Controls.Add(Me.dateDatum)
        Me.Controls.Add(Me.lblDatum)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RechnungBearbeiten"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Zusätzliche Kostenrechnung"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents dateDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSchuldner As System.Windows.Forms.Label
    Friend WithEvents comboSchuldner As System.Windows.Forms.ComboBox
    Friend WithEvents lblSeiten As System.Windows.Forms.Label
    Friend WithEvents txtSeiten As System.Windows.Forms.TextBox
    Friend WithEvents lblPorto As System.Windows.Forms.Label
    Friend WithEvents txtPorto As System.Windows.Forms.TextBox
    Friend WithEvents lblTelefonFahrt As System.Windows.Forms.Label
    Friend WithEvents txtTelefonFahrt As System.Windows.Forms.TextBox
    Friend WithEvents lblSonstiges As System.Windows.Forms.Label
    Friend WithEvents txtSonstiges As System.Windows.Forms.TextBox
    Friend WithEvents buttonOK As System.Windows.Forms.Button
    Friend WithEvents buttonAbbrechen As System.Windows.Forms.Button

End Class
