' Builds the KVERTRAG_DTL user control, creating its shared data objects, calling the designer
' setup and releasing its components on disposal.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports GBO
Imports VELLENIA

Partial Public Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl
    'Global vairables
    Public dlKV As New DOKVLListe
    Public rPJ As New PROJEKT
    ''' <summary>
    ''' Starts with no button, zero clicks, position (0,0) and zero wheel delta.
    ''' </summary>
    Dim PrevMouse As New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0)

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not during finalization; the base
        ' cleanup runs either way.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
