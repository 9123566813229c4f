<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckOrdnungsgeld
    Inherits CuFAS2.DruckDialog

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.boxOptionen = New System.Windows.Forms.GroupBox()
        Me.lblOrdnungsgeld = New System.Windows.Forms.Label()
        Me.comboOrdnungsgeld = New System.Windows.Forms.ComboBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.boxOptionen.SuspendLayout()
        Me.SuspendLayout()
        '
        'Druckjob
        '
        Me.Druckjob.DocumentName = "CuFAS NRW | Ordnungsgeldbescheid"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.boxOptionen)
        '
        'boxOptionen
        '
        Me.boxOptionen.BackColor = System.Drawing.Color.Transparent
        Me.boxOptionen.Controls.Add(Me.lblOrdnungsgeld)
        Me.boxOptionen.Controls.Add(Me.comboOrdnungsgeld)
        Me.boxOptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxOptionen.Location = New System.Drawing.Point(17, 85)
        Me.boxOptionen.Name = "boxOptionen"
        Me.boxOptionen.Size = New System.Drawing.Size(600, 60)
        Me.boxOptionen.TabIndex = 1
        Me.boxOptionen.TabStop = False
        Me.boxOptionen.Text = "Druckoptionen"
        '
        'lblOrdnungsgeld
        '
        Me.lblOrdnungsgeld.AutoSize = True
        Me.lblOrdnungsgeld.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrdnungsgeld.Location = New System.Drawing.Point(15, 27)
        Me.lblOrdnungsgeld.Name = "lblOrdnungsgeld"
        Me.lblOrdnungsgeld.Size = New System.Drawing.Size(90, 16)
        Me.lblOrdnungsgeld.TabIndex = 0
        Me.lblOrdnungsgeld.Text = "Ordnungsgeld:"
        '
        'comboOrdnungsgeld
        '
        Me.comboOrdnungsgeld.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboOrdnungsgeld.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboOrdnungsgeld.FormattingEnabled = True
        Me.comboOrdnungsgeld.Location = New System.Drawing.Point(120, 24)
        Me.comboOrdnungsgeld.Name = "comboOrdnungsgeld"
        Me.comboOrdnungsgeld.Size = New System.Drawing.Size(465, 24)
        Me.comboOrdnungsgeld.TabIndex = 1
        '
        'DruckOrdnungsgeld
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(634, 210)
        Me.Name = "DruckOrdnungsgeld"
        Me.Text = "Druck Formular »Ordnungsgeldbescheid«"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.boxOptionen.ResumeLayout(False)
        Me.boxOptionen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents boxOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents lblOrdnungsgeld As System.Windows.Forms.Label
    Friend WithEvents comboOrdnungsgeld As System.Windows.Forms.ComboBox
End Class
