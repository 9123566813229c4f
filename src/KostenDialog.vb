''' <summary>
''' Gemeinsames der Dialoge ZahlungBearbeiten, OrdnungsgeldBearbeiten und RechnungBearbeiten der
''' Seite »Finanzen«: Auswahllisten, deren Tag die IDs ihrer Einträge in derselben Reihenfolge hält.
''' </summary>
Module KostenDialog

    ''' <summary>
    ''' Füllt eine Auswahl mit den Texten; ihr Tag hält die IDs. Gewählt wird der Eintrag der ID,
    ''' sonst der erste.
    ''' </summary>
    Public Sub FuelleAuswahl(ByVal Auswahl As ComboBox, ByVal IDs As List(Of String), ByVal Texte As List(Of String), ByVal ID As String)
        Auswahl.Items.Clear()
        Auswahl.Items.AddRange(Texte.ToArray)
        Auswahl.Tag = IDs
        If IDs.Count > 0 Then Auswahl.SelectedIndex = Math.Max(IDs.IndexOf(ID), 0)
    End Sub

    ''' <summary>
    ''' Füllt eine Auswahl mit den Personen beider Parteien wie die Druckdialoge
    ''' (DruckDialog.FuellePersonen), auf Wunsch mit der Schiedsperson (p0) vorneweg, und wählt die
    ''' Person der ID, sonst die erste.
    ''' </summary>
    Public Sub FuellePersonenAuswahl(ByVal Auswahl As ComboBox, ByVal MitSchiedsperson As Boolean, ByVal ID As String)
        Dim IDs As New List(Of String)
        Dim Texte As New List(Of String)

        If MitSchiedsperson Then
            IDs.Add("p0")
            Texte.Add("Schiedsperson")
        End If
        For Each Person As CuFASDokumentVerfahrenPerson In DruckDialog.FuellePersonen(Auswahl)
            IDs.Add(Person.IDPerson)
        Next
        For Each Eintrag As String In Auswahl.Items
            Texte.Add(Eintrag)
        Next
        FuelleAuswahl(Auswahl, IDs, Texte, ID)
    End Sub

    ''' <summary>
    ''' Die ID des gewählten Eintrags, ohne Auswahl Nothing.
    ''' </summary>
    Public Function GewaehlteID(ByVal Auswahl As ComboBox) As String
        If Auswahl.SelectedIndex < 0 Then Return Nothing
        Return CType(Auswahl.Tag, List(Of String))(Auswahl.SelectedIndex)
    End Function

End Module
