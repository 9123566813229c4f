<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hilfe
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.splitHilfe = New System.Windows.Forms.SplitContainer()
        Me.treeMenue = New System.Windows.Forms.TreeView()
        Me.txtSeite = New System.Windows.Forms.TextBox()
        CType(Me.splitHilfe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splitHilfe.Panel1.SuspendLayout()
        Me.splitHilfe.Panel2.SuspendLayout()
        Me.splitHilfe.SuspendLayout()
        Me.SuspendLayout()
        '
        'splitHilfe
        '
        Me.splitHilfe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splitHilfe.Location = New System.Drawing.Point(0, 0)
        Me.splitHilfe.Name = "splitHilfe"
        '
        'splitHilfe.Panel1
        '
        Me.splitHilfe.Panel1.Controls.Add(Me.treeMenue)
        '
        'splitHilfe.Panel2
        '
        Me.splitHilfe.Panel2.Controls.Add(Me.txtSeite)
        Me.splitHilfe.Size = New System.Drawing.Size(884, 561)
        Me.splitHilfe.SplitterDistance = 280
        Me.splitHilfe.TabIndex = 0
        '
        'treeMenue
        '
        Me.treeMenue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeMenue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treeMenue.HideSelection = False
        Me.treeMenue.Location = New System.Drawing.Point(0, 0)
        Me.treeMenue.Name = "treeMenue"
        Me.treeMenue.Size = New System.Drawing.Size(280, 561)
        Me.treeMenue.TabIndex = 0
        '
        'txtSeite
        '
        Me.txtSeite.BackColor = System.Drawing.Color.White
        Me.txtSeite.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtSeite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeite.Location = New System.Drawing.Point(0, 0)
        Me.txtSeite.Multiline = True
        Me.txtSeite.Name = "txtSeite"
        Me.txtSeite.ReadOnly = True
        Me.txtSeite.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSeite.Size = New System.Drawing.Size(600, 561)
        Me.txtSeite.TabIndex = 1
        '
        'Hilfe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(884, 561)
        Me.Controls.Add(Me.splitHilfe)
        Me.Name = "Hilfe"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CuFAS-Hilfe"
        Me.splitHilfe.Panel1.ResumeLayout(False)
        Me.splitHilfe.Panel2.ResumeLayout(False)
        Me.splitHilfe.Panel2.PerformLayout()
        CType(Me.splitHilfe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splitHilfe.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents splitHilfe As System.Windows.Forms.SplitContainer
    Friend WithEvents treeMenue As System.Windows.Forms.TreeView
    Friend WithEvents txtSeite As System.Windows.Forms.TextBox

End Class
