<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckDialog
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
        Me.components = New System.ComponentModel.Container()
        Me.Einrichten = New System.Windows.Forms.Button()
        Me.comboDrucker = New System.Windows.Forms.ComboBox()
        Me.comboRechnung = New System.Windows.Forms.ComboBox()
        Me.checkRechnung = New System.Windows.Forms.CheckBox()
        Me.lblDrucker = New System.Windows.Forms.Label()
        Me.buttonVorschau = New System.Windows.Forms.Button()
        Me.buttonAbbrechen = New System.Windows.Forms.Button()
        Me.buttonDrucken = New System.Windows.Forms.Button()
        Me.Druckjob = New System.Drawing.Printing.PrintDocument()
        Me.ToolTipDruck = New System.Windows.Forms.ToolTip(Me.components)
        Me.DruckerEinrichten = New System.Windows.Forms.PrintDialog()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.panelDrucker = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.panelDrucker.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Einrichten
        '
        Me.Einrichten.BackColor = System.Drawing.Color.Gainsboro
        Me.Einrichten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Einrichten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Einrichten.Location = New System.Drawing.Point(248, 33)
        Me.Einrichten.Name = "Einrichten"
        Me.Einrichten.Size = New System.Drawing.Size(30, 26)
        Me.Einrichten.TabIndex = 2
        Me.Einrichten.Text = "..."
        Me.Einrichten.UseVisualStyleBackColor = False
        '
        'comboDrucker
        '
        Me.comboDrucker.BackColor = System.Drawing.Color.White
        Me.comboDrucker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboDrucker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboDrucker.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboDrucker.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboDrucker.ForeColor = System.Drawing.Color.Black
        Me.comboDrucker.FormattingEnabled = True
        Me.comboDrucker.Location = New System.Drawing.Point(0, 0)
        Me.comboDrucker.Name = "comboDrucker"
        Me.comboDrucker.Size = New System.Drawing.Size(223, 24)
        Me.comboDrucker.TabIndex = 1
        '
        'comboRechnung
        '
        Me.comboRechnung.BackColor = System.Drawing.Color.White
        Me.comboRechnung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboRechnung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboRechnung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboRechnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboRechnung.ForeColor = System.Drawing.Color.Black
        Me.comboRechnung.FormattingEnabled = True
        Me.comboRechnung.Location = New System.Drawing.Point(0, 0)
        Me.comboRechnung.Name = "comboRechnung"
        Me.comboRechnung.Size = New System.Drawing.Size(298, 24)
        Me.comboRechnung.TabIndex = 4
        '
        'checkRechnung
        '
        Me.checkRechnung.AutoSize = True
        Me.checkRechnung.Checked = True
        Me.checkRechnung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkRechnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkRechnung.Location = New System.Drawing.Point(298, 12)
        Me.checkRechnung.Name = "checkRechnung"
        Me.checkRechnung.Size = New System.Drawing.Size(306, 20)
        Me.checkRechnung.TabIndex = 3
        Me.checkRechnung.Text = "Druckkosten in folgende Rechnung aufnehmen:"
        Me.checkRechnung.UseVisualStyleBackColor = True
        '
        'lblDrucker
        '
        Me.lblDrucker.AutoSize = True
        Me.lblDrucker.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDrucker.Location = New System.Drawing.Point(14, 13)
        Me.lblDrucker.Name = "lblDrucker"
        Me.lblDrucker.Size = New System.Drawing.Size(121, 16)
        Me.lblDrucker.TabIndex = 0
        Me.lblDrucker.Text = "Drucker auswählen"
        '
        'buttonVorschau
        '
        Me.buttonVorschau.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonVorschau.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonVorschau.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonVorschau.Location = New System.Drawing.Point(17, 7)
        Me.buttonVorschau.Name = "buttonVorschau"
        Me.buttonVorschau.Size = New System.Drawing.Size(115, 27)
        Me.buttonVorschau.TabIndex = 5
        Me.buttonVorschau.Text = "Druckvorschau"
        Me.buttonVorschau.UseVisualStyleBackColor = False
        '
        'buttonAbbrechen
        '
        Me.buttonAbbrechen.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonAbbrechen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonAbbrechen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonAbbrechen.Location = New System.Drawing.Point(411, 7)
        Me.buttonAbbrechen.Name = "buttonAbbrechen"
        Me.buttonAbbrechen.Size = New System.Drawing.Size(100, 27)
        Me.buttonAbbrechen.TabIndex = 4
        Me.buttonAbbrechen.Text = "Abbrechen"
        Me.buttonAbbrechen.UseVisualStyleBackColor = False
        '
        'buttonDrucken
        '
        Me.buttonDrucken.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDrucken.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDrucken.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDrucken.Location = New System.Drawing.Point(517, 7)
        Me.buttonDrucken.Name = "buttonDrucken"
        Me.buttonDrucken.Size = New System.Drawing.Size(100, 27)
        Me.buttonDrucken.TabIndex = 3
        Me.buttonDrucken.Text = "Drucken"
        Me.buttonDrucken.UseVisualStyleBackColor = False
        '
        'Druckjob
        '
        Me.Druckjob.DocumentName = "CuFAS NRW"
        '
        'DruckerEinrichten
        '
        Me.DruckerEinrichten.AllowPrintToFile = False
        Me.DruckerEinrichten.Document = Me.Druckjob
        Me.DruckerEinrichten.ShowNetwork = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.panelDrucker)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttonDrucken)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttonAbbrechen)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttonVorschau)
        Me.SplitContainer1.Size = New System.Drawing.Size(634, 120)
        Me.SplitContainer1.SplitterDistance = 70
        Me.SplitContainer1.TabIndex = 7
        Me.SplitContainer1.TabStop = False
        '
        'panelDrucker
        '
        Me.panelDrucker.BackColor = System.Drawing.Color.White
        Me.panelDrucker.Controls.Add(Me.Einrichten)
        Me.panelDrucker.Controls.Add(Me.lblDrucker)
        Me.panelDrucker.Controls.Add(Me.checkRechnung)
        Me.panelDrucker.Controls.Add(Me.Panel2)
        Me.panelDrucker.Controls.Add(Me.Panel1)
        Me.panelDrucker.Dock = System.Windows.Forms.DockStyle.Top
        Me.panelDrucker.Location = New System.Drawing.Point(0, 0)
        Me.panelDrucker.Name = "panelDrucker"
        Me.panelDrucker.Size = New System.Drawing.Size(634, 70)
        Me.panelDrucker.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.comboRechnung)
        Me.Panel2.Location = New System.Drawing.Point(317, 33)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(300, 26)
        Me.Panel2.TabIndex = 6
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.comboDrucker)
        Me.Panel1.Location = New System.Drawing.Point(17, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(225, 26)
        Me.Panel1.TabIndex = 5
        '
        'DruckDialog
        '
        Me.AcceptButton = Me.buttonVorschau
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.buttonAbbrechen
        Me.ClientSize = New System.Drawing.Size(634, 120)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DruckDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Druck Formular"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.panelDrucker.ResumeLayout(False)
        Me.panelDrucker.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents comboDrucker As System.Windows.Forms.ComboBox
    Friend WithEvents comboRechnung As System.Windows.Forms.ComboBox
    Friend WithEvents checkRechnung As System.Windows.Forms.CheckBox
    Friend WithEvents lblDrucker As System.Windows.Forms.Label
    Friend WithEvents buttonVorschau As System.Windows.Forms.Button
    Friend WithEvents buttonAbbrechen As System.Windows.Forms.Button
    Friend WithEvents buttonDrucken As System.Windows.Forms.Button
    Friend WithEvents Druckjob As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolTipDruck As System.Windows.Forms.ToolTip
    Friend WithEvents Einrichten As System.Windows.Forms.Button
    Friend WithEvents DruckerEinrichten As System.Windows.Forms.PrintDialog
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents panelDrucker As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
