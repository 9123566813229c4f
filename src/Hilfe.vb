Imports System.IO
Imports System.Text.RegularExpressions

''' <summary>
''' Hilfefenster über die HTML-Seiten unter HilfeStartPfad: links das Menü der Ordner und Seiten,
''' rechts die gewählte Seite. Unter Mono zeigt der WebBrowser nichts an; dort wird der Text der
''' Seite ohne HTML-Tags im Textfeld gezeigt.
''' </summary>
Public Class Hilfe

    ' Nothing, wenn die Seiten als Text angezeigt werden
    Private browserSeite As WebBrowser

    Private Sub Hilfe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Unter Mono bleibt der WebBrowser leer, also Textanzeige
        If Type.GetType("Mono.Runtime") Is Nothing Then
            Try
                browserSeite = New WebBrowser
                browserSeite.Dock = DockStyle.Fill
                splitHilfe.Panel2.Controls.Add(browserSeite)
                txtSeite.Visible = False
            Catch
                browserSeite = Nothing
                txtSeite.Visible = True
            End Try
        End If

        ErstelleMenue()

        ' Startseite ist die erste Seite des Menüs
        For Each Knoten As TreeNode In treeMenue.Nodes
            If File.Exists(CStr(Knoten.Tag)) Then
                treeMenue.SelectedNode = Knoten
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Wählt die Seite im Menü aus und zeigt sie an. Der Pfad ist relativ zu HilfeStartPfad, mit
    ''' »\« getrennt.
    ''' </summary>
    Public Sub SynchronisiereMenue(ByVal relPfad As String)
        If treeMenue.Nodes.Count = 0 Then ErstelleMenue()

        Dim Datei As String = Path.Combine(LokalerPfad(HilfeStartPfad), LokalerPfad(relPfad))
        Dim Knoten As TreeNode = SucheKnoten(treeMenue.Nodes, Datei)

        If Knoten IsNot Nothing Then
            treeMenue.SelectedNode = Knoten
            Knoten.EnsureVisible()
        Else
            ZeigeSeite(Datei)
        End If
        Me.Activate()
    End Sub

    ''' <summary>
    ''' Pfade aus dem Programm nutzen »\«; unter Linux wird daraus der dortige Trenner.
    ''' </summary>
    Private Function LokalerPfad(ByVal Pfad As String) As String
        Return Pfad.Replace("\"c, Path.DirectorySeparatorChar)
    End Function

    Private Sub ErstelleMenue()
        treeMenue.Nodes.Clear()
        If Directory.Exists(LokalerPfad(HilfeStartPfad)) Then
            FuelleKnoten(treeMenue.Nodes, LokalerPfad(HilfeStartPfad))
        End If
    End Sub

    ''' <summary>
    ''' Ordner und HTML-Seiten eines Verzeichnisses, gemeinsam nach Namen (also nach der
    ''' Nummer vorn) sortiert. Tag ist der volle Pfad.
    ''' </summary>
    Private Sub FuelleKnoten(ByVal Knoten As TreeNodeCollection, ByVal Ordner As String)
        Dim Eintraege As New List(Of String)
        Eintraege.AddRange(Directory.GetDirectories(Ordner))
        For Each Datei As String In Directory.GetFiles(Ordner)
            If Datei.ToLower.EndsWith(".html") Or Datei.ToLower.EndsWith(".htm") Then Eintraege.Add(Datei)
        Next
        Eintraege.Sort(AddressOf VergleicheNamen)

        For Each Eintrag As String In Eintraege
            Dim Neu As TreeNode = Knoten.Add(Anzeigename(Path.GetFileName(Eintrag)))
            Neu.Tag = Eintrag
            If Directory.Exists(Eintrag) Then FuelleKnoten(Neu.Nodes, Eintrag)
        Next
    End Sub

    Private Function VergleicheNamen(ByVal a As String, ByVal b As String) As Integer
        Return String.Compare(Path.GetFileName(a), Path.GetFileName(b), StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' »003__Seite »Verfahrenskosten () Formulardruck«.html« wird zu »Seite »Verfahrenskosten /
    ''' Formulardruck««: ohne Nummer und Endung; »()« steht im Dateinamen für »/«, »!!« für »?«.
    ''' </summary>
    Private Function Anzeigename(ByVal Name As String) As String
        Name = Regex.Replace(Name, "^\d+__", "")
        Name = Regex.Replace(Name, "\.html?$", "", RegexOptions.IgnoreCase)
        Return Name.Replace("()", "/").Replace("!!", "?")
    End Function

    Private Function SucheKnoten(ByVal Knoten As TreeNodeCollection, ByVal Datei As String) As TreeNode
        For Each k As TreeNode In Knoten
            If String.Equals(CStr(k.Tag), Datei, StringComparison.OrdinalIgnoreCase) Then Return k
            Dim Gefunden As TreeNode = SucheKnoten(k.Nodes, Datei)
            If Gefunden IsNot Nothing Then Return Gefunden
        Next
        Return Nothing
    End Function

    Private Sub treeMenue_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeMenue.AfterSelect
        ' Ein Ordner wird nur aufgeklappt
        If File.Exists(CStr(e.Node.Tag)) Then
            ZeigeSeite(CStr(e.Node.Tag))
        Else
            e.Node.Expand()
        End If
    End Sub

    Private Sub ZeigeSeite(ByVal Datei As String)
        If Not File.Exists(Datei) Then
            treeMenue.SelectedNode = Nothing
            txtSeite.Text = "Die Hilfeseite »" & Path.GetFileName(Datei) & "« wurde nicht gefunden."
            txtSeite.Visible = True
            If browserSeite IsNot Nothing Then browserSeite.Visible = False
            Exit Sub
        End If

        If browserSeite IsNot Nothing Then
            browserSeite.Visible = True
            txtSeite.Visible = False
            browserSeite.Navigate(New Uri(Datei))
        Else
            txtSeite.Text = NurText(File.ReadAllText(Datei))
            txtSeite.Select(0, 0)
        End If
    End Sub

    ''' <summary>
    ''' Text einer HTML-Seite ohne Tags: Absätze, Überschriften und Listenpunkte werden zu
    ''' Zeilen, Zeichen wie »&amp;auml;« zu Buchstaben.
    ''' </summary>
    Private Function NurText(ByVal Html As String) As String
        Dim Text As String = Html
        Dim Rumpf As Match = Regex.Match(Text, "<body[^>]*>(.*)</body>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        If Rumpf.Success Then Text = Rumpf.Groups(1).Value

        Text = Regex.Replace(Text, "\s+", " ")
        Text = Regex.Replace(Text, "<li[^>]*>", vbNewLine & "– ", RegexOptions.IgnoreCase)
        Text = Regex.Replace(Text, "<br\s*/?>", vbNewLine, RegexOptions.IgnoreCase)
        Text = Regex.Replace(Text, "</?(p|h\d|ul|ol|div)[^>]*>", vbNewLine & vbNewLine, RegexOptions.IgnoreCase)
        Text = Regex.Replace(Text, "<[^>]*>", "")
        Text = System.Net.WebUtility.HtmlDecode(Text)

        ' Leerzeichen am Zeilenrand und mehrfache Leerzeilen entfernen
        Text = Regex.Replace(Text, " *(\r\n) *", vbNewLine)
        Text = Regex.Replace(Text, "(\r\n){3,}", vbNewLine & vbNewLine)
        Return Text.Trim
    End Function

End Class
