<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InfoList
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.listEintraege = New System.Windows.Forms.ListBox()
        Me.SuspendLayout()
        '
        'listEintraege
        '
        Me.listEintraege.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.listEintraege.Dock = System.Windows.Forms.DockStyle.Fill
        Me.listEintraege.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawVariable
        Me.listEintraege.IntegralHeight = False
        Me.listEintraege.Location = New System.Drawing.Point(0, 0)
        Me.listEintraege.Name = "listEintraege"
        Me.listEintraege.Size = New System.Drawing.Size(248, 300)
        Me.listEintraege.TabIndex = 0
        '
        'InfoList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.listEintraege)
        Me.Name = "InfoList"
        Me.Size = New System.Drawing.Size(248, 300)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents listEintraege As System.Windows.Forms.ListBox

End Class
