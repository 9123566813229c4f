<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckBuch
    Inherits CuFAS2.DruckDialog

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.boxOptionen = New System.Windows.Forms.GroupBox()
        Me.radioProtokollbuch = New System.Windows.Forms.RadioButton()
        Me.radioKassenbuch = New System.Windows.Forms.RadioButton()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.boxOptionen.SuspendLayout()
        Me.SuspendLayout()
        '
        'Druckjob
        '
        Me.Druckjob.DocumentName = "CuFAS NRW | Protokollbuch/Kassenbuch"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.boxOptionen)
        '
        'boxOptionen
        '
        Me.boxOptionen.BackColor = System.Drawing.Color.Transparent
        Me.boxOptionen.Controls.Add(Me.radioProtokollbuch)
        Me.boxOptionen.Controls.Add(Me.radioKassenbuch)
        Me.boxOptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxOptionen.Location = New System.Drawing.Point(17, 85)
        Me.boxOptionen.Name = "boxOptionen"
        Me.boxOptionen.Size = New System.Drawing.Size(600, 60)
        Me.boxOptionen.TabIndex = 1
        Me.boxOptionen.TabStop = False
        Me.boxOptionen.Text = "Druckoptionen"
        '
        'radioProtokollbuch
        '
        Me.radioProtokollbuch.AutoSize = True
        Me.radioProtokollbuch.Checked = True
        Me.radioProtokollbuch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioProtokollbuch.Location = New System.Drawing.Point(15, 25)
        Me.radioProtokollbuch.Name = "radioProtokollbuch"
        Me.radioProtokollbuch.Size = New System.Drawing.Size(200, 20)
        Me.radioProtokollbuch.TabIndex = 0
        Me.radioProtokollbuch.TabStop = True
        Me.radioProtokollbuch.Text = "Seite des Protokollbuchs"
        Me.radioProtokollbuch.UseVisualStyleBackColor = True
        '
        'radioKassenbuch
        '
        Me.radioKassenbuch.AutoSize = True
        Me.radioKassenbuch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioKassenbuch.Location = New System.Drawing.Point(300, 25)
        Me.radioKassenbuch.Name = "radioKassenbuch"
        Me.radioKassenbuch.Size = New System.Drawing.Size(200, 20)
        Me.radioKassenbuch.TabIndex = 1
        Me.radioKassenbuch.Text = "Seite des Kassenbuchs"
        Me.radioKassenbuch.UseVisualStyleBackColor = True
        '
        'DruckBuch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(634, 210)
        Me.Name = "DruckBuch"
        Me.Text = "Druck Formular »Protokollbuch/Kassenbuch«"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.boxOptionen.ResumeLayout(False)
        Me.boxOptionen.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents boxOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents radioProtokollbuch As System.Windows.Forms.RadioButton
    Friend WithEvents radioKassenbuch As System.Windows.Forms.RadioButton
End Class
