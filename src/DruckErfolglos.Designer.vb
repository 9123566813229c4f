<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckErfolglos
    Inherits CuFAS2.DruckDialog

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.boxOptionen = New System.Windows.Forms.GroupBox()
        Me.lblEmpfaenger = New System.Windows.Forms.Label()
        Me.comboEmpfaenger = New System.Windows.Forms.ComboBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.boxOptionen.SuspendLayout()
        Me.SuspendLayout()
        '
        'Druckjob
        '
        Me.Druckjob.DocumentName = "CuFAS NRW | Erfolglosigkeits-/Sühnebescheinigung"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.boxOptionen)
        '
        'boxOptionen
        '
        Me.boxOptionen.BackColor = System.Drawing.Color.Transparent
        Me.boxOptionen.Controls.Add(Me.lblEmpfaenger)
        Me.boxOptionen.Controls.Add(Me.comboEmpfaenger)
        Me.boxOptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxOptionen.Location = New System.Drawing.Point(17, 85)
        Me.boxOptionen.Name = "boxOptionen"
        Me.boxOptionen.Size = New System.Drawing.Size(600, 60)
        Me.boxOptionen.TabIndex = 1
        Me.boxOptionen.TabStop = False
        Me.boxOptionen.Text = "Druckoptionen"
        '
        'lblEmpfaenger
        '
        Me.lblEmpfaenger.AutoSize = True
        Me.lblEmpfaenger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpfaenger.Location = New System.Drawing.Point(15, 28)
        Me.lblEmpfaenger.Name = "lblEmpfaenger"
        Me.lblEmpfaenger.Size = New System.Drawing.Size(80, 16)
        Me.lblEmpfaenger.TabIndex = 0
        Me.lblEmpfaenger.Text = "Erteilt an"
        '
        'comboEmpfaenger
        '
        Me.comboEmpfaenger.BackColor = System.Drawing.Color.White
        Me.comboEmpfaenger.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboEmpfaenger.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboEmpfaenger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboEmpfaenger.FormattingEnabled = True
        Me.comboEmpfaenger.Location = New System.Drawing.Point(130, 25)
        Me.comboEmpfaenger.Name = "comboEmpfaenger"
        Me.comboEmpfaenger.Size = New System.Drawing.Size(455, 24)
        Me.comboEmpfaenger.TabIndex = 1
        '
        'DruckErfolglos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(634, 210)
        Me.Name = "DruckErfolglos"
        Me.Text = "Druck Formular »Erfolglosigkeitsbescheinigung«"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.boxOptionen.ResumeLayout(False)
        Me.boxOptionen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents boxOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents lblEmpfaenger As System.Windows.Forms.Label
    Friend WithEvents comboEmpfaenger As System.Windows.Forms.ComboBox
End Class
