' Declares a list user control: two public events, the state it keeps, the grid, toolbar, editor,
' dialog and Excel-exporter controls, and a cancellable background worker, along with construction
' and disposal. The constructor must run InitializeComponent before any of the WithEvents control
' fields are used, and Dispose releases the component container before handing off to the base
' control.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports GBO
Imports System.Collections.Generic
Imports Infragistics.Documents.Excel
Imports GL_Utility
Imports System.Math
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Public Class Kvertrag_LST_KVKvertragsnr
    Inherits System.Windows.Forms.UserControl

    Public Event Kvertrag_LST_KVKvertragsnr_Click As Kvertrag_LST_KVKvertragsnr_EventHandler
    Public Event Kvertrag_LST_Init As Kvertrag_LST_KVKvertragsnr_EventHandler

    ''' <summary>
    ''' Created with the control and public, so outside code can read or replace the list directly.
    ''' </summary>
    Public mKVERTRAGListe As New GBO.KVERTRAGListe
    Private lKVKprojektnr As Long
    Private gSec As String
    Private dT As New Data.DataTable
    Dim DocumentClick As Boolean
    Private USRbereiche() As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtBereich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblBereich As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPROJEKTNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    ''' <summary>
    ''' Created when the control is constructed, with cancellation enabled so a running job can be
    ''' asked to stop through CancelAsync.
    ''' </summary>
    Private WithEvents bw As New System.ComponentModel.BackgroundWorker With {.WorkerSupportsCancellation = True}

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose call, not from a finalizer;
        ' the null check skips this when no container was assigned.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Base disposal runs on every call, whichever branch was taken above.
        MyBase.Dispose(disposing)
    End Sub

End Class
