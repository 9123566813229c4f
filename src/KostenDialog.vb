''' <summary>
''' Grundform der kleinen Dialoge der Seite »Finanzen«: je Zeile eine Beschriftung und ein Feld,
''' darunter »OK« und »Abbrechen«.
''' </summary>
Public Class KostenDialog
    Inherits Form

    Friend buttonOK As New Button With {.Text = "OK", .DialogResult = DialogResult.OK}
    Friend buttonAbbrechen As New Button With {.Text = "Abbrechen", .DialogResult = DialogResult.Cancel}
    Private Zeilen As Integer

    Public Sub New()
        Name = [GetType]().Name
        Font = New Font("Microsoft Sans Serif", 9.75!)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ShowIcon = False
        ShowInTaskbar = False
        StartPosition = FormStartPosition.CenterParent
        AcceptButton = buttonOK
        CancelButton = buttonAbbrechen
        Controls.AddRange({buttonOK, buttonAbbrechen})
    End Sub

    ''' <summary>
    ''' Hängt unten eine Zeile mit dem Feld an; die Knöpfe rücken darunter.
    ''' </summary>
    Protected Function Zeile(Of T As Control)(ByVal Beschriftung As String, ByVal Feld As T) As T
        Controls.Add(New Label With {.Text = Beschriftung, .AutoSize = True, .Location = New Point(12, 15 + Zeilen * 30)})
        Feld.Location = New Point(190, 12 + Zeilen * 30)
        Feld.Width = 260
        Controls.Add(Feld)
        Zeilen += 1
        buttonOK.SetBounds(270, 22 + Zeilen * 30, 85, 27)
        buttonAbbrechen.SetBounds(365, 22 + Zeilen * 30, 85, 27)
        ClientSize = New Size(462, 60 + Zeilen * 30)
        Return Feld
    End Function

    ''' <summary>
    ''' Füllt eine Auswahl; ihr Tag hält die IDs in derselben Reihenfolge. Gewählt wird der Eintrag
    ''' der ID, sonst der erste.
    ''' </summary>
    Protected Shared Sub FuelleAuswahl(ByVal Auswahl As ComboBox, ByVal IDs As List(Of String), ByVal Texte As List(Of String), ByVal ID As String)
        Auswahl.Items.Clear()
        Auswahl.Items.AddRange(Texte.ToArray)
        Auswahl.Tag = IDs
        If IDs.Count > 0 Then Auswahl.SelectedIndex = Math.Max(IDs.IndexOf(ID), 0)
    End Sub

    ''' <summary>
    ''' Die Personen beider Parteien, auf Wunsch mit der Schiedsperson (p0) vorneweg.
    ''' </summary>
    Protected Shared Sub FuellePersonen(ByVal Auswahl As ComboBox, ByVal MitSchiedsperson As Boolean, ByVal ID As String)
        Dim IDs As New List(Of String)
        Dim Texte As New List(Of String)
        If MitSchiedsperson Then
            IDs.Add("p0")
            Texte.Add("Schiedsperson")
        End If
        For Each Person In CuFASVerfahren.Verfahren.Antragspartei.Concat(CuFASVerfahren.Verfahren.Gegenpartei)
            IDs.Add(Person.IDPerson)
            Texte.Add(InWelcherPartei(Person.IDPerson).AlsText & ": " & FormulierePerson(Person.IDPerson, AllgemeineFunktionen.AnredeFormulierung.Keine))
        Next
        FuelleAuswahl(Auswahl, IDs, Texte, ID)
    End Sub

    Protected Shared Function GewaehlteID(ByVal Auswahl As ComboBox) As String
        If Auswahl.SelectedIndex < 0 Then Return Nothing
        Return CType(Auswahl.Tag, List(Of String))(Auswahl.SelectedIndex)
    End Function

    ''' <summary>
    ''' Hängt ein Betragsfeld an, das nur Ziffern und ein Komma annimmt.
    ''' </summary>
    Protected Function Betragsfeld(ByVal Beschriftung As String) As TextBox
        Dim Feld As New TextBox With {.MaxLength = 8, .TextAlign = HorizontalAlignment.Right}
        AddHandler Feld.KeyPress, Sub(sender As Object, e As KeyPressEventArgs) e.Handled = Not NurNummern(Asc(e.KeyChar))
        Return Zeile(Beschriftung, Feld)
    End Function

    ''' <summary>
    ''' Hängt eine Auswahlliste mit den Einträgen an.
    ''' </summary>
    Protected Function Auswahlfeld(ByVal Beschriftung As String, ByVal ParamArray Eintraege() As String) As ComboBox
        Dim Feld As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        Feld.Items.AddRange(Eintraege)
        Return Zeile(Beschriftung, Feld)
    End Function

End Class
