Imports System.XML
Imports System.Security
Imports Microsoft.Win32


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Einstellungen
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ' Array zur Kontrolle aller Seiten

    ' Variable, um ungültige Eingaben abzufangen

    ' Dateiliste Lizenzen

    ''' <summary>
    ''' Füllt die Liste der Textbausteine aus Textbausteine, ohne Auswahl.
    ''' </summary>
    Private Sub ErstelleBausteinListe()
        BausteineListe.Items.Clear()
        For Each Baustein As CuFASTextbausteineBaustein In Textbausteine.Baustein
            BausteineListe.Items.Add(Baustein.Value)
        Next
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
        Using Schreiber As New IO.StreamWriter(AnwendungsdatenPfad & "\bausteine.xml")
            Call New Serialization.XmlSerializer(GetType(CuFASTextbausteine)).Serialize(Schreiber, Textbausteine)
        End Using
        ErstelleBausteinListe()
    End Sub

    ''' <summary>
    ''' Fügt den Text als neuen Baustein hinzu oder ersetzt den Baustein, der gerade bearbeitet
    ''' wird (Tag hält seinen Index, "-1" für neu).
    ''' </summary>
    Private Sub buttonTextbausteineHinzu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonTextbausteineHinzu.Click
        Dim Baustein As CuFASTextbausteineBaustein

        If Trim(txtTextbausteine.Text) = "" Then Exit Sub
        If txtTextbausteine.Tag = "-1" Then
            Baustein = New CuFASTextbausteineBaustein
            Baustein.Value = txtTextbausteine.Text
            Textbausteine.Baustein.Add(Baustein)
        Else
            Textbausteine.Baustein(CInt(txtTextbausteine.Tag)).Value = txtTextbausteine.Text
        End If
        txtTextbausteine.Text = ""
        txtTextbausteine.Tag = "-1"
        SpeichereBausteine()
    End Sub

    Private Sub buttonTextbausteineBearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonTextbausteineBearbeiten.Click
        If BausteineListe.SelectedIndex < 0 Then Exit Sub
        txtTextbausteine.Text = Textbausteine.Baustein(BausteineListe.SelectedIndex).Value
        txtTextbausteine.Tag = CStr(BausteineListe.SelectedIndex)
    End Sub

    Private Sub buttonTextbausteineLoeschen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttonTextbausteineLoeschen.Click
        If BausteineListe.SelectedIndex < 0 Then Exit Sub
        Textbausteine.Baustein.RemoveAt(BausteineListe.SelectedIndex)
        ' Die Indizes haben sich verschoben: ein Text in Bearbeitung wird zum neuen Baustein.
        txtTextbausteine.Tag = "-1"
        SpeichereBausteine()
    End Sub

End Class
