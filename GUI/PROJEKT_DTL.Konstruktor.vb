' Creates the control's designer components on construction, releases them on disposal, and holds
' per-instance tables, lists and a parameter object.
Imports GBO
Imports VELLENIA
Imports GBL

Partial Public Class PROJEKT_DTL
    Inherits UserControl

#Region "Deklarationen "

    Private dT As New DataTable
    Private lDVL As New DOKVLListe
    Private dTlq As New DataTable
    Private lPQ As New PROJEKT_LQListe
    Private PARWWY As New Parameter

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not from the finalizer path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class runs its own cleanup in both cases.
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.

End Class
