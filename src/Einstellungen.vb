' Provides the program settings dialog. Its five tabs cover licences, official data, costs and
' form printing, text blocks and further options. Einstellungen_Load fills the controls from two
' sources: the official data and fees of the open procedure in CuFASVerfahren, and values under
' the CuFAS2 registry keys. buttonOK_Click checks the inputs with EingabeFehler, normalises them
' with FormatiereZahlen and writes everything back to the registry. It then pushes the official
' data and fees into the open procedure. Licence files in the application data folder and the text
' blocks in bausteine.xml are different: they are changed on disk as soon as their buttons are
' clicked, independent of OK or Cancel. The global flags gblnAbweichung and gblnSperren decide
' which warning appears and whether saving is possible at all.
Imports System.XML
Imports System.Security
Imports Microsoft.Win32
Imports NetSpell.SpellChecker


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Einstellungen
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Speichert, ob die jeweiligen Laschen das erste Mal angeklickt wurden
    ''' </summary>
    ''' <remarks>Damit kann zum Beispiel der Standarddrucker einmal geholt und danach in klWi_Druck gespeichert werden
    ''' </remarks>
    Private mblnSeiteAufgerufen(5) As Boolean

    ''' <summary>
    ''' Speichert, ob eine unzulässige Taste gedrückt wurde
    ''' </summary>
    ''' <remarks></remarks>
    Private TasteUnzulaessig As Boolean = False

    ''' <summary>
    ''' Eine Liste mit alle gefundenen Dateien die mit cufas2-Lizenz... beginnen und die Endung .lizenz haben
    ''' </summary>
    ''' <remarks></remarks>
    Private LizenzDateienListe As New List(Of String)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on an explicit Dispose call (disposing True),
        ' never from a finaliser, and only if the designer created it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Füllt die Liste der Textbausteine aus Textbausteine, ohne Auswahl.
    ''' </summary>
    Private Sub ErstelleBausteinListe()
        ' Items are added in the same order as Textbausteine.Baustein, so a list position equals a
        ' collection index. The edit and delete handlers depend on that correspondence.
        BausteineListe.Items.Clear()
        For Each Baustein As CuFASTextbausteineBaustein In Textbausteine.Baustein
            BausteineListe.Items.Add(Baustein.Value)
        Next
        ' Clearing the selection after every rebuild means edit and delete need a fresh selection,
        ' so a stale index from before a save cannot be used.
        BausteineListe.SelectedIndex = -1
        ' Wie bei den Lizenzen: ohne Einträge nichts zu bearbeiten oder zu löschen
        buttonTextbausteineBearbeiten.Enabled = BausteineListe.Items.Count > 0
        buttonTextbausteineLoeschen.Enabled = BausteineListe.Items.Count > 0
    End Sub

    ''' <summary>
    ''' Schreibt die Textbausteine sofort nach bausteine.xml im Anwendungsdatenverzeichnis und baut
    ''' die Liste neu auf.
    ''' </summary>
    Private Sub SpeichereBausteine()
        ' The complete Textbausteine object is serialised each time, replacing the previous file
        ' content, so the file always mirrors the in-memory collection after every add, edit or
        ' delete.
        Using Schreiber As New IO.StreamWriter(AnwendungsdatenPfad & "\bausteine.xml")
            Call New Serialization.XmlSerializer(GetType(CuFASTextbausteine)).Serialize(Schreiber, Textbausteine)
        End Using
        ' The rebuild after writing keeps the visible list and its indices aligned with the
        ' collection that was just saved.
        ErstelleBausteinListe()
    End Sub

    ''' <summary>
    ''' Fügt den Text als neuen Baustein hinzu oder ersetzt den Baustein, der gerade bearbeitet
    ''' wird (Tag hält seinen Index, "-1" für neu).
    ''' </summary>
    Private Sub buttonTextbausteineHinzu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonTextbausteineHinzu.Click
        Dim Baustein As CuFASTextbausteineBaustein

        ' Empty or whitespace-only input is ignored; the Tag and the collection remain unchanged.
        If Trim(txtTextbausteine.Text) = "" Then Exit Sub
        ' Tag "-1" appends a new block. Any other Tag is the string index set by the edit button.
        ' For example, editing the third entry sets Tag to "2", and this branch then replaces
        ' Baustein(2).Value.
        If txtTextbausteine.Tag = "-1" Then
            Baustein = New CuFASTextbausteineBaustein
            Baustein.Value = txtTextbausteine.Text
            Textbausteine.Baustein.Add(Baustein)
        Else
            Textbausteine.Baustein(CInt(txtTextbausteine.Tag)).Value = txtTextbausteine.Text
        End If
        ' Resetting text and Tag means the next click appends again instead of overwriting the
        ' block just edited.
        txtTextbausteine.Text = ""
        txtTextbausteine.Tag = "-1"
        SpeichereBausteine()
    End Sub

    ''' <summary>
    ''' Copies the selected block into the text box and remembers its index as text in the Tag; the
    ''' change only takes effect when buttonTextbausteineHinzu is clicked.
    ''' </summary>
    Private Sub buttonTextbausteineBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonTextbausteineBearbeiten.Click
        ' Without a selection there is nothing to load, and the Tag keeps its previous value.
        If BausteineListe.SelectedIndex < 0 Then Exit Sub
        txtTextbausteine.Text = Textbausteine.Baustein(BausteineListe.SelectedIndex).Value
        txtTextbausteine.Tag = CStr(BausteineListe.SelectedIndex)
    End Sub

    ''' <summary>
    ''' Removes the selected block and immediately rewrites bausteine.xml; the deletion is not
    ''' undone by the Cancel button.
    ''' </summary>
    Private Sub buttonTextbausteineLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonTextbausteineLoeschen.Click
        If BausteineListe.SelectedIndex < 0 Then Exit Sub
        ' The list index can be used directly on the collection because ErstelleBausteinListe
        ' fills both in the same order.
        Textbausteine.Baustein.RemoveAt(BausteineListe.SelectedIndex)
        ' Die Indizes haben sich verschoben: ein Text in Bearbeitung wird zum neuen Baustein.
        txtTextbausteine.Tag = "-1"
        SpeichereBausteine()
    End Sub

    Private Sub Einstellungen_Load (ByVal sender As System.Object,ByVal e As System.EventArgs) Handles MyBase.Load
        lblAmtsdaten28.Text = "* Pflichtangabe   ** inkl. Bezeichnung der Körperschaft, z.B." & Chr(132) & "Stadt Köln" & Chr(147)

        tabEinstellungen.BackColor = Color.Transparent

        ' The first branch requires Not gblnSperren, so a locked file always falls to the ElseIf.
        ' On a plain deviation the text is prepared but hidden;
        ' tabEinstellungen_SelectedIndexChanged shows it later on the tabs concerned. A locked
        ' file shows its warning from the start.
        If gblnAbweichung And Not gblnSperren Then
            lblWarnung.Text = "ACHTUNG: Die hier angezeigten Einstellungen wurden aus der geöffneten Datei übernommen. Mit »OK« werden sie dauerhaft gespeichert."
            lblWarnung.Visible = False
        ElseIf gblnSperren Then
            lblWarnung.Text = "ACHTUNG: Die hier angezeigten Einstellungen wurden aus der geöffneten Datei übernommen, die mit einer fremden Lizenz erstellt wurde. Speichern ist nicht möglich."
            lblWarnung.Visible = True
        Else
            lblWarnung.Visible = False
        End If
        ' With a foreign licence, OK is disabled so nothing can be written. The licence box is
        ' replaced by an alternative box that shows only the district of the opened file.
        If gblnSperren Then
            buttonOK.Enabled = False
            boxLizenz.Visible  = False
            boxLizenzAlternativ.Visible  = True
            txtLizenzAlternativ.Text = CuFASVerfahren.Amtsdaten.Bezirk
        End If

        ' The licence list is filled before the registry options below, so the active licence is
        ' already selected and its details shown when the form appears.
        FuelleLizenzListe()

        ' Allgemein
        txtBenutzer.Text = Environment.UserName

        ' Formulardruck
        txtXWertNummer.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "XNummer", StandardXWertNummer))
        txtYWertNummer.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "YNummer", StandardYWertNummer))
        txtBreiteNummer.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "BNummer", StandardBreiteNummer))
        txtHoeheNummer.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "HNummer", StandardHoeheNummer))
        txtXWertAdresse.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "XAdresse", StandardXWertAdresse))
        txtYWertAdresse.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "YAdresse", StandardYWertAdresse))
        txtBreiteAdresse.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "BAdresse", StandardBreiteAdresse))
        txtHoeheAdresse.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "HAdresse", StandardHoeheAdresse))
        txtXWertAbsender.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "XAbsender", StandardXWertAbsender))
        txtYWertAbsender.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "YAbsender", StandardYWertAbsender))
        txtBreiteAbsender.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "BAbsender", StandardBreiteAbsender))
        txtHoeheAbsender.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "HAbsender", StandardHoeheAbsender))

        ' Vorbereitung zur Datenübernahme  >>> erst prüfen, dann vorbelegen
        If CuFASVerfahren.Amtsdaten.Schiedsperson.Anrede = PersonAnrede.Frau Then
            radioSchiedsfrau.Checked = True
        End If
        ' The mediator checkbox is set explicitly in both directions, so it always mirrors the
        ' loaded data.
        If CuFASVerfahren.Amtsdaten.Schiedsperson.Mediator = True Then
            checkMediator.Checked = True
        Else
            checkMediator.Checked = False
        End If
        txtSchiedsmannVorname.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Vorname
        txtSchiedsmannName.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Name
        txtSchiedsmannStrasse.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Strasse
        txtSchiedsmannZusatz.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Adresszusatz
        txtSchiedsmannPLZ.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.PLZ
        txtSchiedsmannOrt.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Adresse.Ort
        txtSchiedsmannTelefon.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.Telefon
        txtSchiedsmannTelefax.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.Telefax
        txtSchiedsmannEmail.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Rufnummern.EMail
        ' A non-empty account number selects the old account/BLZ mode. Otherwise the same two text
        ' boxes show IBAN and BIC. For example, with an empty Konto and a stored IBAN,
        ' txtSchiedsmannKonto shows the IBAN and the labels lose their asterisks. OK writes the
        ' unused pair empty, so this test restores the chosen mode.
        If Not CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.Konto = "" Then
            txtSchiedsmannKonto.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.Konto
            radioKontonummer.Checked = True
            txtSchiedsmannBLZ.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.BLZ
            lblAmtsdaten11.Text = "Geldinstitut*"
            lblAmtsdaten12.Text = "Bankleitzahl*"
        Else
            txtSchiedsmannKonto.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.IBAN
            radioIBAN.Checked = True
            txtSchiedsmannBLZ.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.BIC
            lblAmtsdaten11.Text = "Geldinstitut"
            lblAmtsdaten12.Text = "BIC"
        End If
        txtSchiedsmannBank.Text = CuFASVerfahren.Amtsdaten.Schiedsperson.Bankverbindung.Bank
        ' Amtsraum maps to Raum2 and Büro to Raum3. Any other value, such as Wohnung (which
        ' buttonOK_Click writes as the fallback), leaves these two radios unchecked.
        If CuFASVerfahren.Amtsdaten.Verhandlungsort.Raum = CuFASDokumentAmtsdatenVerhandlungsortRaum.Amtsraum Then
            radioVerhandlungsortRaum2.Checked = True
        ElseIf CuFASVerfahren.Amtsdaten.Verhandlungsort.Raum = CuFASDokumentAmtsdatenVerhandlungsortRaum.Büro Then
            radioVerhandlungsortRaum3.Checked = True
        End If
        ' The other-address mode is inferred from the data: any of the five fields being non-empty
        ' selects it. This works because buttonOK_Click writes all five empty when the
        ' schiedsperson's own address is used.
        If CuFASVerfahren.Amtsdaten.Verhandlungsort.Name <> "" _
         Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Strasse <> "" _
         Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Adresszusatz <> "" _
         Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.PLZ <> "" _
         Or CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Ort <> "" Then
            radioVerhandlungsortAdresse2.Checked = True
            txtVerhandlungsortName.Text = CuFASVerfahren.Amtsdaten.Verhandlungsort.Name
            txtVerhandlungsortStrasse.Text = CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Strasse
            txtVerhandlungsortZusatz.Text = CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Adresszusatz
            txtVerhandlungsortPLZ.Text = CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.PLZ
            txtVerhandlungsortOrt.Text = CuFASVerfahren.Amtsdaten.Verhandlungsort.Adresse.Ort
        End If
        txtStadtName.Text = CuFASVerfahren.Amtsdaten.Kommune.Name
        txtStadtStrasse.Text = CuFASVerfahren.Amtsdaten.Kommune.Adresse.Strasse
        txtStadtZusatz.Text = CuFASVerfahren.Amtsdaten.Kommune.Adresse.Adresszusatz
        txtStadtPLZ.Text = CuFASVerfahren.Amtsdaten.Kommune.Adresse.PLZ
        txtStadtOrt.Text = CuFASVerfahren.Amtsdaten.Kommune.Adresse.Ort
        txtGerichtName.Text = CuFASVerfahren.Amtsdaten.Gericht.Name
        txtGerichtStrasse.Text = CuFASVerfahren.Amtsdaten.Gericht.Adresse.Strasse
        txtGerichtZusatz.Text = CuFASVerfahren.Amtsdaten.Gericht.Adresse.Adresszusatz
        txtGerichtPLZ.Text = CuFASVerfahren.Amtsdaten.Gericht.Adresse.PLZ
        txtGerichtOrt.Text = CuFASVerfahren.Amtsdaten.Gericht.Adresse.Ort

        ' Fee values are taken from the open procedure, not from the registry, so a file with
        ' deviating fees shows its own values; only the default advance comes from the registry.
        txtOhneVergleich.Text = FormatiereBetrag(CuFASVerfahren.Verfahren.Finanzen.ohneVergleich)
        txtMitVergleich.Text = FormatiereBetrag(CuFASVerfahren.Verfahren.Finanzen.mitVergleich)
        ' The page threshold is shown as a whole number, while the amounts are shown through
        ' FormatiereBetrag.
        txtSeiten.Text = CInt(CuFASVerfahren.Verfahren.Finanzen.proFormular2abSeite)
        txtProFormular1.Text = FormatiereBetrag(CuFASVerfahren.Verfahren.Finanzen.proFormular1)
        txtProFormular2.Text = FormatiereBetrag(CuFASVerfahren.Verfahren.Finanzen.proFormular2)
        txtProPZU.Text = FormatiereBetrag(CuFASVerfahren.Verfahren.Finanzen.proPZU)
        txtVorschuss.Text = FormatiereBetrag(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "StandardVorschuss", StandardVorschuss))

        ' Einstellungen (Arbeitsbereich)
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Grussformel", "1") = "0" Then
            radioHochachtungsvoll.Checked = True
        Else
            radioGruesse.Checked = True
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Wappen", "1") = "0" Then
            checkWappen.Checked = False
        Else
            checkWappen.Checked = True
        End If
        ' The working folder shown here is saved under the value name Arbeitsordner by
        ' buttonOK_Click.
        txtPfad.Text = CufasArbeitsordner()
        ZahlDateien.Value = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "AnzahlLetzteDateien", "4"))
        Try
            ' CSng fails on non-numeric text, and NumericUpDown.Value rejects numbers outside its
            ' Minimum/Maximum. Either failure falls back to a font scale of 1.
            ZahlZoom.Value = CSng(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "SchriftGroesse", "1"))
        Catch
            ZahlZoom.Value = 1
        End Try
        ' Zoom values are stored as text with a dot and matched as strings. For example, "1.5"
        ' becomes "150%". The default "0" and any unknown text both show "Ganze Seite".
        ' buttonOK_Click writes the reverse mapping.
        Select Case My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "VorschauZoom", "0")
            Case "0.5"
                comboZoom.Text = "50%"
            Case "1"
                comboZoom.Text = "100%"
            Case "1.5"
                comboZoom.Text = "150%"
            Case "2"
                comboZoom.Text = "200%"
            Case "3"
                comboZoom.Text = "300%"
            Case Else
                comboZoom.Text = "Ganze Seite"
        End Select

        ' Einstellungen (Bausteine)
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "AkustischeSignale", "1") = "0" Then
            checkAudio.Checked = False
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "TypoAnf", "1") = "0" Then
            checkTypo.Checked = False
        End If
        If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen", "Lizenzauswahl", "1") = "0" Then
            checkLizenzAuswahl.Checked = False
        End If
        ' With fewer than two licences there is nothing to choose between, so the option is greyed
        ' out after its stored value has been applied.
        If Not listLizenzen.Items.Count > 1 Then checkLizenzAuswahl.Enabled = False

        ErstelleBausteinListe()
    End Sub

    Private Sub tabEinstellungen_Deselecting(ByVal sender As Object, ByVal e As System.Windows.Forms.TabControlCancelEventArgs) Handles tabEinstellungen.Deselecting
        ' Tab 1 (official data with postcodes) and tab 2 (costs and print coordinates) hold the
        ' fields FormatiereZahlen normalises. Formatting them on leaving keeps their text uniform
        ' when the user comes back or saves.
        If e.TabPageIndex = 1 Or e.TabPageIndex = 2 Then FormatiereZahlen()
    End Sub

    Private Sub tabEinstellungen_SelectedIndexChanged (ByVal sender As Object,ByVal e As System.EventArgs) Handles tabEinstellungen.SelectedIndexChanged
        ' Roten Warnhinweis anpassen
        mblnSeiteAufgerufen(tabEinstellungen.SelectedIndex) = True
        If gblnAbweichung And Not gblnSperren Then  ' nicht, wenn erst eine falsche oder keine Lizenz akzeptiert werden muss bzw. es keine eigene Lizenz gibt. Dann muss der Warnhinweis ständig angezeigt werden, neue Warnung unnötig.
            ' During a deviation the warning appears only on tabs 1 and 2, whose official data and
            ' fees Load took from the opened file. It is hidden on the licence, text block and
            ' option tabs.
            Select Case tabEinstellungen.SelectedIndex
                Case 0 : lblWarnung.Visible = False
                Case 1 : lblWarnung.Visible = True
                Case 2 : lblWarnung.Visible = True
                Case 3 : lblWarnung.Visible = False
                Case 4 : lblWarnung.Visible = False
            End Select
        End If
    End Sub

    Private Sub Me_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown ' Braucht KeyPreview, im Designer gesetzt
        ' bei F1 Direkt-Hilfe
        If e.Control = False And e.KeyCode = Keys.F1 Then
            Hilfe.Show()
        ElseIf e.Control = True And e.KeyCode = Keys.F1 Then
            Hilfe.Show()
            Select Case tabEinstellungen.SelectedIndex
                Case 0 : Hilfe.SynchronisiereMenue("003__Arbeitsbereich\003__Programmeinstellungen\002__Seite »Lizenzen«.html")
                Case 1 : Hilfe.SynchronisiereMenue("003__Arbeitsbereich\003__Programmeinstellungen\003__Seite »Amtsdaten«.html")
                Case 2 : Hilfe.SynchronisiereMenue("003__Arbeitsbereich\003__Programmeinstellungen\004__Seite »Verfahrenskosten () Formulardruck«.html")
                Case 3 : Hilfe.SynchronisiereMenue("003__Arbeitsbereich\003__Programmeinstellungen\005__Seite »Textbausteine«.html")
                Case 4 : Hilfe.SynchronisiereMenue("003__Arbeitsbereich\003__Programmeinstellungen\006__Seite »weitere Optionen«.html")
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Schreibt alle angezeigten Werte unter den Namen, unter denen Einstellungen_Load,
    ''' AmtsdatenInVerfahren und GebuehrenInVerfahren sie lesen; Schalter als "0"/"1".
    ''' </summary>
    Private Sub buttonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonOK.Click
        ' KE holds program and print settings, and KA holds the official data; the value names
        ' must match those that Load and the *InVerfahren routines read.
        Const KE As String = "HKEY_CURRENT_USER\Software\CuFAS2\Einstellungen"
        Const KA As String = "HKEY_CURRENT_USER\Software\CuFAS2\Amtsdaten"
        ' EingabeFehler returns True only when the user chose to complete the inputs now. The form
        ' then stays open and nothing is written.
        If EingabeFehler() Then Exit Sub
        ' Normalising before writing stores formatted text for postcodes, fees and X/Y positions,
        ' which Load and later reads expect.
        FormatiereZahlen()

        ' Dasselbe Textfeldpaar hält Kontonummer und BLZ oder IBAN und BIC; gespeichert wird nur
        ' die gewählte Art, die andere leer (Load wählt die Art nach der Kontonummer).
        Dim MitKontonummer As Boolean = radioKontonummer.Checked
        ' Verhandlungsort an der Adresse der Schiedsperson: die fünf Felder bleiben leer.
        Dim AndererOrt As Boolean = radioVerhandlungsortAdresse2.Checked
        With My.Computer.Registry
            ' Breite und Höhe formatiert FormatiereZahlen nicht mit.
            .SetValue(KE, "XNummer", txtXWertNummer.Text)
            .SetValue(KE, "YNummer", txtYWertNummer.Text)
            .SetValue(KE, "BNummer", FormatiereBetrag(txtBreiteNummer.Text, True))
            .SetValue(KE, "HNummer", FormatiereBetrag(txtHoeheNummer.Text, True))
            .SetValue(KE, "XAdresse", txtXWertAdresse.Text)
            .SetValue(KE, "YAdresse", txtYWertAdresse.Text)
            .SetValue(KE, "BAdresse", FormatiereBetrag(txtBreiteAdresse.Text, True))
            .SetValue(KE, "HAdresse", FormatiereBetrag(txtHoeheAdresse.Text, True))
            .SetValue(KE, "XAbsender", txtXWertAbsender.Text)
            .SetValue(KE, "YAbsender", txtYWertAbsender.Text)
            .SetValue(KE, "BAbsender", FormatiereBetrag(txtBreiteAbsender.Text, True))
            .SetValue(KE, "HAbsender", FormatiereBetrag(txtHoeheAbsender.Text, True))

            ' The salutation is stored as the enum's integer value in text form, so Frau and Herr
            ' round-trip through CInt and a later conversion back to the enum.
            .SetValue(KA, "SchiedspersonAnrede", CStr(IIf(radioSchiedsfrau.Checked, CInt(PersonAnrede.Frau), CInt(PersonAnrede.Herr))))
            .SetValue(KA, "SchiedspersonMediator", IIf(checkMediator.Checked, "1", "0"))
            .SetValue(KA, "SchiedspersonVorname", txtSchiedsmannVorname.Text)
            .SetValue(KA, "SchiedspersonName", txtSchiedsmannName.Text)
            .SetValue(KA, "SchiedspersonStrasse", txtSchiedsmannStrasse.Text)
            .SetValue(KA, "SchiedspersonAdresszusatz", txtSchiedsmannZusatz.Text)
            .SetValue(KA, "SchiedspersonPLZ", txtSchiedsmannPLZ.Text)
            .SetValue(KA, "SchiedspersonOrt", txtSchiedsmannOrt.Text)
            .SetValue(KA, "SchiedspersonTelefon", txtSchiedsmannTelefon.Text)
            .SetValue(KA, "SchiedspersonTelefax", txtSchiedsmannTelefax.Text)
            .SetValue(KA, "SchiedspersonEMail", txtSchiedsmannEmail.Text)
            ' In IBAN mode, Konto and BLZ are written empty and the two boxes go to IBAN and BIC.
            ' In account mode it is the other way round. The empty Konto is what tells Load to
            ' restore IBAN mode.
            .SetValue(KA, "SchiedspersonKonto", IIf(MitKontonummer, txtSchiedsmannKonto.Text, ""))
            .SetValue(KA, "SchiedspersonBLZ", IIf(MitKontonummer, txtSchiedsmannBLZ.Text, ""))
            .SetValue(KA, "SchiedspersonIBAN", IIf(MitKontonummer, "", txtSchiedsmannKonto.Text))
            .SetValue(KA, "SchiedspersonBIC", IIf(MitKontonummer, "", txtSchiedsmannBLZ.Text))
            .SetValue(KA, "SchiedspersonBank", txtSchiedsmannBank.Text)
            ' Neither Amtsraum nor Büro checked means the third choice, so Wohnung is stored as
            ' the fallback value.
            If radioVerhandlungsortRaum2.Checked Then
                .SetValue(KA, "VerhandlungsortRaum", CStr(CInt(CuFASDokumentAmtsdatenVerhandlungsortRaum.Amtsraum)))
            ElseIf radioVerhandlungsortRaum3.Checked Then
                .SetValue(KA, "VerhandlungsortRaum", CStr(CInt(CuFASDokumentAmtsdatenVerhandlungsortRaum.Büro)))
            Else
                .SetValue(KA, "VerhandlungsortRaum", CStr(CInt(CuFASDokumentAmtsdatenVerhandlungsortRaum.Wohnung)))
            End If
            ' When the schiedsperson's own address is used, all five place fields are written
            ' empty, so stale text in the disabled panel is not saved and Load does not select the
            ' other address.
            .SetValue(KA, "VerhandlungsortName", IIf(AndererOrt, txtVerhandlungsortName.Text, ""))
            .SetValue(KA, "VerhandlungsortStrasse", IIf(AndererOrt, txtVerhandlungsortStrasse.Text, ""))
            .SetValue(KA, "VerhandlungsortAdresszusatz", IIf(AndererOrt, txtVerhandlungsortZusatz.Text, ""))
            .SetValue(KA, "VerhandlungsortPLZ", IIf(AndererOrt, txtVerhandlungsortPLZ.Text, ""))
            .SetValue(KA, "VerhandlungsortOrt", IIf(AndererOrt, txtVerhandlungsortOrt.Text, ""))
            .SetValue(KA, "KommuneName", txtStadtName.Text)
            .SetValue(KA, "KommuneStrasse", txtStadtStrasse.Text)
            .SetValue(KA, "KommuneAdresszusatz", txtStadtZusatz.Text)
            .SetValue(KA, "KommunePLZ", txtStadtPLZ.Text)
            .SetValue(KA, "KommuneOrt", txtStadtOrt.Text)
            .SetValue(KA, "GerichtName", txtGerichtName.Text)
            .SetValue(KA, "GerichtStrasse", txtGerichtStrasse.Text)
            .SetValue(KA, "GerichtAdresszusatz", txtGerichtZusatz.Text)
            .SetValue(KA, "GerichtPLZ", txtGerichtPLZ.Text)
            .SetValue(KA, "GerichtOrt", txtGerichtOrt.Text)

            ' Fees go to the Einstellungen key; GebuehrenInVerfahren reads them from there when
            ' copying them into the open procedure.
            .SetValue(KE, "GebuehrenOhneVergleich", txtOhneVergleich.Text)
            .SetValue(KE, "GebuehrenMitVergleich", txtMitVergleich.Text)
            .SetValue(KE, "GebuehrenProFormular2AbSeite", txtSeiten.Text)
            .SetValue(KE, "GebuehrenProFormular1", txtProFormular1.Text)
            .SetValue(KE, "GebuehrenProFormular2", txtProFormular2.Text)
            .SetValue(KE, "GebuehrenProPZU", txtProPZU.Text)
            .SetValue(KE, "StandardVorschuss", txtVorschuss.Text)

            .SetValue(KE, "Grussformel", IIf(radioGruesse.Checked, "1", "0"))
            .SetValue(KE, "Wappen", IIf(checkWappen.Checked, "1", "0"))
            .SetValue(KE, "Arbeitsordner", txtPfad.Text)
            ' Numeric controls are stored as text; Load converts them back with CInt and CSng.
            .SetValue(KE, "AnzahlLetzteDateien", CStr(ZahlDateien.Value))
            .SetValue(KE, "SchriftGroesse", CStr(ZahlZoom.Value))
            ' Gleiche Reihenfolge wie die Einträge von comboZoom, mit Punkt als Dezimalzeichen.
            .SetValue(KE, "VorschauZoom", {"0", "0.5", "1", "1.5", "2", "3"}(comboZoom.SelectedIndex))
            .SetValue(KE, "AkustischeSignale", IIf(checkAudio.Checked, "1", "0"))
            .SetValue(KE, "TypoAnf", IIf(checkTypo.Checked, "1", "0"))
            .SetValue(KE, "Lizenzauswahl", IIf(checkLizenzAuswahl.Checked, "1", "0"))
        End With

        ' Das offene Verfahren übernimmt Amtsdaten und Gebühren und weicht nicht mehr ab, das Menü die neue Dateianzahl.
        AmtsdatenInVerfahren()
        GebuehrenInVerfahren()
        gblnAbweichung = False
        LetzteDateienListe()
        ' Text blocks may have been saved while the dialog was open, so the main window's lists
        ' are refreshed before closing.
        Hauptfenster.FuelleBausteineListen()
        ' The form is closed and then disposed, so each opening of the dialog needs a new instance
        ' and a fresh Load.
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Kontonummer mit Bankleitzahl (Geldinstitut und BLZ Pflicht) oder IBAN mit BIC, wie Load
    ''' die Beschriftungen setzt.
    ''' </summary>
    Private Sub radioKonto_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioIBAN.CheckedChanged, radioKontonummer.CheckedChanged
        ' Uses the same label texts as Load. The asterisks mark the fields that EingabeFehler
        ' requires in account mode (bank and BLZ), while IBAN mode requires only the number box.
        If radioKontonummer.Checked Then
            lblAmtsdaten11.Text = "Geldinstitut*"
            lblAmtsdaten12.Text = "Bankleitzahl*"
        Else
            lblAmtsdaten11.Text = "Geldinstitut"
            lblAmtsdaten12.Text = "BIC"
        End If
    End Sub

    Private Sub radioVerhandlungsort_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioVerhandlungsortAdresse1.CheckedChanged, radioVerhandlungsortAdresse2.CheckedChanged
        ' Nur eine andere Adresse braucht eigene Felder.
        panelVerhandlungsort.Enabled = radioVerhandlungsortAdresse2.Checked
    End Sub

    Private Sub buttonPfad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonPfad.Click
        ' The folder dialog starts at the current path. Only a confirmed choice replaces the text,
        ' and the registry is updated only by buttonOK_Click.
        DialogOrdnerAuswahl.SelectedPath = txtPfad.Text
        If DialogOrdnerAuswahl.ShowDialog() = DialogResult.OK Then txtPfad.Text = DialogOrdnerAuswahl.SelectedPath
    End Sub

    Private Sub buttonListeLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonListeLoeschen.Click
        LetzteDateienListe(, True)
    End Sub

    Private Sub lblHilfeLink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHilfeLink.LinkClicked
        ' Opens the help at the licence page, the same target Ctrl+F1 uses on tab 0.
        Hilfe.Show()
        Hilfe.SynchronisiereMenue("003__Arbeitsbereich\003__Programmeinstellungen\002__Seite »Lizenzen«.html")
    End Sub

    Private Sub lblWeblink_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblWeblink.LinkClicked
        Try
            Process.Start("http://" & lblWeblink.Text)
        Catch
            With Infofenster
                .WindowType = Infofenster.Fenstertyp.Fehler
                .AddInfoItem("Internetseite konnte nicht geöffnet werden", "Beim Öffnen der Seite »" & lblWeblink.Text & "« ist ein Fehler aufgetreten. Möglicherweise ließ sich Ihr Internet-Browser nicht öffnen.", "", "")
                .checkInfoOption.Visible = False
                .ConfigureButtons("OK", "", "")
                .ShowDialog()
            End With
        End Try
    End Sub

    Private Sub buttonAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonAbbrechen.Click
        ' Cancel writes no registry values, but text block changes were already saved to
        ' bausteine.xml, so the main window still needs its lists rebuilt.
        Hauptfenster.FuelleBausteineListen()  ' könnten sich geändert haben
        Me.Close()
        Me.Dispose()
    End Sub

    Private Function FormatiereZahlen() As Boolean 'Formatiert alle Eingaben in Währung
        'Zahlen
        txtSchiedsmannPLZ.Text = GibNummer(txtSchiedsmannPLZ.Text, False)
        txtVerhandlungsortPLZ.Text = GibNummer(txtVerhandlungsortPLZ.Text, False)
        txtStadtPLZ.Text = GibNummer(txtStadtPLZ.Text, False)
        txtGerichtPLZ.Text = GibNummer(txtGerichtPLZ.Text, False)

        'Eure Honorar
        txtOhneVergleich.Text = FormatiereBetrag(txtOhneVergleich.Text, True, False)
        txtMitVergleich.Text = FormatiereBetrag(txtMitVergleich.Text, True, False)
        ' The page threshold uses GibNummer with True, unlike the postcodes, because it is a count
        ' on the costs tab.
        txtSeiten.Text = GibNummer(txtSeiten.Text, True)
        txtProFormular1.Text = FormatiereBetrag(txtProFormular1.Text, True, False)
        txtProFormular2.Text = FormatiereBetrag(txtProFormular2.Text, True, False)
        txtProPZU.Text = FormatiereBetrag(txtProPZU.Text, True, False)
        txtVorschuss.Text = FormatiereBetrag(txtVorschuss.Text, True, False)

        txtXWertNummer.Text = FormatiereBetrag(txtXWertNummer.Text, True, False)
        txtYWertNummer.Text = FormatiereBetrag(txtYWertNummer.Text, True, False)
        txtXWertAdresse.Text = FormatiereBetrag(txtXWertAdresse.Text, True, False)
        txtYWertAdresse.Text = FormatiereBetrag(txtYWertAdresse.Text, True, False)
        txtXWertAbsender.Text = FormatiereBetrag(txtXWertAbsender.Text, True, False)
        txtYWertAbsender.Text = FormatiereBetrag(txtYWertAbsender.Text, True, False)
    End Function

    ''' <summary>
    ''' Beträge und Maße: nur Ziffern und Komma.
    ''' </summary>
    Private Sub Betrag_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOhneVergleich.KeyPress, txtMitVergleich.KeyPress, txtProFormular1.KeyPress, txtProFormular2.KeyPress, txtProPZU.KeyPress, txtVorschuss.KeyPress, _
        txtXWertNummer.KeyPress, txtYWertNummer.KeyPress, txtBreiteNummer.KeyPress, txtHoeheNummer.KeyPress, txtXWertAdresse.KeyPress, txtYWertAdresse.KeyPress, txtBreiteAdresse.KeyPress, txtHoeheAdresse.KeyPress, _
        txtXWertAbsender.KeyPress, txtYWertAbsender.KeyPress, txtBreiteAbsender.KeyPress, txtHoeheAbsender.KeyPress
        ' NurNummern receives the character code. Setting Handled to True swallows a rejected key,
        ' so it never reaches the text box. The flag keeps the last verdict.
        TasteUnzulaessig = Not NurNummern(Asc(e.KeyChar))
        e.Handled = TasteUnzulaessig
    End Sub

    ''' <summary>
    ''' Postleitzahlen und Seitenzahl: nur Ziffern, ohne Komma.
    ''' </summary>
    Private Sub Nummer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSchiedsmannPLZ.KeyPress, txtVerhandlungsortPLZ.KeyPress, txtStadtPLZ.KeyPress, txtGerichtPLZ.KeyPress, txtSeiten.KeyPress
        ' Same check as Betrag_KeyPress, but the second argument False is what rejects the comma
        ' for postcodes and the page count.
        TasteUnzulaessig = Not NurNummern(Asc(e.KeyChar), False)
        e.Handled = TasteUnzulaessig
    End Sub

    Private Sub buttonGebuehrenStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonGebuehrenStandard.Click
        ' Restores the fee defaults as raw constants; they are formatted when the tab is left or
        ' when OK runs FormatiereZahlen.
        txtOhneVergleich.Text = StandardOhneVergleich
        txtMitVergleich.Text = StandardMitVergleich
        txtSeiten.Text = StandardSeiten
        txtProFormular1.Text = StandardProFormular1
        txtProFormular2.Text = StandardProFormular2
        txtProPZU.Text = StandardProPZU
        txtVorschuss.Text = StandardVorschuss
    End Sub

    Private Sub buttonKoordinatenStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonKoordinatenStandard.Click
        ' Resets all twelve print positions and sizes to their Standard constants, the same values
        ' Load uses when a registry value is absent.
        txtXWertNummer.Text = StandardXWertNummer
        txtYWertNummer.Text = StandardYWertNummer
        txtBreiteNummer.Text = StandardBreiteNummer
        txtHoeheNummer.Text = StandardHoeheNummer
        txtXWertAdresse.Text = StandardXWertAdresse
        txtYWertAdresse.Text = StandardYWertAdresse
        txtBreiteAdresse.Text = StandardBreiteAdresse
        txtHoeheAdresse.Text = StandardHoeheAdresse
        txtXWertAbsender.Text = StandardXWertAbsender
        txtYWertAbsender.Text = StandardYWertAbsender
        txtBreiteAbsender.Text = StandardBreiteAbsender
        txtHoeheAbsender.Text = StandardHoeheAbsender
    End Sub

    ''' <summary>
    ''' Zeigt den Inhalt der markierten Lizenzdatei.
    ''' </summary>
    Private Sub listLizenzen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listLizenzen.SelectedIndexChanged
        ' Beim Leeren der Liste ist nichts markiert.
        If listLizenzen.SelectedIndex < 0 Then Exit Sub
        ' A position in the display list is used as a position in LizenzDateienListe, so both must
        ' have been filled in the same order by FuelleLizenzListe. The file is read from the
        ' application data folder.
        Dim Inhalt As Lizenz = ErmittleLizenzInhalt(AnwendungsdatenPfad & "\" & LizenzDateienListe(listLizenzen.SelectedIndex))
        lblErstellt.Text = Inhalt.Erstellt
        lblLizenzID.Text = Inhalt.LizenzID
        lblBezirk.Text = Inhalt.Bezirk
        lblKommune.Text = Inhalt.Kommune
        lblAmtsgericht.Text = Inhalt.Amtsgericht
    End Sub

    ''' <summary>
    ''' Kopiert eine gewählte *.liz-Datei als cufas2-Lizenz-....lizenz ins Anwendungsdatenverzeichnis.
    ''' </summary>
    Private Sub buttonLizenzInstallieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonLizenzInstallieren.Click
        ' A cancelled dialog changes nothing. The copy overwrites: picking "Nord.liz" creates
        ' "cufas2-Lizenz-Nord.lizenz", replacing any earlier file of that name. The list is then
        ' refilled so the new licence can be selected.
        If DialogDateiOeffnen.ShowDialog() <> DialogResult.OK Then Exit Sub
        IO.File.Copy(DialogDateiOeffnen.FileName, AnwendungsdatenPfad & "\cufas2-Lizenz-" & IO.Path.GetFileNameWithoutExtension(DialogDateiOeffnen.FileName) & ".lizenz", True)
        FuelleLizenzListe()
    End Sub

    Private Sub buttonLizenzEntfernen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonLizenzEntfernen.Click
        ' Deletes the file behind the selected entry immediately, independent of OK or Cancel. The
        ' button is disabled whenever the list is empty.
        IO.File.Delete(AnwendungsdatenPfad & "\" & LizenzDateienListe(listLizenzen.SelectedIndex))
        FuelleLizenzListe()
    End Sub

    Private Sub FuelleLizenzListe()

        ' Both lists are cleared together; clearing listLizenzen fires SelectedIndexChanged with
        ' index -1, which that handler ignores.
        LizenzDateienListe.Clear()
        listLizenzen.Items.Clear()

        ' With True the helper returns file names for LizenzDateienListe, with False the display
        ' texts. listLizenzen_SelectedIndexChanged relies on both results listing the licences in
        ' the same order.
        LizenzDateienListe = ErstelleLizenzListe(True)

        For Each LizDatei As String In ErstelleLizenzListe(False)
            listLizenzen.Items.Add(LizDatei)
        Next


        'Wenn noch keine Lizenz vorhanden ist, dann werden nicht klickbare UI-Elemente unklickbar gemacht
        If listLizenzen.Items.Count = 0 Then
            buttonLizenzEntfernen.Enabled = False
            panelLizenzInhalt.Visible = False
        Else
            buttonLizenzEntfernen.Enabled = True
            panelLizenzInhalt.Visible = True
        End If

        Dim Zaehler As Integer
        If listLizenzen.Items.Count > 0 Then
            ' The first entry is selected as a fallback, then overridden by an entry whose text
            ' equals AktiveLizenz.Bezirk; with duplicates the last match wins. Each assignment
            ' fires SelectedIndexChanged and loads that licence's details. For example, with three
            ' entries and the second matching, index 1 ends up selected.
            listLizenzen.SelectedIndex = 0

            For Zaehler = 0 To listLizenzen.Items.Count - 1
                If listLizenzen.Items.Item(Zaehler).ToString = AktiveLizenz.Bezirk Then
                    listLizenzen.SelectedIndex = Zaehler
                End If
            Next

        End If

        ' The licence choice option needs at least two licences, so it is re-evaluated after every
        ' install or removal.
        If listLizenzen.Items.Count <= 1 Then
            checkLizenzAuswahl.Enabled = False
        Else
            checkLizenzAuswahl.Enabled = True
        End If


    End Sub

    Private Function EingabeFehler() As Boolean
        ' jetztErgaenzen stays False unless the user explicitly asks to complete now;
        ' fehlerVorhanden only decides whether the dialog appears at all.
        Dim jetztErgaenzen, fehlerVorhanden As Boolean
        Const leer As String = ""

        ' Each check trims first, so whitespace-only input counts as empty. Every gap adds one
        ' item to Infofenster, and all items are shown together in a single dialog at the end.
        If Trim(txtSchiedsmannVorname.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Vorname(n)«", "Das Textfeld »Schiedsperson: Vorname(n)« erwartet die Eingabe des Vornamens bzw. der Vornamen der Schiedsperson. Diese Angabe ist für den Druck von Formularen notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtSchiedsmannName.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Name«", "Das Textfeld »Schiedsperson: Name« erwartet die Eingabe des Nachnamens der Schiedsperson. Diese Angabe ist für den Druck von Formularen notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtSchiedsmannStrasse.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Straße, Hausnr. (Postfach)«", "Das Textfeld »Schiedsperson: Straße, Hausnr. (Postfach)« erwartet die Eingabe der Straße in der Adresse der Schiedsperson (bzw. die Eingabe des Postfachs). Diese Angabe ist für den Druck von Formularen notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtSchiedsmannPLZ.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: PLZ«", "Das Textfeld »Schiedsperson: PLZ« erwartet die Eingabe der Postleitzahl in der Adresse der Schiedsperson. Diese Angabe ist für den Druck von Formularen notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtSchiedsmannOrt.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Ort«", "Das Textfeld »Schiedsperson: Ort« erwartet die Eingabe des Wohnortes in der Adresse der Schiedsperson. Diese Angabe ist für den Druck von Formularen notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtSchiedsmannTelefon.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Telefon«", "Das Textfeld »Schiedsperson: Telefon« erwartet die Eingabe der Telefonnummer der Schiedsperson. Diese Angabe ist für den Druck von Formularen notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden Formulare unvollständig gedruckt.", "", "")
        End If
        ' In IBAN mode only the number box is required, with no bank or BIC check. Account mode
        ' additionally requires bank and BLZ, matching the asterisks on the labels.
        If radioIBAN.Checked = True Then
            If Trim(txtSchiedsmannKonto.Text) = leer Then
                fehlerVorhanden = True
                Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: IBAN«", "Das Textfeld »Schiedsperson: IBAN« erwartet die Eingabe der Kontonummer in der Bankverbindung der Schiedsperson. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
            End If
        Else
            If Trim(txtSchiedsmannKonto.Text) = leer Then
                fehlerVorhanden = True
                Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Kontonummer«", "Das Textfeld »Schiedsperson: Kontonummer« erwartet die Eingabe der Kontonummer in der Bankverbindung der Schiedsperson. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
            End If
            If Trim(txtSchiedsmannBank.Text) = leer Then
                fehlerVorhanden = True
                Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Geldinstitut«", "Das Textfeld »Schiedsperson: Geldinstitut« erwartet die Eingabe des Geldinstituts in der Bankverbindung der Schiedsperson. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
            End If
            If Trim(txtSchiedsmannBLZ.Text) = leer Then
                fehlerVorhanden = True
                Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Schiedsperson: Bankleitzahl«", "Das Textfeld »Schiedsperson: Bankleitzahl« erwartet die Eingabe der Bankleitzahl in der Bankverbindung der Schiedsperson. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
            End If
        End If
        ' The other-place fields are checked only when that mode is active; the place name is
        ' never required.
        If radioVerhandlungsortAdresse2.Checked = True Then
            If Trim(txtVerhandlungsortStrasse.Text) = leer Then
                fehlerVorhanden = True
                Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Verhandlungsort: Straße, Hausnummer«", "Sie haben die Felder zur Eingabe eines von der Adresse der Schiedsperson abweichenden Verhandlungsortes aktiviert. Das Textfeld »Verhandlungsort: Straße, Hausnummer« erwartet die Eingabe der Straße in dieser alternativen Adresse. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
            End If
            If Trim(txtVerhandlungsortPLZ.Text) = leer Then
                fehlerVorhanden = True
                Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Verhandlungsort: PLZ«", "Sie haben die Felder zur Eingabe eines von der Adresse der Schiedsperson abweichenden Verhandlungsortes aktiviert. Das Textfeld »Verhandlungsort: PLZ« erwartet die Eingabe der Postleitzahl in dieser alternativen Adresse. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
            End If
            If Trim(txtVerhandlungsortOrt.Text) = leer Then
                fehlerVorhanden = True
                Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Verhandlungsort: Ort«", "Sie haben die Felder zur Eingabe eines von der Adresse der Schiedsperson abweichenden Verhandlungsortes aktiviert. Das Textfeld »Verhandlungsort: Ort« erwartet die Eingabe des Ortes in dieser alternativen Adresse. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
            End If
        End If
        ' An empty name and a name without the prefix are separate cases. StartsWith is
        ' case-sensitive, so "Köln" or "stadt Köln" triggers the warning while "Stadt Köln"
        ' passes. The warning also counts as an error and opens the dialog.
        If Trim(txtStadtName.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Stadt/Gemeinde: Name«", "Das Textfeld »Stadt/Gemeinde: Name« erwartet die Eingabe des Namens der Kommune, in der der Schiedsbezirk liegt. Der Begriff ""Stadt"" bzw. ""Gemeinde"" muss vorangestellt werden. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        ElseIf Not (Trim(txtStadtName.Text).StartsWith("Stadt") Or Trim(txtStadtName.Text).StartsWith("Gemeinde")) Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Möglicherweise unzureichende Angabe im Feld »Stadt/Gemeinde: Name«", "Der Eintrag im Textfeld »Stadt/Gemeinde: Name« ist die Bezeichnung der Kommune, in der der Schiedsbezirk liegt. Daher muss der Begriff ""Stadt"" bzw. ""Gemeinde"" dem eigentlichen Namen vorangestellt werden. Sie können Ihre Eingabe jetzt so belassen und später ergänzen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtStadtStrasse.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Stadt/Gemeinde: Straße, Hausnr. (Postfach)«", "Das Textfeld »Stadt/Gemeinde: Straße, Hausnr. (Postfach)« erwartet die Eingabe der Straße in der Adresse der Kommune, in der der Schiedsbezirk liegt (bzw. die Eingabe des Postfachs). Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtStadtPLZ.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Stadt/Gemeinde: PLZ«", "Das Textfeld »Stadt/Gemeinde: PLZ« erwartet die Eingabe der Postleitzahl in der Adresse der Kommune, in der der Schiedsbezirk liegt. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtStadtOrt.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Stadt/Gemeinde: Ort«", "Das Textfeld »Stadt/Gemeinde: Ort« erwartet die Eingabe des Ortes in der Adresse der Kommune, in der der Schiedsbezirk liegt. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtGerichtName.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Zuständiges Amtsgericht: Name«", "Das Textfeld »Zuständiges Amtsgericht: Name« erwartet die Eingabe des Namens des Amtsgerichtes, das für den Schiedsbezirk zuständig ist. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtGerichtStrasse.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Zuständiges Amtsgericht: Straße, Hausnr. (Postfach)«", "Das Textfeld »Zuständiges Amtsgericht: Straße, Hausnr. (Postfach)« erwartet die Eingabe der Straße in der Adresse des Amtsgerichtes, das für den Schiedsbezirk zuständig ist (bzw. die Eingabe des Postfachs). Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtGerichtPLZ.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Zuständiges Amtsgericht: PLZ«", "Das Textfeld »Zuständiges Amtsgericht: PLZ« erwartet die Eingabe der Postleitzahl in der Adresse des Amtsgerichtes, das für den Schiedsbezirk zuständig ist. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        If Trim(txtGerichtOrt.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Zuständiges Amtsgericht: Ort«", "Das Textfeld »Zuständiges Amtsgericht: Ort« erwartet die Eingabe des Ortes in der Adresse des Amtsgerichtes, das für den Schiedsbezirk zuständig ist. Diese Angabe ist für den Druck bestimmter Formulare notwendig und daher nicht optional. Sie können das Feld jetzt leer lassen und die Eingabe später nachholen, jedoch werden einige Formulare unvollständig gedruckt.", "", "")
        End If
        ' These checks see the raw text, because buttonOK_Click calls EingabeFehler before
        ' FormatiereZahlen; whatever the texts announce for empty fields happens elsewhere, not in
        ' this function.
        If Trim(txtOhneVergleich.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Verfahrensgebühr ohne Vergleich«", "Das Textfeld »Verfahrensgebühr ohne Vergleich« erwartet die Eingabe der amtlich vorgeschriebenen Gebühr für Schiedsverfahren. Diese Angabe ist für die Berechnung der Verfahrenskosten und den Druck bestimmter Formulare notwendig. Sollten Sie das Feld jetzt leer lassen, wird automatisch der zum Zeitpunkt der Programmerstellung gültige Gebührensatz von 10,00 EUR eingetragen.", "", "")
        End If
        If Trim(txtMitVergleich.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Verfahrensgebühr mit Vergleich«", "Das Textfeld »Verfahrensgebühr mit Vergleich« erwartet die Eingabe der amtlich vorgeschriebenen Gebühr für Schiedsverfahren bei Vergleichsschluss. Diese Angabe ist für die Berechnung der Verfahrenskosten und den Druck bestimmter Formulare notwendig. Sollten Sie das Feld jetzt leer lassen, wird automatisch der zum Zeitpunkt der Programmerstellung gültige Gebührensatz von 25,00 EUR eingetragen.", "", "")
        End If
        If Trim(txtSeiten.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Kosten pro gedruckter Seite: für die ersten XX Seiten«", "Das Textfeld »Kosten pro gedruckter Seite: für die ersten XX Seiten« erwartet die Eingabe der Anzahl von Seiten, bis zu der der erste amtlich vorgeschriebene Gebührensatz für Schreibauslagen (eine Seite), die während des Schiedsverfahrens anfallen, gilt. Diese Angabe ist für die Berechnung der Verfahrenskosten und den Druck bestimmter Formulare notwendig. Sollten Sie das Feld jetzt leer lassen, wird automatisch die zum Zeitpunkt der Programmerstellung gültige Zahl von 50 Seiten eingetragen.", "", "")
        End If
        If Trim(txtProFormular1.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Kosten pro gedruckter Seite: für die ersten Seiten«", "Das Textfeld »Kosten pro gedruckter Seite: für die ersten Seiten« erwartet die Eingabe der amtlich vorgeschriebenen Gebühr für Schreibauslagen (jeweils eine Seite der ersten XX Seiten), die während des Schiedsverfahrens anfallen. Diese Angabe ist für die Berechnung der Verfahrenskosten und den Druck bestimmter Formulare notwendig. Sollten Sie das Feld jetzt leer lassen, wird automatisch der zum Zeitpunkt der Programmerstellung gültige Satz von 0,50 EUR eingetragen.", "", "")
        End If
        If Trim(txtProFormular2.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Kosten pro gedruckter Seite: für alle weiteren Seiten«", "Das Textfeld »Kosten pro gedruckter Seite: für alle weiteren Seiten« erwartet die Eingabe der amtlich vorgeschriebenen Gebühr für Schreibauslagen (jeweils eine Seite aller Seiten nach den ersten XX Seiten), die während des Schiedsverfahrens anfallen. Diese Angabe ist für die Berechnung der Verfahrenskosten und den Druck bestimmter Formulare notwendig. Sollten Sie das Feld jetzt leer lassen, wird automatisch der zum Zeitpunkt der Programmerstellung gültige Satz von 0,15 EUR eingetragen.", "", "")
        End If
        If Trim(txtProPZU.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Porto für Postzustellungsurkunde«", "Das Textfeld »Porto für Postzustellungsurkunde« erwartet die Eingabe der Portokosten für die Beförderung einer Postzustellungsurkunde durch die Deutsche Post AG. Diese Angabe ist für die Berechnung der Verfahrenskosten und den Druck bestimmter Formulare notwendig. Sollten Sie das Feld jetzt leer lassen, wird automatisch das zum Zeitpunkt der Programmerstellung gültige Porto von 5,60 EUR eingetragen.", "", "")
        End If
        If Trim(txtVorschuss.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Standard-Vorschussbetrag«", "Das Textfeld »Standard-Vorschussbetrag« erwartet die Eingabe eines Vorschussbetrages, der bei Druck des Formulars zur Vorschussforderung standardmäßig eingesetzt wird. Sollten Sie das Feld jetzt leer lassen, wird automatisch ein Betrag von 80,00 EUR gesetzt. Sie können bei jedem Druck einer Vorschussforderung den individuellen Betrag eingeben.", "", "")
        End If
        If Trim(txtXWertNummer.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Geschäftsnummer: Abstand von links«", "Das Textfeld »Geschäftsnummer: Abstand von links« erwartet die Eingabe der horizontalen Positionierung der Verfahrens-Geschäftsnummer für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 20,00 mm eingetragen.", "", "")
        End If
        If Trim(txtYWertNummer.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Geschäftsnummer: Abstand von oben«", "Das Textfeld »Geschäftsnummer: Abstand von oben« erwartet die Eingabe der vertikalen Positionierung der Verfahrens-Geschäftsnummer für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 13,00 mm eingetragen.", "", "")
        End If
        If Trim(txtBreiteNummer.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Geschäftsnummer: Breite«", "Das Textfeld »Geschäftsnummer: Breite« erwartet die Eingabe der Breite des Feldes der Verfahrens-Geschäftsnummer für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 85,00 mm eingetragen.", "", "")
        End If
        If Trim(txtHoeheNummer.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Geschäftsnummer: Höhe«", "Das Textfeld »Geschäftsnummer: Höhe« erwartet die Eingabe der Höhe des Feldes der Verfahrens-Geschäftsnummer für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 7,00 mm eingetragen.", "", "")
        End If
        If Trim(txtXWertAdresse.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Adressat: Abstand von links«", "Das Textfeld »Adressat: Abstand von links« erwartet die Eingabe der horizontalen Positionierung der Empfänger-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 20,00 mm eingetragen.", "", "")
        End If
        If Trim(txtYWertAdresse.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Adressat: Abstand von oben«", "Das Textfeld »Adressat: Abstand von oben« erwartet die Eingabe der vertikalen Positionierung der Empfänger-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 24,00 mm eingetragen.", "", "")
        End If
        If Trim(txtBreiteAdresse.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Adressat: Breite«", "Das Textfeld »Adressat: Breite« erwartet die Eingabe der Breite des Feldes der Empfänger-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 85,00 mm eingetragen.", "", "")
        End If
        If Trim(txtHoeheAdresse.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Adressat: Höhe«", "Das Textfeld »Adressat: Höhe« erwartet die Eingabe der Höhe des Feldes der Empfänger-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 35,00 mm eingetragen.", "", "")
        End If
        If Trim(txtXWertAbsender.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Absender: Abstand von links«", "Das Textfeld »Absender: Abstand von links« erwartet die Eingabe der horizontalen Positionierung der Absender-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 20,00 mm eingetragen.", "", "")
        End If
        If Trim(txtYWertAbsender.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Absender: Abstand von oben«", "Das Textfeld »Absender: Abstand von oben« erwartet die Eingabe der vertikalen Positionierung der Absender-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 236,00 mm eingetragen.", "", "")
        End If
        If Trim(txtBreiteAbsender.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Absender: Breite«", "Das Textfeld »Absender: Breite« erwartet die Eingabe der Breite des Feldes der Absender-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 90,00 mm eingetragen.", "", "")
        End If
        If Trim(txtHoeheAbsender.Text) = leer Then
            fehlerVorhanden = True
            Infofenster.AddInfoItem("Fehlende Eingabe im Feld »Absender: Höhe«", "Das Textfeld »Absender: Höhe« erwartet die Eingabe der Höhe des Feldes der Absender-Adresse für den Druck auf das Postzustellungsurkunden-Formular. Sollten Sie das Feld jetzt leer lassen, wird automatisch der für die meisten Vordrucke geeignete Standardwert von 45,00 mm eingetragen.", "", "")
        End If

        ' The dialog appears only if at least one item was added. Otherwise the function returns
        ' False and saving proceeds silently.
        If fehlerVorhanden = True Then
            With Infofenster
                .checkInfoOption.Visible = False
                .ConfigureButtons("Eingaben jetzt ergänzen", "Später vervollständigen", "")
                .ShowDialog()
                ' Only a return of button 1 makes the function return True and keeps the settings
                ' form open. Any other answer lets buttonOK_Click save the incomplete data.
                If .UserReturns.Knopf = 1 Then jetztErgaenzen = True
            End With
        End If

        Return jetztErgaenzen

    End Function

End Class
