<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruckLadung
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DruckLadung))
        Me.Einrichten = New System.Windows.Forms.Button()
        Me.comboDrucker = New System.Windows.Forms.ComboBox()
        Me.comboRechnung = New System.Windows.Forms.ComboBox()
        Me.checkRechnung = New System.Windows.Forms.CheckBox()
        Me.lblDrucker = New System.Windows.Forms.Label()
        Me.boxEmpfaenger = New System.Windows.Forms.GroupBox()
        Me.linkHilfeLaden = New System.Windows.Forms.LinkLabel()
        Me.radioNachricht = New System.Windows.Forms.RadioButton()
        Me.radioLadung = New System.Windows.Forms.RadioButton()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.comboNachricht = New System.Windows.Forms.ComboBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.comboLadung = New System.Windows.Forms.ComboBox()
        Me.buttonVorschau = New System.Windows.Forms.Button()
        Me.buttonAbbrechen = New System.Windows.Forms.Button()
        Me.buttonDrucken = New System.Windows.Forms.Button()
        Me.Druckjob = New System.Drawing.Printing.PrintDocument()
        Me.ToolTipDruck = New System.Windows.Forms.ToolTip(Me.components)
        Me.boxTermine = New System.Windows.Forms.GroupBox()
        Me.panelTermine2 = New System.Windows.Forms.Panel()
        Me.lblTermine2 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.comboTermine2 = New System.Windows.Forms.ComboBox()
        Me.lblTermine1b = New System.Windows.Forms.Label()
        Me.lblTermine1 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.comboTermine = New System.Windows.Forms.ComboBox()
        Me.boxOptionen = New System.Windows.Forms.GroupBox()
        Me.checkDatenschutz = New System.Windows.Forms.CheckBox()
        Me.checkAbschrift = New System.Windows.Forms.CheckBox()
        Me.checkOG = New System.Windows.Forms.CheckBox()
        Me.checkVermerkPZU = New System.Windows.Forms.CheckBox()
        Me.DruckerEinrichten = New System.Windows.Forms.PrintDialog()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.boxEmpfaenger.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.boxTermine.SuspendLayout()
        Me.panelTermine2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.boxOptionen.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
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
        'boxEmpfaenger
        '
        Me.boxEmpfaenger.BackColor = System.Drawing.Color.Transparent
        Me.boxEmpfaenger.Controls.Add(Me.linkHilfeLaden)
        Me.boxEmpfaenger.Controls.Add(Me.radioNachricht)
        Me.boxEmpfaenger.Controls.Add(Me.radioLadung)
        Me.boxEmpfaenger.Controls.Add(Me.Panel6)
        Me.boxEmpfaenger.Controls.Add(Me.Panel5)
        Me.boxEmpfaenger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxEmpfaenger.Location = New System.Drawing.Point(17, 137)
        Me.boxEmpfaenger.Name = "boxEmpfaenger"
        Me.boxEmpfaenger.Size = New System.Drawing.Size(600, 154)
        Me.boxEmpfaenger.TabIndex = 1
        Me.boxEmpfaenger.TabStop = False
        Me.boxEmpfaenger.Text = "Zu ladende Person (Ladungs-Empfänger)"
        '
        'linkHilfeLaden
        '
        Me.linkHilfeLaden.AutoSize = True
        Me.linkHilfeLaden.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkHilfeLaden.Location = New System.Drawing.Point(442, 22)
        Me.linkHilfeLaden.Name = "linkHilfeLaden"
        Me.linkHilfeLaden.Size = New System.Drawing.Size(145, 13)
        Me.linkHilfeLaden.TabIndex = 4
        Me.linkHilfeLaden.TabStop = True
        Me.linkHilfeLaden.Text = "Hilfe: Wer ist wann zu laden?"
        '
        'radioNachricht
        '
        Me.radioNachricht.AutoSize = True
        Me.radioNachricht.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioNachricht.Location = New System.Drawing.Point(15, 86)
        Me.radioNachricht.Name = "radioNachricht"
        Me.radioNachricht.Size = New System.Drawing.Size(183, 20)
        Me.radioNachricht.TabIndex = 1
        Me.radioNachricht.Text = "Benachrichtigungsformular"
        Me.radioNachricht.UseVisualStyleBackColor = True
        '
        'radioLadung
        '
        Me.radioLadung.AutoSize = True
        Me.radioLadung.Checked = True
        Me.radioLadung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioLadung.Location = New System.Drawing.Point(15, 25)
        Me.radioLadung.Name = "radioLadung"
        Me.radioLadung.Size = New System.Drawing.Size(125, 20)
        Me.radioLadung.TabIndex = 0
        Me.radioLadung.TabStop = True
        Me.radioLadung.Text = "Ladungsformular"
        Me.radioLadung.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.comboNachricht)
        Me.Panel6.Location = New System.Drawing.Point(33, 109)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(548, 26)
        Me.Panel6.TabIndex = 6
        '
        'comboNachricht
        '
        Me.comboNachricht.BackColor = System.Drawing.Color.White
        Me.comboNachricht.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboNachricht.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboNachricht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboNachricht.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboNachricht.ForeColor = System.Drawing.Color.Black
        Me.comboNachricht.FormattingEnabled = True
        Me.comboNachricht.Location = New System.Drawing.Point(0, 0)
        Me.comboNachricht.Name = "comboNachricht"
        Me.comboNachricht.Size = New System.Drawing.Size(546, 24)
        Me.comboNachricht.TabIndex = 3
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.comboLadung)
        Me.Panel5.Location = New System.Drawing.Point(33, 48)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(548, 26)
        Me.Panel5.TabIndex = 5
        '
        'comboLadung
        '
        Me.comboLadung.BackColor = System.Drawing.Color.White
        Me.comboLadung.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboLadung.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboLadung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboLadung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboLadung.ForeColor = System.Drawing.Color.Black
        Me.comboLadung.FormattingEnabled = True
        Me.comboLadung.Location = New System.Drawing.Point(0, 0)
        Me.comboLadung.Name = "comboLadung"
        Me.comboLadung.Size = New System.Drawing.Size(546, 24)
        Me.comboLadung.TabIndex = 2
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
        Me.Druckjob.DocumentName = "CuFAS NRW | Ladung"
        '
        'ToolTipDruck
        '
        '
        'boxTermine
        '
        Me.boxTermine.BackColor = System.Drawing.Color.Transparent
        Me.boxTermine.Controls.Add(Me.panelTermine2)
        Me.boxTermine.Controls.Add(Me.lblTermine1b)
        Me.boxTermine.Controls.Add(Me.lblTermine1)
        Me.boxTermine.Controls.Add(Me.Panel3)
        Me.boxTermine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxTermine.Location = New System.Drawing.Point(17, 17)
        Me.boxTermine.Name = "boxTermine"
        Me.boxTermine.Size = New System.Drawing.Size(600, 99)
        Me.boxTermine.TabIndex = 0
        Me.boxTermine.TabStop = False
        Me.boxTermine.Text = "Betrifft folgende Verhandlung"
        '
        'panelTermine2
        '
        Me.panelTermine2.Controls.Add(Me.lblTermine2)
        Me.panelTermine2.Controls.Add(Me.Panel4)
        Me.panelTermine2.Location = New System.Drawing.Point(294, 19)
        Me.panelTermine2.Name = "panelTermine2"
        Me.panelTermine2.Size = New System.Drawing.Size(300, 59)
        Me.panelTermine2.TabIndex = 3
        Me.panelTermine2.Visible = False
        '
        'lblTermine2
        '
        Me.lblTermine2.AutoSize = True
        Me.lblTermine2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTermine2.Location = New System.Drawing.Point(6, 6)
        Me.lblTermine2.Name = "lblTermine2"
        Me.lblTermine2.Size = New System.Drawing.Size(225, 16)
        Me.lblTermine2.TabIndex = 0
        Me.lblTermine2.Text = "Vorangegangene erste Verhandlung"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.comboTermine2)
        Me.Panel4.Location = New System.Drawing.Point(9, 25)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(265, 26)
        Me.Panel4.TabIndex = 5
        '
        'comboTermine2
        '
        Me.comboTermine2.BackColor = System.Drawing.Color.White
        Me.comboTermine2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboTermine2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboTermine2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboTermine2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTermine2.ForeColor = System.Drawing.Color.Black
        Me.comboTermine2.FormattingEnabled = True
        Me.comboTermine2.Location = New System.Drawing.Point(0, 0)
        Me.comboTermine2.Name = "comboTermine2"
        Me.comboTermine2.Size = New System.Drawing.Size(263, 24)
        Me.comboTermine2.TabIndex = 1
        '
        'lblTermine1b
        '
        Me.lblTermine1b.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTermine1b.Location = New System.Drawing.Point(72, 73)
        Me.lblTermine1b.Name = "lblTermine1b"
        Me.lblTermine1b.Size = New System.Drawing.Size(211, 17)
        Me.lblTermine1b.TabIndex = 2
        Me.lblTermine1b.Text = "Wiederaufnahme des Verfahrens"
        Me.lblTermine1b.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTermine1b.Visible = False
        '
        'lblTermine1
        '
        Me.lblTermine1.AutoSize = True
        Me.lblTermine1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTermine1.Location = New System.Drawing.Point(15, 25)
        Me.lblTermine1.Name = "lblTermine1"
        Me.lblTermine1.Size = New System.Drawing.Size(126, 16)
        Me.lblTermine1.TabIndex = 0
        Me.lblTermine1.Text = "Verhandlungstermin"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.comboTermine)
        Me.Panel3.Location = New System.Drawing.Point(18, 44)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(265, 26)
        Me.Panel3.TabIndex = 4
        '
        'comboTermine
        '
        Me.comboTermine.BackColor = System.Drawing.Color.White
        Me.comboTermine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboTermine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboTermine.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboTermine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboTermine.ForeColor = System.Drawing.Color.Black
        Me.comboTermine.FormattingEnabled = True
        Me.comboTermine.Location = New System.Drawing.Point(0, 0)
        Me.comboTermine.Name = "comboTermine"
        Me.comboTermine.Size = New System.Drawing.Size(263, 24)
        Me.comboTermine.TabIndex = 1
        '
        'boxOptionen
        '
        Me.boxOptionen.BackColor = System.Drawing.Color.Transparent
        Me.boxOptionen.Controls.Add(Me.checkDatenschutz)
        Me.boxOptionen.Controls.Add(Me.checkAbschrift)
        Me.boxOptionen.Controls.Add(Me.checkOG)
        Me.boxOptionen.Controls.Add(Me.checkVermerkPZU)
        Me.boxOptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxOptionen.Location = New System.Drawing.Point(18, 312)
        Me.boxOptionen.Name = "boxOptionen"
        Me.boxOptionen.Size = New System.Drawing.Size(600, 85)
        Me.boxOptionen.TabIndex = 2
        Me.boxOptionen.TabStop = False
        Me.boxOptionen.Text = "Druckoptionen"
        '
        'checkDatenschutz
        '
        Me.checkDatenschutz.AutoSize = True
        Me.checkDatenschutz.Checked = True
        Me.checkDatenschutz.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkDatenschutz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkDatenschutz.Location = New System.Drawing.Point(346, 51)
        Me.checkDatenschutz.Name = "checkDatenschutz"
        Me.checkDatenschutz.Size = New System.Drawing.Size(200, 20)
        Me.checkDatenschutz.TabIndex = 1
        Me.checkDatenschutz.Text = "Datenschutz-Infoblatt drucken"
        Me.checkDatenschutz.UseVisualStyleBackColor = True
        '
        'checkAbschrift
        '
        Me.checkAbschrift.AutoSize = True
        Me.checkAbschrift.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkAbschrift.Location = New System.Drawing.Point(346, 25)
        Me.checkAbschrift.Name = "checkAbschrift"
        Me.checkAbschrift.Size = New System.Drawing.Size(220, 20)
        Me.checkAbschrift.TabIndex = 1
        Me.checkAbschrift.Text = "Abschrift des Antrags mitdrucken"
        Me.checkAbschrift.UseVisualStyleBackColor = True
        '
        'checkOG
        '
        Me.checkOG.AutoSize = True
        Me.checkOG.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.checkOG.Enabled = False
        Me.checkOG.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkOG.Location = New System.Drawing.Point(15, 51)
        Me.checkOG.Name = "checkOG"
        Me.checkOG.Size = New System.Drawing.Size(320, 20)
        Me.checkOG.TabIndex = 2
        Me.checkOG.Text = "Hinweis auf beiliegenden Ordnungsgeldbescheid"
        Me.checkOG.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.checkOG.UseVisualStyleBackColor = True
        '
        'checkVermerkPZU
        '
        Me.checkVermerkPZU.AutoSize = True
        Me.checkVermerkPZU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkVermerkPZU.Location = New System.Drawing.Point(15, 25)
        Me.checkVermerkPZU.Name = "checkVermerkPZU"
        Me.checkVermerkPZU.Size = New System.Drawing.Size(275, 20)
        Me.checkVermerkPZU.TabIndex = 0
        Me.checkVermerkPZU.Text = "Vermerk ""Gegen Postzustellungsurkunde"""
        Me.checkVermerkPZU.UseVisualStyleBackColor = True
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
        Me.SplitContainer1.Size = New System.Drawing.Size(634, 522)
        Me.SplitContainer1.SplitterDistance = 472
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
        Me.SplitContainer2.Panel1.Controls.Add(Me.checkRechnung)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel2)
        Me.SplitContainer2.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.AutoScroll = True
        Me.SplitContainer2.Panel2.Controls.Add(Me.boxTermine)
        Me.SplitContainer2.Panel2.Controls.Add(Me.boxEmpfaenger)
        Me.SplitContainer2.Panel2.Controls.Add(Me.boxOptionen)
        Me.SplitContainer2.Size = New System.Drawing.Size(634, 472)
        Me.SplitContainer2.SplitterDistance = 70
        Me.SplitContainer2.TabIndex = 7
        Me.SplitContainer2.TabStop = False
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
        'DruckLadung
        '
        Me.AcceptButton = Me.buttonVorschau
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.buttonAbbrechen
        Me.ClientSize = New System.Drawing.Size(634, 522)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DruckLadung"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Druck Formular »Ladung«"
        Me.boxEmpfaenger.ResumeLayout(False)
        Me.boxEmpfaenger.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.boxTermine.ResumeLayout(False)
        Me.boxTermine.PerformLayout()
        Me.panelTermine2.ResumeLayout(False)
        Me.panelTermine2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.boxOptionen.ResumeLayout(False)
        Me.boxOptionen.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents comboDrucker As System.Windows.Forms.ComboBox
    Friend WithEvents comboRechnung As System.Windows.Forms.ComboBox
    Friend WithEvents checkRechnung As System.Windows.Forms.CheckBox
    Friend WithEvents lblDrucker As System.Windows.Forms.Label
    Friend WithEvents boxEmpfaenger As System.Windows.Forms.GroupBox
    Friend WithEvents buttonVorschau As System.Windows.Forms.Button
    Friend WithEvents buttonAbbrechen As System.Windows.Forms.Button
    Friend WithEvents buttonDrucken As System.Windows.Forms.Button
    Friend WithEvents Druckjob As System.Drawing.Printing.PrintDocument
    Friend WithEvents ToolTipDruck As System.Windows.Forms.ToolTip
    Friend WithEvents comboLadung As System.Windows.Forms.ComboBox
    Friend WithEvents comboNachricht As System.Windows.Forms.ComboBox
    Friend WithEvents radioNachricht As System.Windows.Forms.RadioButton
    Friend WithEvents radioLadung As System.Windows.Forms.RadioButton
    Friend WithEvents boxTermine As System.Windows.Forms.GroupBox
    Friend WithEvents comboTermine2 As System.Windows.Forms.ComboBox
    Friend WithEvents comboTermine As System.Windows.Forms.ComboBox
    Friend WithEvents lblTermine2 As System.Windows.Forms.Label
    Friend WithEvents lblTermine1 As System.Windows.Forms.Label
    Friend WithEvents panelTermine2 As System.Windows.Forms.Panel
    Friend WithEvents boxOptionen As System.Windows.Forms.GroupBox
    Friend WithEvents checkAbschrift As System.Windows.Forms.CheckBox
    Friend WithEvents checkVermerkPZU As System.Windows.Forms.CheckBox
    Friend WithEvents lblTermine1b As System.Windows.Forms.Label
    Friend WithEvents Einrichten As System.Windows.Forms.Button
    Friend WithEvents linkHilfeLaden As System.Windows.Forms.LinkLabel
    Friend WithEvents checkOG As System.Windows.Forms.CheckBox
    Friend WithEvents checkDatenschutz As System.Windows.Forms.CheckBox
    Friend WithEvents DruckerEinrichten As System.Windows.Forms.PrintDialog
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
End Class
