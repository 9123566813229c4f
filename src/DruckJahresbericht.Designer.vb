<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckJahresbericht
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DruckJahresbericht))
        Me.boxDateien = New System.Windows.Forms.GroupBox
        Me.buttonDateiHinzu = New System.Windows.Forms.Button
        Me.buttonDateiEntfernen = New System.Windows.Forms.Button
        Me.lblHinweis = New System.Windows.Forms.Label
        Me.listDateien = New System.Windows.Forms.ListBox
        Me.boxTyp = New System.Windows.Forms.GroupBox
        Me.radioManuell = New System.Windows.Forms.RadioButton
        Me.radioAutomatisch = New System.Windows.Forms.RadioButton
        Me.Einrichten = New System.Windows.Forms.Button
        Me.comboDrucker = New System.Windows.Forms.ComboBox
        Me.lblDrucker = New System.Windows.Forms.Label
        Me.buttonVorschau = New System.Windows.Forms.Button
        Me.buttonAbbrechen = New System.Windows.Forms.Button
        Me.buttonDrucken = New System.Windows.Forms.Button
        Me.Druckjob = New System.Drawing.Printing.PrintDocument
        Me.ToolTipDruck = New System.Windows.Forms.ToolTip(Me.components)
        Me.boxOptionen = New System.Windows.Forms.GroupBox
        Me.lblJahr = New System.Windows.Forms.Label
        Me.zahlJahr = New System.Windows.Forms.NumericUpDown
        Me.DialogOeffnen = New System.Windows.Forms.OpenFileDialog
        Me.boxTuerUndAngel = New System.Windows.Forms.GroupBox
        Me.lblStraf = New System.Windows.Forms.Label
        Me.lblZivil = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.zahlStraf = New System.Windows.Forms.NumericUpDown
        Me.zahlZivil = New System.Windows.Forms.NumericUpDown
        Me.DruckerEinrichten = New System.Windows.Forms.PrintDialog
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.boxDateien.SuspendLayout()
        Me.boxTyp.SuspendLayout()
        Me.boxOptionen.SuspendLayout()
        CType(Me.zahlJahr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxTuerUndAngel.SuspendLayout()
        CType(Me.zahlStraf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.zahlZivil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'boxDateien
        '
        Me.boxDateien.BackColor = System.Drawing.Color.Transparent
        Me.boxDateien.Controls.Add(Me.buttonDateiHinzu)
        Me.boxDateien.Controls.Add(Me.buttonDateiEntfernen)
        Me.boxDateien.Controls.Add(Me.lblHinweis)
        Me.boxDateien.Controls.Add(Me.listDateien)
        Me.boxDateien.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxDateien.Location = New System.Drawing.Point(17, 176)
        Me.boxDateien.Name = "boxDateien"
        Me.boxDateien.Size = New System.Drawing.Size(600, 171)
        Me.boxDateien.TabIndex = 2
        Me.boxDateien.TabStop = False
        Me.boxDateien.Text = "Verfahrensdateien für die automatische Bericht-Erstellung"
        Me.boxDateien.Visible = False
        '
        'buttonDateiHinzu
        '
        Me.buttonDateiHinzu.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.buttonDateiHinzu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDateiHinzu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDateiHinzu.Image = CType(resources.GetObject("buttonDateiHinzu.Image"), System.Drawing.Image)
        Me.buttonDateiHinzu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttonDateiHinzu.Location = New System.Drawing.Point(174, 131)
        Me.buttonDateiHinzu.Name = "buttonDateiHinzu"
        Me.buttonDateiHinzu.Size = New System.Drawing.Size(167, 30)
        Me.buttonDateiHinzu.TabIndex = 2
        Me.buttonDateiHinzu.Text = "Datei(en) hinzufügen"
        Me.buttonDateiHinzu.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttonDateiHinzu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.buttonDateiHinzu.UseVisualStyleBackColor = False
        '
        'buttonDateiEntfernen
        '
        Me.buttonDateiEntfernen.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.buttonDateiEntfernen.Enabled = False
        Me.buttonDateiEntfernen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDateiEntfernen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDateiEntfernen.Image = CType(resources.GetObject("buttonDateiEntfernen.Image"), System.Drawing.Image)
        Me.buttonDateiEntfernen.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttonDateiEntfernen.Location = New System.Drawing.Point(15, 131)
        Me.buttonDateiEntfernen.Name = "buttonDateiEntfernen"
        Me.buttonDateiEntfernen.Size = New System.Drawing.Size(135, 30)
        Me.buttonDateiEntfernen.TabIndex = 1
        Me.buttonDateiEntfernen.Text = "Datei entfernen"
        Me.buttonDateiEntfernen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttonDateiEntfernen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.buttonDateiEntfernen.UseVisualStyleBackColor = False
        '
        'lblHinweis
        '
        Me.lblHinweis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHinweis.Location = New System.Drawing.Point(362, 25)
        Me.lblHinweis.Name = "lblHinweis"
        Me.lblHinweis.Size = New System.Drawing.Size(216, 120)
        Me.lblHinweis.TabIndex = 3
        Me.lblHinweis.Text = resources.GetString("lblHinweis.Text")
        '
        'listDateien
        '
        Me.listDateien.BackColor = System.Drawing.Color.White
        Me.listDateien.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.listDateien.ForeColor = System.Drawing.Color.Black
        Me.listDateien.FormattingEnabled = True
        Me.listDateien.ItemHeight = 16
        Me.listDateien.Location = New System.Drawing.Point(15, 25)
        Me.listDateien.Name = "listDateien"
        Me.listDateien.Size = New System.Drawing.Size(326, 100)
        Me.listDateien.TabIndex = 0
        '
        'boxTyp
        '
        Me.boxTyp.BackColor = System.Drawing.Color.Transparent
        Me.boxTyp.Controls.Add(Me.radioManuell)
        Me.boxTyp.Controls.Add(Me.radioAutomatisch)
        Me.boxTyp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxTyp.Location = New System.Drawing.Point(17, 17)
        Me.boxTyp.Name = "boxTyp"
        Me.boxTyp.Size = New System.Drawing.Size(600, 60)
        Me.boxTyp.TabIndex = 0
        Me.boxTyp.TabStop = False
        Me.boxTyp.Text = "Ausführung"
        '
        'radioManuell
        '
        Me.radioManuell.AutoSize = True
        Me.radioManuell.Checked = True
        Me.radioManuell.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioManuell.Location = New System.Drawing.Point(15, 25)
        Me.radioManuell.Name = "radioManuell"
        Me.radioManuell.Size = New System.Drawing.Size(245, 20)
        Me.radioManuell.TabIndex = 0
        Me.radioManuell.TabStop = True
        Me.radioManuell.Text = "Bericht-Vordruck zum Selbstausfüllen"
        Me.radioManuell.UseVisualStyleBackColor = True
        '
        'radioAutomatisch
        '
        Me.radioAutomatisch.AutoSize = True
        Me.radioAutomatisch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioAutomatisch.Location = New System.Drawing.Point(271, 25)
        Me.radioAutomatisch.Name = "radioAutomatisch"
        Me.radioAutomatisch.Size = New System.Drawing.Size(195, 20)
        Me.radioAutomatisch.TabIndex = 1
        Me.radioAutomatisch.Text = "Bericht automatisch erstellen"
        Me.radioAutomatisch.UseVisualStyleBackColor = True
        '
        'Einrichten
        '
        Me.Einrichten.BackColor = System.Drawing.Color.Gainsboro
        Me.Einrichten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Einrichten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Einrichten.Location = New System.Drawing.Point(248, 32)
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
        Me.Druckjob.DocumentName = "CuFAS NRW | Jahresbericht"
        '
        'boxOptionen
        '
        Me.boxOptionen.BackColor = System.Drawing.Color.Transparent
        Me.boxOptionen.Controls.Add(Me.lblJahr)
        Me.boxOptionen.Controls.Add(Me.zahlJahr)
        Me.boxOptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxOptionen.Location = New System.Drawing.Point(17, 98)
        Me.boxOptionen.Name = "boxOptionen"
        Me.boxOptionen.Size = New System.Drawing.Size(600, 57)
        Me.boxOptionen.TabIndex = 1
        Me.boxOptionen.TabStop = False
        Me.boxOptionen.Text = "Optionen"
        '
        'lblJahr
        '
        Me.lblJahr.AutoSize = True
        Me.lblJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJahr.Location = New System.Drawing.Point(15, 25)
        Me.lblJahr.Name = "lblJahr"
        Me.lblJahr.Size = New System.Drawing.Size(33, 16)
        Me.lblJahr.TabIndex = 0
        Me.lblJahr.Text = "Jahr"
        '
        'zahlJahr
        '
        Me.zahlJahr.BackColor = System.Drawing.Color.White
        Me.zahlJahr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zahlJahr.ForeColor = System.Drawing.Color.Black
        Me.zahlJahr.Location = New System.Drawing.Point(70, 23)
        Me.zahlJahr.Maximum = New Decimal(New Integer() {2030, 0, 0, 0})
        Me.zahlJahr.Minimum = New Decimal(New Integer() {2000, 0, 0, 0})
        Me.zahlJahr.Name = "zahlJahr"
        Me.zahlJahr.ReadOnly = True
        Me.zahlJahr.Size = New System.Drawing.Size(68, 22)
        Me.zahlJahr.TabIndex = 1
        Me.zahlJahr.Value = New Decimal(New Integer() {2000, 0, 0, 0})
        '
        'DialogOeffnen
        '
        Me.DialogOeffnen.DefaultExt = "cufx"
        Me.DialogOeffnen.Filter = "CuFAS-Verfahrensdateien (*.cufx)|*.cufx"
        Me.DialogOeffnen.Multiselect = True
        Me.DialogOeffnen.Title = "Verfahrensdatei(en) hinzufügen"
        '
        'boxTuerUndAngel
        '
        Me.boxTuerUndAngel.BackColor = System.Drawing.Color.Transparent
        Me.boxTuerUndAngel.Controls.Add(Me.lblStraf)
        Me.boxTuerUndAngel.Controls.Add(Me.lblZivil)
        Me.boxTuerUndAngel.Controls.Add(Me.Label1)
        Me.boxTuerUndAngel.Controls.Add(Me.zahlStraf)
        Me.boxTuerUndAngel.Controls.Add(Me.zahlZivil)
        Me.boxTuerUndAngel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxTuerUndAngel.Location = New System.Drawing.Point(17, 368)
        Me.boxTuerUndAngel.Name = "boxTuerUndAngel"
        Me.boxTuerUndAngel.Size = New System.Drawing.Size(600, 69)
        Me.boxTuerUndAngel.TabIndex = 1
        Me.boxTuerUndAngel.TabStop = False
        Me.boxTuerUndAngel.Text = "Tür- und Angelfälle"
        Me.boxTuerUndAngel.Visible = False
        '
        'lblStraf
        '
        Me.lblStraf.AutoSize = True
        Me.lblStraf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStraf.Location = New System.Drawing.Point(188, 30)
        Me.lblStraf.Name = "lblStraf"
        Me.lblStraf.Size = New System.Drawing.Size(66, 16)
        Me.lblStraf.TabIndex = 0
        Me.lblStraf.Text = "Strafrecht:"
        '
        'lblZivil
        '
        Me.lblZivil.AutoSize = True
        Me.lblZivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZivil.Location = New System.Drawing.Point(15, 30)
        Me.lblZivil.Name = "lblZivil"
        Me.lblZivil.Size = New System.Drawing.Size(63, 16)
        Me.lblZivil.TabIndex = 0
        Me.lblZivil.Text = "Zivilrecht:"
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(362, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(216, 33)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Beilegung ohne Einleitung eines Schiedsverfahrens"
        '
        'zahlStraf
        '
        Me.zahlStraf.BackColor = System.Drawing.Color.White
        Me.zahlStraf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zahlStraf.ForeColor = System.Drawing.Color.Black
        Me.zahlStraf.Location = New System.Drawing.Point(271, 28)
        Me.zahlStraf.Name = "zahlStraf"
        Me.zahlStraf.ReadOnly = True
        Me.zahlStraf.Size = New System.Drawing.Size(55, 22)
        Me.zahlStraf.TabIndex = 1
        '
        'zahlZivil
        '
        Me.zahlZivil.BackColor = System.Drawing.Color.White
        Me.zahlZivil.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zahlZivil.ForeColor = System.Drawing.Color.Black
        Me.zahlZivil.Location = New System.Drawing.Point(95, 28)
        Me.zahlZivil.Name = "zahlZivil"
        Me.zahlZivil.ReadOnly = True
        Me.zahlZivil.Size = New System.Drawing.Size(55, 22)
        Me.zahlZivil.TabIndex = 1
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
        Me.SplitContainer1.Panel1.AutoScroll = True
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer2)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttonDrucken)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttonAbbrechen)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttonVorschau)
        Me.SplitContainer1.Size = New System.Drawing.Size(634, 562)
        Me.SplitContainer1.SplitterDistance = 512
        Me.SplitContainer1.TabIndex = 7
        Me.SplitContainer1.TabStop = False
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer2.Panel1.Controls.Add(Me.Einrichten)
        Me.SplitContainer2.Panel1.Controls.Add(Me.lblDrucker)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.AutoScroll = True
        Me.SplitContainer2.Panel2.Controls.Add(Me.boxTyp)
        Me.SplitContainer2.Panel2.Controls.Add(Me.boxTuerUndAngel)
        Me.SplitContainer2.Panel2.Controls.Add(Me.boxDateien)
        Me.SplitContainer2.Panel2.Controls.Add(Me.boxOptionen)
        Me.SplitContainer2.Size = New System.Drawing.Size(634, 512)
        Me.SplitContainer2.SplitterDistance = 70
        Me.SplitContainer2.TabIndex = 7
        Me.SplitContainer2.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.comboDrucker)
        Me.Panel1.Location = New System.Drawing.Point(17, 32)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(225, 26)
        Me.Panel1.TabIndex = 3
        '
        'DruckJahresbericht
        '
        Me.AcceptButton = Me.buttonVorschau
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.buttonAbbrechen
        Me.ClientSize = New System.Drawing.Size(634, 562)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DruckJahresbericht"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Druck »Jahresbericht«"
        Me.boxDateien.ResumeLayout(False)
        Me.boxTyp.ResumeLayout(False)
        Me.boxTyp.PerformLayout()
        Me.boxOptionen.ResumeLayout(False)
        Me.boxOptionen.PerformLayout()
        CType(Me.zahlJahr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxTuerUndAngel.ResumeLayout(False)
        Me.boxTuerUndAngel.PerformLayout()
        CType(Me.zahlStraf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.zahlZivil, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents boxDateien As System.Windows.Forms.GroupBox
    Friend WithEvents boxTyp As System.Windows.Forms.GroupBox
    Friend WithEvents radioManuell As System.Windows.Forms.RadioButton
    Friend WithEvents radioAutomatisch As System.Windows.Forms.RadioButton
    Friend WithEvents Einrichten As System.Windows.Forms.Button
    Friend WithEvents comboDrucker As System.Windows.Forms.ComboBox
    Friend WithEvents lblDrucker As System.Windows.Forms.Label
    Friend WithEvents buttonVorschau As System.Windows.Forms.Button
    Friend WithEvents buttonAbbrechen As System.Windows.Forms.Button
    Friend WithEvents buttonDrucken As System.Windows.Forms.Button
    Friend WithEvents Druckjob As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolTipDruck As System.Windows.Forms.ToolTip
    Friend WithEvents listDateien As System.Windows.Forms.ListBox
    Friend WithEvents lblHinweis As System.Windows.Forms.Label
    Friend WithEvents boxOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents lblJahr As System.Windows.Forms.Label
    Friend WithEvents zahlJahr As System.Windows.Forms.NumericUpDown
    Friend WithEvents buttonDateiHinzu As System.Windows.Forms.Button
    Friend WithEvents buttonDateiEntfernen As System.Windows.Forms.Button
    Friend WithEvents DialogOeffnen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents boxTuerUndAngel As System.Windows.Forms.GroupBox
    Friend WithEvents lblStraf As System.Windows.Forms.Label
    Friend WithEvents lblZivil As System.Windows.Forms.Label
    Friend WithEvents zahlStraf As System.Windows.Forms.NumericUpDown
    Friend WithEvents zahlZivil As System.Windows.Forms.NumericUpDown
    Friend WithEvents DruckerEinrichten As System.Windows.Forms.PrintDialog
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
