Partial Class Seite7
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Seite7))
        Me.panSeite7Split = New System.Windows.Forms.SplitContainer
        Me.boxKosten = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblKostenGebuehr2 = New System.Windows.Forms.Label
        Me.txtKostenGebuehr2 = New System.Windows.Forms.TextBox
        Me.buttonKostenBemerkungen = New System.Windows.Forms.Button
        Me.lblEuro13 = New System.Windows.Forms.Label
        Me.lblEuro12 = New System.Windows.Forms.Label
        Me.lblEuro11 = New System.Windows.Forms.Label
        Me.lblEuro10 = New System.Windows.Forms.Label
        Me.lblEuro9 = New System.Windows.Forms.Label
        Me.lblEuro8 = New System.Windows.Forms.Label
        Me.lblEuro7 = New System.Windows.Forms.Label
        Me.lblEuro6 = New System.Windows.Forms.Label
        Me.lblEuro5 = New System.Windows.Forms.Label
        Me.lblKostenGesamt = New System.Windows.Forms.Label
        Me.lblKostenSonst = New System.Windows.Forms.Label
        Me.lblKostenTelefon = New System.Windows.Forms.Label
        Me.lblKostenDolmetscher = New System.Windows.Forms.Label
        Me.lblKostenPorto = New System.Windows.Forms.Label
        Me.lblKostenPZU = New System.Windows.Forms.Label
        Me.lblKostenBriefe = New System.Windows.Forms.Label
        Me.lblSeiten2 = New System.Windows.Forms.Label
        Me.lblSeiten1 = New System.Windows.Forms.Label
        Me.lblKostenFormulare = New System.Windows.Forms.Label
        Me.lblKostenGebuehr = New System.Windows.Forms.Label
        Me.txtKostenGesamt = New System.Windows.Forms.TextBox
        Me.txtKostenSonst = New System.Windows.Forms.TextBox
        Me.txtKostenTelefon = New System.Windows.Forms.TextBox
        Me.txtKostenDolmetscher = New System.Windows.Forms.TextBox
        Me.txtKostenPorto = New System.Windows.Forms.TextBox
        Me.txtKostenPZU = New System.Windows.Forms.TextBox
        Me.txtKostenBriefeSeiten = New System.Windows.Forms.TextBox
        Me.txtKostenFormulareSeiten = New System.Windows.Forms.TextBox
        Me.txtKostenBriefe = New System.Windows.Forms.TextBox
        Me.txtKostenFormulare = New System.Windows.Forms.TextBox
        Me.txtKostenGebuehr = New System.Windows.Forms.TextBox
        Me.boxAbrechnung = New System.Windows.Forms.GroupBox
        Me.picBeglichenGegner1 = New System.Windows.Forms.PictureBox
        Me.picBeglichenAntrag1 = New System.Windows.Forms.PictureBox
        Me.picBeglichenGegner3 = New System.Windows.Forms.PictureBox
        Me.picBeglichenGegner2 = New System.Windows.Forms.PictureBox
        Me.picBeglichenAntrag3 = New System.Windows.Forms.PictureBox
        Me.picBeglichenAntrag2 = New System.Windows.Forms.PictureBox
        Me.lblEuro17 = New System.Windows.Forms.Label
        Me.lblEuro19 = New System.Windows.Forms.Label
        Me.lblEuro4 = New System.Windows.Forms.Label
        Me.lblEuro14 = New System.Windows.Forms.Label
        Me.lblEuro1 = New System.Windows.Forms.Label
        Me.lblEuro2 = New System.Windows.Forms.Label
        Me.txtAnteilGegner = New System.Windows.Forms.TextBox
        Me.lblEuro16 = New System.Windows.Forms.Label
        Me.txtZahlungGegner = New System.Windows.Forms.TextBox
        Me.txtAnteilAntrag = New System.Windows.Forms.TextBox
        Me.txtVorschussAntrag = New System.Windows.Forms.TextBox
        Me.txtForderungGegner = New System.Windows.Forms.TextBox
        Me.lblAbrechnungGegner = New System.Windows.Forms.Label
        Me.txtZahlungAntrag = New System.Windows.Forms.TextBox
        Me.lblAbrechnungBeglichen = New System.Windows.Forms.Label
        Me.lblAbrechnungZahlungen = New System.Windows.Forms.Label
        Me.txtForderungAntrag = New System.Windows.Forms.TextBox
        Me.lblAbrechnungVorschuss = New System.Windows.Forms.Label
        Me.lblAbrechnungAnteil = New System.Windows.Forms.Label
        Me.lblAbrechnungAntrag = New System.Windows.Forms.Label
        Me.lblAbrechnungForderung = New System.Windows.Forms.Label
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.buttonZahlungNeu = New System.Windows.Forms.Button
        Me.buttonZahlungEntfernen = New System.Windows.Forms.Button
        Me.panelOrdnungsgelder = New System.Windows.Forms.Panel
        Me.buttonOrdnungsgeldNeu = New System.Windows.Forms.Button
        Me.picOrdnungsgelder1 = New System.Windows.Forms.PictureBox
        Me.buttonOrdnungsgeldEntfernen = New System.Windows.Forms.Button
        Me.buttonOrdnungsgeldBearbeiten = New System.Windows.Forms.Button
        Me.picOrdnungsgelder2 = New System.Windows.Forms.PictureBox
        Me.lblOrdnungsgelder = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.comboOrdnungsgelder = New System.Windows.Forms.ComboBox
        Me.lblZahlungen = New System.Windows.Forms.Label
        Me.panelZusRechnungen = New System.Windows.Forms.Panel
        Me.buttonZusRechnungNeu = New System.Windows.Forms.Button
        Me.picZusRechnungen1 = New System.Windows.Forms.PictureBox
        Me.buttonZusRechnungEntfernen = New System.Windows.Forms.Button
        Me.buttonZusRechnungBearbeiten = New System.Windows.Forms.Button
        Me.picZusRechnungen2 = New System.Windows.Forms.PictureBox
        Me.lblZusRechnungen = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.comboZusRechnungen = New System.Windows.Forms.ComboBox
        Me.buttonZahlungBearbeiten = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.comboZahlungen = New System.Windows.Forms.ComboBox
        Me.lblKostenText = New System.Windows.Forms.Label
        Me.picKostenLogo = New System.Windows.Forms.PictureBox
        Me.lblKostenTitel = New System.Windows.Forms.Label
        Me.ToolTipKosten = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTipKosten2 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.panSeite7Split, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panSeite7Split.Panel1.SuspendLayout()
        Me.panSeite7Split.Panel2.SuspendLayout()
        Me.panSeite7Split.SuspendLayout()
        Me.boxKosten.SuspendLayout()
        Me.boxAbrechnung.SuspendLayout()
        CType(Me.picBeglichenGegner1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBeglichenAntrag1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBeglichenGegner3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBeglichenGegner2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBeglichenAntrag3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBeglichenAntrag2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.panelOrdnungsgelder.SuspendLayout()
        CType(Me.picOrdnungsgelder1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picOrdnungsgelder2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.panelZusRechnungen.SuspendLayout()
        CType(Me.picZusRechnungen1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZusRechnungen2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.picKostenLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'panSeite7Split
        '
        Me.panSeite7Split.Dock = System.Windows.Forms.DockStyle.Fill
        Me.panSeite7Split.FixedPanel = System.Windows.Forms.FixedPanel.Panel2
        Me.panSeite7Split.Location = New System.Drawing.Point(0, 0)
        Me.panSeite7Split.Name = "panSeite7Split"
        '
        'panSeite7Split.Panel1
        '
        Me.panSeite7Split.Panel1.AutoScroll = True
        Me.panSeite7Split.Panel1.Controls.Add(Me.boxKosten)
        Me.panSeite7Split.Panel1.Controls.Add(Me.boxAbrechnung)
        '
        'panSeite7Split.Panel2
        '
        Me.panSeite7Split.Panel2.Controls.Add(Me.SplitContainer1)
        Me.panSeite7Split.Panel2MinSize = 276
        Me.panSeite7Split.Size = New System.Drawing.Size(780, 612)
        Me.panSeite7Split.SplitterDistance = 500
        Me.panSeite7Split.TabIndex = 0
        Me.panSeite7Split.TabStop = False
        '
        'boxKosten
        '
        Me.boxKosten.Controls.Add(Me.Label1)
        Me.boxKosten.Controls.Add(Me.lblKostenGebuehr2)
        Me.boxKosten.Controls.Add(Me.txtKostenGebuehr2)
        Me.boxKosten.Controls.Add(Me.buttonKostenBemerkungen)
        Me.boxKosten.Controls.Add(Me.lblEuro13)
        Me.boxKosten.Controls.Add(Me.lblEuro12)
        Me.boxKosten.Controls.Add(Me.lblEuro11)
        Me.boxKosten.Controls.Add(Me.lblEuro10)
        Me.boxKosten.Controls.Add(Me.lblEuro9)
        Me.boxKosten.Controls.Add(Me.lblEuro8)
        Me.boxKosten.Controls.Add(Me.lblEuro7)
        Me.boxKosten.Controls.Add(Me.lblEuro6)
        Me.boxKosten.Controls.Add(Me.lblEuro5)
        Me.boxKosten.Controls.Add(Me.lblKostenGesamt)
        Me.boxKosten.Controls.Add(Me.lblKostenSonst)
        Me.boxKosten.Controls.Add(Me.lblKostenTelefon)
        Me.boxKosten.Controls.Add(Me.lblKostenDolmetscher)
        Me.boxKosten.Controls.Add(Me.lblKostenPorto)
        Me.boxKosten.Controls.Add(Me.lblKostenPZU)
        Me.boxKosten.Controls.Add(Me.lblKostenBriefe)
        Me.boxKosten.Controls.Add(Me.lblSeiten2)
        Me.boxKosten.Controls.Add(Me.lblSeiten1)
        Me.boxKosten.Controls.Add(Me.lblKostenFormulare)
        Me.boxKosten.Controls.Add(Me.lblKostenGebuehr)
        Me.boxKosten.Controls.Add(Me.txtKostenGesamt)
        Me.boxKosten.Controls.Add(Me.txtKostenSonst)
        Me.boxKosten.Controls.Add(Me.txtKostenTelefon)
        Me.boxKosten.Controls.Add(Me.txtKostenDolmetscher)
        Me.boxKosten.Controls.Add(Me.txtKostenPorto)
        Me.boxKosten.Controls.Add(Me.txtKostenPZU)
        Me.boxKosten.Controls.Add(Me.txtKostenBriefeSeiten)
        Me.boxKosten.Controls.Add(Me.txtKostenFormulareSeiten)
        Me.boxKosten.Controls.Add(Me.txtKostenBriefe)
        Me.boxKosten.Controls.Add(Me.txtKostenFormulare)
        Me.boxKosten.Controls.Add(Me.txtKostenGebuehr)
        Me.boxKosten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxKosten.ForeColor = System.Drawing.Color.Black
        Me.boxKosten.Location = New System.Drawing.Point(15, 3)
        Me.boxKosten.Name = "boxKosten"
        Me.boxKosten.Size = New System.Drawing.Size(455, 372)
        Me.boxKosten.TabIndex = 0
        Me.boxKosten.TabStop = False
        Me.boxKosten.Text = "Angefallene Kosten (Haupt-Kostenrechnung)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(403, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 16)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "EUR"
        '
        'lblKostenGebuehr2
        '
        Me.lblKostenGebuehr2.AutoSize = True
        Me.lblKostenGebuehr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenGebuehr2.Location = New System.Drawing.Point(13, 58)
        Me.lblKostenGebuehr2.Name = "lblKostenGebuehr2"
        Me.lblKostenGebuehr2.Size = New System.Drawing.Size(289, 16)
        Me.lblKostenGebuehr2.TabIndex = 33
        Me.lblKostenGebuehr2.Text = "Gebührenanpassung (Erhöhung/Verminderung)"
        '
        'txtKostenGebuehr2
        '
        Me.txtKostenGebuehr2.BackColor = System.Drawing.Color.White
        Me.txtKostenGebuehr2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKostenGebuehr2.ForeColor = System.Drawing.Color.Black
        Me.txtKostenGebuehr2.Location = New System.Drawing.Point(341, 55)
        Me.txtKostenGebuehr2.MaxLength = 6
        Me.txtKostenGebuehr2.Name = "txtKostenGebuehr2"
        Me.txtKostenGebuehr2.Size = New System.Drawing.Size(56, 22)
        Me.txtKostenGebuehr2.TabIndex = 1
        Me.txtKostenGebuehr2.TabStop = False
        Me.txtKostenGebuehr2.Text = "0,00"
        Me.txtKostenGebuehr2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'buttonKostenBemerkungen
        '
        Me.buttonKostenBemerkungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonKostenBemerkungen.Location = New System.Drawing.Point(58, 328)
        Me.buttonKostenBemerkungen.Name = "buttonKostenBemerkungen"
        Me.buttonKostenBemerkungen.Size = New System.Drawing.Size(339, 27)
        Me.buttonKostenBemerkungen.TabIndex = 7
        Me.buttonKostenBemerkungen.Text = "Bemerkungen zu den Rechnungs-Positionen"
        Me.buttonKostenBemerkungen.UseVisualStyleBackColor = True
        '
        'lblEuro13
        '
        Me.lblEuro13.AutoSize = True
        Me.lblEuro13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro13.Location = New System.Drawing.Point(403, 282)
        Me.lblEuro13.Name = "lblEuro13"
        Me.lblEuro13.Size = New System.Drawing.Size(39, 16)
        Me.lblEuro13.TabIndex = 31
        Me.lblEuro13.Text = "EUR"
        '
        'lblEuro12
        '
        Me.lblEuro12.AutoSize = True
        Me.lblEuro12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro12.Location = New System.Drawing.Point(403, 254)
        Me.lblEuro12.Name = "lblEuro12"
        Me.lblEuro12.Size = New System.Drawing.Size(36, 16)
        Me.lblEuro12.TabIndex = 28
        Me.lblEuro12.Text = "EUR"
        '
        'lblEuro11
        '
        Me.lblEuro11.AutoSize = True
        Me.lblEuro11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro11.Location = New System.Drawing.Point(403, 226)
        Me.lblEuro11.Name = "lblEuro11"
        Me.lblEuro11.Size = New System.Drawing.Size(36, 16)
        Me.lblEuro11.TabIndex = 25
        Me.lblEuro11.Text = "EUR"
        '
        'lblEuro10
        '
        Me.lblEuro10.AutoSize = True
        Me.lblEuro10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro10.Location = New System.Drawing.Point(403, 198)
        Me.lblEuro10.Name = "lblEuro10"
        Me.lblEuro10.Size = New System.Drawing.Size(36, 16)
        Me.lblEuro10.TabIndex = 22
        Me.lblEuro10.Text = "EUR"
        '
        'lblEuro9
        '
        Me.lblEuro9.AutoSize = True
        Me.lblEuro9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro9.Location = New System.Drawing.Point(403, 170)
        Me.lblEuro9.Name = "lblEuro9"
        Me.lblEuro9.Size = New System.Drawing.Size(36, 16)
        Me.lblEuro9.TabIndex = 19
        Me.lblEuro9.Text = "EUR"
        '
        'lblEuro8
        '
        Me.lblEuro8.AutoSize = True
        Me.lblEuro8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro8.Location = New System.Drawing.Point(403, 142)
        Me.lblEuro8.Name = "lblEuro8"
        Me.lblEuro8.Size = New System.Drawing.Size(36, 16)
        Me.lblEuro8.TabIndex = 16
        Me.lblEuro8.Text = "EUR"
        '
        'lblEuro7
        '
        Me.lblEuro7.AutoSize = True
        Me.lblEuro7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro7.Location = New System.Drawing.Point(403, 114)
        Me.lblEuro7.Name = "lblEuro7"
        Me.lblEuro7.Size = New System.Drawing.Size(36, 16)
        Me.lblEuro7.TabIndex = 13
        Me.lblEuro7.Text = "EUR"
        '
        'lblEuro6
        '
        Me.lblEuro6.AutoSize = True
        Me.lblEuro6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro6.Location = New System.Drawing.Point(403, 86)
        Me.lblEuro6.Name = "lblEuro6"
        Me.lblEuro6.Size = New System.Drawing.Size(36, 16)
        Me.lblEuro6.TabIndex = 8
        Me.lblEuro6.Text = "EUR"
        '
        'lblEuro5
        '
        Me.lblEuro5.AutoSize = True
        Me.lblEuro5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro5.Location = New System.Drawing.Point(403, 30)
        Me.lblEuro5.Name = "lblEuro5"
        Me.lblEuro5.Size = New System.Drawing.Size(36, 16)
        Me.lblEuro5.TabIndex = 3
        Me.lblEuro5.Text = "EUR"
        '
        'lblKostenGesamt
        '
        Me.lblKostenGesamt.AutoSize = True
        Me.lblKostenGesamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenGesamt.Location = New System.Drawing.Point(13, 282)
        Me.lblKostenGesamt.Name = "lblKostenGesamt"
        Me.lblKostenGesamt.Size = New System.Drawing.Size(106, 16)
        Me.lblKostenGesamt.TabIndex = 29
        Me.lblKostenGesamt.Text = "Gesamtkosten"
        '
        'lblKostenSonst
        '
        Me.lblKostenSonst.AutoSize = True
        Me.lblKostenSonst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenSonst.Location = New System.Drawing.Point(13, 254)
        Me.lblKostenSonst.Name = "lblKostenSonst"
        Me.lblKostenSonst.Size = New System.Drawing.Size(104, 16)
        Me.lblKostenSonst.TabIndex = 26
        Me.lblKostenSonst.Text = "Sonstige Kosten"
        '
        'lblKostenTelefon
        '
        Me.lblKostenTelefon.AutoSize = True
        Me.lblKostenTelefon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenTelefon.Location = New System.Drawing.Point(13, 226)
        Me.lblKostenTelefon.Name = "lblKostenTelefon"
        Me.lblKostenTelefon.Size = New System.Drawing.Size(155, 16)
        Me.lblKostenTelefon.TabIndex = 23
        Me.lblKostenTelefon.Text = "Telefon- und Fahrtkosten"
        '
        'lblKostenDolmetscher
        '
        Me.lblKostenDolmetscher.AutoSize = True
        Me.lblKostenDolmetscher.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenDolmetscher.Location = New System.Drawing.Point(13, 198)
        Me.lblKostenDolmetscher.Name = "lblKostenDolmetscher"
        Me.lblKostenDolmetscher.Size = New System.Drawing.Size(123, 16)
        Me.lblKostenDolmetscher.TabIndex = 20
        Me.lblKostenDolmetscher.Text = "Dolmetscherkosten"
        '
        'lblKostenPorto
        '
        Me.lblKostenPorto.AutoSize = True
        Me.lblKostenPorto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenPorto.Location = New System.Drawing.Point(13, 170)
        Me.lblKostenPorto.Name = "lblKostenPorto"
        Me.lblKostenPorto.Size = New System.Drawing.Size(129, 16)
        Me.lblKostenPorto.TabIndex = 17
        Me.lblKostenPorto.Text = "Weitere Portokosten"
        '
        'lblKostenPZU
        '
        Me.lblKostenPZU.AutoSize = True
        Me.lblKostenPZU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenPZU.Location = New System.Drawing.Point(13, 142)
        Me.lblKostenPZU.Name = "lblKostenPZU"
        Me.lblKostenPZU.Size = New System.Drawing.Size(263, 16)
        Me.lblKostenPZU.TabIndex = 14
        Me.lblKostenPZU.Text = "Porto für bedruckte Postzustellugsurkunden"
        '
        'lblKostenBriefe
        '
        Me.lblKostenBriefe.AutoSize = True
        Me.lblKostenBriefe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenBriefe.Location = New System.Drawing.Point(13, 114)
        Me.lblKostenBriefe.Name = "lblKostenBriefe"
        Me.lblKostenBriefe.Size = New System.Drawing.Size(159, 16)
        Me.lblKostenBriefe.TabIndex = 9
        Me.lblKostenBriefe.Text = "Weitere Schreibauslagen"
        '
        'lblSeiten2
        '
        Me.lblSeiten2.AutoSize = True
        Me.lblSeiten2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeiten2.Location = New System.Drawing.Point(232, 114)
        Me.lblSeiten2.Name = "lblSeiten2"
        Me.lblSeiten2.Size = New System.Drawing.Size(45, 16)
        Me.lblSeiten2.TabIndex = 11
        Me.lblSeiten2.Text = "Seiten"
        '
        'lblSeiten1
        '
        Me.lblSeiten1.AutoSize = True
        Me.lblSeiten1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeiten1.Location = New System.Drawing.Point(232, 86)
        Me.lblSeiten1.Name = "lblSeiten1"
        Me.lblSeiten1.Size = New System.Drawing.Size(45, 16)
        Me.lblSeiten1.TabIndex = 6
        Me.lblSeiten1.Text = "Seiten"
        '
        'lblKostenFormulare
        '
        Me.lblKostenFormulare.AutoSize = True
        Me.lblKostenFormulare.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenFormulare.Location = New System.Drawing.Point(13, 86)
        Me.lblKostenFormulare.Name = "lblKostenFormulare"
        Me.lblKostenFormulare.Size = New System.Drawing.Size(138, 16)
        Me.lblKostenFormulare.TabIndex = 4
        Me.lblKostenFormulare.Text = "Druck von Formularen"
        '
        'lblKostenGebuehr
        '
        Me.lblKostenGebuehr.AutoSize = True
        Me.lblKostenGebuehr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenGebuehr.Location = New System.Drawing.Point(13, 30)
        Me.lblKostenGebuehr.Name = "lblKostenGebuehr"
        Me.lblKostenGebuehr.Size = New System.Drawing.Size(114, 16)
        Me.lblKostenGebuehr.TabIndex = 0
        Me.lblKostenGebuehr.Text = "Verfahrensgebühr"
        '
        'txtKostenGesamt
        '
        Me.txtKostenGesamt.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtKostenGesamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKostenGesamt.ForeColor = System.Drawing.Color.Black
        Me.txtKostenGesamt.Location = New System.Drawing.Point(341, 279)
        Me.txtKostenGesamt.Name = "txtKostenGesamt"
        Me.txtKostenGesamt.ReadOnly = True
        Me.txtKostenGesamt.Size = New System.Drawing.Size(56, 22)
        Me.txtKostenGesamt.TabIndex = 30
        Me.txtKostenGesamt.TabStop = False
        Me.txtKostenGesamt.Text = "0,00"
        Me.txtKostenGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKostenSonst
        '
        Me.txtKostenSonst.BackColor = System.Drawing.Color.White
        Me.txtKostenSonst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKostenSonst.ForeColor = System.Drawing.Color.Black
        Me.txtKostenSonst.Location = New System.Drawing.Point(341, 251)
        Me.txtKostenSonst.MaxLength = 6
        Me.txtKostenSonst.Name = "txtKostenSonst"
        Me.txtKostenSonst.Size = New System.Drawing.Size(56, 22)
        Me.txtKostenSonst.TabIndex = 6
        Me.txtKostenSonst.Text = "0,00"
        Me.txtKostenSonst.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKostenTelefon
        '
        Me.txtKostenTelefon.BackColor = System.Drawing.Color.White
        Me.txtKostenTelefon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKostenTelefon.ForeColor = System.Drawing.Color.Black
        Me.txtKostenTelefon.Location = New System.Drawing.Point(341, 223)
        Me.txtKostenTelefon.MaxLength = 6
        Me.txtKostenTelefon.Name = "txtKostenTelefon"
        Me.txtKostenTelefon.Size = New System.Drawing.Size(56, 22)
        Me.txtKostenTelefon.TabIndex = 5
        Me.txtKostenTelefon.Text = "0,00"
        Me.txtKostenTelefon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKostenDolmetscher
        '
        Me.txtKostenDolmetscher.BackColor = System.Drawing.Color.White
        Me.txtKostenDolmetscher.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKostenDolmetscher.ForeColor = System.Drawing.Color.Black
        Me.txtKostenDolmetscher.Location = New System.Drawing.Point(341, 195)
        Me.txtKostenDolmetscher.MaxLength = 6
        Me.txtKostenDolmetscher.Name = "txtKostenDolmetscher"
        Me.txtKostenDolmetscher.Size = New System.Drawing.Size(56, 22)
        Me.txtKostenDolmetscher.TabIndex = 4
        Me.txtKostenDolmetscher.Text = "0,00"
        Me.txtKostenDolmetscher.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKostenPorto
        '
        Me.txtKostenPorto.BackColor = System.Drawing.Color.White
        Me.txtKostenPorto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKostenPorto.ForeColor = System.Drawing.Color.Black
        Me.txtKostenPorto.Location = New System.Drawing.Point(341, 167)
        Me.txtKostenPorto.MaxLength = 6
        Me.txtKostenPorto.Name = "txtKostenPorto"
        Me.txtKostenPorto.Size = New System.Drawing.Size(56, 22)
        Me.txtKostenPorto.TabIndex = 3
        Me.txtKostenPorto.Text = "0,00"
        Me.txtKostenPorto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKostenPZU
        '
        Me.txtKostenPZU.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtKostenPZU.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKostenPZU.ForeColor = System.Drawing.Color.Black
        Me.txtKostenPZU.Location = New System.Drawing.Point(341, 139)
        Me.txtKostenPZU.Name = "txtKostenPZU"
        Me.txtKostenPZU.ReadOnly = True
        Me.txtKostenPZU.Size = New System.Drawing.Size(56, 22)
        Me.txtKostenPZU.TabIndex = 15
        Me.txtKostenPZU.TabStop = False
        Me.txtKostenPZU.Text = "0,00"
        Me.txtKostenPZU.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKostenBriefeSeiten
        '
        Me.txtKostenBriefeSeiten.BackColor = System.Drawing.Color.White
        Me.txtKostenBriefeSeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKostenBriefeSeiten.ForeColor = System.Drawing.Color.Black
        Me.txtKostenBriefeSeiten.Location = New System.Drawing.Point(194, 111)
        Me.txtKostenBriefeSeiten.MaxLength = 4
        Me.txtKostenBriefeSeiten.Name = "txtKostenBriefeSeiten"
        Me.txtKostenBriefeSeiten.Size = New System.Drawing.Size(32, 22)
        Me.txtKostenBriefeSeiten.TabIndex = 2
        Me.txtKostenBriefeSeiten.Text = "0"
        Me.txtKostenBriefeSeiten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKostenFormulareSeiten
        '
        Me.txtKostenFormulareSeiten.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtKostenFormulareSeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKostenFormulareSeiten.ForeColor = System.Drawing.Color.Black
        Me.txtKostenFormulareSeiten.Location = New System.Drawing.Point(194, 83)
        Me.txtKostenFormulareSeiten.Name = "txtKostenFormulareSeiten"
        Me.txtKostenFormulareSeiten.ReadOnly = True
        Me.txtKostenFormulareSeiten.Size = New System.Drawing.Size(32, 22)
        Me.txtKostenFormulareSeiten.TabIndex = 5
        Me.txtKostenFormulareSeiten.TabStop = False
        Me.txtKostenFormulareSeiten.Text = "0"
        Me.txtKostenFormulareSeiten.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKostenBriefe
        '
        Me.txtKostenBriefe.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtKostenBriefe.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKostenBriefe.ForeColor = System.Drawing.Color.Black
        Me.txtKostenBriefe.Location = New System.Drawing.Point(341, 111)
        Me.txtKostenBriefe.Name = "txtKostenBriefe"
        Me.txtKostenBriefe.ReadOnly = True
        Me.txtKostenBriefe.Size = New System.Drawing.Size(56, 22)
        Me.txtKostenBriefe.TabIndex = 12
        Me.txtKostenBriefe.TabStop = False
        Me.txtKostenBriefe.Text = "0,00"
        Me.txtKostenBriefe.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKostenFormulare
        '
        Me.txtKostenFormulare.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtKostenFormulare.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKostenFormulare.ForeColor = System.Drawing.Color.Black
        Me.txtKostenFormulare.Location = New System.Drawing.Point(341, 83)
        Me.txtKostenFormulare.Name = "txtKostenFormulare"
        Me.txtKostenFormulare.ReadOnly = True
        Me.txtKostenFormulare.Size = New System.Drawing.Size(56, 22)
        Me.txtKostenFormulare.TabIndex = 7
        Me.txtKostenFormulare.TabStop = False
        Me.txtKostenFormulare.Text = "0,00"
        Me.txtKostenFormulare.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtKostenGebuehr
        '
        Me.txtKostenGebuehr.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtKostenGebuehr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKostenGebuehr.ForeColor = System.Drawing.Color.Black
        Me.txtKostenGebuehr.Location = New System.Drawing.Point(341, 27)
        Me.txtKostenGebuehr.MaxLength = 6
        Me.txtKostenGebuehr.Name = "txtKostenGebuehr"
        Me.txtKostenGebuehr.ReadOnly = True
        Me.txtKostenGebuehr.Size = New System.Drawing.Size(56, 22)
        Me.txtKostenGebuehr.TabIndex = 2
        Me.txtKostenGebuehr.TabStop = False
        Me.txtKostenGebuehr.Text = "0,00"
        Me.txtKostenGebuehr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'boxAbrechnung
        '
        Me.boxAbrechnung.Controls.Add(Me.picBeglichenGegner1)
        Me.boxAbrechnung.Controls.Add(Me.picBeglichenAntrag1)
        Me.boxAbrechnung.Controls.Add(Me.picBeglichenGegner3)
        Me.boxAbrechnung.Controls.Add(Me.picBeglichenGegner2)
        Me.boxAbrechnung.Controls.Add(Me.picBeglichenAntrag3)
        Me.boxAbrechnung.Controls.Add(Me.picBeglichenAntrag2)
        Me.boxAbrechnung.Controls.Add(Me.lblEuro17)
        Me.boxAbrechnung.Controls.Add(Me.lblEuro19)
        Me.boxAbrechnung.Controls.Add(Me.lblEuro4)
        Me.boxAbrechnung.Controls.Add(Me.lblEuro14)
        Me.boxAbrechnung.Controls.Add(Me.lblEuro1)
        Me.boxAbrechnung.Controls.Add(Me.lblEuro2)
        Me.boxAbrechnung.Controls.Add(Me.txtAnteilGegner)
        Me.boxAbrechnung.Controls.Add(Me.lblEuro16)
        Me.boxAbrechnung.Controls.Add(Me.txtZahlungGegner)
        Me.boxAbrechnung.Controls.Add(Me.txtAnteilAntrag)
        Me.boxAbrechnung.Controls.Add(Me.txtVorschussAntrag)
        Me.boxAbrechnung.Controls.Add(Me.txtForderungGegner)
        Me.boxAbrechnung.Controls.Add(Me.lblAbrechnungGegner)
        Me.boxAbrechnung.Controls.Add(Me.txtZahlungAntrag)
        Me.boxAbrechnung.Controls.Add(Me.lblAbrechnungBeglichen)
        Me.boxAbrechnung.Controls.Add(Me.lblAbrechnungZahlungen)
        Me.boxAbrechnung.Controls.Add(Me.txtForderungAntrag)
        Me.boxAbrechnung.Controls.Add(Me.lblAbrechnungVorschuss)
        Me.boxAbrechnung.Controls.Add(Me.lblAbrechnungAnteil)
        Me.boxAbrechnung.Controls.Add(Me.lblAbrechnungAntrag)
        Me.boxAbrechnung.Controls.Add(Me.lblAbrechnungForderung)
        Me.boxAbrechnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxAbrechnung.Location = New System.Drawing.Point(15, 396)
        Me.boxAbrechnung.Name = "boxAbrechnung"
        Me.boxAbrechnung.Size = New System.Drawing.Size(455, 200)
        Me.boxAbrechnung.TabIndex = 8
        Me.boxAbrechnung.TabStop = False
        Me.boxAbrechnung.Text = "Abrechnung (Haupt-Kostenrechnung)"
        '
        'picBeglichenGegner1
        '
        Me.picBeglichenGegner1.Image = CType(resources.GetObject("picBeglichenGegner1.Image"), System.Drawing.Image)
        Me.picBeglichenGegner1.Location = New System.Drawing.Point(359, 171)
        Me.picBeglichenGegner1.Name = "picBeglichenGegner1"
        Me.picBeglichenGegner1.Size = New System.Drawing.Size(16, 16)
        Me.picBeglichenGegner1.TabIndex = 15
        Me.picBeglichenGegner1.TabStop = False
        Me.ToolTipKosten.SetToolTip(Me.picBeglichenGegner1, "Die gegnerische Partei hat ihren Anteil" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "an der " & _
                    "Haupt-Kostenrechnung beglichen.")
        '
        'picBeglichenAntrag1
        '
        Me.picBeglichenAntrag1.Image = CType(resources.GetObject("picBeglichenAntrag1.Image"), System.Drawing.Image)
        Me.picBeglichenAntrag1.Location = New System.Drawing.Point(228, 171)
        Me.picBeglichenAntrag1.Name = "picBeglichenAntrag1"
        Me.picBeglichenAntrag1.Size = New System.Drawing.Size(16, 16)
        Me.picBeglichenAntrag1.TabIndex = 15
        Me.picBeglichenAntrag1.TabStop = False
        Me.ToolTipKosten.SetToolTip(Me.picBeglichenAntrag1, "Die antragstellende Partei hat ihren Anteil" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "an de" & _
                    "r Haupt-Kostenrechnung beglichen.")
        '
        'picBeglichenGegner3
        '
        Me.picBeglichenGegner3.Image = CType(resources.GetObject("picBeglichenGegner3.Image"), System.Drawing.Image)
        Me.picBeglichenGegner3.Location = New System.Drawing.Point(359, 171)
        Me.picBeglichenGegner3.Name = "picBeglichenGegner3"
        Me.picBeglichenGegner3.Size = New System.Drawing.Size(16, 16)
        Me.picBeglichenGegner3.TabIndex = 15
        Me.picBeglichenGegner3.TabStop = False
        Me.ToolTipKosten.SetToolTip(Me.picBeglichenGegner3, "Die gegnerische Partei hat ihren Anteil" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "an der " & _
                    "Haupt-Kostenrechnung noch nicht beglichen.")
        '
        'picBeglichenGegner2
        '
        Me.picBeglichenGegner2.Image = CType(resources.GetObject("picBeglichenGegner2.Image"), System.Drawing.Image)
        Me.picBeglichenGegner2.Location = New System.Drawing.Point(359, 171)
        Me.picBeglichenGegner2.Name = "picBeglichenGegner2"
        Me.picBeglichenGegner2.Size = New System.Drawing.Size(16, 16)
        Me.picBeglichenGegner2.TabIndex = 15
        Me.picBeglichenGegner2.TabStop = False
        Me.ToolTipKosten.SetToolTip(Me.picBeglichenGegner2, "Die gegnerische Partei erhält bzgl. der Haupt-Kostenrechnung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "noch eine" & _
                    " Rückerstattung von der Schiedsperson.")
        '
        'picBeglichenAntrag3
        '
        Me.picBeglichenAntrag3.Image = CType(resources.GetObject("picBeglichenAntrag3.Image"), System.Drawing.Image)
        Me.picBeglichenAntrag3.Location = New System.Drawing.Point(228, 171)
        Me.picBeglichenAntrag3.Name = "picBeglichenAntrag3"
        Me.picBeglichenAntrag3.Size = New System.Drawing.Size(16, 16)
        Me.picBeglichenAntrag3.TabIndex = 15
        Me.picBeglichenAntrag3.TabStop = False
        Me.ToolTipKosten.SetToolTip(Me.picBeglichenAntrag3, "Die antragstellende Partei hat ihren Anteil" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "an der " & _
                    "Haupt-Kostenrechnung noch nicht beglichen.")
        Me.picBeglichenAntrag3.Visible = False
        '
        'picBeglichenAntrag2
        '
        Me.picBeglichenAntrag2.Image = CType(resources.GetObject("picBeglichenAntrag2.Image"), System.Drawing.Image)
        Me.picBeglichenAntrag2.Location = New System.Drawing.Point(228, 171)
        Me.picBeglichenAntrag2.Name = "picBeglichenAntrag2"
        Me.picBeglichenAntrag2.Size = New System.Drawing.Size(16, 16)
        Me.picBeglichenAntrag2.TabIndex = 15
        Me.picBeglichenAntrag2.TabStop = False
        Me.ToolTipKosten.SetToolTip(Me.picBeglichenAntrag2, "Die antragstellende Partei erhält bzgl. der Haupt-Kostenrechnung" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "noch ein" & _
                    "e Rückerstattung von der Schiedsperson.")
        Me.picBeglichenAntrag2.Visible = False
        '
        'lblEuro17
        '
        Me.lblEuro17.AutoSize = True
        Me.lblEuro17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro17.Location = New System.Drawing.Point(403, 55)
        Me.lblEuro17.Name = "lblEuro17"
        Me.lblEuro17.Size = New System.Drawing.Size(36, 16)
        Me.lblEuro17.TabIndex = 6
        Me.lblEuro17.Text = "EUR"
        '
        'lblEuro19
        '
        Me.lblEuro19.AutoSize = True
        Me.lblEuro19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro19.Location = New System.Drawing.Point(403, 111)
        Me.lblEuro19.Name = "lblEuro19"
        Me.lblEuro19.Size = New System.Drawing.Size(39, 16)
        Me.lblEuro19.TabIndex = 16
        Me.lblEuro19.Text = "EUR"
        '
        'lblEuro4
        '
        Me.lblEuro4.AutoSize = True
        Me.lblEuro4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro4.Location = New System.Drawing.Point(403, 139)
        Me.lblEuro4.Name = "lblEuro4"
        Me.lblEuro4.Size = New System.Drawing.Size(36, 16)
        Me.lblEuro4.TabIndex = 21
        Me.lblEuro4.Text = "EUR"
        '
        'lblEuro14
        '
        Me.lblEuro14.AutoSize = True
        Me.lblEuro14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro14.Location = New System.Drawing.Point(273, 55)
        Me.lblEuro14.Name = "lblEuro14"
        Me.lblEuro14.Size = New System.Drawing.Size(36, 16)
        Me.lblEuro14.TabIndex = 4
        Me.lblEuro14.Text = "EUR"
        '
        'lblEuro1
        '
        Me.lblEuro1.AutoSize = True
        Me.lblEuro1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro1.Location = New System.Drawing.Point(273, 83)
        Me.lblEuro1.Name = "lblEuro1"
        Me.lblEuro1.Size = New System.Drawing.Size(36, 16)
        Me.lblEuro1.TabIndex = 9
        Me.lblEuro1.Text = "EUR"
        '
        'lblEuro2
        '
        Me.lblEuro2.AutoSize = True
        Me.lblEuro2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro2.Location = New System.Drawing.Point(273, 139)
        Me.lblEuro2.Name = "lblEuro2"
        Me.lblEuro2.Size = New System.Drawing.Size(36, 16)
        Me.lblEuro2.TabIndex = 19
        Me.lblEuro2.Text = "EUR"
        '
        'txtAnteilGegner
        '
        Me.txtAnteilGegner.BackColor = System.Drawing.Color.White
        Me.txtAnteilGegner.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnteilGegner.ForeColor = System.Drawing.Color.Black
        Me.txtAnteilGegner.Location = New System.Drawing.Point(332, 52)
        Me.txtAnteilGegner.MaxLength = 6
        Me.txtAnteilGegner.Name = "txtAnteilGegner"
        Me.txtAnteilGegner.Size = New System.Drawing.Size(65, 22)
        Me.txtAnteilGegner.TabIndex = 9
        Me.txtAnteilGegner.Text = "0,00"
        Me.txtAnteilGegner.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblEuro16
        '
        Me.lblEuro16.AutoSize = True
        Me.lblEuro16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEuro16.Location = New System.Drawing.Point(273, 111)
        Me.lblEuro16.Name = "lblEuro16"
        Me.lblEuro16.Size = New System.Drawing.Size(39, 16)
        Me.lblEuro16.TabIndex = 14
        Me.lblEuro16.Text = "EUR"
        '
        'txtZahlungGegner
        '
        Me.txtZahlungGegner.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtZahlungGegner.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZahlungGegner.ForeColor = System.Drawing.Color.Black
        Me.txtZahlungGegner.Location = New System.Drawing.Point(332, 136)
        Me.txtZahlungGegner.Name = "txtZahlungGegner"
        Me.txtZahlungGegner.ReadOnly = True
        Me.txtZahlungGegner.Size = New System.Drawing.Size(65, 22)
        Me.txtZahlungGegner.TabIndex = 20
        Me.txtZahlungGegner.TabStop = False
        Me.txtZahlungGegner.Text = "0,00"
        Me.txtZahlungGegner.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAnteilAntrag
        '
        Me.txtAnteilAntrag.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtAnteilAntrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnteilAntrag.ForeColor = System.Drawing.Color.Black
        Me.txtAnteilAntrag.Location = New System.Drawing.Point(202, 52)
        Me.txtAnteilAntrag.Name = "txtAnteilAntrag"
        Me.txtAnteilAntrag.ReadOnly = True
        Me.txtAnteilAntrag.Size = New System.Drawing.Size(65, 22)
        Me.txtAnteilAntrag.TabIndex = 3
        Me.txtAnteilAntrag.TabStop = False
        Me.txtAnteilAntrag.Text = "0,00"
        Me.txtAnteilAntrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVorschussAntrag
        '
        Me.txtVorschussAntrag.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtVorschussAntrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVorschussAntrag.ForeColor = System.Drawing.Color.Black
        Me.txtVorschussAntrag.Location = New System.Drawing.Point(202, 80)
        Me.txtVorschussAntrag.Name = "txtVorschussAntrag"
        Me.txtVorschussAntrag.ReadOnly = True
        Me.txtVorschussAntrag.Size = New System.Drawing.Size(65, 22)
        Me.txtVorschussAntrag.TabIndex = 8
        Me.txtVorschussAntrag.TabStop = False
        Me.txtVorschussAntrag.Text = "0,00"
        Me.txtVorschussAntrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtForderungGegner
        '
        Me.txtForderungGegner.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtForderungGegner.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtForderungGegner.ForeColor = System.Drawing.Color.Black
        Me.txtForderungGegner.Location = New System.Drawing.Point(332, 108)
        Me.txtForderungGegner.Name = "txtForderungGegner"
        Me.txtForderungGegner.ReadOnly = True
        Me.txtForderungGegner.Size = New System.Drawing.Size(65, 22)
        Me.txtForderungGegner.TabIndex = 15
        Me.txtForderungGegner.TabStop = False
        Me.txtForderungGegner.Text = "0,00"
        Me.txtForderungGegner.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAbrechnungGegner
        '
        Me.lblAbrechnungGegner.AutoSize = True
        Me.lblAbrechnungGegner.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbrechnungGegner.Location = New System.Drawing.Point(329, 25)
        Me.lblAbrechnungGegner.Name = "lblAbrechnungGegner"
        Me.lblAbrechnungGegner.Size = New System.Drawing.Size(82, 16)
        Me.lblAbrechnungGegner.TabIndex = 1
        Me.lblAbrechnungGegner.Text = "Gegenpartei"
        '
        'txtZahlungAntrag
        '
        Me.txtZahlungAntrag.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtZahlungAntrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtZahlungAntrag.ForeColor = System.Drawing.Color.Black
        Me.txtZahlungAntrag.Location = New System.Drawing.Point(202, 136)
        Me.txtZahlungAntrag.Name = "txtZahlungAntrag"
        Me.txtZahlungAntrag.ReadOnly = True
        Me.txtZahlungAntrag.Size = New System.Drawing.Size(65, 22)
        Me.txtZahlungAntrag.TabIndex = 18
        Me.txtZahlungAntrag.TabStop = False
        Me.txtZahlungAntrag.Text = "0,00"
        Me.txtZahlungAntrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAbrechnungBeglichen
        '
        Me.lblAbrechnungBeglichen.AutoSize = True
        Me.lblAbrechnungBeglichen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbrechnungBeglichen.Location = New System.Drawing.Point(13, 171)
        Me.lblAbrechnungBeglichen.Name = "lblAbrechnungBeglichen"
        Me.lblAbrechnungBeglichen.Size = New System.Drawing.Size(121, 16)
        Me.lblAbrechnungBeglichen.TabIndex = 22
        Me.lblAbrechnungBeglichen.Text = "Abrechnungsstatus"
        '
        'lblAbrechnungZahlungen
        '
        Me.lblAbrechnungZahlungen.AutoSize = True
        Me.lblAbrechnungZahlungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbrechnungZahlungen.Location = New System.Drawing.Point(13, 139)
        Me.lblAbrechnungZahlungen.Name = "lblAbrechnungZahlungen"
        Me.lblAbrechnungZahlungen.Size = New System.Drawing.Size(139, 16)
        Me.lblAbrechnungZahlungen.TabIndex = 17
        Me.lblAbrechnungZahlungen.Text = "Nach-/Rückzahlungen"
        '
        'txtForderungAntrag
        '
        Me.txtForderungAntrag.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.txtForderungAntrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtForderungAntrag.ForeColor = System.Drawing.Color.Black
        Me.txtForderungAntrag.Location = New System.Drawing.Point(202, 108)
        Me.txtForderungAntrag.Name = "txtForderungAntrag"
        Me.txtForderungAntrag.ReadOnly = True
        Me.txtForderungAntrag.Size = New System.Drawing.Size(65, 22)
        Me.txtForderungAntrag.TabIndex = 13
        Me.txtForderungAntrag.TabStop = False
        Me.txtForderungAntrag.Text = "0,00"
        Me.txtForderungAntrag.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAbrechnungVorschuss
        '
        Me.lblAbrechnungVorschuss.AutoSize = True
        Me.lblAbrechnungVorschuss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbrechnungVorschuss.Location = New System.Drawing.Point(13, 83)
        Me.lblAbrechnungVorschuss.Name = "lblAbrechnungVorschuss"
        Me.lblAbrechnungVorschuss.Size = New System.Drawing.Size(116, 16)
        Me.lblAbrechnungVorschuss.TabIndex = 7
        Me.lblAbrechnungVorschuss.Text = "Vorschuss gezahlt"
        '
        'lblAbrechnungAnteil
        '
        Me.lblAbrechnungAnteil.AutoSize = True
        Me.lblAbrechnungAnteil.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbrechnungAnteil.Location = New System.Drawing.Point(13, 55)
        Me.lblAbrechnungAnteil.Name = "lblAbrechnungAnteil"
        Me.lblAbrechnungAnteil.Size = New System.Drawing.Size(40, 16)
        Me.lblAbrechnungAnteil.TabIndex = 2
        Me.lblAbrechnungAnteil.Text = "Anteil"
        '
        'lblAbrechnungAntrag
        '
        Me.lblAbrechnungAntrag.AutoSize = True
        Me.lblAbrechnungAntrag.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbrechnungAntrag.Location = New System.Drawing.Point(199, 25)
        Me.lblAbrechnungAntrag.Name = "lblAbrechnungAntrag"
        Me.lblAbrechnungAntrag.Size = New System.Drawing.Size(87, 16)
        Me.lblAbrechnungAntrag.TabIndex = 0
        Me.lblAbrechnungAntrag.Text = "Antragspartei"
        '
        'lblAbrechnungForderung
        '
        Me.lblAbrechnungForderung.AutoSize = True
        Me.lblAbrechnungForderung.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAbrechnungForderung.Location = New System.Drawing.Point(13, 111)
        Me.lblAbrechnungForderung.Name = "lblAbrechnungForderung"
        Me.lblAbrechnungForderung.Size = New System.Drawing.Size(168, 16)
        Me.lblAbrechnungForderung.TabIndex = 12
        Me.lblAbrechnungForderung.Text = "Zu zahlen +/- Erstattung"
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
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.Color.White
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttonZahlungNeu)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttonZahlungEntfernen)
        Me.SplitContainer1.Panel1.Controls.Add(Me.panelOrdnungsgelder)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblZahlungen)
        Me.SplitContainer1.Panel1.Controls.Add(Me.panelZusRechnungen)
        Me.SplitContainer1.Panel1.Controls.Add(Me.buttonZahlungBearbeiten)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(126, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblKostenText)
        Me.SplitContainer1.Panel2.Controls.Add(Me.picKostenLogo)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblKostenTitel)
        Me.SplitContainer1.Size = New System.Drawing.Size(276, 612)
        Me.SplitContainer1.SplitterDistance = 382
        Me.SplitContainer1.TabIndex = 0
        Me.SplitContainer1.TabStop = False
        '
        'buttonZahlungNeu
        '
        Me.buttonZahlungNeu.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.buttonZahlungNeu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonZahlungNeu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonZahlungNeu.ForeColor = System.Drawing.Color.Black
        Me.buttonZahlungNeu.Image = CType(resources.GetObject("buttonZahlungNeu.Image"), System.Drawing.Image)
        Me.buttonZahlungNeu.Location = New System.Drawing.Point(78, 65)
        Me.buttonZahlungNeu.Name = "buttonZahlungNeu"
        Me.buttonZahlungNeu.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.buttonZahlungNeu.Size = New System.Drawing.Size(40, 27)
        Me.buttonZahlungNeu.TabIndex = 11
        Me.ToolTipKosten2.SetToolTip(Me.buttonZahlungNeu, "Neue Zahlung hinzufügen")
        Me.buttonZahlungNeu.UseVisualStyleBackColor = False
        '
        'buttonZahlungEntfernen
        '
        Me.buttonZahlungEntfernen.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.buttonZahlungEntfernen.Enabled = False
        Me.buttonZahlungEntfernen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonZahlungEntfernen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonZahlungEntfernen.ForeColor = System.Drawing.Color.Black
        Me.buttonZahlungEntfernen.Image = CType(resources.GetObject("buttonZahlungEntfernen.Image"), System.Drawing.Image)
        Me.buttonZahlungEntfernen.Location = New System.Drawing.Point(124, 65)
        Me.buttonZahlungEntfernen.Name = "buttonZahlungEntfernen"
        Me.buttonZahlungEntfernen.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.buttonZahlungEntfernen.Size = New System.Drawing.Size(40, 27)
        Me.buttonZahlungEntfernen.TabIndex = 12
        Me.ToolTipKosten2.SetToolTip(Me.buttonZahlungEntfernen, "Die ausgewählte Zahlung entfernen")
        Me.buttonZahlungEntfernen.UseVisualStyleBackColor = False
        '
        'panelOrdnungsgelder
        '
        Me.panelOrdnungsgelder.Controls.Add(Me.buttonOrdnungsgeldNeu)
        Me.panelOrdnungsgelder.Controls.Add(Me.picOrdnungsgelder1)
        Me.panelOrdnungsgelder.Controls.Add(Me.buttonOrdnungsgeldEntfernen)
        Me.panelOrdnungsgelder.Controls.Add(Me.buttonOrdnungsgeldBearbeiten)
        Me.panelOrdnungsgelder.Controls.Add(Me.picOrdnungsgelder2)
        Me.panelOrdnungsgelder.Controls.Add(Me.lblOrdnungsgelder)
        Me.panelOrdnungsgelder.Controls.Add(Me.Panel2)
        Me.panelOrdnungsgelder.Location = New System.Drawing.Point(7, 127)
        Me.panelOrdnungsgelder.Name = "panelOrdnungsgelder"
        Me.panelOrdnungsgelder.Size = New System.Drawing.Size(263, 88)
        Me.panelOrdnungsgelder.TabIndex = 4
        '
        'buttonOrdnungsgeldNeu
        '
        Me.buttonOrdnungsgeldNeu.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.buttonOrdnungsgeldNeu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonOrdnungsgeldNeu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonOrdnungsgeldNeu.ForeColor = System.Drawing.Color.Black
        Me.buttonOrdnungsgeldNeu.Image = CType(resources.GetObject("buttonOrdnungsgeldNeu.Image"), System.Drawing.Image)
        Me.buttonOrdnungsgeldNeu.Location = New System.Drawing.Point(71, 55)
        Me.buttonOrdnungsgeldNeu.Name = "buttonOrdnungsgeldNeu"
        Me.buttonOrdnungsgeldNeu.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.buttonOrdnungsgeldNeu.Size = New System.Drawing.Size(40, 27)
        Me.buttonOrdnungsgeldNeu.TabIndex = 15
        Me.ToolTipKosten2.SetToolTip(Me.buttonOrdnungsgeldNeu, "Ordnungsgeld hinzufügen")
        Me.buttonOrdnungsgeldNeu.UseVisualStyleBackColor = False
        '
        'picOrdnungsgelder1
        '
        Me.picOrdnungsgelder1.Image = CType(resources.GetObject("picOrdnungsgelder1.Image"), System.Drawing.Image)
        Me.picOrdnungsgelder1.Location = New System.Drawing.Point(239, 4)
        Me.picOrdnungsgelder1.Name = "picOrdnungsgelder1"
        Me.picOrdnungsgelder1.Size = New System.Drawing.Size(16, 16)
        Me.picOrdnungsgelder1.TabIndex = 15
        Me.picOrdnungsgelder1.TabStop = False
        Me.ToolTipKosten.SetToolTip(Me.picOrdnungsgelder1, "Alle verhängten Ordnungsgelder wurden bezahlt.")
        Me.picOrdnungsgelder1.Visible = False
        '
        'buttonOrdnungsgeldEntfernen
        '
        Me.buttonOrdnungsgeldEntfernen.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.buttonOrdnungsgeldEntfernen.Enabled = False
        Me.buttonOrdnungsgeldEntfernen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonOrdnungsgeldEntfernen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonOrdnungsgeldEntfernen.ForeColor = System.Drawing.Color.Black
        Me.buttonOrdnungsgeldEntfernen.Image = CType(resources.GetObject("buttonOrdnungsgeldEntfernen.Image"), System.Drawing.Image)
        Me.buttonOrdnungsgeldEntfernen.Location = New System.Drawing.Point(117, 55)
        Me.buttonOrdnungsgeldEntfernen.Name = "buttonOrdnungsgeldEntfernen"
        Me.buttonOrdnungsgeldEntfernen.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.buttonOrdnungsgeldEntfernen.Size = New System.Drawing.Size(40, 27)
        Me.buttonOrdnungsgeldEntfernen.TabIndex = 16
        Me.ToolTipKosten2.SetToolTip(Me.buttonOrdnungsgeldEntfernen, "Das ausgewählte Ordnungsgeld entfernen")
        Me.buttonOrdnungsgeldEntfernen.UseVisualStyleBackColor = False
        '
        'buttonOrdnungsgeldBearbeiten
        '
        Me.buttonOrdnungsgeldBearbeiten.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonOrdnungsgeldBearbeiten.Enabled = False
        Me.buttonOrdnungsgeldBearbeiten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonOrdnungsgeldBearbeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonOrdnungsgeldBearbeiten.ForeColor = System.Drawing.Color.Black
        Me.buttonOrdnungsgeldBearbeiten.Location = New System.Drawing.Point(163, 55)
        Me.buttonOrdnungsgeldBearbeiten.Name = "buttonOrdnungsgeldBearbeiten"
        Me.buttonOrdnungsgeldBearbeiten.Size = New System.Drawing.Size(92, 27)
        Me.buttonOrdnungsgeldBearbeiten.TabIndex = 17
        Me.buttonOrdnungsgeldBearbeiten.Text = "Bearbeiten"
        Me.buttonOrdnungsgeldBearbeiten.UseVisualStyleBackColor = False
        '
        'picOrdnungsgelder2
        '
        Me.picOrdnungsgelder2.Image = CType(resources.GetObject("picOrdnungsgelder2.Image"), System.Drawing.Image)
        Me.picOrdnungsgelder2.Location = New System.Drawing.Point(239, 4)
        Me.picOrdnungsgelder2.Name = "picOrdnungsgelder2"
        Me.picOrdnungsgelder2.Size = New System.Drawing.Size(16, 16)
        Me.picOrdnungsgelder2.TabIndex = 15
        Me.picOrdnungsgelder2.TabStop = False
        Me.ToolTipKosten.SetToolTip(Me.picOrdnungsgelder2, "Es wurden noch nicht alle" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "verhängten Ordnungsgelder bezahlt.")
        Me.picOrdnungsgelder2.Visible = False
        '
        'lblOrdnungsgelder
        '
        Me.lblOrdnungsgelder.AutoSize = True
        Me.lblOrdnungsgelder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrdnungsgelder.ForeColor = System.Drawing.Color.Black
        Me.lblOrdnungsgelder.Location = New System.Drawing.Point(4, 4)
        Me.lblOrdnungsgelder.Name = "lblOrdnungsgelder"
        Me.lblOrdnungsgelder.Size = New System.Drawing.Size(118, 16)
        Me.lblOrdnungsgelder.TabIndex = 0
        Me.lblOrdnungsgelder.Text = "Ordnungsgelder"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.comboOrdnungsgelder)
        Me.Panel2.Location = New System.Drawing.Point(7, 24)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(248, 24)
        Me.Panel2.TabIndex = 16
        '
        'comboOrdnungsgelder
        '
        Me.comboOrdnungsgelder.BackColor = System.Drawing.Color.White
        Me.comboOrdnungsgelder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboOrdnungsgelder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboOrdnungsgelder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboOrdnungsgelder.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboOrdnungsgelder.FormattingEnabled = True
        Me.comboOrdnungsgelder.Location = New System.Drawing.Point(0, 0)
        Me.comboOrdnungsgelder.MaxDropDownItems = 12
        Me.comboOrdnungsgelder.Name = "comboOrdnungsgelder"
        Me.comboOrdnungsgelder.Size = New System.Drawing.Size(246, 24)
        Me.comboOrdnungsgelder.TabIndex = 14
        '
        'lblZahlungen
        '
        Me.lblZahlungen.AutoSize = True
        Me.lblZahlungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZahlungen.ForeColor = System.Drawing.Color.Black
        Me.lblZahlungen.Location = New System.Drawing.Point(11, 14)
        Me.lblZahlungen.Name = "lblZahlungen"
        Me.lblZahlungen.Size = New System.Drawing.Size(110, 16)
        Me.lblZahlungen.TabIndex = 1
        Me.lblZahlungen.Text = "Alle Zahlungen"
        '
        'panelZusRechnungen
        '
        Me.panelZusRechnungen.Controls.Add(Me.buttonZusRechnungNeu)
        Me.panelZusRechnungen.Controls.Add(Me.picZusRechnungen1)
        Me.panelZusRechnungen.Controls.Add(Me.buttonZusRechnungEntfernen)
        Me.panelZusRechnungen.Controls.Add(Me.buttonZusRechnungBearbeiten)
        Me.panelZusRechnungen.Controls.Add(Me.picZusRechnungen2)
        Me.panelZusRechnungen.Controls.Add(Me.lblZusRechnungen)
        Me.panelZusRechnungen.Controls.Add(Me.Panel3)
        Me.panelZusRechnungen.Location = New System.Drawing.Point(7, 244)
        Me.panelZusRechnungen.Name = "panelZusRechnungen"
        Me.panelZusRechnungen.Size = New System.Drawing.Size(263, 88)
        Me.panelZusRechnungen.TabIndex = 5
        '
        'buttonZusRechnungNeu
        '
        Me.buttonZusRechnungNeu.BackColor = System.Drawing.Color.FromArgb(CType(CType(234, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.buttonZusRechnungNeu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonZusRechnungNeu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonZusRechnungNeu.ForeColor = System.Drawing.Color.Black
        Me.buttonZusRechnungNeu.Image = CType(resources.GetObject("buttonZusRechnungNeu.Image"), System.Drawing.Image)
        Me.buttonZusRechnungNeu.Location = New System.Drawing.Point(71, 55)
        Me.buttonZusRechnungNeu.Name = "buttonZusRechnungNeu"
        Me.buttonZusRechnungNeu.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.buttonZusRechnungNeu.Size = New System.Drawing.Size(40, 27)
        Me.buttonZusRechnungNeu.TabIndex = 19
        Me.ToolTipKosten2.SetToolTip(Me.buttonZusRechnungNeu, "Zusätzliche Kostenrechnung hinzufügen")
        Me.buttonZusRechnungNeu.UseVisualStyleBackColor = False
        '
        'picZusRechnungen1
        '
        Me.picZusRechnungen1.Image = CType(resources.GetObject("picZusRechnungen1.Image"), System.Drawing.Image)
        Me.picZusRechnungen1.Location = New System.Drawing.Point(239, 4)
        Me.picZusRechnungen1.Name = "picZusRechnungen1"
        Me.picZusRechnungen1.Size = New System.Drawing.Size(16, 16)
        Me.picZusRechnungen1.TabIndex = 15
        Me.picZusRechnungen1.TabStop = False
        Me.ToolTipKosten.SetToolTip(Me.picZusRechnungen1, "Alle zusätzlich erstellten" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kostenrechnungen wurden beglichen.")
        Me.picZusRechnungen1.Visible = False
        '
        'buttonZusRechnungEntfernen
        '
        Me.buttonZusRechnungEntfernen.BackColor = System.Drawing.Color.FromArgb(CType(CType(249, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(227, Byte), Integer))
        Me.buttonZusRechnungEntfernen.Enabled = False
        Me.buttonZusRechnungEntfernen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonZusRechnungEntfernen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonZusRechnungEntfernen.ForeColor = System.Drawing.Color.Black
        Me.buttonZusRechnungEntfernen.Image = CType(resources.GetObject("buttonZusRechnungEntfernen.Image"), System.Drawing.Image)
        Me.buttonZusRechnungEntfernen.Location = New System.Drawing.Point(117, 55)
        Me.buttonZusRechnungEntfernen.Name = "buttonZusRechnungEntfernen"
        Me.buttonZusRechnungEntfernen.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.buttonZusRechnungEntfernen.Size = New System.Drawing.Size(40, 27)
        Me.buttonZusRechnungEntfernen.TabIndex = 20
        Me.ToolTipKosten2.SetToolTip(Me.buttonZusRechnungEntfernen, "Die ausgewählte zusätzliche Kostenrechnung entfernen")
        Me.buttonZusRechnungEntfernen.UseVisualStyleBackColor = False
        '
        'buttonZusRechnungBearbeiten
        '
        Me.buttonZusRechnungBearbeiten.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonZusRechnungBearbeiten.Enabled = False
        Me.buttonZusRechnungBearbeiten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonZusRechnungBearbeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonZusRechnungBearbeiten.ForeColor = System.Drawing.Color.Black
        Me.buttonZusRechnungBearbeiten.Location = New System.Drawing.Point(163, 55)
        Me.buttonZusRechnungBearbeiten.Name = "buttonZusRechnungBearbeiten"
        Me.buttonZusRechnungBearbeiten.Size = New System.Drawing.Size(92, 27)
        Me.buttonZusRechnungBearbeiten.TabIndex = 21
        Me.buttonZusRechnungBearbeiten.Text = "Bearbeiten"
        Me.buttonZusRechnungBearbeiten.UseVisualStyleBackColor = False
        '
        'picZusRechnungen2
        '
        Me.picZusRechnungen2.Image = CType(resources.GetObject("picZusRechnungen2.Image"), System.Drawing.Image)
        Me.picZusRechnungen2.Location = New System.Drawing.Point(239, 4)
        Me.picZusRechnungen2.Name = "picZusRechnungen2"
        Me.picZusRechnungen2.Size = New System.Drawing.Size(16, 16)
        Me.picZusRechnungen2.TabIndex = 15
        Me.picZusRechnungen2.TabStop = False
        Me.ToolTipKosten.SetToolTip(Me.picZusRechnungen2, "Es wurden noch nicht alle zusätzlich" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "erstellten Kostenrechnungen beglichen.")
        Me.picZusRechnungen2.Visible = False
        '
        'lblZusRechnungen
        '
        Me.lblZusRechnungen.AutoSize = True
        Me.lblZusRechnungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZusRechnungen.ForeColor = System.Drawing.Color.Black
        Me.lblZusRechnungen.Location = New System.Drawing.Point(4, 4)
        Me.lblZusRechnungen.Name = "lblZusRechnungen"
        Me.lblZusRechnungen.Size = New System.Drawing.Size(216, 16)
        Me.lblZusRechnungen.TabIndex = 0
        Me.lblZusRechnungen.Text = "Zusätzliche Kostenrechnungen"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.comboZusRechnungen)
        Me.Panel3.Location = New System.Drawing.Point(6, 24)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(248, 24)
        Me.Panel3.TabIndex = 17
        '
        'comboZusRechnungen
        '
        Me.comboZusRechnungen.BackColor = System.Drawing.Color.White
        Me.comboZusRechnungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboZusRechnungen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboZusRechnungen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboZusRechnungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboZusRechnungen.FormattingEnabled = True
        Me.comboZusRechnungen.Location = New System.Drawing.Point(0, 0)
        Me.comboZusRechnungen.MaxDropDownItems = 12
        Me.comboZusRechnungen.Name = "comboZusRechnungen"
        Me.comboZusRechnungen.Size = New System.Drawing.Size(246, 24)
        Me.comboZusRechnungen.TabIndex = 18
        '
        'buttonZahlungBearbeiten
        '
        Me.buttonZahlungBearbeiten.BackColor = System.Drawing.Color.Gainsboro
        Me.buttonZahlungBearbeiten.Enabled = False
        Me.buttonZahlungBearbeiten.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.buttonZahlungBearbeiten.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.buttonZahlungBearbeiten.ForeColor = System.Drawing.Color.Black
        Me.buttonZahlungBearbeiten.Location = New System.Drawing.Point(170, 65)
        Me.buttonZahlungBearbeiten.Name = "buttonZahlungBearbeiten"
        Me.buttonZahlungBearbeiten.Size = New System.Drawing.Size(92, 27)
        Me.buttonZahlungBearbeiten.TabIndex = 13
        Me.buttonZahlungBearbeiten.Text = "Bearbeiten"
        Me.buttonZahlungBearbeiten.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.comboZahlungen)
        Me.Panel1.Location = New System.Drawing.Point(13, 33)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(249, 26)
        Me.Panel1.TabIndex = 8
        '
        'comboZahlungen
        '
        Me.comboZahlungen.BackColor = System.Drawing.Color.White
        Me.comboZahlungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.comboZahlungen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboZahlungen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.comboZahlungen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboZahlungen.FormattingEnabled = True
        Me.comboZahlungen.Location = New System.Drawing.Point(0, 0)
        Me.comboZahlungen.MaxDropDownItems = 12
        Me.comboZahlungen.Name = "comboZahlungen"
        Me.comboZahlungen.Size = New System.Drawing.Size(247, 24)
        Me.comboZahlungen.TabIndex = 10
        '
        'lblKostenText
        '
        Me.lblKostenText.AutoEllipsis = True
        Me.lblKostenText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenText.ForeColor = System.Drawing.Color.White
        Me.lblKostenText.Location = New System.Drawing.Point(10, 69)
        Me.lblKostenText.Name = "lblKostenText"
        Me.lblKostenText.Size = New System.Drawing.Size(253, 152)
        Me.lblKostenText.TabIndex = 7
        Me.lblKostenText.Text = resources.GetString("lblKostenText.Text")
        '
        'picKostenLogo
        '
        Me.picKostenLogo.Cursor = System.Windows.Forms.Cursors.Default
        Me.picKostenLogo.Image = CType(resources.GetObject("picKostenLogo.Image"), System.Drawing.Image)
        Me.picKostenLogo.Location = New System.Drawing.Point(10, 13)
        Me.picKostenLogo.Name = "picKostenLogo"
        Me.picKostenLogo.Size = New System.Drawing.Size(48, 48)
        Me.picKostenLogo.TabIndex = 32
        Me.picKostenLogo.TabStop = False
        '
        'lblKostenTitel
        '
        Me.lblKostenTitel.AutoSize = True
        Me.lblKostenTitel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenTitel.ForeColor = System.Drawing.Color.White
        Me.lblKostenTitel.Location = New System.Drawing.Point(64, 25)
        Me.lblKostenTitel.Name = "lblKostenTitel"
        Me.lblKostenTitel.Size = New System.Drawing.Size(89, 24)
        Me.lblKostenTitel.TabIndex = 6
        Me.lblKostenTitel.Text = "Finanzen"
        '
        'ToolTipKosten
        '
        Me.ToolTipKosten.IsBalloon = True
        '
        'Seite7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Transparent
        Me.Controls.Add(Me.panSeite7Split)
        Me.Name = "Seite7"
        Me.Size = New System.Drawing.Size(780, 612)
        Me.panSeite7Split.Panel1.ResumeLayout(False)
        Me.panSeite7Split.Panel2.ResumeLayout(False)
        CType(Me.panSeite7Split, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panSeite7Split.ResumeLayout(False)
        Me.boxKosten.ResumeLayout(False)
        Me.boxKosten.PerformLayout()
        Me.boxAbrechnung.ResumeLayout(False)
        Me.boxAbrechnung.PerformLayout()
        CType(Me.picBeglichenGegner1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBeglichenAntrag1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBeglichenGegner3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBeglichenGegner2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBeglichenAntrag3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBeglichenAntrag2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.panelOrdnungsgelder.ResumeLayout(False)
        Me.panelOrdnungsgelder.PerformLayout()
        CType(Me.picOrdnungsgelder1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picOrdnungsgelder2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.panelZusRechnungen.ResumeLayout(False)
        Me.panelZusRechnungen.PerformLayout()
        CType(Me.picZusRechnungen1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZusRechnungen2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.picKostenLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblOrdnungsgelder As System.Windows.Forms.Label
    Friend WithEvents lblZahlungen As System.Windows.Forms.Label
    Friend WithEvents lblKostenTitel As System.Windows.Forms.Label
    Friend WithEvents picKostenLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblKostenText As System.Windows.Forms.Label
    Friend WithEvents buttonZusRechnungBearbeiten As System.Windows.Forms.Button
    Friend WithEvents comboZusRechnungen As System.Windows.Forms.ComboBox
    Friend WithEvents lblZusRechnungen As System.Windows.Forms.Label
    Friend WithEvents lblAbrechnungBeglichen As System.Windows.Forms.Label
    Friend WithEvents picBeglichenGegner1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBeglichenAntrag1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBeglichenGegner3 As System.Windows.Forms.PictureBox
    Friend WithEvents picBeglichenGegner2 As System.Windows.Forms.PictureBox
    Friend WithEvents picBeglichenAntrag3 As System.Windows.Forms.PictureBox
    Friend WithEvents picBeglichenAntrag2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTipKosten As System.Windows.Forms.ToolTip
    Friend WithEvents panelOrdnungsgelder As System.Windows.Forms.Panel
    Friend WithEvents panelZusRechnungen As System.Windows.Forms.Panel
    Friend WithEvents picOrdnungsgelder1 As System.Windows.Forms.PictureBox
    Friend WithEvents picOrdnungsgelder2 As System.Windows.Forms.PictureBox
    Friend WithEvents picZusRechnungen1 As System.Windows.Forms.PictureBox
    Friend WithEvents picZusRechnungen2 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTipKosten2 As System.Windows.Forms.ToolTip
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents buttonZahlungNeu As System.Windows.Forms.Button
    Friend WithEvents buttonZahlungEntfernen As System.Windows.Forms.Button
    Friend WithEvents buttonOrdnungsgeldNeu As System.Windows.Forms.Button
    Friend WithEvents buttonOrdnungsgeldEntfernen As System.Windows.Forms.Button
    Friend WithEvents buttonZusRechnungNeu As System.Windows.Forms.Button
    Friend WithEvents buttonZusRechnungEntfernen As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblKostenGebuehr2 As System.Windows.Forms.Label
    Friend WithEvents txtKostenGebuehr2 As System.Windows.Forms.TextBox

    Friend WithEvents panSeite7Split As System.Windows.Forms.SplitContainer
    Friend WithEvents boxKosten As System.Windows.Forms.GroupBox
    Friend WithEvents lblEuro13 As System.Windows.Forms.Label
    Friend WithEvents lblEuro12 As System.Windows.Forms.Label
    Friend WithEvents lblEuro11 As System.Windows.Forms.Label
    Friend WithEvents lblEuro10 As System.Windows.Forms.Label
    Friend WithEvents lblEuro9 As System.Windows.Forms.Label
    Friend WithEvents lblEuro8 As System.Windows.Forms.Label
    Friend WithEvents lblEuro7 As System.Windows.Forms.Label
    Friend WithEvents lblEuro6 As System.Windows.Forms.Label
    Friend WithEvents lblEuro5 As System.Windows.Forms.Label
    Friend WithEvents lblKostenGesamt As System.Windows.Forms.Label
    Friend WithEvents lblKostenSonst As System.Windows.Forms.Label
    Friend WithEvents lblKostenTelefon As System.Windows.Forms.Label
    Friend WithEvents lblKostenDolmetscher As System.Windows.Forms.Label
    Friend WithEvents lblKostenPorto As System.Windows.Forms.Label
    Friend WithEvents lblKostenPZU As System.Windows.Forms.Label
    Friend WithEvents lblKostenBriefe As System.Windows.Forms.Label
    Friend WithEvents lblSeiten2 As System.Windows.Forms.Label
    Friend WithEvents lblSeiten1 As System.Windows.Forms.Label
    Friend WithEvents lblKostenFormulare As System.Windows.Forms.Label
    Friend WithEvents lblKostenGebuehr As System.Windows.Forms.Label
    Friend WithEvents txtKostenGesamt As System.Windows.Forms.TextBox
    Friend WithEvents txtKostenSonst As System.Windows.Forms.TextBox
    Friend WithEvents txtKostenTelefon As System.Windows.Forms.TextBox
    Friend WithEvents txtKostenDolmetscher As System.Windows.Forms.TextBox
    Friend WithEvents txtKostenPorto As System.Windows.Forms.TextBox
    Friend WithEvents txtKostenPZU As System.Windows.Forms.TextBox
    Friend WithEvents txtKostenBriefeSeiten As System.Windows.Forms.TextBox
    Friend WithEvents txtKostenFormulareSeiten As System.Windows.Forms.TextBox
    Friend WithEvents txtKostenBriefe As System.Windows.Forms.TextBox
    Friend WithEvents txtKostenFormulare As System.Windows.Forms.TextBox
    Friend WithEvents txtKostenGebuehr As System.Windows.Forms.TextBox
    Friend WithEvents lblEuro17 As System.Windows.Forms.Label
    Friend WithEvents lblEuro19 As System.Windows.Forms.Label
    Friend WithEvents lblEuro14 As System.Windows.Forms.Label
    Friend WithEvents txtAnteilGegner As System.Windows.Forms.TextBox
    Friend WithEvents lblEuro16 As System.Windows.Forms.Label
    Friend WithEvents txtAnteilAntrag As System.Windows.Forms.TextBox
    Friend WithEvents txtForderungGegner As System.Windows.Forms.TextBox
    Friend WithEvents txtForderungAntrag As System.Windows.Forms.TextBox
    Friend WithEvents lblAbrechnungAnteil As System.Windows.Forms.Label
    Friend WithEvents lblAbrechnungForderung As System.Windows.Forms.Label
    Friend WithEvents boxAbrechnung As System.Windows.Forms.GroupBox
    Friend WithEvents lblEuro4 As System.Windows.Forms.Label
    Friend WithEvents lblEuro1 As System.Windows.Forms.Label
    Friend WithEvents lblEuro2 As System.Windows.Forms.Label
    Friend WithEvents txtZahlungGegner As System.Windows.Forms.TextBox
    Friend WithEvents txtVorschussAntrag As System.Windows.Forms.TextBox
    Friend WithEvents lblAbrechnungGegner As System.Windows.Forms.Label
    Friend WithEvents txtZahlungAntrag As System.Windows.Forms.TextBox
    Friend WithEvents lblAbrechnungZahlungen As System.Windows.Forms.Label
    Friend WithEvents lblAbrechnungVorschuss As System.Windows.Forms.Label
    Friend WithEvents lblAbrechnungAntrag As System.Windows.Forms.Label
    Friend WithEvents buttonKostenBemerkungen As System.Windows.Forms.Button
    Friend WithEvents buttonOrdnungsgeldBearbeiten As System.Windows.Forms.Button
    Friend WithEvents buttonZahlungBearbeiten As System.Windows.Forms.Button
    Friend WithEvents comboOrdnungsgelder As System.Windows.Forms.ComboBox
    Friend WithEvents comboZahlungen As System.Windows.Forms.ComboBox

End Class
