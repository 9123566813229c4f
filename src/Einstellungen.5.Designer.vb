Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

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
