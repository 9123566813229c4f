<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckVerlegung
    Inherits CuFAS2.DruckDialog

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.boxOptionen = New System.Windows.Forms.GroupBox()
        Me.lblTermin = New System.Windows.Forms.Label()
        Me.comboTermin = New System.Windows.Forms.ComboBox()
        Me.lblAdressat = New System.Windows.Forms.Label()
        Me.comboAdressat = New System.Windows.Forms.ComboBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.boxOptionen.SuspendLayout()
        Me.SuspendLayout()
        '
        'Druckjob
        '
        Me.Druckjob.DocumentName = "CuFAS NRW | Terminverlegung"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.boxOptionen)
        '
        'boxOptionen
        '
        Me.boxOptionen.BackColor = System.Drawing.Color.Transparent
        Me.boxOptionen.Controls.Add(Me.lblTermin)
        Me.boxOptionen.Controls.Add(Me.comboTermin)
        Me.boxOptionen.Controls.Add(Me.lblAdressat)
        Me.boxOptionen.Controls.Add(Me.comboAdressat)
        Me.boxOptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxOptionen.Location = New System.Drawing.Point(17, 85)
        Me.boxOptionen.Name = "boxOptionen"
        Me.boxOptionen.Size = New System.Drawing.Size(600, 95)
        Me.boxOptionen.TabIndex = 1
        Me.boxOptionen.TabStop = False
        Me.boxOptionen.Text = "Druckoptionen"
        '
        'lblTermin
        '
        Me.lblTermin.AutoSize = True
        Me.lblTermin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTermin.Location = New System.Drawing.Point(15, 28)
        Me.lblTermin.Name = "lblTermin"
        Me.lblTermin.Size = New System.Drawing.Size(80, 16)
        Me.lblTermin.TabIndex = 0
        Me.lblTermin.Text = "Verlegter Termin"
        '
        'comboTermin
        '
        Me.comboTermin.BackColor = System.Drawing.Color.White
        Me.comboTermin.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboTermin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboTermin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTermin.FormattingEnabled = True
        Me.comboTermin.Location = New System.Drawing.Point(130, 25)
        Me.comboTermin.Name = "comboTermin"
        Me.comboTermin.Size = New System.Drawing.Size(455, 24)
        Me.comboTermin.TabIndex = 1
        '
        'lblAdressat
        '
        Me.lblAdressat.AutoSize = True
        Me.lblAdressat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdressat.Location = New System.Drawing.Point(15, 60)
        Me.lblAdressat.Name = "lblAdressat"
        Me.lblAdressat.Size = New System.Drawing.Size(80, 16)
        Me.lblAdressat.TabIndex = 2
        Me.lblAdressat.Text = "Adressat"
        '
        'comboAdressat
        '
        Me.comboAdressat.BackColor = System.Drawing.Color.White
        Me.comboAdressat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboAdressat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboAdressat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboAdressat.FormattingEnabled = True
        Me.comboAdressat.Location = New System.Drawing.Point(130, 57)
        Me.comboAdressat.Name = "comboAdressat"
        Me.comboAdressat.Size = New System.Drawing.Size(455, 24)
        Me.comboAdressat.TabIndex = 3
        '
        'DruckVerlegung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(634, 245)
        Me.Name = "DruckVerlegung"
        Me.Text = "Druck Formular »Terminverlegung«"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.boxOptionen.ResumeLayout(False)
        Me.boxOptionen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents boxOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents lblTermin As System.Windows.Forms.Label
    Friend WithEvents comboTermin As System.Windows.Forms.ComboBox
    Friend WithEvents lblAdressat As System.Windows.Forms.Label
    Friend WithEvents comboAdressat As System.Windows.Forms.ComboBox
End Class
