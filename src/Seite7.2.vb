Imports System.Windows.Forms
Partial Public Class Seite7
    Inherits System.Windows.Forms.UserControl

#Region "Variablen"

    'Required by the Windows Form Designer

    ''' <summary>
    ''' These initializers run before InitializeComponent, so the lists exist when the controls are
    ''' created.
    ''' </summary>
    Public ZahlungListe As New List(Of CuFASDokumentVerfahrenFinanzenZahlung)
    Private TempZahlungListe As New List(Of CuFASDokumentVerfahrenFinanzenZahlung)

    Public OrdnungsgeldListe As New List(Of CuFASDokumentVerfahrenFinanzenOrdnungsgeld)
    Public RechnungListe As New List(Of CuFASDokumentVerfahrenFinanzenRechnung)

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only on an explicit Dispose; from the finalizer, disposing is False and managed
        ' components must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
