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
    End Sub

End Class
