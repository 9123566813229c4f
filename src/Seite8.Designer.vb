<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Seite8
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Seite8))
        Me.panSeite8Split = New System.Windows.Forms.SplitContainer()
        Me.boxDrucken3 = New System.Windows.Forms.GroupBox()
        Me.buttonDruckenBuch = New System.Windows.Forms.Button()
        Me.buttonDruckenJahresbericht = New System.Windows.Forms.Button()
        Me.buttonDruckEmpfang = New System.Windows.Forms.Button()
        Me.buttonDruckenPZU = New System.Windows.Forms.Button()
        Me.buttonDruckenDatenschutz = New System.Windows.Forms.Button()
        Me.buttonDruckenBehoerden = New System.Windows.Forms.Button()
        Me.buttonDruckenVerlegung = New System.Windows.Forms.Button()
        Me.boxDrucken2 = New System.Windows.Forms.GroupBox()
        Me.buttonDruckenOrdnung = New System.Windows.Forms.Button()
        Me.buttonDruckenRechnung = New System.Windows.Forms.Button()
        Me.buttonDruckenQuittung = New System.Windows.Forms.Button()
        Me.buttonDruckenForderung = New System.Windows.Forms.Button()
        Me.boxDrucken1 = New System.Windows.Forms.GroupBox()
        Me.buttonDruckenErfolglos = New System.Windows.Forms.Button()
        Me.buttonDruckenProtokoll = New System.Windows.Forms.Button()
        Me.buttonDruckenLadung = New System.Windows.Forms.Button()
        Me.buttonDruckenAntrag = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.buttonDruckAnzeigen = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.comboDrucke = New System.Windows.Forms.ComboBox()
        Me.lblFormDruckenText = New System.Windows.Forms.Label()
        Me.picFormDruckenLogo = New System.Windows.Forms.PictureBox()
        Me.lblFormDruckenTitel = New System.Windows.Forms.Label()
        Me.ToolTipDruck = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.panSeite8Split, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panSeite8Split.Panel1.SuspendLayout()
        Me.panSeite8Split.Panel2.SuspendLayout()
        Me.panSeite8Split.SuspendLayout()
        Me.boxDrucken3.SuspendLayout()
        Me.boxDrucken2.SuspendLayout()
        Me.boxDrucken1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picFormDruckenLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panSeite8Split
        '
        Me.panSeite8Split.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panSeite8Split.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.panSeite8Split.Location = New System.Drawing.Point(0, 0)
        Me.panSeite8Split.Name = "panSeite8Split"
        '
        'panSeite8Split.Panel1
        '
        Me.panSeite8Split.Panel1.Controls.Add(Me.boxDrucken3)
        Me.panSeite8Split.Panel1.Controls.Add(Me.boxDrucken2)
        Me.panSeite8Split.Panel1.Controls.Add(Me.boxDrucken1)
        '
        'panSeite8Split.Panel2
        '
        Me.panSeite8Split.Panel2.Controls.Add(Me.SplitContainer1)
        Me.panSeite8Split.Panel2MinSize = 276
        Me.panSeite8Split.Size = New System.Drawing.Size(780, 612)
        Me.panSeite8Split.SplitterDistance = 500
        Me.panSeite8Split.TabIndex = 0
        Me.panSeite8Split.TabStop = False
        '
        'boxDrucken3
        '
        Me.boxDrucken3.Controls.Add(Me.buttonDruckenBuch)
        Me.boxDrucken3.Controls.Add(Me.buttonDruckenJahresbericht)
        Me.boxDrucken3.Controls.Add(Me.buttonDruckEmpfang)
        Me.boxDrucken3.Controls.Add(Me.buttonDruckenPZU)
        Me.boxDrucken3.Controls.Add(Me.buttonDruckenDatenschutz)
        Me.boxDrucken3.Controls.Add(Me.buttonDruckenBehoerden)
        Me.boxDrucken3.Controls.Add(Me.buttonDruckenVerlegung)
        Me.boxDrucken3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxDrucken3.ForeColor = System.Drawing.Color.Black
        Me.boxDrucken3.Location = New System.Drawing.Point(15, 322)
        Me.boxDrucken3.Name = "boxDrucken3"
        Me.boxDrucken3.Size = New System.Drawing.Size(455, 242)
        Me.boxDrucken3.TabIndex = 10
        Me.boxDrucken3.TabStop = False
        Me.boxDrucken3.Text = "Diverse"
        '
        'buttonDruckenBuch
        '
        Me.buttonDruckenBuch.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckenBuch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckenBuch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckenBuch.Location = New System.Drawing.Point(239, 180)
        Me.buttonDruckenBuch.Name = "buttonDruckenBuch"
        Me.buttonDruckenBuch.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckenBuch.TabIndex = 17
        Me.buttonDruckenBuch.Text = "Protokollbuch/Kassenbuch" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[ nur Vordruck ]"
        Me.buttonDruckenBuch.UseVisualStyleBackColor = False
        '
        'buttonDruckenJahresbericht
        '
        Me.buttonDruckenJahresbericht.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckenJahresbericht.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckenJahresbericht.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckenJahresbericht.Location = New System.Drawing.Point(15, 180)
        Me.buttonDruckenJahresbericht.Name = "buttonDruckenJahresbericht"
        Me.buttonDruckenJahresbericht.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckenJahresbericht.TabIndex = 16
        Me.buttonDruckenJahresbericht.Text = "Jahresbericht"
        Me.buttonDruckenJahresbericht.UseVisualStyleBackColor = False
        '
        'buttonDruckEmpfang
        '
        Me.buttonDruckEmpfang.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckEmpfang.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckEmpfang.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckEmpfang.Location = New System.Drawing.Point(15, 30)
        Me.buttonDruckEmpfang.Name = "buttonDruckEmpfang"
        Me.buttonDruckEmpfang.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckEmpfang.TabIndex = 11
        Me.buttonDruckEmpfang.Text = "Ladungs-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Empfangsbestätigung"
        Me.buttonDruckEmpfang.UseVisualStyleBackColor = False
        '
        'buttonDruckenPZU
        '
        Me.buttonDruckenPZU.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckenPZU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckenPZU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckenPZU.Location = New System.Drawing.Point(15, 130)
        Me.buttonDruckenPZU.Name = "buttonDruckenPZU"
        Me.buttonDruckenPZU.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckenPZU.TabIndex = 15
        Me.buttonDruckenPZU.Text = "Postzustellungsurkunde" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "[ nur Bedruckung ]"
        Me.buttonDruckenPZU.UseVisualStyleBackColor = False
        '
        'buttonDruckenDatenschutz
        '
        Me.buttonDruckenDatenschutz.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckenDatenschutz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckenDatenschutz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckenDatenschutz.Location = New System.Drawing.Point(239, 30)
        Me.buttonDruckenDatenschutz.Name = "buttonDruckenDatenschutz"
        Me.buttonDruckenDatenschutz.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckenDatenschutz.TabIndex = 12
        Me.buttonDruckenDatenschutz.Text = "Datenschutz-Informationsblatt"
        Me.buttonDruckenDatenschutz.UseVisualStyleBackColor = False
        '
        'buttonDruckenBehoerden
        '
        Me.buttonDruckenBehoerden.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckenBehoerden.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckenBehoerden.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckenBehoerden.Location = New System.Drawing.Point(239, 80)
        Me.buttonDruckenBehoerden.Name = "buttonDruckenBehoerden"
        Me.buttonDruckenBehoerden.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckenBehoerden.TabIndex = 14
        Me.buttonDruckenBehoerden.Text = "Bestätigung zur Vorlage bei Behörden"
        Me.buttonDruckenBehoerden.UseVisualStyleBackColor = False
        '
        'buttonDruckenVerlegung
        '
        Me.buttonDruckenVerlegung.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckenVerlegung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckenVerlegung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckenVerlegung.Location = New System.Drawing.Point(15, 80)
        Me.buttonDruckenVerlegung.Name = "buttonDruckenVerlegung"
        Me.buttonDruckenVerlegung.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckenVerlegung.TabIndex = 13
        Me.buttonDruckenVerlegung.Text = "Benachrichtigung über Terminverlegung"
        Me.buttonDruckenVerlegung.UseVisualStyleBackColor = False
        '
        'boxDrucken2
        '
        Me.boxDrucken2.Controls.Add(Me.buttonDruckenOrdnung)
        Me.boxDrucken2.Controls.Add(Me.buttonDruckenRechnung)
        Me.boxDrucken2.Controls.Add(Me.buttonDruckenQuittung)
        Me.boxDrucken2.Controls.Add(Me.buttonDruckenForderung)
        Me.boxDrucken2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxDrucken2.ForeColor = System.Drawing.Color.Black
        Me.boxDrucken2.Location = New System.Drawing.Point(15, 165)
        Me.boxDrucken2.Name = "boxDrucken2"
        Me.boxDrucken2.Size = New System.Drawing.Size(455, 141)
        Me.boxDrucken2.TabIndex = 5
        Me.boxDrucken2.TabStop = False
        Me.boxDrucken2.Text = "Kosten"
        '
        'buttonDruckenOrdnung
        '
        Me.buttonDruckenOrdnung.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckenOrdnung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckenOrdnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckenOrdnung.Location = New System.Drawing.Point(239, 80)
        Me.buttonDruckenOrdnung.Name = "buttonDruckenOrdnung"
        Me.buttonDruckenOrdnung.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckenOrdnung.TabIndex = 9
        Me.buttonDruckenOrdnung.Text = "Bescheid über Festsetzung eines Ordnungsgeldes"
        Me.buttonDruckenOrdnung.UseVisualStyleBackColor = False
        '
        'buttonDruckenRechnung
        '
        Me.buttonDruckenRechnung.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckenRechnung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckenRechnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckenRechnung.Location = New System.Drawing.Point(15, 80)
        Me.buttonDruckenRechnung.Name = "buttonDruckenRechnung"
        Me.buttonDruckenRechnung.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckenRechnung.TabIndex = 8
        Me.buttonDruckenRechnung.Text = "Kostenrechnung"
        Me.buttonDruckenRechnung.UseVisualStyleBackColor = False
        '
        'buttonDruckenQuittung
        '
        Me.buttonDruckenQuittung.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckenQuittung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckenQuittung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckenQuittung.Location = New System.Drawing.Point(239, 30)
        Me.buttonDruckenQuittung.Name = "buttonDruckenQuittung"
        Me.buttonDruckenQuittung.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckenQuittung.TabIndex = 7
        Me.buttonDruckenQuittung.Text = "Quittung"
        Me.buttonDruckenQuittung.UseVisualStyleBackColor = False
        '
        'buttonDruckenForderung
        '
        Me.buttonDruckenForderung.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckenForderung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckenForderung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckenForderung.Location = New System.Drawing.Point(15, 30)
        Me.buttonDruckenForderung.Name = "buttonDruckenForderung"
        Me.buttonDruckenForderung.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckenForderung.TabIndex = 6
        Me.buttonDruckenForderung.Text = "Anforderung eines Kostenvorschusses"
        Me.buttonDruckenForderung.UseVisualStyleBackColor = False
        '
        'boxDrucken1
        '
        Me.boxDrucken1.Controls.Add(Me.buttonDruckenErfolglos)
        Me.boxDrucken1.Controls.Add(Me.buttonDruckenProtokoll)
        Me.boxDrucken1.Controls.Add(Me.buttonDruckenLadung)
        Me.boxDrucken1.Controls.Add(Me.buttonDruckenAntrag)
        Me.boxDrucken1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxDrucken1.ForeColor = System.Drawing.Color.Black
        Me.boxDrucken1.Location = New System.Drawing.Point(15, 3)
        Me.boxDrucken1.Name = "boxDrucken1"
        Me.boxDrucken1.Size = New System.Drawing.Size(455, 141)
        Me.boxDrucken1.TabIndex = 0
        Me.boxDrucken1.TabStop = False
        Me.boxDrucken1.Text = "Verfahren / Verhandlung"
        '
        'buttonDruckenErfolglos
        '
        Me.buttonDruckenErfolglos.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckenErfolglos.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckenErfolglos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckenErfolglos.Location = New System.Drawing.Point(239, 81)
        Me.buttonDruckenErfolglos.Name = "buttonDruckenErfolglos"
        Me.buttonDruckenErfolglos.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckenErfolglos.TabIndex = 4
        Me.buttonDruckenErfolglos.Text = "Erfolglosigkeits-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "bescheinigung"
        Me.buttonDruckenErfolglos.UseVisualStyleBackColor = False
        '
        'buttonDruckenProtokoll
        '
        Me.buttonDruckenProtokoll.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckenProtokoll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckenProtokoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckenProtokoll.Location = New System.Drawing.Point(15, 80)
        Me.buttonDruckenProtokoll.Name = "buttonDruckenProtokoll"
        Me.buttonDruckenProtokoll.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckenProtokoll.TabIndex = 3
        Me.buttonDruckenProtokoll.Text = "Protokoll"
        Me.buttonDruckenProtokoll.UseVisualStyleBackColor = False
        '
        'buttonDruckenLadung
        '
        Me.buttonDruckenLadung.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckenLadung.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckenLadung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckenLadung.Location = New System.Drawing.Point(239, 31)
        Me.buttonDruckenLadung.Name = "buttonDruckenLadung"
        Me.buttonDruckenLadung.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckenLadung.TabIndex = 2
        Me.buttonDruckenLadung.Text = "Ladung"
        Me.buttonDruckenLadung.UseVisualStyleBackColor = False
        '
        'buttonDruckenAntrag
        '
        Me.buttonDruckenAntrag.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckenAntrag.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckenAntrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckenAntrag.Location = New System.Drawing.Point(15, 30)
        Me.buttonDruckenAntrag.Name = "buttonDruckenAntrag"
        Me.buttonDruckenAntrag.Size = New System.Drawing.Size(200, 44)
        Me.buttonDruckenAntrag.TabIndex = 1
        Me.buttonDruckenAntrag.Text = "Antrag"
        Me.buttonDruckenAntrag.UseVisualStyleBackColor = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttonDruckAnzeigen)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(153, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblFormDruckenText)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picFormDruckenLogo)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblFormDruckenTitel)
        Me.SplitContainer1.Size = New System.Drawing.Size(276, 612)
        Me.SplitContainer1.SplitterDistance = 382
        Me.SplitContainer1.TabIndex = 0
        Me.SplitContainer1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(183, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Bisherige Druckvorgänge"
        '
        'buttonDruckAnzeigen
        '
        Me.buttonDruckAnzeigen.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonDruckAnzeigen.Enabled = False
        Me.buttonDruckAnzeigen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonDruckAnzeigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonDruckAnzeigen.ForeColor = System.Drawing.Color.Black
        Me.buttonDruckAnzeigen.Location = New System.Drawing.Point(108, 65)
        Me.buttonDruckAnzeigen.Name = "buttonDruckAnzeigen"
        Me.buttonDruckAnzeigen.Size = New System.Drawing.Size(154, 27)
        Me.buttonDruckAnzeigen.TabIndex = 19
        Me.buttonDruckAnzeigen.Text = "Anzeigen / Löschen"
        Me.buttonDruckAnzeigen.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.comboDrucke)
        Me.Panel1.Location = New System.Drawing.Point(14, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(248, 26)
        Me.Panel1.TabIndex = 3
        '
        'comboDrucke
        '
        Me.comboDrucke.BackColor = System.Drawing.Color.White
        Me.comboDrucke.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboDrucke.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboDrucke.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboDrucke.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboDrucke.ForeColor = System.Drawing.Color.Black
        Me.comboDrucke.FormattingEnabled = True
        Me.comboDrucke.Location = New System.Drawing.Point(0, 0)
        Me.comboDrucke.MaxDropDownItems = 12
        Me.comboDrucke.Name = "comboDrucke"
        Me.comboDrucke.Size = New System.Drawing.Size(246, 24)
        Me.comboDrucke.TabIndex = 18
        '
        'lblFormDruckenText
        '
        Me.lblFormDruckenText.AutoEllipsis = True
        Me.lblFormDruckenText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormDruckenText.ForeColor = System.Drawing.Color.White
        Me.lblFormDruckenText.Location = New System.Drawing.Point(10, 69)
        Me.lblFormDruckenText.Name = "lblFormDruckenText"
        Me.lblFormDruckenText.Size = New System.Drawing.Size(253, 152)
        Me.lblFormDruckenText.TabIndex = 4
        Me.lblFormDruckenText.Text = resources.GetString("lblFormDruckenText.Text")
        '
        'picFormDruckenLogo
        '
        Me.picFormDruckenLogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.picFormDruckenLogo.Image = CType(resources.GetObject("picFormDruckenLogo.Image"), System.Drawing.Image)
        Me.picFormDruckenLogo.Location = New System.Drawing.Point(10, 13)
        Me.picFormDruckenLogo.Name = "picFormDruckenLogo"
        Me.picFormDruckenLogo.Size = New System.Drawing.Size(48, 48)
        Me.picFormDruckenLogo.TabIndex = 35
        Me.picFormDruckenLogo.TabStop = False
        '
        'lblFormDruckenTitel
        '
        Me.lblFormDruckenTitel.AutoSize = True
        Me.lblFormDruckenTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFormDruckenTitel.ForeColor = System.Drawing.Color.White
        Me.lblFormDruckenTitel.Location = New System.Drawing.Point(64, 25)
        Me.lblFormDruckenTitel.Name = "lblFormDruckenTitel"
        Me.lblFormDruckenTitel.Size = New System.Drawing.Size(171, 24)
        Me.lblFormDruckenTitel.TabIndex = 3
        Me.lblFormDruckenTitel.Text = "Formulare drucken"
        '
        'Seite8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.panSeite8Split)
        Me.Name = "Seite8"
        Me.Size = New System.Drawing.Size(780, 612)
        Me.panSeite8Split.Panel1.ResumeLayout(False)
        Me.panSeite8Split.Panel2.ResumeLayout(False)
        CType(Me.panSeite8Split, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panSeite8Split.ResumeLayout(False)
        Me.boxDrucken3.ResumeLayout(False)
        Me.boxDrucken2.ResumeLayout(False)
        Me.boxDrucken1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.picFormDruckenLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panSeite8Split As System.Windows.Forms.SplitContainer
    Friend WithEvents boxDrucken3 As System.Windows.Forms.GroupBox
    Friend WithEvents buttonDruckenPZU As System.Windows.Forms.Button
    Friend WithEvents buttonDruckenBehoerden As System.Windows.Forms.Button
    Friend WithEvents buttonDruckenVerlegung As System.Windows.Forms.Button
    Friend WithEvents boxDrucken2 As System.Windows.Forms.GroupBox
    Friend WithEvents buttonDruckenOrdnung As System.Windows.Forms.Button
    Friend WithEvents buttonDruckenRechnung As System.Windows.Forms.Button
    Friend WithEvents buttonDruckenQuittung As System.Windows.Forms.Button
    Friend WithEvents buttonDruckenForderung As System.Windows.Forms.Button
    Friend WithEvents boxDrucken1 As System.Windows.Forms.GroupBox
    Friend WithEvents buttonDruckenErfolglos As System.Windows.Forms.Button
    Friend WithEvents buttonDruckenProtokoll As System.Windows.Forms.Button
    Friend WithEvents buttonDruckenLadung As System.Windows.Forms.Button
    Friend WithEvents buttonDruckenAntrag As System.Windows.Forms.Button
    Friend WithEvents buttonDruckAnzeigen As System.Windows.Forms.Button
    Friend WithEvents comboDrucke As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblFormDruckenTitel As System.Windows.Forms.Label
    Friend WithEvents picFormDruckenLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblFormDruckenText As System.Windows.Forms.Label
    Friend WithEvents ToolTipDruck As System.Windows.Forms.ToolTip
    Friend WithEvents buttonDruckenBuch As System.Windows.Forms.Button
    Friend WithEvents buttonDruckenJahresbericht As System.Windows.Forms.Button
    Friend WithEvents buttonDruckenDatenschutz As System.Windows.Forms.Button
    Friend WithEvents buttonDruckEmpfang As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class
