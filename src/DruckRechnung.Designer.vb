<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckRechnung
    Inherits CuFAS2.DruckDialog

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.boxOptionen = New System.Windows.Forms.GroupBox()
        Me.lblKostenrechnung = New System.Windows.Forms.Label()
        Me.comboKostenrechnung = New System.Windows.Forms.ComboBox()
        Me.lblTyp = New System.Windows.Forms.Label()
        Me.comboTyp = New System.Windows.Forms.ComboBox()
        Me.lblEmpfaenger = New System.Windows.Forms.Label()
        Me.comboEmpfaenger = New System.Windows.Forms.ComboBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.boxOptionen.SuspendLayout()
        Me.SuspendLayout()
        '
        'Druckjob
        '
        Me.Druckjob.DocumentName = "CuFAS NRW | Kostenrechnung"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.boxOptionen)
        '
        'boxOptionen
        '
        Me.boxOptionen.BackColor = System.Drawing.Color.Transparent
        Me.boxOptionen.Controls.Add(Me.lblKostenrechnung)
        Me.boxOptionen.Controls.Add(Me.comboKostenrechnung)
        Me.boxOptionen.Controls.Add(Me.lblTyp)
        Me.boxOptionen.Controls.Add(Me.comboTyp)
        Me.boxOptionen.Controls.Add(Me.lblEmpfaenger)
        Me.boxOptionen.Controls.Add(Me.comboEmpfaenger)
        Me.boxOptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxOptionen.Location = New System.Drawing.Point(17, 85)
        Me.boxOptionen.Name = "boxOptionen"
        Me.boxOptionen.Size = New System.Drawing.Size(600, 128)
        Me.boxOptionen.TabIndex = 1
        Me.boxOptionen.TabStop = False
        Me.boxOptionen.Text = "Druckoptionen"
        '
        'lblKostenrechnung
        '
        Me.lblKostenrechnung.AutoSize = True
        Me.lblKostenrechnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenrechnung.Location = New System.Drawing.Point(15, 28)
        Me.lblKostenrechnung.Name = "lblKostenrechnung"
        Me.lblKostenrechnung.Size = New System.Drawing.Size(100, 16)
        Me.lblKostenrechnung.TabIndex = 0
        Me.lblKostenrechnung.Text = "Kostenrechnung"
        '
        'comboKostenrechnung
        '
        Me.comboKostenrechnung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboKostenrechnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboKostenrechnung.Location = New System.Drawing.Point(150, 25)
        Me.comboKostenrechnung.Name = "comboKostenrechnung"
        Me.comboKostenrechnung.Size = New System.Drawing.Size(435, 24)
        Me.comboKostenrechnung.TabIndex = 1
        '
        'lblTyp
        '
        Me.lblTyp.AutoSize = True
        Me.lblTyp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTyp.Location = New System.Drawing.Point(15, 61)
        Me.lblTyp.Name = "lblTyp"
        Me.lblTyp.Size = New System.Drawing.Size(100, 16)
        Me.lblTyp.TabIndex = 2
        Me.lblTyp.Text = "Ausfertigung"
        '
        'comboTyp
        '
        Me.comboTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboTyp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTyp.Items.AddRange(New Object() {"Urschrift", "Abschrift für den Schuldner", "Abschrift für die Stadt-/Gemeindeverwaltung"})
        Me.comboTyp.Location = New System.Drawing.Point(150, 58)
        Me.comboTyp.Name = "comboTyp"
        Me.comboTyp.Size = New System.Drawing.Size(435, 24)
        Me.comboTyp.TabIndex = 3
        '
        'lblEmpfaenger
        '
        Me.lblEmpfaenger.AutoSize = True
        Me.lblEmpfaenger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpfaenger.Location = New System.Drawing.Point(15, 94)
        Me.lblEmpfaenger.Name = "lblEmpfaenger"
        Me.lblEmpfaenger.Size = New System.Drawing.Size(100, 16)
        Me.lblEmpfaenger.TabIndex = 4
        Me.lblEmpfaenger.Text = "Rechnung an"
        '
        'comboEmpfaenger
        '
        Me.comboEmpfaenger.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboEmpfaenger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboEmpfaenger.Location = New System.Drawing.Point(150, 91)
        Me.comboEmpfaenger.Name = "comboEmpfaenger"
        Me.comboEmpfaenger.Size = New System.Drawing.Size(435, 24)
        Me.comboEmpfaenger.TabIndex = 5
        '
        'DruckRechnung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(634, 278)
        Me.Name = "DruckRechnung"
        Me.Text = "Druck Formular »Kostenrechnung«"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.boxOptionen.ResumeLayout(False)
        Me.boxOptionen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents boxOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents lblKostenrechnung As System.Windows.Forms.Label
    Friend WithEvents comboKostenrechnung As System.Windows.Forms.ComboBox
    Friend WithEvents lblTyp As System.Windows.Forms.Label
    Friend WithEvents comboTyp As System.Windows.Forms.ComboBox
    Friend WithEvents lblEmpfaenger As System.Windows.Forms.Label
    Friend WithEvents comboEmpfaenger As System.Windows.Forms.ComboBox
End Class
