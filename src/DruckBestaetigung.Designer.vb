<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckBestaetigung
    Inherits CuFAS2.DruckDialog

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.boxOptionen = New System.Windows.Forms.GroupBox()
        Me.lblPerson = New System.Windows.Forms.Label()
        Me.comboPerson = New System.Windows.Forms.ComboBox()
        Me.lblTermine = New System.Windows.Forms.Label()
        Me.comboTermine = New System.Windows.Forms.ComboBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.boxOptionen.SuspendLayout()
        Me.SuspendLayout()
        '
        'Druckjob
        '
        Me.Druckjob.DocumentName = "CuFAS NRW | Bestätigung für Behörden"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.boxOptionen)
        '
        'boxOptionen
        '
        Me.boxOptionen.BackColor = System.Drawing.Color.Transparent
        Me.boxOptionen.Controls.Add(Me.lblPerson)
        Me.boxOptionen.Controls.Add(Me.comboPerson)
        Me.boxOptionen.Controls.Add(Me.lblTermine)
        Me.boxOptionen.Controls.Add(Me.comboTermine)
        Me.boxOptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxOptionen.Location = New System.Drawing.Point(17, 85)
        Me.boxOptionen.Name = "boxOptionen"
        Me.boxOptionen.Size = New System.Drawing.Size(600, 95)
        Me.boxOptionen.TabIndex = 1
        Me.boxOptionen.TabStop = False
        Me.boxOptionen.Text = "Druckoptionen"
        '
        'lblPerson
        '
        Me.lblPerson.AutoSize = True
        Me.lblPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPerson.Location = New System.Drawing.Point(15, 27)
        Me.lblPerson.Name = "lblPerson"
        Me.lblPerson.Size = New System.Drawing.Size(120, 16)
        Me.lblPerson.TabIndex = 0
        Me.lblPerson.Text = "Betreffende Person"
        '
        'comboPerson
        '
        Me.comboPerson.BackColor = System.Drawing.Color.White
        Me.comboPerson.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboPerson.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboPerson.FormattingEnabled = True
        Me.comboPerson.Location = New System.Drawing.Point(160, 24)
        Me.comboPerson.Name = "comboPerson"
        Me.comboPerson.Size = New System.Drawing.Size(425, 24)
        Me.comboPerson.TabIndex = 1
        '
        'lblTermine
        '
        Me.lblTermine.AutoSize = True
        Me.lblTermine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTermine.Location = New System.Drawing.Point(15, 62)
        Me.lblTermine.Name = "lblTermine"
        Me.lblTermine.Size = New System.Drawing.Size(126, 16)
        Me.lblTermine.TabIndex = 2
        Me.lblTermine.Text = "Verhandlungstermin"
        '
        'comboTermine
        '
        Me.comboTermine.BackColor = System.Drawing.Color.White
        Me.comboTermine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboTermine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboTermine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTermine.FormattingEnabled = True
        Me.comboTermine.Location = New System.Drawing.Point(160, 59)
        Me.comboTermine.Name = "comboTermine"
        Me.comboTermine.Size = New System.Drawing.Size(425, 24)
        Me.comboTermine.TabIndex = 3
        '
        'DruckBestaetigung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(634, 245)
        Me.Name = "DruckBestaetigung"
        Me.Text = "Druck Formular »Bestätigung zur Vorlage bei Behörden«"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.boxOptionen.ResumeLayout(False)
        Me.boxOptionen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents boxOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents lblPerson As System.Windows.Forms.Label
    Friend WithEvents comboPerson As System.Windows.Forms.ComboBox
    Friend WithEvents lblTermine As System.Windows.Forms.Label
    Friend WithEvents comboTermine As System.Windows.Forms.ComboBox
End Class
