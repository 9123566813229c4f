''' <summary>
''' Inhalt einer Lizenzdatei. Bezirk "N/A" steht für den Betrieb ohne Lizenz, "" für eine
''' unbrauchbare Lizenz.
''' </summary>
Public Class Lizenz
    Public Property Erstellt As String = ""
    Public Property LizenzID As String = ""
    Public Property Bezirk As String = ""
    Public Property Kommune As String = ""
    Public Property Amtsgericht As String = ""
End Class
