<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Seite7
    Inherits System.Windows.Forms.UserControl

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
    Friend WithEvents buttonKostenButton1 As System.Windows.Forms.Button
    Friend WithEvents buttonKostenButton2 As System.Windows.Forms.Button
    Friend WithEvents buttonKostenButton3 As System.Windows.Forms.Button
    Friend WithEvents buttonKostenButton4 As System.Windows.Forms.Button
    Friend WithEvents buttonKostenButton5 As System.Windows.Forms.Button
    Friend WithEvents buttonKostenButton6 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblKostenGebuehr2 As System.Windows.Forms.Label
    Friend WithEvents txtKostenGebuehr2 As System.Windows.Forms.TextBox

End Class
