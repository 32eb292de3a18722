' Declares a user control that hosts a grid, raises a click event and keeps a result table and
' private data tables; the constructor builds the designer layout, and Dispose releases the
' designer components.
Partial Public Class Adresse_SUCHEN
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid

#Region "Declarations"
    Public Event Adresse_SUCHEN_Click As GUI.Adresse_SUCHEN_EventHandler

    Public mADRESSEListe As New GBO.AD_SUCListe
    Public ErgListe As DataTable
    Private lAufruf As String
    Private gSec As String

    Private dT As New DataTable
    Private dtF As New DataTable
    Private dT2 As New DataTable

    Private xSQLint As Long
    Private xSQLeig As Long

#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only when disposing is true; the base Dispose is called in
        ' either case.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
