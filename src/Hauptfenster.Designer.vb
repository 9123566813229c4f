<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Hauptfenster
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.MenuHaupt = New System.Windows.Forms.MenuStrip()
        Me.MenuDatei = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDateiNeu = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDateiOeffnen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDateiSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuDateiSpeichern = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDateiSpeichernUnter = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDateiSep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuDateiBeenden = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuExtras = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuExtrasNotizen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuExtrasEinstellungen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHilfeHilfe = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHilfeInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabHaupt = New System.Windows.Forms.TabControl()
        Me.tabSeite1 = New System.Windows.Forms.TabPage()
        Me.HauptSeite1 = New CuFAS2.Seite1()
        Me.tabSeite5 = New System.Windows.Forms.TabPage()
        Me.HauptSeite5 = New CuFAS2.Seite5()
        Me.tabSeite7 = New System.Windows.Forms.TabPage()
        Me.HauptSeite7 = New CuFAS2.Seite7()
        Me.tabSeite8 = New System.Windows.Forms.TabPage()
        Me.HauptSeite8 = New CuFAS2.Seite8()
        Me.MenuHaupt.SuspendLayout()
        Me.tabHaupt.SuspendLayout()
        Me.tabSeite1.SuspendLayout()
        Me.tabSeite5.SuspendLayout()
        Me.tabSeite7.SuspendLayout()
        Me.tabSeite8.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuHaupt
        '
        Me.MenuHaupt.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuDatei, Me.MenuExtras, Me.MenuHilfe})
        Me.MenuHaupt.Location = New System.Drawing.Point(0, 0)
        Me.MenuHaupt.Name = "MenuHaupt"
        Me.MenuHaupt.Size = New System.Drawing.Size(800, 24)
        Me.MenuHaupt.TabIndex = 0
        '
        'MenuDatei: sechs feste Einträge, die letzten Dateien, Beenden (LetzteDateienListe)
        '
        Me.MenuDatei.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuDateiNeu, Me.MenuDateiOeffnen, Me.MenuDateiSep1, Me.MenuDateiSpeichern, Me.MenuDateiSpeichernUnter, Me.MenuDateiSep2, Me.MenuDateiBeenden})
        Me.MenuDatei.Name = "MenuDatei"
        Me.MenuDatei.Text = "&Datei"
        Me.MenuDateiNeu.Name = "MenuDateiNeu"
        Me.MenuDateiNeu.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.MenuDateiNeu.Text = "&Neu"
        Me.MenuDateiOeffnen.Name = "MenuDateiOeffnen"
        Me.MenuDateiOeffnen.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.MenuDateiOeffnen.Text = "Ö&ffnen..."
        Me.MenuDateiSep1.Name = "MenuDateiSep1"
        Me.MenuDateiSpeichern.Name = "MenuDateiSpeichern"
        Me.MenuDateiSpeichern.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.MenuDateiSpeichern.Text = "&Speichern"
        Me.MenuDateiSpeichernUnter.Name = "MenuDateiSpeichernUnter"
        Me.MenuDateiSpeichernUnter.Text = "Speichern &unter..."
        Me.MenuDateiSep2.Name = "MenuDateiSep2"
        Me.MenuDateiBeenden.Name = "MenuDateiBeenden"
        Me.MenuDateiBeenden.Text = "&Beenden"
        '
        'MenuExtras
        '
        Me.MenuExtras.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuExtrasNotizen, Me.MenuExtrasEinstellungen})
        Me.MenuExtras.Name = "MenuExtras"
        Me.MenuExtras.Text = "&Extras"
        Me.MenuExtrasNotizen.Name = "MenuExtrasNotizen"
        Me.MenuExtrasNotizen.Text = "&Notizen zum Verfahren..."
        Me.MenuExtrasEinstellungen.Name = "MenuExtrasEinstellungen"
        Me.MenuExtrasEinstellungen.Text = "&Programmeinstellungen..."
        '
        'MenuHilfe
        '
        Me.MenuHilfe.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuHilfeHilfe, Me.MenuHilfeInfo})
        Me.MenuHilfe.Name = "MenuHilfe"
        Me.MenuHilfe.Text = "&?"
        Me.MenuHilfeHilfe.Name = "MenuHilfeHilfe"
        Me.MenuHilfeHilfe.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.MenuHilfeHilfe.Text = "&Hilfe"
        Me.MenuHilfeInfo.Name = "MenuHilfeInfo"
        Me.MenuHilfeInfo.Text = "&Info über CuFAS..."
        '
        'tabHaupt
        '
        Me.tabHaupt.Controls.Add(Me.tabSeite1)
        Me.tabHaupt.Controls.Add(Me.tabSeite5)
        Me.tabHaupt.Controls.Add(Me.tabSeite7)
        Me.tabHaupt.Controls.Add(Me.tabSeite8)
        Me.tabHaupt.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabHaupt.Location = New System.Drawing.Point(0, 24)
        Me.tabHaupt.Name = "tabHaupt"
        Me.tabHaupt.SelectedIndex = 0
        Me.tabHaupt.Size = New System.Drawing.Size(800, 576)
        Me.tabHaupt.TabIndex = 1
        '
        'tabSeite1
        '
        Me.tabSeite1.Controls.Add(Me.HauptSeite1)
        Me.tabSeite1.Name = "tabSeite1"
        Me.tabSeite1.Text = "Verfahren"
        Me.HauptSeite1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HauptSeite1.Name = "HauptSeite1"
        '
        'tabSeite5
        '
        Me.tabSeite5.Controls.Add(Me.HauptSeite5)
        Me.tabSeite5.Name = "tabSeite5"
        Me.tabSeite5.Text = "Termine"
        Me.HauptSeite5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HauptSeite5.Name = "HauptSeite5"
        '
        'tabSeite7
        '
        Me.tabSeite7.Controls.Add(Me.HauptSeite7)
        Me.tabSeite7.Name = "tabSeite7"
        Me.tabSeite7.Text = "Finanzen"
        Me.HauptSeite7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HauptSeite7.Name = "HauptSeite7"
        '
        'tabSeite8
        '
        Me.tabSeite8.Controls.Add(Me.HauptSeite8)
        Me.tabSeite8.Name = "tabSeite8"
        Me.tabSeite8.Text = "Formulardruck"
        Me.HauptSeite8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HauptSeite8.Name = "HauptSeite8"
        '
        'Hauptfenster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.Controls.Add(Me.tabHaupt)
        Me.Controls.Add(Me.MenuHaupt)
        Me.MainMenuStrip = Me.MenuHaupt
        Me.Name = "Hauptfenster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CuFAS"
        Me.MenuHaupt.ResumeLayout(False)
        Me.MenuHaupt.PerformLayout()
        Me.tabSeite1.ResumeLayout(False)
        Me.tabSeite5.ResumeLayout(False)
        Me.tabSeite7.ResumeLayout(False)
        Me.tabSeite8.ResumeLayout(False)
        Me.tabHaupt.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuHaupt As System.Windows.Forms.MenuStrip
    Friend WithEvents MenuDatei As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDateiNeu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDateiOeffnen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDateiSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuDateiSpeichern As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDateiSpeichernUnter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDateiSep2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuDateiBeenden As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuExtras As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuExtrasNotizen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuExtrasEinstellungen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHilfe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHilfeHilfe As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuHilfeInfo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tabHaupt As System.Windows.Forms.TabControl
    Friend WithEvents tabSeite1 As System.Windows.Forms.TabPage
    Friend WithEvents HauptSeite1 As CuFAS2.Seite1
    Friend WithEvents tabSeite5 As System.Windows.Forms.TabPage
    Friend WithEvents HauptSeite5 As CuFAS2.Seite5
    Friend WithEvents tabSeite7 As System.Windows.Forms.TabPage
    Friend WithEvents HauptSeite7 As CuFAS2.Seite7
    Friend WithEvents tabSeite8 As System.Windows.Forms.TabPage
    Friend WithEvents HauptSeite8 As CuFAS2.Seite8
End Class
