<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrdnungsgeldBearbeiten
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
        Me.lblTermin = New System.Windows.Forms.Label()
        Me.comboTermin = New System.Windows.Forms.ComboBox()
        Me.lblGrund = New System.Windows.Forms.Label()
        Me.comboGrund = New System.Windows.Forms.ComboBox()
        Me.lblAufgehoben = New System.Windows.Forms.Label()
        Me.checkAufgehoben = New System.Windows.Forms.CheckBox()
        Me.lblBetrag = New System.Windows.Forms.Label()
        Me.txtBetrag = New System.Windows.Forms.TextBox()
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
        'lblTermin
        '
        Me.lblTermin.AutoSize = True
        Me.lblTermin.Location = New System.Drawing.Point(12, 75)
        Me.lblTermin.Name = "lblTermin"
        Me.lblTermin.Size = New System.Drawing.Size(131, 16)
        Me.lblTermin.TabIndex = 6
        Me.lblTermin.Text = "Verhandlungstermin"
        '
        'comboTermin
        '
        Me.comboTermin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboTermin.FormattingEnabled = True
        Me.comboTermin.Location = New System.Drawing.Point(190, 72)
        Me.comboTermin.Name = "comboTermin"
        Me.comboTermin.Size = New System.Drawing.Size(260, 24)
        Me.comboTermin.TabIndex = 7
        '
        'lblGrund
        '
        Me.lblGrund.AutoSize = True
        Me.lblGrund.Location = New System.Drawing.Point(12, 105)
        Me.lblGrund.Name = "lblGrund"
        Me.lblGrund.Size = New System.Drawing.Size(39, 16)
        Me.lblGrund.TabIndex = 8
        Me.lblGrund.Text = "Grund"
        '
        'comboGrund
        '
        Me.comboGrund.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboGrund.FormattingEnabled = True
        Me.comboGrund.Items.AddRange(New Object() {"Nicht erschienen", "Vorzeitig verlassen"})
        Me.comboGrund.Location = New System.Drawing.Point(190, 102)
        Me.comboGrund.Name = "comboGrund"
        Me.comboGrund.Size = New System.Drawing.Size(260, 24)
        Me.comboGrund.TabIndex = 9
        '
        'lblAufgehoben
        '
        Me.lblAufgehoben.AutoSize = True
        Me.lblAufgehoben.Location = New System.Drawing.Point(12, 135)
        Me.lblAufgehoben.Name = "lblAufgehoben"
        Me.lblAufgehoben.Size = New System.Drawing.Size(75, 16)
        Me.lblAufgehoben.TabIndex = 10
        Me.lblAufgehoben.Text = "Aufgehoben"
        '
        'checkAufgehoben
        '
        Me.checkAufgehoben.Location = New System.Drawing.Point(190, 132)
        Me.checkAufgehoben.Name = "checkAufgehoben"
        Me.checkAufgehoben.Size = New System.Drawing.Size(260, 24)
        Me.checkAufgehoben.TabIndex = 11
        Me.checkAufgehoben.UseVisualStyleBackColor = True
        '
        'lblBetrag
        '
        Me.lblBetrag.AutoSize = True
        Me.lblBetrag.Location = New System.Drawing.Point(12, 165)
        Me.lblBetrag.Name = "lblBetrag"
        Me.lblBetrag.Size = New System.Drawing.Size(89, 16)
        Me.lblBetrag.TabIndex = 12
        Me.lblBetrag.Text = "Betrag (EUR)"
        '
        'txtBetrag
        '
        Me.txtBetrag.Location = New System.Drawing.Point(190, 162)
        Me.txtBetrag.MaxLength = 8
        Me.txtBetrag.Name = "txtBetrag"
        Me.txtBetrag.Size = New System.Drawing.Size(260, 22)
        Me.txtBetrag.TabIndex = 13
        Me.txtBetrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        'OrdnungsgeldBearbeiten
        '
        Me.AcceptButton = Me.buttonOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.buttonAbbrechen
        Me.ClientSize = New System.Drawing.Size(462, 240)
        Me.Controls.Add(Me.buttonAbbrechen)
        Me.Controls.Add(Me.buttonOK)
        Me.Controls.Add(Me.txtBetrag)
        Me.Controls.Add(Me.lblBetrag)
        Me.Controls.Add(Me.checkAufgehoben)
        Me.Controls.Add(Me.lblAufgehoben)
        Me.Controls.Add(Me.comboGrund)
        Me.Controls.Add(Me.lblGrund)
        Me.Controls.Add(Me.comboTermin)
        Me.Controls.Add(Me.lblTermin)
        Me.Controls.Add(Me.comboSchuldner)
        Me.Controls.Add(Me.lblSchuldner)
        Me.Controls.Add(Me.dateDatum)
        Me.Controls.Add(Me.lblDatum)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OrdnungsgeldBearbeiten"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ordnungsgeld"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDatum As System.Windows.Forms.Label
    Friend WithEvents dateDatum As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSchuldner As System.Windows.Forms.Label
    Friend WithEvents comboSchuldner As System.Windows.Forms.ComboBox
    Friend WithEvents lblTermin As System.Windows.Forms.Label
    Friend WithEvents comboTermin As System.Windows.Forms.ComboBox
    Friend WithEvents lblGrund As System.Windows.Forms.Label
    Friend WithEvents comboGrund As System.Windows.Forms.ComboBox
    Friend WithEvents lblAufgehoben As System.Windows.Forms.Label
    Friend WithEvents checkAufgehoben As System.Windows.Forms.CheckBox
    Friend WithEvents lblBetrag As System.Windows.Forms.Label
    Friend WithEvents txtBetrag As System.Windows.Forms.TextBox
    Friend WithEvents buttonOK As System.Windows.Forms.Button
    Friend WithEvents buttonAbbrechen As System.Windows.Forms.Button

End Class
