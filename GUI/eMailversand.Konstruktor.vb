' Partial user control part that builds the control, creates empty per-instance tables and a list
' object, and releases its components when disposed.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports GBO.Enumerationen
Imports GBO.Mapping
Imports GUI.Enumerationen
Imports Infragistics.Win.Misc
Imports GBO
Imports GBO.Reporting.Deklaration
Imports System.Net.Mail
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinTabControl
Imports System.Data.SqlClient

Partial Public Class eMailversand
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Each table starts with no columns, so code using it must add a schema before adding rows.
    ''' </summary>
    Private dTO As New DataTable
    Private dCC As New DataTable
    Private dBCC As New DataTable
    Private dATT As New DataTable

    Private dKOP As New DataTable
    Private dT As New DataTable
    Private mGFVliste As New GBO.GFALL_VORLAGEListe

    ''' <summary>
    ''' Construction only runs component initialization, and no table gets a schema here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, and the base call always runs
        ' afterwards.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
