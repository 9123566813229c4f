<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckEmpfang
    Inherits CuFAS2.DruckDialog

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.SuspendLayout()
        '
        'Druckjob
        '
        Me.Druckjob.DocumentName = "CuFAS NRW | Empfangsbestätigung"
        '
        'DruckEmpfang
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(634, 120)
        Me.Name = "DruckEmpfang"
        Me.Text = "Druck Formular »Ladungs-Empfangsbestätigung«"
        Me.ResumeLayout(False)

    End Sub
End Class
