<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckAntrag
    Inherits CuFAS2.DruckDialog

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.boxOptionen = New System.Windows.Forms.GroupBox()
        Me.checkAbschrift = New System.Windows.Forms.CheckBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.boxOptionen.SuspendLayout()
        Me.SuspendLayout()
        '
        'Druckjob
        '
        Me.Druckjob.DocumentName = "CuFAS NRW | Antrag"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.boxOptionen)
        '
        'boxOptionen
        '
        Me.boxOptionen.BackColor = System.Drawing.Color.Transparent
        Me.boxOptionen.Controls.Add(Me.checkAbschrift)
        Me.boxOptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxOptionen.Location = New System.Drawing.Point(17, 85)
        Me.boxOptionen.Name = "boxOptionen"
        Me.boxOptionen.Size = New System.Drawing.Size(600, 60)
        Me.boxOptionen.TabIndex = 1
        Me.boxOptionen.TabStop = False
        Me.boxOptionen.Text = "Druckoptionen"
        '
        'checkAbschrift
        '
        Me.checkAbschrift.AutoSize = True
        Me.checkAbschrift.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkAbschrift.Location = New System.Drawing.Point(15, 25)
        Me.checkAbschrift.Name = "checkAbschrift"
        Me.checkAbschrift.Size = New System.Drawing.Size(250, 20)
        Me.checkAbschrift.TabIndex = 0
        Me.checkAbschrift.Text = "Als Abschrift drucken"
        Me.checkAbschrift.UseVisualStyleBackColor = True
        '
        'DruckAntrag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(634, 210)
        Me.Name = "DruckAntrag"
        Me.Text = "Druck Formular »Antrag«"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.boxOptionen.ResumeLayout(False)
        Me.boxOptionen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents boxOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents checkAbschrift As System.Windows.Forms.CheckBox
End Class
