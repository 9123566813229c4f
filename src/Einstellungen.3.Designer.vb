Partial Class Einstellungen
    Inherits System.Windows.Forms.Form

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

End Class
