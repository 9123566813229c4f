<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckQuittung
    Inherits CuFAS2.DruckDialog

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.boxOptionen = New System.Windows.Forms.GroupBox()
        Me.lblZahlung = New System.Windows.Forms.Label()
        Me.comboZahlung = New System.Windows.Forms.ComboBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.boxOptionen.SuspendLayout()
        Me.SuspendLayout()
        '
        'Druckjob
        '
        Me.Druckjob.DocumentName = "CuFAS NRW | Quittung"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.boxOptionen)
        '
        'boxOptionen
        '
        Me.boxOptionen.BackColor = System.Drawing.Color.Transparent
        Me.boxOptionen.Controls.Add(Me.lblZahlung)
        Me.boxOptionen.Controls.Add(Me.comboZahlung)
        Me.boxOptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxOptionen.Location = New System.Drawing.Point(17, 85)
        Me.boxOptionen.Name = "boxOptionen"
        Me.boxOptionen.Size = New System.Drawing.Size(600, 60)
        Me.boxOptionen.TabIndex = 1
        Me.boxOptionen.TabStop = False
        Me.boxOptionen.Text = "Druckoptionen"
        '
        'lblZahlung
        '
        Me.lblZahlung.AutoSize = True
        Me.lblZahlung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZahlung.Location = New System.Drawing.Point(15, 27)
        Me.lblZahlung.Name = "lblZahlung"
        Me.lblZahlung.Size = New System.Drawing.Size(60, 16)
        Me.lblZahlung.TabIndex = 0
        Me.lblZahlung.Text = "Zahlung:"
        '
        'comboZahlung
        '
        Me.comboZahlung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboZahlung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboZahlung.FormattingEnabled = True
        Me.comboZahlung.Location = New System.Drawing.Point(120, 24)
        Me.comboZahlung.Name = "comboZahlung"
        Me.comboZahlung.Size = New System.Drawing.Size(465, 24)
        Me.comboZahlung.TabIndex = 1
        '
        'DruckQuittung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(634, 210)
        Me.Name = "DruckQuittung"
        Me.Text = "Druck Formular »Quittung«"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.boxOptionen.ResumeLayout(False)
        Me.boxOptionen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents boxOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents lblZahlung As System.Windows.Forms.Label
    Friend WithEvents comboZahlung As System.Windows.Forms.ComboBox
End Class
