<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckForderung
    Inherits CuFAS2.DruckDialog

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.boxOptionen = New System.Windows.Forms.GroupBox()
        Me.lblAdressat = New System.Windows.Forms.Label()
        Me.comboAdressat = New System.Windows.Forms.ComboBox()
        Me.lblBetrag = New System.Windows.Forms.Label()
        Me.txtBetrag = New System.Windows.Forms.TextBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.boxOptionen.SuspendLayout()
        Me.SuspendLayout()
        '
        'Druckjob
        '
        Me.Druckjob.DocumentName = "CuFAS NRW | Vorschuss-Forderung"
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
        Me.boxOptionen.Controls.Add(Me.lblBetrag)
        Me.boxOptionen.Controls.Add(Me.txtBetrag)
        Me.boxOptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxOptionen.Location = New System.Drawing.Point(17, 85)
        Me.boxOptionen.Name = "boxOptionen"
        Me.boxOptionen.Size = New System.Drawing.Size(600, 95)
        Me.boxOptionen.TabIndex = 1
        Me.boxOptionen.TabStop = False
        Me.boxOptionen.Text = "Druckoptionen"
        '
        'lblAdressat
        '
        Me.lblAdressat.AutoSize = True
        Me.lblAdressat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdressat.Location = New System.Drawing.Point(15, 28)
        Me.lblAdressat.Name = "lblAdressat"
        Me.lblAdressat.Size = New System.Drawing.Size(70, 16)
        Me.lblAdressat.TabIndex = 0
        Me.lblAdressat.Text = "Adressat"
        '
        'comboAdressat
        '
        Me.comboAdressat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboAdressat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboAdressat.Location = New System.Drawing.Point(150, 25)
        Me.comboAdressat.Name = "comboAdressat"
        Me.comboAdressat.Size = New System.Drawing.Size(435, 24)
        Me.comboAdressat.TabIndex = 1
        '
        'lblBetrag
        '
        Me.lblBetrag.AutoSize = True
        Me.lblBetrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBetrag.Location = New System.Drawing.Point(15, 61)
        Me.lblBetrag.Name = "lblBetrag"
        Me.lblBetrag.Size = New System.Drawing.Size(120, 16)
        Me.lblBetrag.TabIndex = 2
        Me.lblBetrag.Text = "Vorschuss (EUR)"
        '
        'txtBetrag
        '
        Me.txtBetrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBetrag.Location = New System.Drawing.Point(150, 58)
        Me.txtBetrag.MaxLength = 8
        Me.txtBetrag.Name = "txtBetrag"
        Me.txtBetrag.Size = New System.Drawing.Size(100, 22)
        Me.txtBetrag.TabIndex = 3
        Me.txtBetrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'DruckForderung
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(634, 245)
        Me.Name = "DruckForderung"
        Me.Text = "Druck Formular »Vorschuss-Forderung«"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.boxOptionen.ResumeLayout(False)
        Me.boxOptionen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents boxOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents lblAdressat As System.Windows.Forms.Label
    Friend WithEvents comboAdressat As System.Windows.Forms.ComboBox
    Friend WithEvents lblBetrag As System.Windows.Forms.Label
    Friend WithEvents txtBetrag As System.Windows.Forms.TextBox
End Class
