' Partial UserControl whose constructor builds its designer-defined controls and whose Dispose
' releases the component container before base disposal.
Partial Public Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

    Dim dT As New DataTable
    Dim rPJ As New GBO.PROJEKT

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The check skips container disposal when no component container was created.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
