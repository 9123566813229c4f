<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckPZU
    Inherits CuFAS2.DruckDialog

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.boxOptionen = New System.Windows.Forms.GroupBox()
        Me.lblAdressat = New System.Windows.Forms.Label()
        Me.comboAdressat = New System.Windows.Forms.ComboBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.boxOptionen.SuspendLayout()
        Me.SuspendLayout()
        '
        'Druckjob
        '
        Me.Druckjob.DocumentName = "CuFAS NRW | Postzustellungsurkunde"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.boxOptionen)
        '
        'boxOptionen
        '
        Me.boxOptionen.BackColor = System.Drawing.Color.Transparent
        Me.boxOptionen.Controls.Add(Me.lblAdressat)
        Me.boxOptionen.Controls.Add(Me.comboAdressat)
        Me.boxOptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxOptionen.Location = New System.Drawing.Point(17, 85)
        Me.boxOptionen.Name = "boxOptionen"
        Me.boxOptionen.Size = New System.Drawing.Size(600, 60)
        Me.boxOptionen.TabIndex = 1
        Me.boxOptionen.TabStop = False
        Me.boxOptionen.Text = "Druckoptionen"
        '
        'lblAdressat
        '
        Me.lblAdressat.AutoSize = True
        Me.lblAdressat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdressat.Location = New System.Drawing.Point(15, 27)
        Me.lblAdressat.Name = "lblAdressat"
        Me.lblAdressat.Size = New System.Drawing.Size(60, 16)
        Me.lblAdressat.TabIndex = 0
        Me.lblAdressat.Text = "Adressat"
        '
        'comboAdressat
        '
        Me.comboAdressat.BackColor = System.Drawing.Color.White
        Me.comboAdressat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboAdressat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboAdressat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboAdressat.FormattingEnabled = True
        Me.comboAdressat.Location = New System.Drawing.Point(160, 24)
        Me.comboAdressat.Name = "comboAdressat"
        Me.comboAdressat.Size = New System.Drawing.Size(425, 24)
        Me.comboAdressat.TabIndex = 1
        '
        'DruckPZU
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(634, 210)
        Me.Name = "DruckPZU"
        Me.Text = "Druck Formular »Postzustellungsurkunde«"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.boxOptionen.ResumeLayout(False)
        Me.boxOptionen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents boxOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents lblAdressat As System.Windows.Forms.Label
    Friend WithEvents comboAdressat As System.Windows.Forms.ComboBox
End Class
