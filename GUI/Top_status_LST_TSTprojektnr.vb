' Declares a Windows Forms user control that holds two events, a public status list, a Long and a
' String identifier, two data tables and a PROJEKT record, alongside two grids, a toolbar manager,
' text editors, and an Excel exporter with a save dialog. The constructor builds the controls
' through InitializeComponent, and Dispose releases the component container before the base
' control cleans up. A background worker created with cancellation enabled is kept for work off
' the UI thread.
Imports GBO
Imports GBO.GBL
Imports GBO.Enumerations

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Documents.Excel


Imports System
Imports System.Security.Permissions
Imports System.Data
Imports System.Data.SqlClient
Imports Infragistics.Shared
Imports System.ComponentModel


Partial Public Class Top_status_LST_TSTprojektnr
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Both events use the same delegate type, so one handler signature can subscribe to either.
    ''' </summary>
    Public Event Top_status_LST_TSTprojektnr_Click As Top_status_LST_TSTprojektnr_EventHandler
    Public Event Top_status_Update_TOPvkstatus As Top_status_LST_TSTprojektnr_EventHandler

    ''' <summary>
    ''' Public and created with the control, so callers can read it at once and never meet Nothing
    ''' unless they assign it.
    ''' </summary>
    Public mTOP_STATUSListe As New TOP_STATUSListe
    Dim lBereich As String

    Dim lTSTprojektnr As Long
    Dim lTSTeinheitennr As String

    ''' <summary>
    ''' Both tables start empty but non-null, so code can add to them without creating them first.
    ''' </summary>
    Dim dT As New DataTable
    Dim dT2 As New DataTable

    Dim DocumentClick As Boolean

    Friend WithEvents lblvkaktiv As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CHKvkaktiv As Infragistics.Win.UltraWinEditors.UltraCheckEditor

    Dim rPJ As New PROJEKT

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtEINHEITENNR As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE As Infragistics.Win.UltraWinEditors.UltraTextEditor

    ''' <summary>
    ''' With cancellation enabled, CancelAsync sets CancellationPending instead of throwing
    ''' InvalidOperationException.
    ''' </summary>
    Private WithEvents bw As New System.ComponentModel.BackgroundWorker With {.WorkerSupportsCancellation = True}

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents control fields are assigned before
    ''' anything uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; a finalizer call with
        ' disposing False skips them.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base control always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
