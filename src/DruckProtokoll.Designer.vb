<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckProtokoll
    Inherits CuFAS2.DruckDialog

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.boxOptionen = New System.Windows.Forms.GroupBox()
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
        Me.Druckjob.DocumentName = "CuFAS NRW | Protokoll"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.boxOptionen)
        '
        'boxOptionen
        '
        Me.boxOptionen.BackColor = System.Drawing.Color.Transparent
        Me.boxOptionen.Controls.Add(Me.lblTyp)
        Me.boxOptionen.Controls.Add(Me.comboTyp)
        Me.boxOptionen.Controls.Add(Me.lblEmpfaenger)
        Me.boxOptionen.Controls.Add(Me.comboEmpfaenger)
        Me.boxOptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxOptionen.Location = New System.Drawing.Point(17, 85)
        Me.boxOptionen.Name = "boxOptionen"
        Me.boxOptionen.Size = New System.Drawing.Size(600, 95)
        Me.boxOptionen.TabIndex = 1
        Me.boxOptionen.TabStop = False
        Me.boxOptionen.Text = "Druckoptionen"
        '
        'lblTyp
        '
        Me.lblTyp.AutoSize = True
        Me.lblTyp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTyp.Location = New System.Drawing.Point(15, 28)
        Me.lblTyp.Name = "lblTyp"
        Me.lblTyp.Size = New System.Drawing.Size(80, 16)
        Me.lblTyp.TabIndex = 0
        Me.lblTyp.Text = "Drucken als"
        '
        'comboTyp
        '
        Me.comboTyp.BackColor = System.Drawing.Color.White
        Me.comboTyp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboTyp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboTyp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTyp.FormattingEnabled = True
        Me.comboTyp.Items.AddRange(New Object() {"Urschrift", "Abschrift", "Ausfertigung"})
        Me.comboTyp.Location = New System.Drawing.Point(130, 25)
        Me.comboTyp.Name = "comboTyp"
        Me.comboTyp.Size = New System.Drawing.Size(150, 24)
        Me.comboTyp.TabIndex = 1
        '
        'lblEmpfaenger
        '
        Me.lblEmpfaenger.AutoSize = True
        Me.lblEmpfaenger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpfaenger.Location = New System.Drawing.Point(15, 60)
        Me.lblEmpfaenger.Name = "lblEmpfaenger"
        Me.lblEmpfaenger.Size = New System.Drawing.Size(80, 16)
        Me.lblEmpfaenger.TabIndex = 2
        Me.lblEmpfaenger.Text = "Empfänger"
        '
        'comboEmpfaenger
        '
        Me.comboEmpfaenger.BackColor = System.Drawing.Color.White
        Me.comboEmpfaenger.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboEmpfaenger.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboEmpfaenger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboEmpfaenger.FormattingEnabled = True
        Me.comboEmpfaenger.Location = New System.Drawing.Point(130, 57)
        Me.comboEmpfaenger.Name = "comboEmpfaenger"
        Me.comboEmpfaenger.Size = New System.Drawing.Size(455, 24)
        Me.comboEmpfaenger.TabIndex = 3
        '
        'DruckProtokoll
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(634, 245)
        Me.Name = "DruckProtokoll"
        Me.Text = "Druck Formular »Protokoll«"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.boxOptionen.ResumeLayout(False)
        Me.boxOptionen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents boxOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents lblTyp As System.Windows.Forms.Label
    Friend WithEvents comboTyp As System.Windows.Forms.ComboBox
    Friend WithEvents lblEmpfaenger As System.Windows.Forms.Label
    Friend WithEvents comboEmpfaenger As System.Windows.Forms.ComboBox
End Class
