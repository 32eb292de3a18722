' Builds a user control whose constructor creates its designer components, then subscribes
' Anlagen_Update to the Dokument_Anhänge_Click event of Dokument_Anhänge; disposal releases the
' designer component container.
Imports GBO
Imports GBO.FIN_KREIS
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports GBO.DPT
Imports GUI.CustomUserControls.Commands
Imports GBO.DPT.PARTNER_KONTAKT
Imports GBO.DPT.EINHEITEN_VERTRAG

Partial Public Class MAENGEL_DTLa
    Inherits System.Windows.Forms.UserControl

    Public dT As New System.Data.DataTable

    Private rPJ As New PROJEKT
    Dim PrevMouse As New System.Windows.Forms.MouseEventArgs(System.Windows.Forms.MouseButtons.None, 0, 0, 0, 0)

    Public Sub New()
        InitializeComponent()
        ' Placed after InitializeComponent so Dokument_Anhänge already exists when the handler is
        ' attached.
        AddHandler Me.Dokument_Anhänge.Dokument_Anhänge_Click, AddressOf Anlagen_Update
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on explicit disposal, not during finalization;
        ' the base call below runs in both cases.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
