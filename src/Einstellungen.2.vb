Partial Public Class Einstellungen
    Inherits System.Windows.Forms.Form

    'Wird vom Windows Form-Designer benötigt.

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

    ''' <summary>
    ''' Field initializers run before this, so all six page flags (index 0 to 5) start False.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Skip components when called from the finalizer (disposing False), or when the designer
        ' created none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always call the base, so the form's own resources are released.
        MyBase.Dispose(disposing)
    End Sub

End Class
