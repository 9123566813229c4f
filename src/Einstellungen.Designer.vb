Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Einstellungen))
        Me.buttonOK = New System.Windows.Forms.Button
        Me.buttonAbbrechen = New System.Windows.Forms.Button
        Me.tabEinstellungen = New System.Windows.Forms.TabControl
        Me.tabEinstellungenSeite1 = New System.Windows.Forms.TabPage
        Me.picCuFASLizenz = New System.Windows.Forms.PictureBox
        Me.lblHilfeLink = New System.Windows.Forms.LinkLabel
        Me.lblWeblink = New System.Windows.Forms.LinkLabel
        Me.boxLizenz = New System.Windows.Forms.GroupBox
        Me.panelLizenzInhalt = New System.Windows.Forms.Panel
        Me.lblAmtsgericht = New System.Windows.Forms.Label
        Me.lblBezirk = New System.Windows.Forms.Label
        Me.lblLizenzID = New System.Windows.Forms.Label
        Me.lbl7 = New System.Windows.Forms.Label
        Me.lbl5 = New System.Windows.Forms.Label
        Me.lbl6 = New System.Windows.Forms.Label
        Me.lblKommune = New System.Windows.Forms.Label
        Me.lbl4 = New System.Windows.Forms.Label
        Me.lbl0 = New System.Windows.Forms.Label
        Me.lbl3 = New System.Windows.Forms.Label
        Me.lblErstellt = New System.Windows.Forms.Label
        Me.picLizenz = New System.Windows.Forms.PictureBox
        Me.listLizenzen = New System.Windows.Forms.ListBox
        Me.buttonLizenzEntfernen = New System.Windows.Forms.Button
        Me.buttonLizenzInstallieren = New System.Windows.Forms.Button
        Me.lblLizenz4 = New System.Windows.Forms.Label
        Me.boxBenutzer = New System.Windows.Forms.GroupBox
        Me.txtBenutzer = New System.Windows.Forms.TextBox
        Me.picBenutzer = New System.Windows.Forms.PictureBox
        Me.lblLizenz3 = New System.Windows.Forms.Label
        Me.lblLizenz1 = New System.Windows.Forms.Label
        Me.lblLizenz2 = New System.Windows.Forms.Label
        Me.boxLizenzAlternativ = New System.Windows.Forms.GroupBox
        Me.txtLizenzAlternativ = New System.Windows.Forms.TextBox
        Me.picLizenzAlternativ = New System.Windows.Forms.PictureBox
        Me.lblLizenzAlternativ = New System.Windows.Forms.Label
        Me.tabEinstellungenSeite2 = New System.Windows.Forms.TabPage
        Me.lblAmtsdaten28 = New System.Windows.Forms.Label
        Me.boxVerhandlungsort1 = New System.Windows.Forms.GroupBox
        Me.radioVerhandlungsortRaum3 = New System.Windows.Forms.RadioButton
        Me.radioVerhandlungsortRaum2 = New System.Windows.Forms.RadioButton
        Me.radioVerhandlungsortRaum1 = New System.Windows.Forms.RadioButton
        Me.boxAmtsgericht = New System.Windows.Forms.GroupBox
        Me.lblAmtsdaten27 = New System.Windows.Forms.Label
        Me.lblAmtsdaten24 = New System.Windows.Forms.Label
        Me.lblAmtsdaten23 = New System.Windows.Forms.Label
        Me.txtGerichtOrt = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten26 = New System.Windows.Forms.Label
        Me.txtGerichtPLZ = New System.Windows.Forms.TextBox
        Me.txtGerichtZusatz = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten25 = New System.Windows.Forms.Label
        Me.txtGerichtStrasse = New System.Windows.Forms.TextBox
        Me.txtAmtsgericht = New System.Windows.Forms.TextBox
        Me.txtGerichtName = New System.Windows.Forms.TextBox
        Me.boxStadt = New System.Windows.Forms.GroupBox
        Me.lblAmtsdaten22 = New System.Windows.Forms.Label
        Me.lblAmtsdaten18 = New System.Windows.Forms.Label
        Me.txtStadtOrt = New System.Windows.Forms.TextBox
        Me.txtStadtName = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten21 = New System.Windows.Forms.Label
        Me.txtStadtPLZ = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten20 = New System.Windows.Forms.Label
        Me.txtStadtZusatz = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten19 = New System.Windows.Forms.Label
        Me.txtStadtStrasse = New System.Windows.Forms.TextBox
        Me.boxVerhandlungsort2 = New System.Windows.Forms.GroupBox
        Me.panelVerhandlungsort = New System.Windows.Forms.Panel
        Me.lblAmtsdaten17 = New System.Windows.Forms.Label
        Me.lblAmtsdaten13 = New System.Windows.Forms.Label
        Me.txtVerhandlungsortOrt = New System.Windows.Forms.TextBox
        Me.txtVerhandlungsortName = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten16 = New System.Windows.Forms.Label
        Me.txtVerhandlungsortPLZ = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten15 = New System.Windows.Forms.Label
        Me.txtVerhandlungsortZusatz = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten14 = New System.Windows.Forms.Label
        Me.txtVerhandlungsortStrasse = New System.Windows.Forms.TextBox
        Me.radioVerhandlungsortAdresse2 = New System.Windows.Forms.RadioButton
        Me.radioVerhandlungsortAdresse1 = New System.Windows.Forms.RadioButton
        Me.boxSchiedsperson = New System.Windows.Forms.GroupBox
        Me.txtSchiedsmannOrt = New System.Windows.Forms.TextBox
        Me.panelKonto = New System.Windows.Forms.Panel
        Me.lblAmtsdaten12 = New System.Windows.Forms.Label
        Me.radioIBAN = New System.Windows.Forms.RadioButton
        Me.txtSchiedsmannKonto = New System.Windows.Forms.TextBox
        Me.radioKontonummer = New System.Windows.Forms.RadioButton
        Me.txtSchiedsmannBLZ = New System.Windows.Forms.TextBox
        Me.txtSchiedsmannBank = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten11 = New System.Windows.Forms.Label
        Me.checkMediator = New System.Windows.Forms.CheckBox
        Me.radioSchiedsfrau = New System.Windows.Forms.RadioButton
        Me.radioSchiedsmann = New System.Windows.Forms.RadioButton
        Me.lblAmtsdaten8 = New System.Windows.Forms.Label
        Me.lblAmtsdaten6 = New System.Windows.Forms.Label
        Me.lblAmtsdaten2 = New System.Windows.Forms.Label
        Me.txtSchiedsmannTelefax = New System.Windows.Forms.TextBox
        Me.txtSchiedsmannName = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten9 = New System.Windows.Forms.Label
        Me.txtSchiedsmannEmail = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten7 = New System.Windows.Forms.Label
        Me.txtSchiedsmannTelefon = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten5 = New System.Windows.Forms.Label
        Me.txtSchiedsmannPLZ = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten4 = New System.Windows.Forms.Label
        Me.txtSchiedsmannZusatz = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten3 = New System.Windows.Forms.Label
        Me.txtSchiedsmannStrasse = New System.Windows.Forms.TextBox
        Me.lblAmtsdaten1 = New System.Windows.Forms.Label
        Me.txtSchiedsmannVorname = New System.Windows.Forms.TextBox
        Me.tabEinstellungenSeite3 = New System.Windows.Forms.TabPage
        Me.boxDruckoptionen = New System.Windows.Forms.GroupBox
        Me.checkWappen = New System.Windows.Forms.CheckBox
        Me.radioHochachtungsvoll = New System.Windows.Forms.RadioButton
        Me.radioGruesse = New System.Windows.Forms.RadioButton
        Me.Label12 = New System.Windows.Forms.Label
        Me.boxKoordinaten = New System.Windows.Forms.GroupBox
        Me.picPZU = New System.Windows.Forms.PictureBox
        Me.buttonKoordinatenStandard = New System.Windows.Forms.Button
        Me.txtHoeheAbsender = New System.Windows.Forms.TextBox
        Me.txtYWertAbsender = New System.Windows.Forms.TextBox
        Me.txtHoeheAdresse = New System.Windows.Forms.TextBox
        Me.txtYWertAdresse = New System.Windows.Forms.TextBox
        Me.txtHoeheNummer = New System.Windows.Forms.TextBox
        Me.txtYWertNummer = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblKoordinaten4 = New System.Windows.Forms.Label
        Me.txtBreiteAbsender = New System.Windows.Forms.TextBox
        Me.txtXWertAbsender = New System.Windows.Forms.TextBox
        Me.txtBreiteAdresse = New System.Windows.Forms.TextBox
        Me.txtXWertAdresse = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblKoordinaten15 = New System.Windows.Forms.Label
        Me.txtBreiteNummer = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtXWertNummer = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblKoordinaten10 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblKoordinaten13 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.lblKoordinaten2 = New System.Windows.Forms.Label
        Me.lblKoordinaten8 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblKoordinaten11 = New System.Windows.Forms.Label
        Me.lblKoordinaten5 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblKoordinaten6 = New System.Windows.Forms.Label
        Me.lblKoordinaten3 = New System.Windows.Forms.Label
        Me.lblKoordinaten1 = New System.Windows.Forms.Label
        Me.boxGebuehren = New System.Windows.Forms.GroupBox
        Me.txtVorschuss = New System.Windows.Forms.TextBox
        Me.lblGebuehren12 = New System.Windows.Forms.Label
        Me.lblGebuehren11 = New System.Windows.Forms.Label
        Me.buttonGebuehrenStandard = New System.Windows.Forms.Button
        Me.txtProPZU = New System.Windows.Forms.TextBox
        Me.txtSeiten = New System.Windows.Forms.TextBox
        Me.txtProFormular2 = New System.Windows.Forms.TextBox
        Me.txtProFormular1 = New System.Windows.Forms.TextBox
        Me.txtMitVergleich = New System.Windows.Forms.TextBox
        Me.txtOhneVergleich = New System.Windows.Forms.TextBox
        Me.lblGebuehren8 = New System.Windows.Forms.Label
        Me.lblGebuehren10 = New System.Windows.Forms.Label
        Me.lblGebuehren6 = New System.Windows.Forms.Label
        Me.lblGebuehren9 = New System.Windows.Forms.Label
        Me.lblGebuehren4 = New System.Windows.Forms.Label
        Me.lblGebuehren7 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblGebuehren5 = New System.Windows.Forms.Label
        Me.lblGebuehren3 = New System.Windows.Forms.Label
        Me.lblGebuehren2 = New System.Windows.Forms.Label
        Me.lblGebuehren1 = New System.Windows.Forms.Label
        Me.tabEinstellungenSeite4 = New System.Windows.Forms.TabPage
        Me.boxTextbausteine = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.BausteineListe = New CuFAS2.InfoList
        Me.buttonTextbausteineLoeschen = New System.Windows.Forms.Button
        Me.buttonTextbausteineBearbeiten = New System.Windows.Forms.Button
        Me.buttonTextbausteineHinzu = New System.Windows.Forms.Button
        Me.txtTextbausteine = New System.Windows.Forms.TextBox
        Me.tabEinstellungenSeite5 = New System.Windows.Forms.TabPage
        Me.boxVerschiedenes = New System.Windows.Forms.GroupBox
        Me.checkLizenzAuswahl = New System.Windows.Forms.CheckBox
        Me.checkTypo = New System.Windows.Forms.CheckBox
        Me.checkAudio = New System.Windows.Forms.CheckBox
        Me.boxAnsicht = New System.Windows.Forms.GroupBox
        Me.lblZoom = New System.Windows.Forms.Label
        Me.lblVorschauZoom = New System.Windows.Forms.Label
        Me.ZahlZoom = New System.Windows.Forms.NumericUpDown
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.comboZoom = New System.Windows.Forms.ComboBox
        Me.boxLetzteDateien = New System.Windows.Forms.GroupBox
        Me.ZahlDateien = New System.Windows.Forms.NumericUpDown
        Me.buttonListeLoeschen = New System.Windows.Forms.Button
        Me.lblDateien2 = New System.Windows.Forms.Label
        Me.boxPfade = New System.Windows.Forms.GroupBox
        Me.buttonPfad = New System.Windows.Forms.Button
        Me.txtPfad = New System.Windows.Forms.TextBox
        Me.lblPfad = New System.Windows.Forms.Label
        Me.lblWarnung = New System.Windows.Forms.Label
        Me.DialogOrdnerAuswahl = New System.Windows.Forms.FolderBrowserDialog
        Me.DialogDateiOeffnen = New System.Windows.Forms.OpenFileDialog
        Me.ToolTipEinstellungen = New System.Windows.Forms.ToolTip(Me.components)
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.tabEinstellungen.SuspendLayout()
        Me.tabEinstellungenSeite1.SuspendLayout()
        CType(Me.picCuFASLizenz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxLizenz.SuspendLayout()
        Me.panelLizenzInhalt.SuspendLayout()
        CType(Me.picLizenz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxBenutzer.SuspendLayout()
        CType(Me.picBenutzer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxLizenzAlternativ.SuspendLayout()
        CType(Me.picLizenzAlternativ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEinstellungenSeite2.SuspendLayout()
        Me.boxVerhandlungsort1.SuspendLayout()
        Me.boxAmtsgericht.SuspendLayout()
        Me.boxStadt.SuspendLayout()
        Me.boxVerhandlungsort2.SuspendLayout()
        Me.panelVerhandlungsort.SuspendLayout()
        Me.boxSchiedsperson.SuspendLayout()
        Me.panelKonto.SuspendLayout()
        Me.tabEinstellungenSeite3.SuspendLayout()
        Me.boxDruckoptionen.SuspendLayout()
        Me.boxKoordinaten.SuspendLayout()
        CType(Me.picPZU, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxGebuehren.SuspendLayout()
        Me.tabEinstellungenSeite4.SuspendLayout()
        Me.boxTextbausteine.SuspendLayout()
        Me.tabEinstellungenSeite5.SuspendLayout()
        Me.boxVerschiedenes.SuspendLayout()
        Me.boxAnsicht.SuspendLayout()
        CType(Me.ZahlZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.boxLetzteDateien.SuspendLayout()
        CType(Me.ZahlDateien, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxPfade.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'buttonOK
        '
        Me.buttonOK.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonOK.ForeColor = System.Drawing.Color.Black
        Me.buttonOK.Location = New System.Drawing.Point(668, 14)
        Me.buttonOK.Name = "buttonOK"
        Me.buttonOK.Size = New System.Drawing.Size(100, 27)
        Me.buttonOK.TabIndex = 100
        Me.buttonOK.Text = "OK"
        Me.buttonOK.UseVisualStyleBackColor = False
        '
        'buttonAbbrechen
        '
        Me.buttonAbbrechen.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonAbbrechen.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.buttonAbbrechen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonAbbrechen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonAbbrechen.ForeColor = System.Drawing.Color.Black
        Me.buttonAbbrechen.Location = New System.Drawing.Point(562, 14)
        Me.buttonAbbrechen.Name = "buttonAbbrechen"
        Me.buttonAbbrechen.Size = New System.Drawing.Size(100, 27)
        Me.buttonAbbrechen.TabIndex = 101
        Me.buttonAbbrechen.Text = "Abbrechen"
        Me.buttonAbbrechen.UseVisualStyleBackColor = False
        '
        'tabEinstellungen
        '
        Me.tabEinstellungen.Controls.Add(Me.tabEinstellungenSeite1)
        Me.tabEinstellungen.Controls.Add(Me.tabEinstellungenSeite2)
        Me.tabEinstellungen.Controls.Add(Me.tabEinstellungenSeite3)
        Me.tabEinstellungen.Controls.Add(Me.tabEinstellungenSeite4)
        Me.tabEinstellungen.Controls.Add(Me.tabEinstellungenSeite5)
        Me.tabEinstellungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabEinstellungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabEinstellungen.Location = New System.Drawing.Point(0, 0)
        Me.tabEinstellungen.Name = "tabEinstellungen"
        Me.tabEinstellungen.SelectedIndex = 0
        Me.tabEinstellungen.Size = New System.Drawing.Size(784, 523)
        Me.tabEinstellungen.TabIndex = 0
        '
        'tabEinstellungenSeite1
        '
        Me.tabEinstellungenSeite1.AutoScroll = True
        Me.tabEinstellungenSeite1.Controls.Add(Me.picCuFASLizenz)
        Me.tabEinstellungenSeite1.Controls.Add(Me.lblHilfeLink)
        Me.tabEinstellungenSeite1.Controls.Add(Me.lblWeblink)
        Me.tabEinstellungenSeite1.Controls.Add(Me.boxLizenz)
        Me.tabEinstellungenSeite1.Controls.Add(Me.boxBenutzer)
        Me.tabEinstellungenSeite1.Controls.Add(Me.lblLizenz1)
        Me.tabEinstellungenSeite1.Controls.Add(Me.lblLizenz2)
        Me.tabEinstellungenSeite1.Controls.Add(Me.boxLizenzAlternativ)
        Me.tabEinstellungenSeite1.ForeColor = System.Drawing.Color.Black
        Me.tabEinstellungenSeite1.Location = New System.Drawing.Point(4, 25)
        Me.tabEinstellungenSeite1.Name = "tabEinstellungenSeite1"
        Me.tabEinstellungenSeite1.Padding = New System.Windows.Forms.Padding(3)
        Me.tabEinstellungenSeite1.Size = New System.Drawing.Size(776, 494)
        Me.tabEinstellungenSeite1.TabIndex = 0
        Me.tabEinstellungenSeite1.Text = "Lizenzen"
        Me.tabEinstellungenSeite1.UseVisualStyleBackColor = True
        '
        'picCuFASLizenz
        '
        Me.picCuFASLizenz.Cursor = System.Windows.Forms.Cursors.Default
        Me.picCuFASLizenz.Image = CType(resources.GetObject("picCuFASLizenz.Image"), System.Drawing.Image)
        Me.picCuFASLizenz.Location = New System.Drawing.Point(23, 22)
        Me.picCuFASLizenz.Name = "picCuFASLizenz"
        Me.picCuFASLizenz.Size = New System.Drawing.Size(300, 60)
        Me.picCuFASLizenz.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCuFASLizenz.TabIndex = 4
        Me.picCuFASLizenz.TabStop = False
        '
        'lblHilfeLink
        '
        Me.lblHilfeLink.AutoSize = True
        Me.lblHilfeLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHilfeLink.Location = New System.Drawing.Point(105, 413)
        Me.lblHilfeLink.Name = "lblHilfeLink"
        Me.lblHilfeLink.Size = New System.Drawing.Size(156, 13)
        Me.lblHilfeLink.TabIndex = 3
        Me.lblHilfeLink.TabStop = True
        Me.lblHilfeLink.Text = "Hilfe zur Lizenzverwaltung"
        '
        'lblWeblink
        '
        Me.lblWeblink.AutoSize = True
        Me.lblWeblink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeblink.Location = New System.Drawing.Point(131, 255)
        Me.lblWeblink.Name = "lblWeblink"
        Me.lblWeblink.Size = New System.Drawing.Size(87, 13)
        Me.lblWeblink.TabIndex = 1
        Me.lblWeblink.TabStop = True
        Me.lblWeblink.Text = "www.produktseite.example"
        '
        'boxLizenz
        '
        Me.boxLizenz.Controls.Add(Me.panelLizenzInhalt)
        Me.boxLizenz.Controls.Add(Me.picLizenz)
        Me.boxLizenz.Controls.Add(Me.listLizenzen)
        Me.boxLizenz.Controls.Add(Me.buttonLizenzEntfernen)
        Me.boxLizenz.Controls.Add(Me.buttonLizenzInstallieren)
        Me.boxLizenz.Controls.Add(Me.lblLizenz4)
        Me.boxLizenz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxLizenz.ForeColor = System.Drawing.Color.Black
        Me.boxLizenz.Location = New System.Drawing.Point(357, 136)
        Me.boxLizenz.Name = "boxLizenz"
        Me.boxLizenz.Size = New System.Drawing.Size(387, 317)
        Me.boxLizenz.TabIndex = 4
        Me.boxLizenz.TabStop = False
        Me.boxLizenz.Text = "Lizenzverwaltung"
        '
        'panelLizenzInhalt
        '
        Me.panelLizenzInhalt.Controls.Add(Me.lblAmtsgericht)
        Me.panelLizenzInhalt.Controls.Add(Me.lblBezirk)
        Me.panelLizenzInhalt.Controls.Add(Me.lblLizenzID)
        Me.panelLizenzInhalt.Controls.Add(Me.lbl7)
        Me.panelLizenzInhalt.Controls.Add(Me.lbl5)
        Me.panelLizenzInhalt.Controls.Add(Me.lbl6)
        Me.panelLizenzInhalt.Controls.Add(Me.lblKommune)
        Me.panelLizenzInhalt.Controls.Add(Me.lbl4)
        Me.panelLizenzInhalt.Controls.Add(Me.lbl0)
        Me.panelLizenzInhalt.Controls.Add(Me.lbl3)
        Me.panelLizenzInhalt.Controls.Add(Me.lblErstellt)
        Me.panelLizenzInhalt.Location = New System.Drawing.Point(54, 189)
        Me.panelLizenzInhalt.Name = "panelLizenzInhalt"
        Me.panelLizenzInhalt.Size = New System.Drawing.Size(314, 110)
        Me.panelLizenzInhalt.TabIndex = 32
        '
        'lblAmtsgericht
        '
        Me.lblAmtsgericht.AutoSize = True
        Me.lblAmtsgericht.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsgericht.Location = New System.Drawing.Point(70, 95)
        Me.lblAmtsgericht.Name = "lblAmtsgericht"
        Me.lblAmtsgericht.Size = New System.Drawing.Size(56, 12)
        Me.lblAmtsgericht.TabIndex = 31
        Me.lblAmtsgericht.Text = "Musterstadt"
        '
        'lblBezirk
        '
        Me.lblBezirk.AutoSize = True
        Me.lblBezirk.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBezirk.Location = New System.Drawing.Point(70, 61)
        Me.lblBezirk.Name = "lblBezirk"
        Me.lblBezirk.Size = New System.Drawing.Size(64, 12)
        Me.lblBezirk.TabIndex = 27
        Me.lblBezirk.Text = "Musterstadt II"
        '
        'lblLizenzID
        '
        Me.lblLizenzID.AutoSize = True
        Me.lblLizenzID.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLizenzID.Location = New System.Drawing.Point(70, 39)
        Me.lblLizenzID.Name = "lblLizenzID"
        Me.lblLizenzID.Size = New System.Drawing.Size(55, 12)
        Me.lblLizenzID.TabIndex = 25
        Me.lblLizenzID.Text = "1187793032"
        '
        'lbl7
        '
        Me.lbl7.AutoSize = True
        Me.lbl7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.Location = New System.Drawing.Point(5, 95)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.Size = New System.Drawing.Size(59, 12)
        Me.lbl7.TabIndex = 30
        Me.lbl7.Text = "Amtsgericht:"
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.Location = New System.Drawing.Point(5, 61)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(34, 12)
        Me.lbl5.TabIndex = 26
        Me.lbl5.Text = "Bezirk:"
        '
        'lbl6
        '
        Me.lbl6.AutoSize = True
        Me.lbl6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.Location = New System.Drawing.Point(5, 78)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(50, 12)
        Me.lbl6.TabIndex = 28
        Me.lbl6.Text = "Kommune:"
        '
        'lblKommune
        '
        Me.lblKommune.AutoSize = True
        Me.lblKommune.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKommune.Location = New System.Drawing.Point(70, 78)
        Me.lblKommune.Name = "lblKommune"
        Me.lblKommune.Size = New System.Drawing.Size(80, 12)
        Me.lblKommune.TabIndex = 29
        Me.lblKommune.Text = "Stadt Musterstadt"
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.Location = New System.Drawing.Point(5, 39)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(48, 12)
        Me.lbl4.TabIndex = 24
        Me.lbl4.Text = "Lizenz-ID:"
        '
        'lbl0
        '
        Me.lbl0.AutoSize = True
        Me.lbl0.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl0.Location = New System.Drawing.Point(5, 5)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(84, 12)
        Me.lbl0.TabIndex = 18
        Me.lbl0.Text = "LIZENZINHALT"
        '
        'lbl3
        '
        Me.lbl3.AutoSize = True
        Me.lbl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.Location = New System.Drawing.Point(5, 22)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(37, 12)
        Me.lbl3.TabIndex = 22
        Me.lbl3.Text = "Erstellt:"
        '
        'lblErstellt
        '
        Me.lblErstellt.AutoSize = True
        Me.lblErstellt.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblErstellt.Location = New System.Drawing.Point(70, 22)
        Me.lblErstellt.Name = "lblErstellt"
        Me.lblErstellt.Size = New System.Drawing.Size(110, 12)
        Me.lblErstellt.TabIndex = 23
        Me.lblErstellt.Text = "31.12.2007 | 17:35:26 Uhr"
        '
        'picLizenz
        '
        Me.picLizenz.Cursor = System.Windows.Forms.Cursors.Default
        Me.picLizenz.Image = CType(resources.GetObject("picLizenz.Image"), System.Drawing.Image)
        Me.picLizenz.Location = New System.Drawing.Point(13, 27)
        Me.picLizenz.Name = "picLizenz"
        Me.picLizenz.Size = New System.Drawing.Size(32, 32)
        Me.picLizenz.TabIndex = 17
        Me.picLizenz.TabStop = False
        '
        'listLizenzen
        '
        Me.listLizenzen.BackColor = System.Drawing.Color.White
        Me.listLizenzen.ForeColor = System.Drawing.Color.Black
        Me.listLizenzen.FormattingEnabled = True
        Me.listLizenzen.ItemHeight = 16
        Me.listLizenzen.Location = New System.Drawing.Point(54, 64)
        Me.listLizenzen.Name = "listLizenzen"
        Me.listLizenzen.Size = New System.Drawing.Size(314, 68)
        Me.listLizenzen.TabIndex = 3
        '
        'buttonLizenzEntfernen
        '
        Me.buttonLizenzEntfernen.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.buttonLizenzEntfernen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonLizenzEntfernen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonLizenzEntfernen.Image = CType(resources.GetObject("buttonLizenzEntfernen.Image"), System.Drawing.Image)
        Me.buttonLizenzEntfernen.Location = New System.Drawing.Point(252, 138)
        Me.buttonLizenzEntfernen.Name = "buttonLizenzEntfernen"
        Me.buttonLizenzEntfernen.Size = New System.Drawing.Size(116, 30)
        Me.buttonLizenzEntfernen.TabIndex = 6
        Me.buttonLizenzEntfernen.Text = "Entfernen"
        Me.buttonLizenzEntfernen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttonLizenzEntfernen.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.buttonLizenzEntfernen.UseVisualStyleBackColor = False
        '
        'buttonLizenzInstallieren
        '
        Me.buttonLizenzInstallieren.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.buttonLizenzInstallieren.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonLizenzInstallieren.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonLizenzInstallieren.Image = CType(resources.GetObject("buttonLizenzInstallieren.Image"), System.Drawing.Image)
        Me.buttonLizenzInstallieren.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttonLizenzInstallieren.Location = New System.Drawing.Point(54, 138)
        Me.buttonLizenzInstallieren.Name = "buttonLizenzInstallieren"
        Me.buttonLizenzInstallieren.Size = New System.Drawing.Size(192, 30)
        Me.buttonLizenzInstallieren.TabIndex = 5
        Me.buttonLizenzInstallieren.Text = "Neue Lizenz hinzufügen"
        Me.buttonLizenzInstallieren.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttonLizenzInstallieren.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.buttonLizenzInstallieren.UseVisualStyleBackColor = False
        '
        'lblLizenz4
        '
        Me.lblLizenz4.AutoSize = True
        Me.lblLizenz4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLizenz4.Location = New System.Drawing.Point(51, 27)
        Me.lblLizenz4.Name = "lblLizenz4"
        Me.lblLizenz4.Size = New System.Drawing.Size(198, 32)
        Me.lblLizenz4.TabIndex = 2
        Me.lblLizenz4.Text = "Für den aktuellen Benutzer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "sind folgende Lizenzen installiert"
        '
        'boxBenutzer
        '
        Me.boxBenutzer.Controls.Add(Me.txtBenutzer)
        Me.boxBenutzer.Controls.Add(Me.picBenutzer)
        Me.boxBenutzer.Controls.Add(Me.lblLizenz3)
        Me.boxBenutzer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxBenutzer.ForeColor = System.Drawing.Color.Black
        Me.boxBenutzer.Location = New System.Drawing.Point(357, 15)
        Me.boxBenutzer.Name = "boxBenutzer"
        Me.boxBenutzer.Size = New System.Drawing.Size(387, 100)
        Me.boxBenutzer.TabIndex = 4
        Me.boxBenutzer.TabStop = False
        Me.boxBenutzer.Text = "Benutzer"
        '
        'txtBenutzer
        '
        Me.txtBenutzer.BackColor = System.Drawing.Color.White
        Me.txtBenutzer.ForeColor = System.Drawing.Color.Black
        Me.txtBenutzer.Location = New System.Drawing.Point(54, 64)
        Me.txtBenutzer.Name = "txtBenutzer"
        Me.txtBenutzer.ReadOnly = True
        Me.txtBenutzer.Size = New System.Drawing.Size(314, 22)
        Me.txtBenutzer.TabIndex = 1
        Me.txtBenutzer.TabStop = False
        Me.txtBenutzer.Text = "Mustermann"
        '
        'picBenutzer
        '
        Me.picBenutzer.Cursor = System.Windows.Forms.Cursors.Default
        Me.picBenutzer.Image = CType(resources.GetObject("picBenutzer.Image"), System.Drawing.Image)
        Me.picBenutzer.Location = New System.Drawing.Point(13, 27)
        Me.picBenutzer.Name = "picBenutzer"
        Me.picBenutzer.Size = New System.Drawing.Size(32, 32)
        Me.picBenutzer.TabIndex = 17
        Me.picBenutzer.TabStop = False
        '
        'lblLizenz3
        '
        Me.lblLizenz3.AutoSize = True
        Me.lblLizenz3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLizenz3.Location = New System.Drawing.Point(51, 27)
        Me.lblLizenz3.Name = "lblLizenz3"
        Me.lblLizenz3.Size = New System.Drawing.Size(146, 32)
        Me.lblLizenz3.TabIndex = 0
        Me.lblLizenz3.Text = "Derzeit bei Windows" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "angemeldeter Benutzer"
        '
        'lblLizenz1
        '
        Me.lblLizenz1.AutoEllipsis = True
        Me.lblLizenz1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLizenz1.Location = New System.Drawing.Point(21, 99)
        Me.lblLizenz1.Name = "lblLizenz1"
        Me.lblLizenz1.Size = New System.Drawing.Size(302, 144)
        Me.lblLizenz1.TabIndex = 0
        Me.lblLizenz1.Text = resources.GetString("lblLizenz1.Text")
        '
        'lblLizenz2
        '
        Me.lblLizenz2.AutoEllipsis = True
        Me.lblLizenz2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLizenz2.Location = New System.Drawing.Point(20, 296)
        Me.lblLizenz2.Name = "lblLizenz2"
        Me.lblLizenz2.Size = New System.Drawing.Size(302, 104)
        Me.lblLizenz2.TabIndex = 2
        Me.lblLizenz2.Text = resources.GetString("lblLizenz2.Text")
        '
        'boxLizenzAlternativ
        '
        Me.boxLizenzAlternativ.Controls.Add(Me.txtLizenzAlternativ)
        Me.boxLizenzAlternativ.Controls.Add(Me.picLizenzAlternativ)
        Me.boxLizenzAlternativ.Controls.Add(Me.lblLizenzAlternativ)
        Me.boxLizenzAlternativ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxLizenzAlternativ.ForeColor = System.Drawing.Color.Black
        Me.boxLizenzAlternativ.Location = New System.Drawing.Point(357, 136)
        Me.boxLizenzAlternativ.Name = "boxLizenzAlternativ"
        Me.boxLizenzAlternativ.Size = New System.Drawing.Size(387, 100)
        Me.boxLizenzAlternativ.TabIndex = 4
        Me.boxLizenzAlternativ.TabStop = False
        Me.boxLizenzAlternativ.Text = "Fremde Lizenz"
        Me.boxLizenzAlternativ.Visible = False
        '
        'txtLizenzAlternativ
        '
        Me.txtLizenzAlternativ.BackColor = System.Drawing.Color.White
        Me.txtLizenzAlternativ.ForeColor = System.Drawing.Color.Black
        Me.txtLizenzAlternativ.Location = New System.Drawing.Point(54, 64)
        Me.txtLizenzAlternativ.Name = "txtLizenzAlternativ"
        Me.txtLizenzAlternativ.ReadOnly = True
        Me.txtLizenzAlternativ.Size = New System.Drawing.Size(314, 22)
        Me.txtLizenzAlternativ.TabIndex = 1
        Me.txtLizenzAlternativ.TabStop = False
        Me.txtLizenzAlternativ.Text = "Fremdbezirk"
        '
        'picLizenzAlternativ
        '
        Me.picLizenzAlternativ.Cursor = System.Windows.Forms.Cursors.Default
        Me.picLizenzAlternativ.Image = CType(resources.GetObject("picLizenzAlternativ.Image"), System.Drawing.Image)
        Me.picLizenzAlternativ.Location = New System.Drawing.Point(13, 27)
        Me.picLizenzAlternativ.Name = "picLizenzAlternativ"
        Me.picLizenzAlternativ.Size = New System.Drawing.Size(32, 32)
        Me.picLizenzAlternativ.TabIndex = 17
        Me.picLizenzAlternativ.TabStop = False
        '
        'lblLizenzAlternativ
        '
        Me.lblLizenzAlternativ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLizenzAlternativ.Location = New System.Drawing.Point(51, 27)
        Me.lblLizenzAlternativ.Name = "lblLizenzAlternativ"
        Me.lblLizenzAlternativ.Size = New System.Drawing.Size(317, 32)
        Me.lblLizenzAlternativ.TabIndex = 0
        Me.lblLizenzAlternativ.Text = "Die geöffnete Datei wurde" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "mit der folgenden Lizenz erstellt"
        '
        'tabEinstellungenSeite2
        '
        Me.tabEinstellungenSeite2.AutoScroll = True
        Me.tabEinstellungenSeite2.Controls.Add(Me.lblAmtsdaten28)
        Me.tabEinstellungenSeite2.Controls.Add(Me.boxVerhandlungsort1)
        Me.tabEinstellungenSeite2.Controls.Add(Me.boxAmtsgericht)
        Me.tabEinstellungenSeite2.Controls.Add(Me.boxStadt)
        Me.tabEinstellungenSeite2.Controls.Add(Me.boxVerhandlungsort2)
        Me.tabEinstellungenSeite2.Controls.Add(Me.boxSchiedsperson)
        Me.tabEinstellungenSeite2.Location = New System.Drawing.Point(4, 25)
        Me.tabEinstellungenSeite2.Name = "tabEinstellungenSeite2"
        Me.tabEinstellungenSeite2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabEinstellungenSeite2.Size = New System.Drawing.Size(776, 494)
        Me.tabEinstellungenSeite2.TabIndex = 1
        Me.tabEinstellungenSeite2.Text = "Amtsdaten"
        Me.tabEinstellungenSeite2.UseVisualStyleBackColor = True
        '
        'lblAmtsdaten28
        '
        Me.lblAmtsdaten28.AutoSize = True
        Me.lblAmtsdaten28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten28.Location = New System.Drawing.Point(406, 468)
        Me.lblAmtsdaten28.Name = "lblAmtsdaten28"
        Me.lblAmtsdaten28.Size = New System.Drawing.Size(347, 13)
        Me.lblAmtsdaten28.TabIndex = 5
        Me.lblAmtsdaten28.Text = "*Pflichtangabe   ** inkl. Bezeichnung der Körperschaft, z.B. „Stadt Köln"""
        '
        'boxVerhandlungsort1
        '
        Me.boxVerhandlungsort1.Controls.Add(Me.radioVerhandlungsortRaum3)
        Me.boxVerhandlungsort1.Controls.Add(Me.radioVerhandlungsortRaum2)
        Me.boxVerhandlungsort1.Controls.Add(Me.radioVerhandlungsortRaum1)
        Me.boxVerhandlungsort1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxVerhandlungsort1.Location = New System.Drawing.Point(12, 397)
        Me.boxVerhandlungsort1.Name = "boxVerhandlungsort1"
        Me.boxVerhandlungsort1.Size = New System.Drawing.Size(357, 60)
        Me.boxVerhandlungsort1.TabIndex = 1
        Me.boxVerhandlungsort1.TabStop = False
        Me.boxVerhandlungsort1.Text = "Verhandlungsort ist..."
        '
        'radioVerhandlungsortRaum3
        '
        Me.radioVerhandlungsortRaum3.AutoSize = True
        Me.radioVerhandlungsortRaum3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioVerhandlungsortRaum3.Location = New System.Drawing.Point(220, 25)
        Me.radioVerhandlungsortRaum3.Name = "radioVerhandlungsortRaum3"
        Me.radioVerhandlungsortRaum3.Size = New System.Drawing.Size(62, 20)
        Me.radioVerhandlungsortRaum3.TabIndex = 2
        Me.radioVerhandlungsortRaum3.Text = "...Büro"
        Me.radioVerhandlungsortRaum3.UseVisualStyleBackColor = True
        '
        'radioVerhandlungsortRaum2
        '
        Me.radioVerhandlungsortRaum2.AutoSize = True
        Me.radioVerhandlungsortRaum2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioVerhandlungsortRaum2.Location = New System.Drawing.Point(115, 25)
        Me.radioVerhandlungsortRaum2.Name = "radioVerhandlungsortRaum2"
        Me.radioVerhandlungsortRaum2.Size = New System.Drawing.Size(94, 20)
        Me.radioVerhandlungsortRaum2.TabIndex = 1
        Me.radioVerhandlungsortRaum2.Text = "...Amtsraum"
        Me.radioVerhandlungsortRaum2.UseVisualStyleBackColor = True
        '
        'radioVerhandlungsortRaum1
        '
        Me.radioVerhandlungsortRaum1.AutoSize = True
        Me.radioVerhandlungsortRaum1.Checked = True
        Me.radioVerhandlungsortRaum1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioVerhandlungsortRaum1.Location = New System.Drawing.Point(13, 25)
        Me.radioVerhandlungsortRaum1.Name = "radioVerhandlungsortRaum1"
        Me.radioVerhandlungsortRaum1.Size = New System.Drawing.Size(91, 20)
        Me.radioVerhandlungsortRaum1.TabIndex = 0
        Me.radioVerhandlungsortRaum1.TabStop = True
        Me.radioVerhandlungsortRaum1.Text = "...Wohnung"
        Me.radioVerhandlungsortRaum1.UseVisualStyleBackColor = True
        '
        'boxAmtsgericht
        '
        Me.boxAmtsgericht.Controls.Add(Me.lblAmtsdaten27)
        Me.boxAmtsgericht.Controls.Add(Me.lblAmtsdaten24)
        Me.boxAmtsgericht.Controls.Add(Me.lblAmtsdaten23)
        Me.boxAmtsgericht.Controls.Add(Me.txtGerichtOrt)
        Me.boxAmtsgericht.Controls.Add(Me.lblAmtsdaten26)
        Me.boxAmtsgericht.Controls.Add(Me.txtGerichtPLZ)
        Me.boxAmtsgericht.Controls.Add(Me.txtGerichtZusatz)
        Me.boxAmtsgericht.Controls.Add(Me.lblAmtsdaten25)
        Me.boxAmtsgericht.Controls.Add(Me.txtGerichtStrasse)
        Me.boxAmtsgericht.Controls.Add(Me.txtAmtsgericht)
        Me.boxAmtsgericht.Controls.Add(Me.txtGerichtName)
        Me.boxAmtsgericht.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxAmtsgericht.Location = New System.Drawing.Point(407, 327)
        Me.boxAmtsgericht.Name = "boxAmtsgericht"
        Me.boxAmtsgericht.Size = New System.Drawing.Size(357, 130)
        Me.boxAmtsgericht.TabIndex = 4
        Me.boxAmtsgericht.TabStop = False
        Me.boxAmtsgericht.Text = "Zuständiges Amtsgericht"
        '
        'lblAmtsdaten27
        '
        Me.lblAmtsdaten27.AutoSize = True
        Me.lblAmtsdaten27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten27.Location = New System.Drawing.Point(206, 74)
        Me.lblAmtsdaten27.Name = "lblAmtsdaten27"
        Me.lblAmtsdaten27.Size = New System.Drawing.Size(29, 16)
        Me.lblAmtsdaten27.TabIndex = 9
        Me.lblAmtsdaten27.Text = "Ort*"
        '
        'lblAmtsdaten24
        '
        Me.lblAmtsdaten24.AutoSize = True
        Me.lblAmtsdaten24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten24.Location = New System.Drawing.Point(156, 25)
        Me.lblAmtsdaten24.Name = "lblAmtsdaten24"
        Me.lblAmtsdaten24.Size = New System.Drawing.Size(167, 16)
        Me.lblAmtsdaten24.TabIndex = 3
        Me.lblAmtsdaten24.Text = "Straße, Hausnr. (Postfach)*"
        '
        'lblAmtsdaten23
        '
        Me.lblAmtsdaten23.AutoSize = True
        Me.lblAmtsdaten23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten23.Location = New System.Drawing.Point(12, 25)
        Me.lblAmtsdaten23.Name = "lblAmtsdaten23"
        Me.lblAmtsdaten23.Size = New System.Drawing.Size(49, 16)
        Me.lblAmtsdaten23.TabIndex = 0
        Me.lblAmtsdaten23.Text = "Name*"
        '
        'txtGerichtOrt
        '
        Me.txtGerichtOrt.BackColor = System.Drawing.Color.White
        Me.txtGerichtOrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGerichtOrt.Location = New System.Drawing.Point(209, 93)
        Me.txtGerichtOrt.MaxLength = 300
        Me.txtGerichtOrt.Name = "txtGerichtOrt"
        Me.txtGerichtOrt.Size = New System.Drawing.Size(130, 22)
        Me.txtGerichtOrt.TabIndex = 10
        '
        'lblAmtsdaten26
        '
        Me.lblAmtsdaten26.AutoSize = True
        Me.lblAmtsdaten26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten26.Location = New System.Drawing.Point(156, 74)
        Me.lblAmtsdaten26.Name = "lblAmtsdaten26"
        Me.lblAmtsdaten26.Size = New System.Drawing.Size(36, 16)
        Me.lblAmtsdaten26.TabIndex = 7
        Me.lblAmtsdaten26.Text = "PLZ*"
        '
        'txtGerichtPLZ
        '
        Me.txtGerichtPLZ.BackColor = System.Drawing.Color.White
        Me.txtGerichtPLZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGerichtPLZ.Location = New System.Drawing.Point(159, 93)
        Me.txtGerichtPLZ.MaxLength = 5
        Me.txtGerichtPLZ.Name = "txtGerichtPLZ"
        Me.txtGerichtPLZ.Size = New System.Drawing.Size(44, 22)
        Me.txtGerichtPLZ.TabIndex = 8
        '
        'txtGerichtZusatz
        '
        Me.txtGerichtZusatz.BackColor = System.Drawing.Color.White
        Me.txtGerichtZusatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGerichtZusatz.Location = New System.Drawing.Point(13, 93)
        Me.txtGerichtZusatz.MaxLength = 300
        Me.txtGerichtZusatz.Name = "txtGerichtZusatz"
        Me.txtGerichtZusatz.Size = New System.Drawing.Size(140, 22)
        Me.txtGerichtZusatz.TabIndex = 6
        '
        'lblAmtsdaten25
        '
        Me.lblAmtsdaten25.AutoSize = True
        Me.lblAmtsdaten25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten25.Location = New System.Drawing.Point(12, 74)
        Me.lblAmtsdaten25.Name = "lblAmtsdaten25"
        Me.lblAmtsdaten25.Size = New System.Drawing.Size(87, 16)
        Me.lblAmtsdaten25.TabIndex = 5
        Me.lblAmtsdaten25.Text = "Adresszusatz"
        Me.ToolTipEinstellungen.SetToolTip(Me.lblAmtsdaten25, "*Angabe ist optional")
        '
        'txtGerichtStrasse
        '
        Me.txtGerichtStrasse.BackColor = System.Drawing.Color.White
        Me.txtGerichtStrasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGerichtStrasse.Location = New System.Drawing.Point(159, 44)
        Me.txtGerichtStrasse.MaxLength = 300
        Me.txtGerichtStrasse.Name = "txtGerichtStrasse"
        Me.txtGerichtStrasse.Size = New System.Drawing.Size(180, 22)
        Me.txtGerichtStrasse.TabIndex = 4
        '
        'txtAmtsgericht
        '
        Me.txtAmtsgericht.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtAmtsgericht.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmtsgericht.ForeColor = System.Drawing.Color.Black
        Me.txtAmtsgericht.Location = New System.Drawing.Point(13, 44)
        Me.txtAmtsgericht.Name = "txtAmtsgericht"
        Me.txtAmtsgericht.ReadOnly = True
        Me.txtAmtsgericht.Size = New System.Drawing.Size(53, 22)
        Me.txtAmtsgericht.TabIndex = 1
        Me.txtAmtsgericht.TabStop = False
        Me.txtAmtsgericht.Text = "Amtsg."
        '
        'txtGerichtName
        '
        Me.txtGerichtName.BackColor = System.Drawing.Color.White
        Me.txtGerichtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGerichtName.Location = New System.Drawing.Point(64, 44)
        Me.txtGerichtName.MaxLength = 300
        Me.txtGerichtName.Name = "txtGerichtName"
        Me.txtGerichtName.Size = New System.Drawing.Size(89, 22)
        Me.txtGerichtName.TabIndex = 2
        '
        'boxStadt
        '
        Me.boxStadt.Controls.Add(Me.lblAmtsdaten22)
        Me.boxStadt.Controls.Add(Me.lblAmtsdaten18)
        Me.boxStadt.Controls.Add(Me.txtStadtOrt)
        Me.boxStadt.Controls.Add(Me.txtStadtName)
        Me.boxStadt.Controls.Add(Me.lblAmtsdaten21)
        Me.boxStadt.Controls.Add(Me.txtStadtPLZ)
        Me.boxStadt.Controls.Add(Me.lblAmtsdaten20)
        Me.boxStadt.Controls.Add(Me.txtStadtZusatz)
        Me.boxStadt.Controls.Add(Me.lblAmtsdaten19)
        Me.boxStadt.Controls.Add(Me.txtStadtStrasse)
        Me.boxStadt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxStadt.Location = New System.Drawing.Point(407, 181)
        Me.boxStadt.Name = "boxStadt"
        Me.boxStadt.Size = New System.Drawing.Size(357, 130)
        Me.boxStadt.TabIndex = 3
        Me.boxStadt.TabStop = False
        Me.boxStadt.Text = "Stadt-/Gemeindeverwaltung"
        '
        'lblAmtsdaten22
        '
        Me.lblAmtsdaten22.AutoSize = True
        Me.lblAmtsdaten22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten22.Location = New System.Drawing.Point(206, 74)
        Me.lblAmtsdaten22.Name = "lblAmtsdaten22"
        Me.lblAmtsdaten22.Size = New System.Drawing.Size(29, 16)
        Me.lblAmtsdaten22.TabIndex = 8
        Me.lblAmtsdaten22.Text = "Ort*"
        '
        'lblAmtsdaten18
        '
        Me.lblAmtsdaten18.AutoSize = True
        Me.lblAmtsdaten18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten18.Location = New System.Drawing.Point(12, 25)
        Me.lblAmtsdaten18.Name = "lblAmtsdaten18"
        Me.lblAmtsdaten18.Size = New System.Drawing.Size(54, 16)
        Me.lblAmtsdaten18.TabIndex = 0
        Me.lblAmtsdaten18.Text = "Name**"
        Me.ToolTipEinstellungen.SetToolTip(Me.lblAmtsdaten18, "**kompletter Titel, z.B. „Stadt Köln""")
        '
        'txtStadtOrt
        '
        Me.txtStadtOrt.BackColor = System.Drawing.Color.White
        Me.txtStadtOrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStadtOrt.Location = New System.Drawing.Point(209, 93)
        Me.txtStadtOrt.MaxLength = 300
        Me.txtStadtOrt.Name = "txtStadtOrt"
        Me.txtStadtOrt.Size = New System.Drawing.Size(130, 22)
        Me.txtStadtOrt.TabIndex = 9
        '
        'txtStadtName
        '
        Me.txtStadtName.BackColor = System.Drawing.Color.White
        Me.txtStadtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStadtName.Location = New System.Drawing.Point(13, 44)
        Me.txtStadtName.MaxLength = 300
        Me.txtStadtName.Name = "txtStadtName"
        Me.txtStadtName.Size = New System.Drawing.Size(140, 22)
        Me.txtStadtName.TabIndex = 1
        '
        'lblAmtsdaten21
        '
        Me.lblAmtsdaten21.AutoSize = True
        Me.lblAmtsdaten21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten21.Location = New System.Drawing.Point(156, 74)
        Me.lblAmtsdaten21.Name = "lblAmtsdaten21"
        Me.lblAmtsdaten21.Size = New System.Drawing.Size(36, 16)
        Me.lblAmtsdaten21.TabIndex = 6
        Me.lblAmtsdaten21.Text = "PLZ*"
        '
        'txtStadtPLZ
        '
        Me.txtStadtPLZ.BackColor = System.Drawing.Color.White
        Me.txtStadtPLZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStadtPLZ.Location = New System.Drawing.Point(159, 93)
        Me.txtStadtPLZ.MaxLength = 5
        Me.txtStadtPLZ.Name = "txtStadtPLZ"
        Me.txtStadtPLZ.Size = New System.Drawing.Size(44, 22)
        Me.txtStadtPLZ.TabIndex = 7
        '
        'lblAmtsdaten20
        '
        Me.lblAmtsdaten20.AutoSize = True
        Me.lblAmtsdaten20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten20.Location = New System.Drawing.Point(12, 74)
        Me.lblAmtsdaten20.Name = "lblAmtsdaten20"
        Me.lblAmtsdaten20.Size = New System.Drawing.Size(87, 16)
        Me.lblAmtsdaten20.TabIndex = 4
        Me.lblAmtsdaten20.Text = "Adresszusatz"
        Me.ToolTipEinstellungen.SetToolTip(Me.lblAmtsdaten20, "*Angabe ist optional")
        '
        'txtStadtZusatz
        '
        Me.txtStadtZusatz.BackColor = System.Drawing.Color.White
        Me.txtStadtZusatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStadtZusatz.Location = New System.Drawing.Point(13, 93)
        Me.txtStadtZusatz.MaxLength = 300
        Me.txtStadtZusatz.Name = "txtStadtZusatz"
        Me.txtStadtZusatz.Size = New System.Drawing.Size(140, 22)
        Me.txtStadtZusatz.TabIndex = 5
        '
        'lblAmtsdaten19
        '
        Me.lblAmtsdaten19.AutoSize = True
        Me.lblAmtsdaten19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten19.Location = New System.Drawing.Point(156, 24)
        Me.lblAmtsdaten19.Name = "lblAmtsdaten19"
        Me.lblAmtsdaten19.Size = New System.Drawing.Size(167, 16)
        Me.lblAmtsdaten19.TabIndex = 2
        Me.lblAmtsdaten19.Text = "Straße, Hausnr. (Postfach)*"
        '
        'txtStadtStrasse
        '
        Me.txtStadtStrasse.BackColor = System.Drawing.Color.White
        Me.txtStadtStrasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStadtStrasse.Location = New System.Drawing.Point(159, 44)
        Me.txtStadtStrasse.MaxLength = 300
        Me.txtStadtStrasse.Name = "txtStadtStrasse"
        Me.txtStadtStrasse.Size = New System.Drawing.Size(180, 22)
        Me.txtStadtStrasse.TabIndex = 3
        '
        'boxVerhandlungsort2
        '
        Me.boxVerhandlungsort2.Controls.Add(Me.panelVerhandlungsort)
        Me.boxVerhandlungsort2.Controls.Add(Me.radioVerhandlungsortAdresse2)
        Me.boxVerhandlungsort2.Controls.Add(Me.radioVerhandlungsortAdresse1)
        Me.boxVerhandlungsort2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxVerhandlungsort2.Location = New System.Drawing.Point(407, 11)
        Me.boxVerhandlungsort2.Name = "boxVerhandlungsort2"
        Me.boxVerhandlungsort2.Size = New System.Drawing.Size(357, 154)
        Me.boxVerhandlungsort2.TabIndex = 2
        Me.boxVerhandlungsort2.TabStop = False
        Me.boxVerhandlungsort2.Text = "Verhandlungsort"
        '
        'panelVerhandlungsort
        '
        Me.panelVerhandlungsort.Controls.Add(Me.lblAmtsdaten17)
        Me.panelVerhandlungsort.Controls.Add(Me.lblAmtsdaten13)
        Me.panelVerhandlungsort.Controls.Add(Me.txtVerhandlungsortOrt)
        Me.panelVerhandlungsort.Controls.Add(Me.txtVerhandlungsortName)
        Me.panelVerhandlungsort.Controls.Add(Me.lblAmtsdaten16)
        Me.panelVerhandlungsort.Controls.Add(Me.txtVerhandlungsortPLZ)
        Me.panelVerhandlungsort.Controls.Add(Me.lblAmtsdaten15)
        Me.panelVerhandlungsort.Controls.Add(Me.txtVerhandlungsortZusatz)
        Me.panelVerhandlungsort.Controls.Add(Me.lblAmtsdaten14)
        Me.panelVerhandlungsort.Controls.Add(Me.txtVerhandlungsortStrasse)
        Me.panelVerhandlungsort.Enabled = False
        Me.panelVerhandlungsort.Location = New System.Drawing.Point(6, 48)
        Me.panelVerhandlungsort.Name = "panelVerhandlungsort"
        Me.panelVerhandlungsort.Size = New System.Drawing.Size(345, 102)
        Me.panelVerhandlungsort.TabIndex = 2
        '
        'lblAmtsdaten17
        '
        Me.lblAmtsdaten17.AutoSize = True
        Me.lblAmtsdaten17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten17.Location = New System.Drawing.Point(200, 52)
        Me.lblAmtsdaten17.Name = "lblAmtsdaten17"
        Me.lblAmtsdaten17.Size = New System.Drawing.Size(29, 16)
        Me.lblAmtsdaten17.TabIndex = 8
        Me.lblAmtsdaten17.Text = "Ort*"
        '
        'lblAmtsdaten13
        '
        Me.lblAmtsdaten13.AutoSize = True
        Me.lblAmtsdaten13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten13.Location = New System.Drawing.Point(6, 3)
        Me.lblAmtsdaten13.Name = "lblAmtsdaten13"
        Me.lblAmtsdaten13.Size = New System.Drawing.Size(44, 16)
        Me.lblAmtsdaten13.TabIndex = 0
        Me.lblAmtsdaten13.Text = "Name"
        Me.ToolTipEinstellungen.SetToolTip(Me.lblAmtsdaten13, "*Angabe ist optional")
        '
        'txtVerhandlungsortOrt
        '
        Me.txtVerhandlungsortOrt.BackColor = System.Drawing.Color.White
        Me.txtVerhandlungsortOrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerhandlungsortOrt.Location = New System.Drawing.Point(203, 71)
        Me.txtVerhandlungsortOrt.MaxLength = 300
        Me.txtVerhandlungsortOrt.Name = "txtVerhandlungsortOrt"
        Me.txtVerhandlungsortOrt.Size = New System.Drawing.Size(130, 22)
        Me.txtVerhandlungsortOrt.TabIndex = 9
        '
        'txtVerhandlungsortName
        '
        Me.txtVerhandlungsortName.BackColor = System.Drawing.Color.White
        Me.txtVerhandlungsortName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerhandlungsortName.Location = New System.Drawing.Point(7, 23)
        Me.txtVerhandlungsortName.MaxLength = 300
        Me.txtVerhandlungsortName.Name = "txtVerhandlungsortName"
        Me.txtVerhandlungsortName.Size = New System.Drawing.Size(140, 22)
        Me.txtVerhandlungsortName.TabIndex = 1
        '
        'lblAmtsdaten16
        '
        Me.lblAmtsdaten16.AutoSize = True
        Me.lblAmtsdaten16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten16.Location = New System.Drawing.Point(150, 52)
        Me.lblAmtsdaten16.Name = "lblAmtsdaten16"
        Me.lblAmtsdaten16.Size = New System.Drawing.Size(36, 16)
        Me.lblAmtsdaten16.TabIndex = 6
        Me.lblAmtsdaten16.Text = "PLZ*"
        '
        'txtVerhandlungsortPLZ
        '
        Me.txtVerhandlungsortPLZ.BackColor = System.Drawing.Color.White
        Me.txtVerhandlungsortPLZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerhandlungsortPLZ.Location = New System.Drawing.Point(153, 71)
        Me.txtVerhandlungsortPLZ.MaxLength = 5
        Me.txtVerhandlungsortPLZ.Name = "txtVerhandlungsortPLZ"
        Me.txtVerhandlungsortPLZ.Size = New System.Drawing.Size(44, 22)
        Me.txtVerhandlungsortPLZ.TabIndex = 7
        '
        'lblAmtsdaten15
        '
        Me.lblAmtsdaten15.AutoSize = True
        Me.lblAmtsdaten15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten15.Location = New System.Drawing.Point(6, 52)
        Me.lblAmtsdaten15.Name = "lblAmtsdaten15"
        Me.lblAmtsdaten15.Size = New System.Drawing.Size(87, 16)
        Me.lblAmtsdaten15.TabIndex = 4
        Me.lblAmtsdaten15.Text = "Adresszusatz"
        Me.ToolTipEinstellungen.SetToolTip(Me.lblAmtsdaten15, "*Angabe ist optional")
        '
        'txtVerhandlungsortZusatz
        '
        Me.txtVerhandlungsortZusatz.BackColor = System.Drawing.Color.White
        Me.txtVerhandlungsortZusatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerhandlungsortZusatz.Location = New System.Drawing.Point(7, 71)
        Me.txtVerhandlungsortZusatz.MaxLength = 300
        Me.txtVerhandlungsortZusatz.Name = "txtVerhandlungsortZusatz"
        Me.txtVerhandlungsortZusatz.Size = New System.Drawing.Size(140, 22)
        Me.txtVerhandlungsortZusatz.TabIndex = 5
        '
        'lblAmtsdaten14
        '
        Me.lblAmtsdaten14.AutoSize = True
        Me.lblAmtsdaten14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten14.Location = New System.Drawing.Point(150, 4)
        Me.lblAmtsdaten14.Name = "lblAmtsdaten14"
        Me.lblAmtsdaten14.Size = New System.Drawing.Size(89, 16)
        Me.lblAmtsdaten14.TabIndex = 2
        Me.lblAmtsdaten14.Text = "Straße, Hsnr.*"
        '
        'txtVerhandlungsortStrasse
        '
        Me.txtVerhandlungsortStrasse.BackColor = System.Drawing.Color.White
        Me.txtVerhandlungsortStrasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerhandlungsortStrasse.Location = New System.Drawing.Point(153, 23)
        Me.txtVerhandlungsortStrasse.MaxLength = 300
        Me.txtVerhandlungsortStrasse.Name = "txtVerhandlungsortStrasse"
        Me.txtVerhandlungsortStrasse.Size = New System.Drawing.Size(180, 22)
        Me.txtVerhandlungsortStrasse.TabIndex = 3
        '
        'radioVerhandlungsortAdresse2
        '
        Me.radioVerhandlungsortAdresse2.AutoSize = True
        Me.radioVerhandlungsortAdresse2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioVerhandlungsortAdresse2.Location = New System.Drawing.Point(178, 25)
        Me.radioVerhandlungsortAdresse2.Name = "radioVerhandlungsortAdresse2"
        Me.radioVerhandlungsortAdresse2.Size = New System.Drawing.Size(122, 20)
        Me.radioVerhandlungsortAdresse2.TabIndex = 1
        Me.radioVerhandlungsortAdresse2.Text = "andere Adresse"
        Me.radioVerhandlungsortAdresse2.UseVisualStyleBackColor = True
        '
        'radioVerhandlungsortAdresse1
        '
        Me.radioVerhandlungsortAdresse1.AutoSize = True
        Me.radioVerhandlungsortAdresse1.Checked = True
        Me.radioVerhandlungsortAdresse1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioVerhandlungsortAdresse1.Location = New System.Drawing.Point(13, 25)
        Me.radioVerhandlungsortAdresse1.Name = "radioVerhandlungsortAdresse1"
        Me.radioVerhandlungsortAdresse1.Size = New System.Drawing.Size(154, 20)
        Me.radioVerhandlungsortAdresse1.TabIndex = 0
        Me.radioVerhandlungsortAdresse1.TabStop = True
        Me.radioVerhandlungsortAdresse1.Text = "vorstehende Adresse"
        Me.radioVerhandlungsortAdresse1.UseVisualStyleBackColor = True
        '
        'boxSchiedsperson
        '
        Me.boxSchiedsperson.Controls.Add(Me.txtSchiedsmannOrt)
        Me.boxSchiedsperson.Controls.Add(Me.panelKonto)
        Me.boxSchiedsperson.Controls.Add(Me.checkMediator)
        Me.boxSchiedsperson.Controls.Add(Me.radioSchiedsfrau)
        Me.boxSchiedsperson.Controls.Add(Me.radioSchiedsmann)
        Me.boxSchiedsperson.Controls.Add(Me.lblAmtsdaten8)
        Me.boxSchiedsperson.Controls.Add(Me.lblAmtsdaten6)
        Me.boxSchiedsperson.Controls.Add(Me.lblAmtsdaten2)
        Me.boxSchiedsperson.Controls.Add(Me.txtSchiedsmannTelefax)
        Me.boxSchiedsperson.Controls.Add(Me.txtSchiedsmannName)
        Me.boxSchiedsperson.Controls.Add(Me.lblAmtsdaten9)
        Me.boxSchiedsperson.Controls.Add(Me.txtSchiedsmannEmail)
        Me.boxSchiedsperson.Controls.Add(Me.lblAmtsdaten7)
        Me.boxSchiedsperson.Controls.Add(Me.txtSchiedsmannTelefon)
        Me.boxSchiedsperson.Controls.Add(Me.lblAmtsdaten5)
        Me.boxSchiedsperson.Controls.Add(Me.txtSchiedsmannPLZ)
        Me.boxSchiedsperson.Controls.Add(Me.lblAmtsdaten4)
        Me.boxSchiedsperson.Controls.Add(Me.txtSchiedsmannZusatz)
        Me.boxSchiedsperson.Controls.Add(Me.lblAmtsdaten3)
        Me.boxSchiedsperson.Controls.Add(Me.txtSchiedsmannStrasse)
        Me.boxSchiedsperson.Controls.Add(Me.lblAmtsdaten1)
        Me.boxSchiedsperson.Controls.Add(Me.txtSchiedsmannVorname)
        Me.boxSchiedsperson.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxSchiedsperson.Location = New System.Drawing.Point(12, 11)
        Me.boxSchiedsperson.Name = "boxSchiedsperson"
        Me.boxSchiedsperson.Size = New System.Drawing.Size(357, 371)
        Me.boxSchiedsperson.TabIndex = 0
        Me.boxSchiedsperson.TabStop = False
        Me.boxSchiedsperson.Text = "Schiedsperson"
        '
        'txtSchiedsmannOrt
        '
        Me.txtSchiedsmannOrt.BackColor = System.Drawing.Color.White
        Me.txtSchiedsmannOrt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchiedsmannOrt.ForeColor = System.Drawing.Color.Black
        Me.txtSchiedsmannOrt.Location = New System.Drawing.Point(77, 168)
        Me.txtSchiedsmannOrt.MaxLength = 300
        Me.txtSchiedsmannOrt.Name = "txtSchiedsmannOrt"
        Me.txtSchiedsmannOrt.Size = New System.Drawing.Size(262, 22)
        Me.txtSchiedsmannOrt.TabIndex = 14
        '
        'panelKonto
        '
        Me.panelKonto.Controls.Add(Me.lblAmtsdaten12)
        Me.panelKonto.Controls.Add(Me.radioIBAN)
        Me.panelKonto.Controls.Add(Me.txtSchiedsmannKonto)
        Me.panelKonto.Controls.Add(Me.radioKontonummer)
        Me.panelKonto.Controls.Add(Me.txtSchiedsmannBLZ)
        Me.panelKonto.Controls.Add(Me.txtSchiedsmannBank)
        Me.panelKonto.Controls.Add(Me.lblAmtsdaten11)
        Me.panelKonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelKonto.ForeColor = System.Drawing.Color.Black
        Me.panelKonto.Location = New System.Drawing.Point(175, 198)
        Me.panelKonto.Name = "panelKonto"
        Me.panelKonto.Size = New System.Drawing.Size(181, 160)
        Me.panelKonto.TabIndex = 21
        '
        'lblAmtsdaten12
        '
        Me.lblAmtsdaten12.AutoSize = True
        Me.lblAmtsdaten12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten12.ForeColor = System.Drawing.Color.Black
        Me.lblAmtsdaten12.Location = New System.Drawing.Point(1, 58)
        Me.lblAmtsdaten12.Name = "lblAmtsdaten12"
        Me.lblAmtsdaten12.Size = New System.Drawing.Size(28, 16)
        Me.lblAmtsdaten12.TabIndex = 25
        Me.lblAmtsdaten12.Text = "BIC"
        '
        'radioIBAN
        '
        Me.radioIBAN.AutoSize = True
        Me.radioIBAN.Checked = True
        Me.radioIBAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioIBAN.Location = New System.Drawing.Point(3, 7)
        Me.radioIBAN.Name = "radioIBAN"
        Me.radioIBAN.Size = New System.Drawing.Size(61, 20)
        Me.radioIBAN.TabIndex = 22
        Me.radioIBAN.TabStop = True
        Me.radioIBAN.Text = "IBAN*"
        Me.radioIBAN.UseVisualStyleBackColor = True
        '
        'txtSchiedsmannKonto
        '
        Me.txtSchiedsmannKonto.BackColor = System.Drawing.Color.White
        Me.txtSchiedsmannKonto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchiedsmannKonto.ForeColor = System.Drawing.Color.Black
        Me.txtSchiedsmannKonto.Location = New System.Drawing.Point(4, 28)
        Me.txtSchiedsmannKonto.MaxLength = 34
        Me.txtSchiedsmannKonto.Name = "txtSchiedsmannKonto"
        Me.txtSchiedsmannKonto.Size = New System.Drawing.Size(160, 22)
        Me.txtSchiedsmannKonto.TabIndex = 24
        '
        'radioKontonummer
        '
        Me.radioKontonummer.AutoSize = True
        Me.radioKontonummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioKontonummer.Location = New System.Drawing.Point(69, 7)
        Me.radioKontonummer.Name = "radioKontonummer"
        Me.radioKontonummer.Size = New System.Drawing.Size(85, 20)
        Me.radioKontonummer.TabIndex = 23
        Me.radioKontonummer.Text = "Konto-Nr.*"
        Me.radioKontonummer.UseVisualStyleBackColor = True
        '
        'txtSchiedsmannBLZ
        '
        Me.txtSchiedsmannBLZ.BackColor = System.Drawing.Color.White
        Me.txtSchiedsmannBLZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchiedsmannBLZ.ForeColor = System.Drawing.Color.Black
        Me.txtSchiedsmannBLZ.Location = New System.Drawing.Point(4, 77)
        Me.txtSchiedsmannBLZ.MaxLength = 11
        Me.txtSchiedsmannBLZ.Name = "txtSchiedsmannBLZ"
        Me.txtSchiedsmannBLZ.Size = New System.Drawing.Size(160, 22)
        Me.txtSchiedsmannBLZ.TabIndex = 26
        '
        'txtSchiedsmannBank
        '
        Me.txtSchiedsmannBank.BackColor = System.Drawing.Color.White
        Me.txtSchiedsmannBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchiedsmannBank.ForeColor = System.Drawing.Color.Black
        Me.txtSchiedsmannBank.Location = New System.Drawing.Point(4, 126)
        Me.txtSchiedsmannBank.MaxLength = 300
        Me.txtSchiedsmannBank.Name = "txtSchiedsmannBank"
        Me.txtSchiedsmannBank.Size = New System.Drawing.Size(160, 22)
        Me.txtSchiedsmannBank.TabIndex = 28
        '
        'lblAmtsdaten11
        '
        Me.lblAmtsdaten11.AutoSize = True
        Me.lblAmtsdaten11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten11.ForeColor = System.Drawing.Color.Black
        Me.lblAmtsdaten11.Location = New System.Drawing.Point(1, 107)
        Me.lblAmtsdaten11.Name = "lblAmtsdaten11"
        Me.lblAmtsdaten11.Size = New System.Drawing.Size(72, 16)
        Me.lblAmtsdaten11.TabIndex = 27
        Me.lblAmtsdaten11.Text = "Geldinstitut"
        '
        'checkMediator
        '
        Me.checkMediator.AutoSize = True
        Me.checkMediator.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkMediator.ForeColor = System.Drawing.Color.Black
        Me.checkMediator.Location = New System.Drawing.Point(179, 26)
        Me.checkMediator.Name = "checkMediator"
        Me.checkMediator.Size = New System.Drawing.Size(158, 20)
        Me.checkMediator.TabIndex = 2
        Me.checkMediator.Text = "Mediator/in (zertifiziert)"
        Me.checkMediator.UseVisualStyleBackColor = True
        '
        'radioSchiedsfrau
        '
        Me.radioSchiedsfrau.AutoSize = True
        Me.radioSchiedsfrau.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioSchiedsfrau.ForeColor = System.Drawing.Color.Black
        Me.radioSchiedsfrau.Location = New System.Drawing.Point(70, 25)
        Me.radioSchiedsfrau.Name = "radioSchiedsfrau"
        Me.radioSchiedsfrau.Size = New System.Drawing.Size(52, 20)
        Me.radioSchiedsfrau.TabIndex = 1
        Me.radioSchiedsfrau.Text = "Frau"
        Me.radioSchiedsfrau.UseVisualStyleBackColor = True
        '
        'radioSchiedsmann
        '
        Me.radioSchiedsmann.AutoSize = True
        Me.radioSchiedsmann.Checked = True
        Me.radioSchiedsmann.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioSchiedsmann.ForeColor = System.Drawing.Color.Black
        Me.radioSchiedsmann.Location = New System.Drawing.Point(13, 25)
        Me.radioSchiedsmann.Name = "radioSchiedsmann"
        Me.radioSchiedsmann.Size = New System.Drawing.Size(51, 20)
        Me.radioSchiedsmann.TabIndex = 0
        Me.radioSchiedsmann.TabStop = True
        Me.radioSchiedsmann.Text = "Herr"
        Me.radioSchiedsmann.UseVisualStyleBackColor = True
        '
        'lblAmtsdaten8
        '
        Me.lblAmtsdaten8.AutoSize = True
        Me.lblAmtsdaten8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten8.ForeColor = System.Drawing.Color.Black
        Me.lblAmtsdaten8.Location = New System.Drawing.Point(12, 256)
        Me.lblAmtsdaten8.Name = "lblAmtsdaten8"
        Me.lblAmtsdaten8.Size = New System.Drawing.Size(52, 16)
        Me.lblAmtsdaten8.TabIndex = 17
        Me.lblAmtsdaten8.Text = "Telefax"
        Me.ToolTipEinstellungen.SetToolTip(Me.lblAmtsdaten8, "*Angabe ist optional")
        '
        'lblAmtsdaten6
        '
        Me.lblAmtsdaten6.AutoSize = True
        Me.lblAmtsdaten6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten6.ForeColor = System.Drawing.Color.Black
        Me.lblAmtsdaten6.Location = New System.Drawing.Point(74, 149)
        Me.lblAmtsdaten6.Name = "lblAmtsdaten6"
        Me.lblAmtsdaten6.Size = New System.Drawing.Size(29, 16)
        Me.lblAmtsdaten6.TabIndex = 13
        Me.lblAmtsdaten6.Text = "Ort*"
        '
        'lblAmtsdaten2
        '
        Me.lblAmtsdaten2.AutoSize = True
        Me.lblAmtsdaten2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten2.ForeColor = System.Drawing.Color.Black
        Me.lblAmtsdaten2.Location = New System.Drawing.Point(176, 52)
        Me.lblAmtsdaten2.Name = "lblAmtsdaten2"
        Me.lblAmtsdaten2.Size = New System.Drawing.Size(49, 16)
        Me.lblAmtsdaten2.TabIndex = 5
        Me.lblAmtsdaten2.Text = "Name*"
        '
        'txtSchiedsmannTelefax
        '
        Me.txtSchiedsmannTelefax.BackColor = System.Drawing.Color.White
        Me.txtSchiedsmannTelefax.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchiedsmannTelefax.ForeColor = System.Drawing.Color.Black
        Me.txtSchiedsmannTelefax.Location = New System.Drawing.Point(13, 275)
        Me.txtSchiedsmannTelefax.MaxLength = 300
        Me.txtSchiedsmannTelefax.Name = "txtSchiedsmannTelefax"
        Me.txtSchiedsmannTelefax.Size = New System.Drawing.Size(160, 22)
        Me.txtSchiedsmannTelefax.TabIndex = 18
        '
        'txtSchiedsmannName
        '
        Me.txtSchiedsmannName.BackColor = System.Drawing.Color.White
        Me.txtSchiedsmannName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchiedsmannName.ForeColor = System.Drawing.Color.Black
        Me.txtSchiedsmannName.Location = New System.Drawing.Point(179, 71)
        Me.txtSchiedsmannName.MaxLength = 300
        Me.txtSchiedsmannName.Name = "txtSchiedsmannName"
        Me.txtSchiedsmannName.Size = New System.Drawing.Size(160, 22)
        Me.txtSchiedsmannName.TabIndex = 6
        '
        'lblAmtsdaten9
        '
        Me.lblAmtsdaten9.AutoSize = True
        Me.lblAmtsdaten9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten9.ForeColor = System.Drawing.Color.Black
        Me.lblAmtsdaten9.Location = New System.Drawing.Point(12, 305)
        Me.lblAmtsdaten9.Name = "lblAmtsdaten9"
        Me.lblAmtsdaten9.Size = New System.Drawing.Size(100, 16)
        Me.lblAmtsdaten9.TabIndex = 19
        Me.lblAmtsdaten9.Text = "E-Mail-Adresse"
        Me.ToolTipEinstellungen.SetToolTip(Me.lblAmtsdaten9, "*Angabe ist optional")
        '
        'txtSchiedsmannEmail
        '
        Me.txtSchiedsmannEmail.BackColor = System.Drawing.Color.White
        Me.txtSchiedsmannEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchiedsmannEmail.ForeColor = System.Drawing.Color.Black
        Me.txtSchiedsmannEmail.Location = New System.Drawing.Point(13, 324)
        Me.txtSchiedsmannEmail.MaxLength = 300
        Me.txtSchiedsmannEmail.Name = "txtSchiedsmannEmail"
        Me.txtSchiedsmannEmail.Size = New System.Drawing.Size(160, 22)
        Me.txtSchiedsmannEmail.TabIndex = 20
        '
        'lblAmtsdaten7
        '
        Me.lblAmtsdaten7.AutoSize = True
        Me.lblAmtsdaten7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten7.ForeColor = System.Drawing.Color.Black
        Me.lblAmtsdaten7.Location = New System.Drawing.Point(12, 207)
        Me.lblAmtsdaten7.Name = "lblAmtsdaten7"
        Me.lblAmtsdaten7.Size = New System.Drawing.Size(58, 16)
        Me.lblAmtsdaten7.TabIndex = 15
        Me.lblAmtsdaten7.Text = "Telefon*"
        '
        'txtSchiedsmannTelefon
        '
        Me.txtSchiedsmannTelefon.BackColor = System.Drawing.Color.White
        Me.txtSchiedsmannTelefon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchiedsmannTelefon.ForeColor = System.Drawing.Color.Black
        Me.txtSchiedsmannTelefon.Location = New System.Drawing.Point(13, 226)
        Me.txtSchiedsmannTelefon.MaxLength = 300
        Me.txtSchiedsmannTelefon.Name = "txtSchiedsmannTelefon"
        Me.txtSchiedsmannTelefon.Size = New System.Drawing.Size(160, 22)
        Me.txtSchiedsmannTelefon.TabIndex = 16
        '
        'lblAmtsdaten5
        '
        Me.lblAmtsdaten5.AutoSize = True
        Me.lblAmtsdaten5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten5.ForeColor = System.Drawing.Color.Black
        Me.lblAmtsdaten5.Location = New System.Drawing.Point(12, 149)
        Me.lblAmtsdaten5.Name = "lblAmtsdaten5"
        Me.lblAmtsdaten5.Size = New System.Drawing.Size(36, 16)
        Me.lblAmtsdaten5.TabIndex = 11
        Me.lblAmtsdaten5.Text = "PLZ*"
        '
        'txtSchiedsmannPLZ
        '
        Me.txtSchiedsmannPLZ.BackColor = System.Drawing.Color.White
        Me.txtSchiedsmannPLZ.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchiedsmannPLZ.ForeColor = System.Drawing.Color.Black
        Me.txtSchiedsmannPLZ.Location = New System.Drawing.Point(13, 168)
        Me.txtSchiedsmannPLZ.MaxLength = 5
        Me.txtSchiedsmannPLZ.Name = "txtSchiedsmannPLZ"
        Me.txtSchiedsmannPLZ.Size = New System.Drawing.Size(58, 22)
        Me.txtSchiedsmannPLZ.TabIndex = 12
        '
        'lblAmtsdaten4
        '
        Me.lblAmtsdaten4.AutoSize = True
        Me.lblAmtsdaten4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten4.ForeColor = System.Drawing.Color.Black
        Me.lblAmtsdaten4.Location = New System.Drawing.Point(176, 100)
        Me.lblAmtsdaten4.Name = "lblAmtsdaten4"
        Me.lblAmtsdaten4.Size = New System.Drawing.Size(87, 16)
        Me.lblAmtsdaten4.TabIndex = 9
        Me.lblAmtsdaten4.Text = "Adresszusatz"
        Me.ToolTipEinstellungen.SetToolTip(Me.lblAmtsdaten4, "*Angabe ist optional")
        '
        'txtSchiedsmannZusatz
        '
        Me.txtSchiedsmannZusatz.BackColor = System.Drawing.Color.White
        Me.txtSchiedsmannZusatz.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchiedsmannZusatz.ForeColor = System.Drawing.Color.Black
        Me.txtSchiedsmannZusatz.Location = New System.Drawing.Point(179, 119)
        Me.txtSchiedsmannZusatz.MaxLength = 300
        Me.txtSchiedsmannZusatz.Name = "txtSchiedsmannZusatz"
        Me.txtSchiedsmannZusatz.Size = New System.Drawing.Size(160, 22)
        Me.txtSchiedsmannZusatz.TabIndex = 10
        '
        'lblAmtsdaten3
        '
        Me.lblAmtsdaten3.AutoSize = True
        Me.lblAmtsdaten3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten3.ForeColor = System.Drawing.Color.Black
        Me.lblAmtsdaten3.Location = New System.Drawing.Point(12, 100)
        Me.lblAmtsdaten3.Name = "lblAmtsdaten3"
        Me.lblAmtsdaten3.Size = New System.Drawing.Size(152, 16)
        Me.lblAmtsdaten3.TabIndex = 7
        Me.lblAmtsdaten3.Text = "Straße, Hsnr. (Postfach)*"
        '
        'txtSchiedsmannStrasse
        '
        Me.txtSchiedsmannStrasse.BackColor = System.Drawing.Color.White
        Me.txtSchiedsmannStrasse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchiedsmannStrasse.ForeColor = System.Drawing.Color.Black
        Me.txtSchiedsmannStrasse.Location = New System.Drawing.Point(13, 119)
        Me.txtSchiedsmannStrasse.MaxLength = 300
        Me.txtSchiedsmannStrasse.Name = "txtSchiedsmannStrasse"
        Me.txtSchiedsmannStrasse.Size = New System.Drawing.Size(160, 22)
        Me.txtSchiedsmannStrasse.TabIndex = 8
        '
        'lblAmtsdaten1
        '
        Me.lblAmtsdaten1.AutoSize = True
        Me.lblAmtsdaten1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmtsdaten1.ForeColor = System.Drawing.Color.Black
        Me.lblAmtsdaten1.Location = New System.Drawing.Point(12, 52)
        Me.lblAmtsdaten1.Name = "lblAmtsdaten1"
        Me.lblAmtsdaten1.Size = New System.Drawing.Size(82, 16)
        Me.lblAmtsdaten1.TabIndex = 3
        Me.lblAmtsdaten1.Text = "Vorname(n)*"
        '
        'txtSchiedsmannVorname
        '
        Me.txtSchiedsmannVorname.BackColor = System.Drawing.Color.White
        Me.txtSchiedsmannVorname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchiedsmannVorname.ForeColor = System.Drawing.Color.Black
        Me.txtSchiedsmannVorname.Location = New System.Drawing.Point(13, 71)
        Me.txtSchiedsmannVorname.MaxLength = 300
        Me.txtSchiedsmannVorname.Name = "txtSchiedsmannVorname"
        Me.txtSchiedsmannVorname.Size = New System.Drawing.Size(160, 22)
        Me.txtSchiedsmannVorname.TabIndex = 4
        '
        'tabEinstellungenSeite3
        '
        Me.tabEinstellungenSeite3.AutoScroll = True
        Me.tabEinstellungenSeite3.Controls.Add(Me.boxDruckoptionen)
        Me.tabEinstellungenSeite3.Controls.Add(Me.boxKoordinaten)
        Me.tabEinstellungenSeite3.Controls.Add(Me.boxGebuehren)
        Me.tabEinstellungenSeite3.Location = New System.Drawing.Point(4, 25)
        Me.tabEinstellungenSeite3.Name = "tabEinstellungenSeite3"
        Me.tabEinstellungenSeite3.Size = New System.Drawing.Size(776, 494)
        Me.tabEinstellungenSeite3.TabIndex = 2
        Me.tabEinstellungenSeite3.Text = "Verfahrenskosten / Formulardruck"
        Me.tabEinstellungenSeite3.UseVisualStyleBackColor = True
        '
        'boxDruckoptionen
        '
        Me.boxDruckoptionen.Controls.Add(Me.checkWappen)
        Me.boxDruckoptionen.Controls.Add(Me.radioHochachtungsvoll)
        Me.boxDruckoptionen.Controls.Add(Me.radioGruesse)
        Me.boxDruckoptionen.Controls.Add(Me.Label12)
        Me.boxDruckoptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxDruckoptionen.Location = New System.Drawing.Point(550, 11)
        Me.boxDruckoptionen.Name = "boxDruckoptionen"
        Me.boxDruckoptionen.Size = New System.Drawing.Size(210, 145)
        Me.boxDruckoptionen.TabIndex = 1
        Me.boxDruckoptionen.TabStop = False
        Me.boxDruckoptionen.Text = "Formularoptionen"
        '
        'checkWappen
        '
        Me.checkWappen.AutoSize = True
        Me.checkWappen.Checked = True
        Me.checkWappen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkWappen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkWappen.Location = New System.Drawing.Point(12, 25)
        Me.checkWappen.Name = "checkWappen"
        Me.checkWappen.Size = New System.Drawing.Size(166, 20)
        Me.checkWappen.TabIndex = 4
        Me.checkWappen.Text = "NRW-Wappen drucken"
        Me.checkWappen.UseVisualStyleBackColor = True
        '
        'radioHochachtungsvoll
        '
        Me.radioHochachtungsvoll.AutoSize = True
        Me.radioHochachtungsvoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioHochachtungsvoll.Location = New System.Drawing.Point(12, 108)
        Me.radioHochachtungsvoll.Name = "radioHochachtungsvoll"
        Me.radioHochachtungsvoll.Size = New System.Drawing.Size(142, 20)
        Me.radioHochachtungsvoll.TabIndex = 2
        Me.radioHochachtungsvoll.Text = """Hochachtungsvoll"""
        Me.radioHochachtungsvoll.UseVisualStyleBackColor = True
        '
        'radioGruesse
        '
        Me.radioGruesse.AutoSize = True
        Me.radioGruesse.Checked = True
        Me.radioGruesse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.radioGruesse.Location = New System.Drawing.Point(12, 84)
        Me.radioGruesse.Name = "radioGruesse"
        Me.radioGruesse.Size = New System.Drawing.Size(174, 20)
        Me.radioGruesse.TabIndex = 1
        Me.radioGruesse.TabStop = True
        Me.radioGruesse.Text = """Mit freundlichen Grüßen"""
        Me.radioGruesse.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(9, 63)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 16)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Grußformel:"
        '
        'boxKoordinaten
        '
        Me.boxKoordinaten.Controls.Add(Me.picPZU)
        Me.boxKoordinaten.Controls.Add(Me.buttonKoordinatenStandard)
        Me.boxKoordinaten.Controls.Add(Me.txtHoeheAbsender)
        Me.boxKoordinaten.Controls.Add(Me.txtYWertAbsender)
        Me.boxKoordinaten.Controls.Add(Me.txtHoeheAdresse)
        Me.boxKoordinaten.Controls.Add(Me.txtYWertAdresse)
        Me.boxKoordinaten.Controls.Add(Me.txtHoeheNummer)
        Me.boxKoordinaten.Controls.Add(Me.txtYWertNummer)
        Me.boxKoordinaten.Controls.Add(Me.Label11)
        Me.boxKoordinaten.Controls.Add(Me.lblKoordinaten4)
        Me.boxKoordinaten.Controls.Add(Me.txtBreiteAbsender)
        Me.boxKoordinaten.Controls.Add(Me.txtXWertAbsender)
        Me.boxKoordinaten.Controls.Add(Me.txtBreiteAdresse)
        Me.boxKoordinaten.Controls.Add(Me.txtXWertAdresse)
        Me.boxKoordinaten.Controls.Add(Me.Label10)
        Me.boxKoordinaten.Controls.Add(Me.lblKoordinaten15)
        Me.boxKoordinaten.Controls.Add(Me.txtBreiteNummer)
        Me.boxKoordinaten.Controls.Add(Me.Label9)
        Me.boxKoordinaten.Controls.Add(Me.txtXWertNummer)
        Me.boxKoordinaten.Controls.Add(Me.Label8)
        Me.boxKoordinaten.Controls.Add(Me.lblKoordinaten10)
        Me.boxKoordinaten.Controls.Add(Me.Label7)
        Me.boxKoordinaten.Controls.Add(Me.lblKoordinaten13)
        Me.boxKoordinaten.Controls.Add(Me.Label6)
        Me.boxKoordinaten.Controls.Add(Me.lblKoordinaten2)
        Me.boxKoordinaten.Controls.Add(Me.lblKoordinaten8)
        Me.boxKoordinaten.Controls.Add(Me.Label5)
        Me.boxKoordinaten.Controls.Add(Me.lblKoordinaten11)
        Me.boxKoordinaten.Controls.Add(Me.lblKoordinaten5)
        Me.boxKoordinaten.Controls.Add(Me.Label1)
        Me.boxKoordinaten.Controls.Add(Me.lblKoordinaten6)
        Me.boxKoordinaten.Controls.Add(Me.lblKoordinaten3)
        Me.boxKoordinaten.Controls.Add(Me.lblKoordinaten1)
        Me.boxKoordinaten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxKoordinaten.Location = New System.Drawing.Point(8, 270)
        Me.boxKoordinaten.Name = "boxKoordinaten"
        Me.boxKoordinaten.Size = New System.Drawing.Size(748, 197)
        Me.boxKoordinaten.TabIndex = 2
        Me.boxKoordinaten.TabStop = False
        Me.boxKoordinaten.Text = "Koordinaten für Druck der Postzustellungsurkunde"
        '
        'picPZU
        '
        Me.picPZU.Image = My.Resources.Resources.pzu_ohne
        Me.picPZU.Location = New System.Drawing.Point(613, 29)
        Me.picPZU.Name = "picPZU"
        Me.picPZU.Size = New System.Drawing.Size(108, 144)
        Me.picPZU.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picPZU.TabIndex = 16
        Me.picPZU.TabStop = False
        '
        'buttonKoordinatenStandard
        '
        Me.buttonKoordinatenStandard.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonKoordinatenStandard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonKoordinatenStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonKoordinatenStandard.Location = New System.Drawing.Point(333, 155)
        Me.buttonKoordinatenStandard.Name = "buttonKoordinatenStandard"
        Me.buttonKoordinatenStandard.Size = New System.Drawing.Size(207, 27)
        Me.buttonKoordinatenStandard.TabIndex = 31
        Me.buttonKoordinatenStandard.Text = "Auf Standardwerte zurücksetzen"
        Me.buttonKoordinatenStandard.UseVisualStyleBackColor = False
        '
        'txtHoeheAbsender
        '
        Me.txtHoeheAbsender.BackColor = System.Drawing.Color.White
        Me.txtHoeheAbsender.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoeheAbsender.ForeColor = System.Drawing.Color.Black
        Me.txtHoeheAbsender.Location = New System.Drawing.Point(459, 122)
        Me.txtHoeheAbsender.MaxLength = 6
        Me.txtHoeheAbsender.Name = "txtHoeheAbsender"
        Me.txtHoeheAbsender.Size = New System.Drawing.Size(50, 22)
        Me.txtHoeheAbsender.TabIndex = 29
        Me.txtHoeheAbsender.Text = "45,00"
        Me.txtHoeheAbsender.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYWertAbsender
        '
        Me.txtYWertAbsender.BackColor = System.Drawing.Color.White
        Me.txtYWertAbsender.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYWertAbsender.ForeColor = System.Drawing.Color.Black
        Me.txtYWertAbsender.Location = New System.Drawing.Point(271, 122)
        Me.txtYWertAbsender.MaxLength = 6
        Me.txtYWertAbsender.Name = "txtYWertAbsender"
        Me.txtYWertAbsender.Size = New System.Drawing.Size(50, 22)
        Me.txtYWertAbsender.TabIndex = 25
        Me.txtYWertAbsender.Text = "236,00"
        Me.txtYWertAbsender.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHoeheAdresse
        '
        Me.txtHoeheAdresse.BackColor = System.Drawing.Color.White
        Me.txtHoeheAdresse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoeheAdresse.ForeColor = System.Drawing.Color.Black
        Me.txtHoeheAdresse.Location = New System.Drawing.Point(459, 94)
        Me.txtHoeheAdresse.MaxLength = 6
        Me.txtHoeheAdresse.Name = "txtHoeheAdresse"
        Me.txtHoeheAdresse.Size = New System.Drawing.Size(50, 22)
        Me.txtHoeheAdresse.TabIndex = 20
        Me.txtHoeheAdresse.Text = "35,00"
        Me.txtHoeheAdresse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYWertAdresse
        '
        Me.txtYWertAdresse.BackColor = System.Drawing.Color.White
        Me.txtYWertAdresse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYWertAdresse.ForeColor = System.Drawing.Color.Black
        Me.txtYWertAdresse.Location = New System.Drawing.Point(271, 94)
        Me.txtYWertAdresse.MaxLength = 6
        Me.txtYWertAdresse.Name = "txtYWertAdresse"
        Me.txtYWertAdresse.Size = New System.Drawing.Size(50, 22)
        Me.txtYWertAdresse.TabIndex = 16
        Me.txtYWertAdresse.Text = "24,00"
        Me.txtYWertAdresse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtHoeheNummer
        '
        Me.txtHoeheNummer.BackColor = System.Drawing.Color.White
        Me.txtHoeheNummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHoeheNummer.ForeColor = System.Drawing.Color.Black
        Me.txtHoeheNummer.Location = New System.Drawing.Point(459, 66)
        Me.txtHoeheNummer.MaxLength = 6
        Me.txtHoeheNummer.Name = "txtHoeheNummer"
        Me.txtHoeheNummer.Size = New System.Drawing.Size(50, 22)
        Me.txtHoeheNummer.TabIndex = 11
        Me.txtHoeheNummer.Text = "7,00"
        Me.txtHoeheNummer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtYWertNummer
        '
        Me.txtYWertNummer.BackColor = System.Drawing.Color.White
        Me.txtYWertNummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtYWertNummer.ForeColor = System.Drawing.Color.Black
        Me.txtYWertNummer.Location = New System.Drawing.Point(271, 66)
        Me.txtYWertNummer.MaxLength = 6
        Me.txtYWertNummer.Name = "txtYWertNummer"
        Me.txtYWertNummer.Size = New System.Drawing.Size(50, 22)
        Me.txtYWertNummer.TabIndex = 7
        Me.txtYWertNummer.Text = "13,00"
        Me.txtYWertNummer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(456, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(43, 16)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Höhe:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblKoordinaten4
        '
        Me.lblKoordinaten4.AutoEllipsis = True
        Me.lblKoordinaten4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoordinaten4.Location = New System.Drawing.Point(268, 28)
        Me.lblKoordinaten4.Name = "lblKoordinaten4"
        Me.lblKoordinaten4.Size = New System.Drawing.Size(70, 30)
        Me.lblKoordinaten4.TabIndex = 1
        Me.lblKoordinaten4.Text = "Abstand" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "von oben:"
        Me.lblKoordinaten4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'txtBreiteAbsender
        '
        Me.txtBreiteAbsender.BackColor = System.Drawing.Color.White
        Me.txtBreiteAbsender.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBreiteAbsender.ForeColor = System.Drawing.Color.Black
        Me.txtBreiteAbsender.Location = New System.Drawing.Point(365, 122)
        Me.txtBreiteAbsender.MaxLength = 6
        Me.txtBreiteAbsender.Name = "txtBreiteAbsender"
        Me.txtBreiteAbsender.Size = New System.Drawing.Size(50, 22)
        Me.txtBreiteAbsender.TabIndex = 27
        Me.txtBreiteAbsender.Text = "90,00"
        Me.txtBreiteAbsender.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtXWertAbsender
        '
        Me.txtXWertAbsender.BackColor = System.Drawing.Color.White
        Me.txtXWertAbsender.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXWertAbsender.ForeColor = System.Drawing.Color.Black
        Me.txtXWertAbsender.Location = New System.Drawing.Point(177, 122)
        Me.txtXWertAbsender.MaxLength = 6
        Me.txtXWertAbsender.Name = "txtXWertAbsender"
        Me.txtXWertAbsender.Size = New System.Drawing.Size(50, 22)
        Me.txtXWertAbsender.TabIndex = 23
        Me.txtXWertAbsender.Text = "20,00"
        Me.txtXWertAbsender.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBreiteAdresse
        '
        Me.txtBreiteAdresse.BackColor = System.Drawing.Color.White
        Me.txtBreiteAdresse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBreiteAdresse.ForeColor = System.Drawing.Color.Black
        Me.txtBreiteAdresse.Location = New System.Drawing.Point(365, 94)
        Me.txtBreiteAdresse.MaxLength = 6
        Me.txtBreiteAdresse.Name = "txtBreiteAdresse"
        Me.txtBreiteAdresse.Size = New System.Drawing.Size(50, 22)
        Me.txtBreiteAdresse.TabIndex = 18
        Me.txtBreiteAdresse.Text = "85,00"
        Me.txtBreiteAdresse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtXWertAdresse
        '
        Me.txtXWertAdresse.BackColor = System.Drawing.Color.White
        Me.txtXWertAdresse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXWertAdresse.ForeColor = System.Drawing.Color.Black
        Me.txtXWertAdresse.Location = New System.Drawing.Point(177, 94)
        Me.txtXWertAdresse.MaxLength = 6
        Me.txtXWertAdresse.Name = "txtXWertAdresse"
        Me.txtXWertAdresse.Size = New System.Drawing.Size(50, 22)
        Me.txtXWertAdresse.TabIndex = 14
        Me.txtXWertAdresse.Text = "20,00"
        Me.txtXWertAdresse.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(511, 123)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 16)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "mm"
        '
        'lblKoordinaten15
        '
        Me.lblKoordinaten15.AutoSize = True
        Me.lblKoordinaten15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoordinaten15.Location = New System.Drawing.Point(323, 123)
        Me.lblKoordinaten15.Name = "lblKoordinaten15"
        Me.lblKoordinaten15.Size = New System.Drawing.Size(29, 16)
        Me.lblKoordinaten15.TabIndex = 26
        Me.lblKoordinaten15.Text = "mm"
        '
        'txtBreiteNummer
        '
        Me.txtBreiteNummer.BackColor = System.Drawing.Color.White
        Me.txtBreiteNummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBreiteNummer.ForeColor = System.Drawing.Color.Black
        Me.txtBreiteNummer.Location = New System.Drawing.Point(365, 66)
        Me.txtBreiteNummer.MaxLength = 6
        Me.txtBreiteNummer.Name = "txtBreiteNummer"
        Me.txtBreiteNummer.Size = New System.Drawing.Size(50, 22)
        Me.txtBreiteNummer.TabIndex = 9
        Me.txtBreiteNummer.Text = "85,00"
        Me.txtBreiteNummer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(511, 95)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 16)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "mm"
        '
        'txtXWertNummer
        '
        Me.txtXWertNummer.BackColor = System.Drawing.Color.White
        Me.txtXWertNummer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtXWertNummer.ForeColor = System.Drawing.Color.Black
        Me.txtXWertNummer.Location = New System.Drawing.Point(177, 66)
        Me.txtXWertNummer.MaxLength = 6
        Me.txtXWertNummer.Name = "txtXWertNummer"
        Me.txtXWertNummer.Size = New System.Drawing.Size(50, 22)
        Me.txtXWertNummer.TabIndex = 5
        Me.txtXWertNummer.Text = "20,00"
        Me.txtXWertNummer.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(417, 123)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 16)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "mm"
        '
        'lblKoordinaten10
        '
        Me.lblKoordinaten10.AutoSize = True
        Me.lblKoordinaten10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoordinaten10.Location = New System.Drawing.Point(323, 95)
        Me.lblKoordinaten10.Name = "lblKoordinaten10"
        Me.lblKoordinaten10.Size = New System.Drawing.Size(29, 16)
        Me.lblKoordinaten10.TabIndex = 17
        Me.lblKoordinaten10.Text = "mm"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(362, 41)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(45, 16)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Breite:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblKoordinaten13
        '
        Me.lblKoordinaten13.AutoSize = True
        Me.lblKoordinaten13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoordinaten13.Location = New System.Drawing.Point(229, 123)
        Me.lblKoordinaten13.Name = "lblKoordinaten13"
        Me.lblKoordinaten13.Size = New System.Drawing.Size(29, 16)
        Me.lblKoordinaten13.TabIndex = 24
        Me.lblKoordinaten13.Text = "mm"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(417, 95)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 16)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "mm"
        '
        'lblKoordinaten2
        '
        Me.lblKoordinaten2.AutoEllipsis = True
        Me.lblKoordinaten2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoordinaten2.Location = New System.Drawing.Point(174, 28)
        Me.lblKoordinaten2.Name = "lblKoordinaten2"
        Me.lblKoordinaten2.Size = New System.Drawing.Size(63, 30)
        Me.lblKoordinaten2.TabIndex = 0
        Me.lblKoordinaten2.Text = "Abstand" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "von links:"
        Me.lblKoordinaten2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblKoordinaten8
        '
        Me.lblKoordinaten8.AutoSize = True
        Me.lblKoordinaten8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoordinaten8.Location = New System.Drawing.Point(229, 95)
        Me.lblKoordinaten8.Name = "lblKoordinaten8"
        Me.lblKoordinaten8.Size = New System.Drawing.Size(29, 16)
        Me.lblKoordinaten8.TabIndex = 15
        Me.lblKoordinaten8.Text = "mm"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(511, 67)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "mm"
        '
        'lblKoordinaten11
        '
        Me.lblKoordinaten11.AutoSize = True
        Me.lblKoordinaten11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoordinaten11.Location = New System.Drawing.Point(13, 125)
        Me.lblKoordinaten11.Name = "lblKoordinaten11"
        Me.lblKoordinaten11.Size = New System.Drawing.Size(66, 16)
        Me.lblKoordinaten11.TabIndex = 22
        Me.lblKoordinaten11.Text = "Absender"
        '
        'lblKoordinaten5
        '
        Me.lblKoordinaten5.AutoSize = True
        Me.lblKoordinaten5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoordinaten5.Location = New System.Drawing.Point(323, 67)
        Me.lblKoordinaten5.Name = "lblKoordinaten5"
        Me.lblKoordinaten5.Size = New System.Drawing.Size(29, 16)
        Me.lblKoordinaten5.TabIndex = 8
        Me.lblKoordinaten5.Text = "mm"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(417, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 16)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "mm"
        '
        'lblKoordinaten6
        '
        Me.lblKoordinaten6.AutoSize = True
        Me.lblKoordinaten6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoordinaten6.Location = New System.Drawing.Point(13, 97)
        Me.lblKoordinaten6.Name = "lblKoordinaten6"
        Me.lblKoordinaten6.Size = New System.Drawing.Size(61, 16)
        Me.lblKoordinaten6.TabIndex = 13
        Me.lblKoordinaten6.Text = "Adressat"
        '
        'lblKoordinaten3
        '
        Me.lblKoordinaten3.AutoSize = True
        Me.lblKoordinaten3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoordinaten3.Location = New System.Drawing.Point(229, 67)
        Me.lblKoordinaten3.Name = "lblKoordinaten3"
        Me.lblKoordinaten3.Size = New System.Drawing.Size(29, 16)
        Me.lblKoordinaten3.TabIndex = 6
        Me.lblKoordinaten3.Text = "mm"
        '
        'lblKoordinaten1
        '
        Me.lblKoordinaten1.AutoSize = True
        Me.lblKoordinaten1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKoordinaten1.Location = New System.Drawing.Point(13, 69)
        Me.lblKoordinaten1.Name = "lblKoordinaten1"
        Me.lblKoordinaten1.Size = New System.Drawing.Size(115, 16)
        Me.lblKoordinaten1.TabIndex = 4
        Me.lblKoordinaten1.Text = "Geschäftsnummer"
        '
        'boxGebuehren
        '
        Me.boxGebuehren.Controls.Add(Me.txtVorschuss)
        Me.boxGebuehren.Controls.Add(Me.lblGebuehren12)
        Me.boxGebuehren.Controls.Add(Me.lblGebuehren11)
        Me.boxGebuehren.Controls.Add(Me.buttonGebuehrenStandard)
        Me.boxGebuehren.Controls.Add(Me.txtProPZU)
        Me.boxGebuehren.Controls.Add(Me.txtSeiten)
        Me.boxGebuehren.Controls.Add(Me.txtProFormular2)
        Me.boxGebuehren.Controls.Add(Me.txtProFormular1)
        Me.boxGebuehren.Controls.Add(Me.txtMitVergleich)
        Me.boxGebuehren.Controls.Add(Me.txtOhneVergleich)
        Me.boxGebuehren.Controls.Add(Me.lblGebuehren8)
        Me.boxGebuehren.Controls.Add(Me.lblGebuehren10)
        Me.boxGebuehren.Controls.Add(Me.lblGebuehren6)
        Me.boxGebuehren.Controls.Add(Me.lblGebuehren9)
        Me.boxGebuehren.Controls.Add(Me.lblGebuehren4)
        Me.boxGebuehren.Controls.Add(Me.lblGebuehren7)
        Me.boxGebuehren.Controls.Add(Me.Label4)
        Me.boxGebuehren.Controls.Add(Me.Label3)
        Me.boxGebuehren.Controls.Add(Me.lblGebuehren5)
        Me.boxGebuehren.Controls.Add(Me.lblGebuehren3)
        Me.boxGebuehren.Controls.Add(Me.lblGebuehren2)
        Me.boxGebuehren.Controls.Add(Me.lblGebuehren1)
        Me.boxGebuehren.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxGebuehren.Location = New System.Drawing.Point(12, 11)
        Me.boxGebuehren.Name = "boxGebuehren"
        Me.boxGebuehren.Size = New System.Drawing.Size(511, 238)
        Me.boxGebuehren.TabIndex = 0
        Me.boxGebuehren.TabStop = False
        Me.boxGebuehren.Text = "Gebührensätze für Berechnung der Verfahrenskosten"
        '
        'txtVorschuss
        '
        Me.txtVorschuss.BackColor = System.Drawing.Color.White
        Me.txtVorschuss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVorschuss.ForeColor = System.Drawing.Color.Black
        Me.txtVorschuss.Location = New System.Drawing.Point(405, 162)
        Me.txtVorschuss.MaxLength = 6
        Me.txtVorschuss.Name = "txtVorschuss"
        Me.txtVorschuss.Size = New System.Drawing.Size(44, 22)
        Me.txtVorschuss.TabIndex = 20
        Me.txtVorschuss.Text = "80,00"
        Me.txtVorschuss.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGebuehren12
        '
        Me.lblGebuehren12.AutoSize = True
        Me.lblGebuehren12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGebuehren12.Location = New System.Drawing.Point(451, 165)
        Me.lblGebuehren12.Name = "lblGebuehren12"
        Me.lblGebuehren12.Size = New System.Drawing.Size(36, 16)
        Me.lblGebuehren12.TabIndex = 21
        Me.lblGebuehren12.Text = "EUR"
        '
        'lblGebuehren11
        '
        Me.lblGebuehren11.AutoSize = True
        Me.lblGebuehren11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGebuehren11.Location = New System.Drawing.Point(13, 165)
        Me.lblGebuehren11.Name = "lblGebuehren11"
        Me.lblGebuehren11.Size = New System.Drawing.Size(168, 16)
        Me.lblGebuehren11.TabIndex = 19
        Me.lblGebuehren11.Text = "Standard-Vorschussbetrag"
        '
        'buttonGebuehrenStandard
        '
        Me.buttonGebuehrenStandard.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonGebuehrenStandard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonGebuehrenStandard.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonGebuehrenStandard.Location = New System.Drawing.Point(280, 195)
        Me.buttonGebuehrenStandard.Name = "buttonGebuehrenStandard"
        Me.buttonGebuehrenStandard.Size = New System.Drawing.Size(207, 27)
        Me.buttonGebuehrenStandard.TabIndex = 18
        Me.buttonGebuehrenStandard.Text = "Auf Standardwerte zurücksetzen"
        Me.buttonGebuehrenStandard.UseVisualStyleBackColor = False
        '
        'txtProPZU
        '
        Me.txtProPZU.BackColor = System.Drawing.Color.White
        Me.txtProPZU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProPZU.ForeColor = System.Drawing.Color.Black
        Me.txtProPZU.Location = New System.Drawing.Point(405, 134)
        Me.txtProPZU.MaxLength = 6
        Me.txtProPZU.Name = "txtProPZU"
        Me.txtProPZU.Size = New System.Drawing.Size(44, 22)
        Me.txtProPZU.TabIndex = 16
        Me.txtProPZU.Text = "6,50"
        Me.txtProPZU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSeiten
        '
        Me.txtSeiten.BackColor = System.Drawing.Color.White
        Me.txtSeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeiten.ForeColor = System.Drawing.Color.Black
        Me.txtSeiten.Location = New System.Drawing.Point(310, 78)
        Me.txtSeiten.MaxLength = 3
        Me.txtSeiten.Name = "txtSeiten"
        Me.txtSeiten.Size = New System.Drawing.Size(28, 22)
        Me.txtSeiten.TabIndex = 8
        Me.txtSeiten.Text = "50"
        Me.txtSeiten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtProFormular2
        '
        Me.txtProFormular2.BackColor = System.Drawing.Color.White
        Me.txtProFormular2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProFormular2.ForeColor = System.Drawing.Color.Black
        Me.txtProFormular2.Location = New System.Drawing.Point(405, 106)
        Me.txtProFormular2.MaxLength = 6
        Me.txtProFormular2.Name = "txtProFormular2"
        Me.txtProFormular2.Size = New System.Drawing.Size(44, 22)
        Me.txtProFormular2.TabIndex = 13
        Me.txtProFormular2.Text = "0,15"
        Me.txtProFormular2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtProFormular1
        '
        Me.txtProFormular1.BackColor = System.Drawing.Color.White
        Me.txtProFormular1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProFormular1.ForeColor = System.Drawing.Color.Black
        Me.txtProFormular1.Location = New System.Drawing.Point(405, 78)
        Me.txtProFormular1.MaxLength = 6
        Me.txtProFormular1.Name = "txtProFormular1"
        Me.txtProFormular1.Size = New System.Drawing.Size(44, 22)
        Me.txtProFormular1.TabIndex = 10
        Me.txtProFormular1.Text = "0,50"
        Me.txtProFormular1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMitVergleich
        '
        Me.txtMitVergleich.BackColor = System.Drawing.Color.White
        Me.txtMitVergleich.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMitVergleich.ForeColor = System.Drawing.Color.Black
        Me.txtMitVergleich.Location = New System.Drawing.Point(405, 50)
        Me.txtMitVergleich.MaxLength = 6
        Me.txtMitVergleich.Name = "txtMitVergleich"
        Me.txtMitVergleich.Size = New System.Drawing.Size(44, 22)
        Me.txtMitVergleich.TabIndex = 4
        Me.txtMitVergleich.Text = "25,00"
        Me.txtMitVergleich.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOhneVergleich
        '
        Me.txtOhneVergleich.BackColor = System.Drawing.Color.White
        Me.txtOhneVergleich.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOhneVergleich.ForeColor = System.Drawing.Color.Black
        Me.txtOhneVergleich.Location = New System.Drawing.Point(405, 22)
        Me.txtOhneVergleich.MaxLength = 6
        Me.txtOhneVergleich.Name = "txtOhneVergleich"
        Me.txtOhneVergleich.Size = New System.Drawing.Size(44, 22)
        Me.txtOhneVergleich.TabIndex = 1
        Me.txtOhneVergleich.Text = "10,00"
        Me.txtOhneVergleich.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblGebuehren8
        '
        Me.lblGebuehren8.AutoSize = True
        Me.lblGebuehren8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGebuehren8.Location = New System.Drawing.Point(451, 109)
        Me.lblGebuehren8.Name = "lblGebuehren8"
        Me.lblGebuehren8.Size = New System.Drawing.Size(36, 16)
        Me.lblGebuehren8.TabIndex = 14
        Me.lblGebuehren8.Text = "EUR"
        '
        'lblGebuehren10
        '
        Me.lblGebuehren10.AutoSize = True
        Me.lblGebuehren10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGebuehren10.Location = New System.Drawing.Point(451, 137)
        Me.lblGebuehren10.Name = "lblGebuehren10"
        Me.lblGebuehren10.Size = New System.Drawing.Size(36, 16)
        Me.lblGebuehren10.TabIndex = 17
        Me.lblGebuehren10.Text = "EUR"
        '
        'lblGebuehren6
        '
        Me.lblGebuehren6.AutoSize = True
        Me.lblGebuehren6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGebuehren6.Location = New System.Drawing.Point(451, 81)
        Me.lblGebuehren6.Name = "lblGebuehren6"
        Me.lblGebuehren6.Size = New System.Drawing.Size(36, 16)
        Me.lblGebuehren6.TabIndex = 11
        Me.lblGebuehren6.Text = "EUR"
        '
        'lblGebuehren9
        '
        Me.lblGebuehren9.AutoSize = True
        Me.lblGebuehren9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGebuehren9.Location = New System.Drawing.Point(13, 137)
        Me.lblGebuehren9.Name = "lblGebuehren9"
        Me.lblGebuehren9.Size = New System.Drawing.Size(200, 16)
        Me.lblGebuehren9.TabIndex = 15
        Me.lblGebuehren9.Text = "Porto für Postzustellungsurkunde"
        '
        'lblGebuehren4
        '
        Me.lblGebuehren4.AutoSize = True
        Me.lblGebuehren4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGebuehren4.Location = New System.Drawing.Point(451, 53)
        Me.lblGebuehren4.Name = "lblGebuehren4"
        Me.lblGebuehren4.Size = New System.Drawing.Size(36, 16)
        Me.lblGebuehren4.TabIndex = 5
        Me.lblGebuehren4.Text = "EUR"
        '
        'lblGebuehren7
        '
        Me.lblGebuehren7.AutoSize = True
        Me.lblGebuehren7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGebuehren7.Location = New System.Drawing.Point(221, 109)
        Me.lblGebuehren7.Name = "lblGebuehren7"
        Me.lblGebuehren7.Size = New System.Drawing.Size(140, 16)
        Me.lblGebuehren7.TabIndex = 12
        Me.lblGebuehren7.Text = "für alle weiteren Seiten"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(344, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 16)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Seiten"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(221, 81)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 16)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "für die ersten"
        '
        'lblGebuehren5
        '
        Me.lblGebuehren5.AutoSize = True
        Me.lblGebuehren5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGebuehren5.Location = New System.Drawing.Point(13, 81)
        Me.lblGebuehren5.Name = "lblGebuehren5"
        Me.lblGebuehren5.Size = New System.Drawing.Size(172, 16)
        Me.lblGebuehren5.TabIndex = 6
        Me.lblGebuehren5.Text = "Kosten pro gedruckter Seite"
        '
        'lblGebuehren3
        '
        Me.lblGebuehren3.AutoSize = True
        Me.lblGebuehren3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGebuehren3.Location = New System.Drawing.Point(13, 53)
        Me.lblGebuehren3.Name = "lblGebuehren3"
        Me.lblGebuehren3.Size = New System.Drawing.Size(194, 16)
        Me.lblGebuehren3.TabIndex = 3
        Me.lblGebuehren3.Text = "Verfahrensgebühr mit Vergleich"
        '
        'lblGebuehren2
        '
        Me.lblGebuehren2.AutoSize = True
        Me.lblGebuehren2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGebuehren2.Location = New System.Drawing.Point(451, 25)
        Me.lblGebuehren2.Name = "lblGebuehren2"
        Me.lblGebuehren2.Size = New System.Drawing.Size(36, 16)
        Me.lblGebuehren2.TabIndex = 2
        Me.lblGebuehren2.Text = "EUR"
        '
        'lblGebuehren1
        '
        Me.lblGebuehren1.AutoSize = True
        Me.lblGebuehren1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGebuehren1.Location = New System.Drawing.Point(13, 25)
        Me.lblGebuehren1.Name = "lblGebuehren1"
        Me.lblGebuehren1.Size = New System.Drawing.Size(207, 16)
        Me.lblGebuehren1.TabIndex = 0
        Me.lblGebuehren1.Text = "Verfahrensgebühr ohne Vergleich"
        '
        'tabEinstellungenSeite4
        '
        Me.tabEinstellungenSeite4.AutoScroll = True
        Me.tabEinstellungenSeite4.Controls.Add(Me.boxTextbausteine)
        Me.tabEinstellungenSeite4.Location = New System.Drawing.Point(4, 25)
        Me.tabEinstellungenSeite4.Name = "tabEinstellungenSeite4"
        Me.tabEinstellungenSeite4.Size = New System.Drawing.Size(776, 494)
        Me.tabEinstellungenSeite4.TabIndex = 4
        Me.tabEinstellungenSeite4.Text = "Textbausteine"
        Me.tabEinstellungenSeite4.UseVisualStyleBackColor = True
        '
        'boxTextbausteine
        '
        Me.boxTextbausteine.Controls.Add(Me.Label2)
        Me.boxTextbausteine.Controls.Add(Me.BausteineListe)
        Me.boxTextbausteine.Controls.Add(Me.buttonTextbausteineLoeschen)
        Me.boxTextbausteine.Controls.Add(Me.buttonTextbausteineBearbeiten)
        Me.boxTextbausteine.Controls.Add(Me.buttonTextbausteineHinzu)
        Me.boxTextbausteine.Controls.Add(Me.txtTextbausteine)
        Me.boxTextbausteine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxTextbausteine.Location = New System.Drawing.Point(12, 11)
        Me.boxTextbausteine.Name = "boxTextbausteine"
        Me.boxTextbausteine.Size = New System.Drawing.Size(752, 466)
        Me.boxTextbausteine.TabIndex = 4
        Me.boxTextbausteine.TabStop = False
        Me.boxTextbausteine.Text = "Textbausteine"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 197)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(251, 119)
        Me.Label2.TabIndex = 10
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'BausteineListe
        '
        Me.BausteineListe.BackColor = System.Drawing.Color.White
        Me.BausteineListe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.BausteineListe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BausteineListe.ItemsSelectable = True
        Me.BausteineListe.Location = New System.Drawing.Point(487, 24)
        Me.BausteineListe.Margin = New System.Windows.Forms.Padding(4)
        Me.BausteineListe.Name = "BausteineListe"
        Me.BausteineListe.Size = New System.Drawing.Size(248, 422)
        Me.BausteineListe.TabIndex = 9
        '
        'buttonTextbausteineLoeschen
        '
        Me.buttonTextbausteineLoeschen.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonTextbausteineLoeschen.Enabled = False
        Me.buttonTextbausteineLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonTextbausteineLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonTextbausteineLoeschen.Location = New System.Drawing.Point(322, 397)
        Me.buttonTextbausteineLoeschen.Name = "buttonTextbausteineLoeschen"
        Me.buttonTextbausteineLoeschen.Size = New System.Drawing.Size(150, 49)
        Me.buttonTextbausteineLoeschen.TabIndex = 8
        Me.buttonTextbausteineLoeschen.Text = "Markierten Listeneintrag löschen"
        Me.buttonTextbausteineLoeschen.UseVisualStyleBackColor = False
        '
        'buttonTextbausteineBearbeiten
        '
        Me.buttonTextbausteineBearbeiten.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonTextbausteineBearbeiten.Enabled = False
        Me.buttonTextbausteineBearbeiten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonTextbausteineBearbeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonTextbausteineBearbeiten.Image = CType(resources.GetObject("buttonTextbausteineBearbeiten.Image"), System.Drawing.Image)
        Me.buttonTextbausteineBearbeiten.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttonTextbausteineBearbeiten.Location = New System.Drawing.Point(279, 60)
        Me.buttonTextbausteineBearbeiten.Name = "buttonTextbausteineBearbeiten"
        Me.buttonTextbausteineBearbeiten.Size = New System.Drawing.Size(193, 30)
        Me.buttonTextbausteineBearbeiten.TabIndex = 7
        Me.buttonTextbausteineBearbeiten.Text = "Listeneintrag bearbeiten"
        Me.buttonTextbausteineBearbeiten.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.buttonTextbausteineBearbeiten.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.buttonTextbausteineBearbeiten.UseVisualStyleBackColor = False
        '
        'buttonTextbausteineHinzu
        '
        Me.buttonTextbausteineHinzu.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonTextbausteineHinzu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonTextbausteineHinzu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonTextbausteineHinzu.Image = CType(resources.GetObject("buttonTextbausteineHinzu.Image"), System.Drawing.Image)
        Me.buttonTextbausteineHinzu.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttonTextbausteineHinzu.Location = New System.Drawing.Point(279, 24)
        Me.buttonTextbausteineHinzu.Name = "buttonTextbausteineHinzu"
        Me.buttonTextbausteineHinzu.Size = New System.Drawing.Size(193, 30)
        Me.buttonTextbausteineHinzu.TabIndex = 6
        Me.buttonTextbausteineHinzu.Text = "Text der Liste hinzufügen"
        Me.buttonTextbausteineHinzu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.buttonTextbausteineHinzu.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.buttonTextbausteineHinzu.UseVisualStyleBackColor = False
        '
        'txtTextbausteine
        '
        Me.txtTextbausteine.BackColor = System.Drawing.Color.White
        Me.txtTextbausteine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTextbausteine.Location = New System.Drawing.Point(18, 24)
        Me.txtTextbausteine.MaxLength = 10000
        Me.txtTextbausteine.Multiline = True
        Me.txtTextbausteine.Name = "txtTextbausteine"
        Me.txtTextbausteine.Size = New System.Drawing.Size(248, 157)
        Me.txtTextbausteine.TabIndex = 5
        Me.txtTextbausteine.Tag = "-1"
        '
        'tabEinstellungenSeite5
        '
        Me.tabEinstellungenSeite5.AutoScroll = True
        Me.tabEinstellungenSeite5.Controls.Add(Me.boxVerschiedenes)
        Me.tabEinstellungenSeite5.Controls.Add(Me.boxAnsicht)
        Me.tabEinstellungenSeite5.Controls.Add(Me.boxLetzteDateien)
        Me.tabEinstellungenSeite5.Controls.Add(Me.boxPfade)
        Me.tabEinstellungenSeite5.Location = New System.Drawing.Point(4, 25)
        Me.tabEinstellungenSeite5.Name = "tabEinstellungenSeite5"
        Me.tabEinstellungenSeite5.Padding = New System.Windows.Forms.Padding(3)
        Me.tabEinstellungenSeite5.Size = New System.Drawing.Size(776, 494)
        Me.tabEinstellungenSeite5.TabIndex = 5
        Me.tabEinstellungenSeite5.Text = "weitere Optionen"
        Me.tabEinstellungenSeite5.UseVisualStyleBackColor = True
        '
        'boxVerschiedenes
        '
        Me.boxVerschiedenes.Controls.Add(Me.checkLizenzAuswahl)
        Me.boxVerschiedenes.Controls.Add(Me.checkTypo)
        Me.boxVerschiedenes.Controls.Add(Me.checkAudio)
        Me.boxVerschiedenes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxVerschiedenes.Location = New System.Drawing.Point(458, 11)
        Me.boxVerschiedenes.Name = "boxVerschiedenes"
        Me.boxVerschiedenes.Size = New System.Drawing.Size(306, 187)
        Me.boxVerschiedenes.TabIndex = 3
        Me.boxVerschiedenes.TabStop = False
        Me.boxVerschiedenes.Text = "Verschiedenes"
        '
        'checkLizenzAuswahl
        '
        Me.checkLizenzAuswahl.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.checkLizenzAuswahl.Checked = True
        Me.checkLizenzAuswahl.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkLizenzAuswahl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkLizenzAuswahl.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.checkLizenzAuswahl.Location = New System.Drawing.Point(18, 142)
        Me.checkLizenzAuswahl.Name = "checkLizenzAuswahl"
        Me.checkLizenzAuswahl.Size = New System.Drawing.Size(277, 41)
        Me.checkLizenzAuswahl.TabIndex = 17
        Me.checkLizenzAuswahl.Text = "Bei mehreren installierten Lizenzen CuFAS mit einer Lizenzauswahl starten"
        Me.checkLizenzAuswahl.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.checkLizenzAuswahl.UseVisualStyleBackColor = True
        '
        'checkTypo
        '
        Me.checkTypo.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.checkTypo.Checked = True
        Me.checkTypo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkTypo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkTypo.Location = New System.Drawing.Point(18, 25)
        Me.checkTypo.Name = "checkTypo"
        Me.checkTypo.Size = New System.Drawing.Size(277, 53)
        Me.checkTypo.TabIndex = 17
        Me.checkTypo.Text = "Anführungszeichen während der Eingabe durch typographische Anführungszeichen erset" & _
            "zen (deutsche Zeichensetzung)"
        Me.checkTypo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.checkTypo.UseVisualStyleBackColor = True
        '
        'checkAudio
        '
        Me.checkAudio.CheckAlign = System.Drawing.ContentAlignment.TopLeft
        Me.checkAudio.Checked = True
        Me.checkAudio.CheckState = System.Windows.Forms.CheckState.Checked
        Me.checkAudio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.checkAudio.Location = New System.Drawing.Point(18, 84)
        Me.checkAudio.Name = "checkAudio"
        Me.checkAudio.Size = New System.Drawing.Size(277, 52)
        Me.checkAudio.TabIndex = 21
        Me.checkAudio.Text = "Bei Fehlern oder Hinweisen akustisches Signal ausgeben (abhängig von Systemeinste" & _
            "llungen)"
        Me.checkAudio.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.checkAudio.UseVisualStyleBackColor = True
        '
        'boxAnsicht
        '
        Me.boxAnsicht.Controls.Add(Me.lblZoom)
        Me.boxAnsicht.Controls.Add(Me.lblVorschauZoom)
        Me.boxAnsicht.Controls.Add(Me.ZahlZoom)
        Me.boxAnsicht.Controls.Add(Me.Panel1)
        Me.boxAnsicht.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxAnsicht.Location = New System.Drawing.Point(12, 219)
        Me.boxAnsicht.Name = "boxAnsicht"
        Me.boxAnsicht.Size = New System.Drawing.Size(752, 94)
        Me.boxAnsicht.TabIndex = 3
        Me.boxAnsicht.TabStop = False
        Me.boxAnsicht.Text = "Ansicht"
        '
        'lblZoom
        '
        Me.lblZoom.AutoSize = True
        Me.lblZoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZoom.Location = New System.Drawing.Point(15, 27)
        Me.lblZoom.Name = "lblZoom"
        Me.lblZoom.Size = New System.Drawing.Size(395, 16)
        Me.lblZoom.TabIndex = 19
        Me.lblZoom.Text = "Darstellungsgröße der Texte in den Antrags- und Protokollfeldern:"
        '
        'lblVorschauZoom
        '
        Me.lblVorschauZoom.AutoSize = True
        Me.lblVorschauZoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVorschauZoom.Location = New System.Drawing.Point(15, 57)
        Me.lblVorschauZoom.Name = "lblVorschauZoom"
        Me.lblVorschauZoom.Size = New System.Drawing.Size(263, 16)
        Me.lblVorschauZoom.TabIndex = 19
        Me.lblVorschauZoom.Text = "Zoomstufe beim Öffnen der Druckvorschau:"
        '
        'ZahlZoom
        '
        Me.ZahlZoom.BackColor = System.Drawing.Color.White
        Me.ZahlZoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZahlZoom.ForeColor = System.Drawing.Color.Black
        Me.ZahlZoom.Location = New System.Drawing.Point(446, 25)
        Me.ZahlZoom.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.ZahlZoom.Name = "ZahlZoom"
        Me.ZahlZoom.ReadOnly = True
        Me.ZahlZoom.Size = New System.Drawing.Size(40, 22)
        Me.ZahlZoom.TabIndex = 20
        Me.ZahlZoom.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.comboZoom)
        Me.Panel1.Location = New System.Drawing.Point(446, 53)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(151, 26)
        Me.Panel1.TabIndex = 23
        '
        'comboZoom
        '
        Me.comboZoom.BackColor = System.Drawing.Color.White
        Me.comboZoom.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboZoom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboZoom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboZoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboZoom.ForeColor = System.Drawing.Color.Black
        Me.comboZoom.FormattingEnabled = True
        Me.comboZoom.Items.AddRange(New Object() {"Ganze Seite", "50%", "100%", "150%", "200%", "300%"})
        Me.comboZoom.Location = New System.Drawing.Point(0, 0)
        Me.comboZoom.MaxDropDownItems = 12
        Me.comboZoom.Name = "comboZoom"
        Me.comboZoom.Size = New System.Drawing.Size(149, 24)
        Me.comboZoom.TabIndex = 22
        Me.comboZoom.Tag = ""
        '
        'boxLetzteDateien
        '
        Me.boxLetzteDateien.Controls.Add(Me.ZahlDateien)
        Me.boxLetzteDateien.Controls.Add(Me.buttonListeLoeschen)
        Me.boxLetzteDateien.Controls.Add(Me.lblDateien2)
        Me.boxLetzteDateien.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxLetzteDateien.Location = New System.Drawing.Point(12, 122)
        Me.boxLetzteDateien.Name = "boxLetzteDateien"
        Me.boxLetzteDateien.Size = New System.Drawing.Size(423, 76)
        Me.boxLetzteDateien.TabIndex = 3
        Me.boxLetzteDateien.TabStop = False
        Me.boxLetzteDateien.Text = "Liste zuletzt geöffneter Dateien"
        '
        'ZahlDateien
        '
        Me.ZahlDateien.BackColor = System.Drawing.Color.White
        Me.ZahlDateien.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZahlDateien.ForeColor = System.Drawing.Color.Black
        Me.ZahlDateien.Location = New System.Drawing.Point(18, 30)
        Me.ZahlDateien.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.ZahlDateien.Name = "ZahlDateien"
        Me.ZahlDateien.ReadOnly = True
        Me.ZahlDateien.Size = New System.Drawing.Size(40, 22)
        Me.ZahlDateien.TabIndex = 6
        Me.ZahlDateien.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'buttonListeLoeschen
        '
        Me.buttonListeLoeschen.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonListeLoeschen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonListeLoeschen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonListeLoeschen.Location = New System.Drawing.Point(308, 27)
        Me.buttonListeLoeschen.Name = "buttonListeLoeschen"
        Me.buttonListeLoeschen.Size = New System.Drawing.Size(102, 27)
        Me.buttonListeLoeschen.TabIndex = 7
        Me.buttonListeLoeschen.Text = "Liste löschen"
        Me.buttonListeLoeschen.UseVisualStyleBackColor = False
        '
        'lblDateien2
        '
        Me.lblDateien2.AutoSize = True
        Me.lblDateien2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateien2.Location = New System.Drawing.Point(64, 32)
        Me.lblDateien2.Name = "lblDateien2"
        Me.lblDateien2.Size = New System.Drawing.Size(57, 16)
        Me.lblDateien2.TabIndex = 4
        Me.lblDateien2.Text = "Einträge"
        '
        'boxPfade
        '
        Me.boxPfade.Controls.Add(Me.buttonPfad)
        Me.boxPfade.Controls.Add(Me.txtPfad)
        Me.boxPfade.Controls.Add(Me.lblPfad)
        Me.boxPfade.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxPfade.Location = New System.Drawing.Point(12, 11)
        Me.boxPfade.Name = "boxPfade"
        Me.boxPfade.Size = New System.Drawing.Size(423, 90)
        Me.boxPfade.TabIndex = 2
        Me.boxPfade.TabStop = False
        Me.boxPfade.Text = "CuFAS-Arbeitsordner"
        '
        'buttonPfad
        '
        Me.buttonPfad.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonPfad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonPfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonPfad.Location = New System.Drawing.Point(308, 42)
        Me.buttonPfad.Name = "buttonPfad"
        Me.buttonPfad.Size = New System.Drawing.Size(102, 27)
        Me.buttonPfad.TabIndex = 5
        Me.buttonPfad.Text = "Durchsuchen..."
        Me.buttonPfad.UseVisualStyleBackColor = False
        '
        'txtPfad
        '
        Me.txtPfad.BackColor = System.Drawing.Color.White
        Me.txtPfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPfad.ForeColor = System.Drawing.Color.Black
        Me.txtPfad.Location = New System.Drawing.Point(18, 44)
        Me.txtPfad.MaxLength = 1000
        Me.txtPfad.Name = "txtPfad"
        Me.txtPfad.Size = New System.Drawing.Size(284, 22)
        Me.txtPfad.TabIndex = 4
        '
        'lblPfad
        '
        Me.lblPfad.AutoSize = True
        Me.lblPfad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPfad.Location = New System.Drawing.Point(15, 25)
        Me.lblPfad.Name = "lblPfad"
        Me.lblPfad.Size = New System.Drawing.Size(103, 16)
        Me.lblPfad.TabIndex = 4
        Me.lblPfad.Text = "Verzeichnispfad"
        '
        'lblWarnung
        '
        Me.lblWarnung.BackColor = System.Drawing.Color.Yellow
        Me.lblWarnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarnung.ForeColor = System.Drawing.Color.Red
        Me.lblWarnung.Location = New System.Drawing.Point(13, 2)
        Me.lblWarnung.Name = "lblWarnung"
        Me.lblWarnung.Size = New System.Drawing.Size(514, 48)
        Me.lblWarnung.TabIndex = 102
        Me.lblWarnung.Text = "ACHTUNG: Die hier angezeigten Einstellungen wurden aus der geöffneten Datei übern" & _
            "ommen, die mit einer fremden Lizenz erstellt wurde. Speichern ist nicht möglich." & _
            ""
        Me.lblWarnung.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblWarnung.Visible = False
        '
        'DialogDateiOeffnen
        '
        Me.DialogDateiOeffnen.DefaultExt = "liz"
        Me.DialogDateiOeffnen.Filter = "CuFAS-Lizenzdateien (*.liz)|*.liz"
        Me.DialogDateiOeffnen.Title = "CuFAS-Lizenz installieren"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.SplitContainer1.IsSplitterFixed = True
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.tabEinstellungen)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblWarnung)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttonOK)
        Me.SplitContainer1.Panel2.Controls.Add(Me.buttonAbbrechen)
        Me.SplitContainer1.Size = New System.Drawing.Size(784, 584)
        Me.SplitContainer1.SplitterDistance = 523
        Me.SplitContainer1.TabIndex = 103
        '
        'Einstellungen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(784, 584)
        Me.ControlBox = False
        Me.Controls.Add(Me.SplitContainer1)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(980, 680)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(800, 600)
        Me.Name = "Einstellungen"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Programmeinstellungen"
        Me.tabEinstellungen.ResumeLayout(False)
        Me.tabEinstellungenSeite1.ResumeLayout(False)
        Me.tabEinstellungenSeite1.PerformLayout()
        CType(Me.picCuFASLizenz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxLizenz.ResumeLayout(False)
        Me.boxLizenz.PerformLayout()
        Me.panelLizenzInhalt.ResumeLayout(False)
        Me.panelLizenzInhalt.PerformLayout()
        CType(Me.picLizenz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxBenutzer.ResumeLayout(False)
        Me.boxBenutzer.PerformLayout()
        CType(Me.picBenutzer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxLizenzAlternativ.ResumeLayout(False)
        Me.boxLizenzAlternativ.PerformLayout()
        CType(Me.picLizenzAlternativ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEinstellungenSeite2.ResumeLayout(False)
        Me.tabEinstellungenSeite2.PerformLayout()
        Me.boxVerhandlungsort1.ResumeLayout(False)
        Me.boxVerhandlungsort1.PerformLayout()
        Me.boxAmtsgericht.ResumeLayout(False)
        Me.boxAmtsgericht.PerformLayout()
        Me.boxStadt.ResumeLayout(False)
        Me.boxStadt.PerformLayout()
        Me.boxVerhandlungsort2.ResumeLayout(False)
        Me.boxVerhandlungsort2.PerformLayout()
        Me.panelVerhandlungsort.ResumeLayout(False)
        Me.panelVerhandlungsort.PerformLayout()
        Me.boxSchiedsperson.ResumeLayout(False)
        Me.boxSchiedsperson.PerformLayout()
        Me.panelKonto.ResumeLayout(False)
        Me.panelKonto.PerformLayout()
        Me.tabEinstellungenSeite3.ResumeLayout(False)
        Me.boxDruckoptionen.ResumeLayout(False)
        Me.boxDruckoptionen.PerformLayout()
        Me.boxKoordinaten.ResumeLayout(False)
        Me.boxKoordinaten.PerformLayout()
        CType(Me.picPZU, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxGebuehren.ResumeLayout(False)
        Me.boxGebuehren.PerformLayout()
        Me.tabEinstellungenSeite4.ResumeLayout(False)
        Me.boxTextbausteine.ResumeLayout(False)
        Me.boxTextbausteine.PerformLayout()
        Me.tabEinstellungenSeite5.ResumeLayout(False)
        Me.boxVerschiedenes.ResumeLayout(False)
        Me.boxAnsicht.ResumeLayout(False)
        Me.boxAnsicht.PerformLayout()
        CType(Me.ZahlZoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.boxLetzteDateien.ResumeLayout(False)
        Me.boxLetzteDateien.PerformLayout()
        CType(Me.ZahlDateien, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxPfade.ResumeLayout(False)
        Me.boxPfade.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents buttonOK As System.Windows.Forms.Button
    Friend WithEvents buttonAbbrechen As System.Windows.Forms.Button
    Friend WithEvents tabEinstellungen As System.Windows.Forms.TabControl
    Friend WithEvents tabEinstellungenSeite1 As System.Windows.Forms.TabPage
    Friend WithEvents tabEinstellungenSeite2 As System.Windows.Forms.TabPage
    Friend WithEvents tabEinstellungenSeite3 As System.Windows.Forms.TabPage
    Friend WithEvents tabEinstellungenSeite4 As System.Windows.Forms.TabPage
    Friend WithEvents boxSchiedsperson As System.Windows.Forms.GroupBox
    Friend WithEvents radioSchiedsfrau As System.Windows.Forms.RadioButton
    Friend WithEvents radioSchiedsmann As System.Windows.Forms.RadioButton
    Friend WithEvents lblAmtsdaten8 As System.Windows.Forms.Label
    Friend WithEvents lblAmtsdaten6 As System.Windows.Forms.Label
    Friend WithEvents lblAmtsdaten2 As System.Windows.Forms.Label
    Friend WithEvents txtSchiedsmannTelefax As System.Windows.Forms.TextBox
    Friend WithEvents txtSchiedsmannOrt As System.Windows.Forms.TextBox
    Friend WithEvents txtSchiedsmannName As System.Windows.Forms.TextBox
    Friend WithEvents lblAmtsdaten9 As System.Windows.Forms.Label
    Friend WithEvents txtSchiedsmannEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblAmtsdaten7 As System.Windows.Forms.Label
    Friend WithEvents txtSchiedsmannTelefon As System.Windows.Forms.TextBox
    Friend WithEvents lblAmtsdaten5 As System.Windows.Forms.Label
    Friend WithEvents txtSchiedsmannPLZ As System.Windows.Forms.TextBox
    Friend WithEvents lblAmtsdaten4 As System.Windows.Forms.Label
    Friend WithEvents txtSchiedsmannZusatz As System.Windows.Forms.TextBox
    Friend WithEvents lblAmtsdaten3 As System.Windows.Forms.Label
    Friend WithEvents txtSchiedsmannStrasse As System.Windows.Forms.TextBox
    Friend WithEvents lblAmtsdaten1 As System.Windows.Forms.Label
    Friend WithEvents txtSchiedsmannVorname As System.Windows.Forms.TextBox
    Friend WithEvents boxVerhandlungsort2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblAmtsdaten11 As System.Windows.Forms.Label
    Friend WithEvents txtSchiedsmannBank As System.Windows.Forms.TextBox
    Friend WithEvents txtSchiedsmannBLZ As System.Windows.Forms.TextBox
    Friend WithEvents txtSchiedsmannKonto As System.Windows.Forms.TextBox
    Friend WithEvents boxVerhandlungsort1 As System.Windows.Forms.GroupBox
    Friend WithEvents radioVerhandlungsortRaum3 As System.Windows.Forms.RadioButton
    Friend WithEvents radioVerhandlungsortRaum2 As System.Windows.Forms.RadioButton
    Friend WithEvents radioVerhandlungsortRaum1 As System.Windows.Forms.RadioButton
    Friend WithEvents boxStadt As System.Windows.Forms.GroupBox
    Friend WithEvents lblAmtsdaten22 As System.Windows.Forms.Label
    Friend WithEvents lblAmtsdaten18 As System.Windows.Forms.Label
    Friend WithEvents txtStadtOrt As System.Windows.Forms.TextBox
    Friend WithEvents txtStadtName As System.Windows.Forms.TextBox
    Friend WithEvents lblAmtsdaten21 As System.Windows.Forms.Label
    Friend WithEvents txtStadtPLZ As System.Windows.Forms.TextBox
    Friend WithEvents lblAmtsdaten20 As System.Windows.Forms.Label
    Friend WithEvents txtStadtZusatz As System.Windows.Forms.TextBox
    Friend WithEvents lblAmtsdaten19 As System.Windows.Forms.Label
    Friend WithEvents txtStadtStrasse As System.Windows.Forms.TextBox
    Friend WithEvents boxAmtsgericht As System.Windows.Forms.GroupBox
    Friend WithEvents lblAmtsdaten27 As System.Windows.Forms.Label
    Friend WithEvents lblAmtsdaten23 As System.Windows.Forms.Label
    Friend WithEvents txtGerichtOrt As System.Windows.Forms.TextBox
    Friend WithEvents lblAmtsdaten26 As System.Windows.Forms.Label
    Friend WithEvents txtGerichtPLZ As System.Windows.Forms.TextBox
    Friend WithEvents txtGerichtZusatz As System.Windows.Forms.TextBox

    Friend WithEvents lblAmtsdaten25 As System.Windows.Forms.Label
    Friend WithEvents txtGerichtName As System.Windows.Forms.TextBox
    Friend WithEvents panelVerhandlungsort As System.Windows.Forms.Panel
    Friend WithEvents radioVerhandlungsortAdresse2 As System.Windows.Forms.RadioButton
    Friend WithEvents radioVerhandlungsortAdresse1 As System.Windows.Forms.RadioButton
    Friend WithEvents lblAmtsdaten17 As System.Windows.Forms.Label
    Friend WithEvents lblAmtsdaten13 As System.Windows.Forms.Label
    Friend WithEvents txtVerhandlungsortOrt As System.Windows.Forms.TextBox
    Friend WithEvents txtVerhandlungsortName As System.Windows.Forms.TextBox
    Friend WithEvents lblAmtsdaten16 As System.Windows.Forms.Label
    Friend WithEvents txtVerhandlungsortPLZ As System.Windows.Forms.TextBox
    Friend WithEvents lblAmtsdaten15 As System.Windows.Forms.Label
    Friend WithEvents txtVerhandlungsortZusatz As System.Windows.Forms.TextBox
    Friend WithEvents lblAmtsdaten14 As System.Windows.Forms.Label
    Friend WithEvents txtVerhandlungsortStrasse As System.Windows.Forms.TextBox
    Friend WithEvents lblAmtsdaten28 As System.Windows.Forms.Label
    Friend WithEvents lblLizenz1 As System.Windows.Forms.Label
    Friend WithEvents boxLizenz As System.Windows.Forms.GroupBox
    Friend WithEvents buttonLizenzInstallieren As System.Windows.Forms.Button
    Friend WithEvents lblLizenz4 As System.Windows.Forms.Label
    Friend WithEvents lblLizenz3 As System.Windows.Forms.Label
    Friend WithEvents lblLizenz2 As System.Windows.Forms.Label
    Friend WithEvents lblWeblink As System.Windows.Forms.LinkLabel
    Friend WithEvents boxKoordinaten As System.Windows.Forms.GroupBox
    Friend WithEvents lblKoordinaten1 As System.Windows.Forms.Label
    Friend WithEvents txtYWertNummer As System.Windows.Forms.TextBox
    Friend WithEvents lblKoordinaten4 As System.Windows.Forms.Label
    Friend WithEvents txtXWertNummer As System.Windows.Forms.TextBox
    Friend WithEvents lblKoordinaten2 As System.Windows.Forms.Label
    Friend WithEvents lblKoordinaten5 As System.Windows.Forms.Label
    Friend WithEvents lblKoordinaten3 As System.Windows.Forms.Label
    Friend WithEvents txtYWertAbsender As System.Windows.Forms.TextBox
    Friend WithEvents txtYWertAdresse As System.Windows.Forms.TextBox
    Friend WithEvents txtXWertAbsender As System.Windows.Forms.TextBox
    Friend WithEvents txtXWertAdresse As System.Windows.Forms.TextBox
    Friend WithEvents lblKoordinaten15 As System.Windows.Forms.Label
    Friend WithEvents lblKoordinaten10 As System.Windows.Forms.Label
    Friend WithEvents lblKoordinaten13 As System.Windows.Forms.Label
    Friend WithEvents lblKoordinaten8 As System.Windows.Forms.Label
    Friend WithEvents lblKoordinaten11 As System.Windows.Forms.Label
    Friend WithEvents lblKoordinaten6 As System.Windows.Forms.Label
    Friend WithEvents boxTextbausteine As System.Windows.Forms.GroupBox
    Friend WithEvents txtTextbausteine As System.Windows.Forms.TextBox
    Friend WithEvents buttonTextbausteineLoeschen As System.Windows.Forms.Button
    Friend WithEvents buttonTextbausteineBearbeiten As System.Windows.Forms.Button
    Friend WithEvents buttonTextbausteineHinzu As System.Windows.Forms.Button
    Friend WithEvents boxGebuehren As System.Windows.Forms.GroupBox
    Friend WithEvents txtProPZU As System.Windows.Forms.TextBox
    Friend WithEvents txtProFormular1 As System.Windows.Forms.TextBox
    Friend WithEvents txtMitVergleich As System.Windows.Forms.TextBox

    Friend WithEvents txtOhneVergleich As System.Windows.Forms.TextBox
    Friend WithEvents lblGebuehren10 As System.Windows.Forms.Label
    Friend WithEvents lblGebuehren6 As System.Windows.Forms.Label
    Friend WithEvents lblGebuehren9 As System.Windows.Forms.Label
    Friend WithEvents lblGebuehren4 As System.Windows.Forms.Label
    Friend WithEvents lblGebuehren5 As System.Windows.Forms.Label
    Friend WithEvents lblGebuehren3 As System.Windows.Forms.Label
    Friend WithEvents lblGebuehren2 As System.Windows.Forms.Label
    Friend WithEvents lblGebuehren1 As System.Windows.Forms.Label
    Friend WithEvents tabEinstellungenSeite5 As System.Windows.Forms.TabPage
    Friend WithEvents boxPfade As System.Windows.Forms.GroupBox
    Friend WithEvents buttonPfad As System.Windows.Forms.Button
    Friend WithEvents txtPfad As System.Windows.Forms.TextBox
    Friend WithEvents lblPfad As System.Windows.Forms.Label
    Friend WithEvents lblAmtsdaten24 As System.Windows.Forms.Label
    Friend WithEvents txtGerichtStrasse As System.Windows.Forms.TextBox
    Friend WithEvents buttonKoordinatenStandard As System.Windows.Forms.Button
    Friend WithEvents lblWarnung As System.Windows.Forms.Label
    Friend WithEvents DialogOrdnerAuswahl As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents BausteineListe As CuFAS2.InfoList
    Friend WithEvents DialogDateiOeffnen As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents buttonGebuehrenStandard As System.Windows.Forms.Button
    Friend WithEvents txtSeiten As System.Windows.Forms.TextBox
    Friend WithEvents txtProFormular2 As System.Windows.Forms.TextBox
    Friend WithEvents lblGebuehren8 As System.Windows.Forms.Label
    Friend WithEvents lblGebuehren7 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents picCuFASLizenz As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTipEinstellungen As System.Windows.Forms.ToolTip
    Friend WithEvents boxDruckoptionen As System.Windows.Forms.GroupBox
    Friend WithEvents boxLetzteDateien As System.Windows.Forms.GroupBox
    Friend WithEvents buttonListeLoeschen As System.Windows.Forms.Button
    Friend WithEvents ZahlDateien As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblDateien2 As System.Windows.Forms.Label
    Friend WithEvents txtAmtsgericht As System.Windows.Forms.TextBox
    Friend WithEvents txtHoeheAbsender As System.Windows.Forms.TextBox
    Friend WithEvents txtHoeheAdresse As System.Windows.Forms.TextBox
    Friend WithEvents txtHoeheNummer As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtBreiteAbsender As System.Windows.Forms.TextBox
    Friend WithEvents txtBreiteAdresse As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtBreiteNummer As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picPZU As System.Windows.Forms.PictureBox
    Friend WithEvents ZahlZoom As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblZoom As System.Windows.Forms.Label
    Friend WithEvents boxVerschiedenes As System.Windows.Forms.GroupBox
    Friend WithEvents checkAudio As System.Windows.Forms.CheckBox
    Friend WithEvents checkTypo As System.Windows.Forms.CheckBox
    Friend WithEvents lblVorschauZoom As System.Windows.Forms.Label

    Friend WithEvents comboZoom As System.Windows.Forms.ComboBox
    Friend WithEvents boxAnsicht As System.Windows.Forms.GroupBox
    Friend WithEvents listLizenzen As System.Windows.Forms.ListBox
    Friend WithEvents buttonLizenzEntfernen As System.Windows.Forms.Button
    Friend WithEvents lblHilfeLink As System.Windows.Forms.LinkLabel
    Friend WithEvents txtBenutzer As System.Windows.Forms.TextBox
    Friend WithEvents picBenutzer As System.Windows.Forms.PictureBox
    Friend WithEvents picLizenz As System.Windows.Forms.PictureBox
    Friend WithEvents checkLizenzAuswahl As System.Windows.Forms.CheckBox
    Friend WithEvents boxBenutzer As System.Windows.Forms.GroupBox
    Friend WithEvents lblAmtsgericht As System.Windows.Forms.Label
    Friend WithEvents lblBezirk As System.Windows.Forms.Label
    Friend WithEvents lblLizenzID As System.Windows.Forms.Label
    Friend WithEvents lbl7 As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents lblKommune As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lblErstellt As System.Windows.Forms.Label
    Friend WithEvents panelLizenzInhalt As System.Windows.Forms.Panel
    Friend WithEvents boxLizenzAlternativ As System.Windows.Forms.GroupBox
    Friend WithEvents txtLizenzAlternativ As System.Windows.Forms.TextBox
    Friend WithEvents picLizenzAlternativ As System.Windows.Forms.PictureBox
    Friend WithEvents lblLizenzAlternativ As System.Windows.Forms.Label
    Friend WithEvents lbl0 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents checkMediator As System.Windows.Forms.CheckBox
    Friend WithEvents checkWappen As System.Windows.Forms.CheckBox
    Friend WithEvents radioHochachtungsvoll As System.Windows.Forms.RadioButton
    Friend WithEvents radioGruesse As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents radioKontonummer As System.Windows.Forms.RadioButton
    Friend WithEvents radioIBAN As System.Windows.Forms.RadioButton
    Friend WithEvents panelKonto As System.Windows.Forms.Panel
    Friend WithEvents lblAmtsdaten12 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents txtVorschuss As System.Windows.Forms.TextBox
    Friend WithEvents lblGebuehren12 As System.Windows.Forms.Label
    Friend WithEvents lblGebuehren11 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel

End Class
