<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VorschauDruck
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
        Me.VorschauElement = New System.Windows.Forms.PrintPreviewControl()
        Me.panelLeiste = New System.Windows.Forms.Panel()
        Me.buttonZurueck = New System.Windows.Forms.Button()
        Me.lblSeite = New System.Windows.Forms.Label()
        Me.buttonVor = New System.Windows.Forms.Button()
        Me.buttonSchliessen = New System.Windows.Forms.Button()
        Me.panelLeiste.SuspendLayout()
        Me.SuspendLayout()
        '
        'VorschauElement
        '
        Me.VorschauElement.BackColor = System.Drawing.Color.Gray
        Me.VorschauElement.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VorschauElement.Location = New System.Drawing.Point(0, 40)
        Me.VorschauElement.Name = "VorschauElement"
        Me.VorschauElement.Size = New System.Drawing.Size(784, 821)
        Me.VorschauElement.TabIndex = 0
        '
        'panelLeiste
        '
        Me.panelLeiste.BackColor = System.Drawing.Color.WhiteSmoke
        Me.panelLeiste.Controls.Add(Me.buttonZurueck)
        Me.panelLeiste.Controls.Add(Me.lblSeite)
        Me.panelLeiste.Controls.Add(Me.buttonVor)
        Me.panelLeiste.Controls.Add(Me.buttonSchliessen)
        Me.panelLeiste.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelLeiste.Location = New System.Drawing.Point(0, 0)
        Me.panelLeiste.Name = "panelLeiste"
        Me.panelLeiste.Size = New System.Drawing.Size(784, 40)
        Me.panelLeiste.TabIndex = 1
        '
        'buttonZurueck
        '
        Me.buttonZurueck.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonZurueck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonZurueck.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonZurueck.Location = New System.Drawing.Point(12, 7)
        Me.buttonZurueck.Name = "buttonZurueck"
        Me.buttonZurueck.Size = New System.Drawing.Size(40, 27)
        Me.buttonZurueck.TabIndex = 0
        Me.buttonZurueck.Text = "<"
        Me.buttonZurueck.UseVisualStyleBackColor = False
        '
        'lblSeite
        '
        Me.lblSeite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeite.Location = New System.Drawing.Point(58, 7)
        Me.lblSeite.Name = "lblSeite"
        Me.lblSeite.Size = New System.Drawing.Size(100, 27)
        Me.lblSeite.TabIndex = 1
        Me.lblSeite.Text = "Seite 1/1"
        Me.lblSeite.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'buttonVor
        '
        Me.buttonVor.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonVor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonVor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonVor.Location = New System.Drawing.Point(164, 7)
        Me.buttonVor.Name = "buttonVor"
        Me.buttonVor.Size = New System.Drawing.Size(40, 27)
        Me.buttonVor.TabIndex = 2
        Me.buttonVor.Text = ">"
        Me.buttonVor.UseVisualStyleBackColor = False
        '
        'buttonSchliessen
        '
        Me.buttonSchliessen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.buttonSchliessen.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonSchliessen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonSchliessen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonSchliessen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonSchliessen.Location = New System.Drawing.Point(672, 7)
        Me.buttonSchliessen.Name = "buttonSchliessen"
        Me.buttonSchliessen.Size = New System.Drawing.Size(100, 27)
        Me.buttonSchliessen.TabIndex = 3
        Me.buttonSchliessen.Text = "Schließen"
        Me.buttonSchliessen.UseVisualStyleBackColor = False
        '
        'VorschauDruck
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.buttonSchliessen
        Me.ClientSize = New System.Drawing.Size(784, 861)
        Me.Controls.Add(Me.VorschauElement)
        Me.Controls.Add(Me.panelLeiste)
        Me.MinimizeBox = False
        Me.Name = "VorschauDruck"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Druckvorschau"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelLeiste.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents VorschauElement As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents panelLeiste As System.Windows.Forms.Panel
    Friend WithEvents buttonZurueck As System.Windows.Forms.Button
    Friend WithEvents lblSeite As System.Windows.Forms.Label
    Friend WithEvents buttonVor As System.Windows.Forms.Button
    Friend WithEvents buttonSchliessen As System.Windows.Forms.Button
End Class
