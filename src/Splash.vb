''' <summary>
''' Shows the version, then uses one timer in two phases: the first tick runs Programmstart, and the
''' second opens any command-line file and hands over to Hauptfenster.
''' </summary>
Public NotInheritable Class Splash
    ''' <summary>
    ''' False until the first tick finishes Programmstart; selects which phase Timer_Tick runs.
    ''' </summary>
    Dim ZweiterTimer As Boolean

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Version
        lblVersion.Text = "Version " & _
                    My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Build
        ''Timer starten
        Timer.Interval = 400
        Timer.Enabled = True

    End Sub
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        If ZweiterTimer = False Then
            '### Erster Tick
            Timer.Enabled = False
            Call Programmstart()
            ZweiterTimer = True
            '' Nächster Tick nach Laden des Hauptfensters
            Timer.Enabled = True
            ' The second tick comes about 3 seconds after the startup work.
            Timer.Interval = 3000
        Else
            '### Zweiter Tick nach Laden des Hauptfensters
            Timer.Enabled = False
            '' Wenn über eine Datei gestartet wurde
            If My.Application.CommandLineArgs.Count > 0 Then
                ' An empty first argument opens nothing.
                If My.Application.CommandLineArgs(0) <> "" Then
                    XMLDateiLesen(False, My.Application.CommandLineArgs(0))
                End If
            End If

            Hauptfenster.Show()
            Me.Hide()
        End If
    End Sub

End Class
