' Declares the state and child controls of a Windows Forms user control built from Infragistics
' grid, toolbar, editor and label components, along with events for its host to handle. The
' constructor builds the control tree through InitializeComponent. Dispose releases the designer
' component container before the base class cleanup runs.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinEditors
Imports GBO.vis2GBL
Imports OleDb
Partial Public Class Wvertrag_LST_WVprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Public and created with the control, so a host can read this list instance directly without
    ''' waiting for any load step.
    ''' </summary>
    Public mWVERTRAGListe As New GBO.WVERTRAGListe()
    Private lWVprojektnr As Long
    Private gSec As String
    ''' <summary>
    ''' Starts as an empty DataTable rather than Nothing, so code can use it straight after
    ''' construction.
    ''' </summary>
    Private dT As New DataTable
    Private DocumentClick As Boolean
    Private lWCD As String = ""
    Private RevCharge As Boolean
    ''' <summary>
    ''' All three events share one delegate type, so a host can attach the same handler signature to
    ''' each of them.
    ''' </summary>
    Public Event Wvertrag_LST_WVprojektnr_Click As Wvertrag_LST_WVprojektnr_EventHandler
    Public Event Wvertrag_LST_GewerkUpdate As Wvertrag_LST_WVprojektnr_EventHandler
    Public Event Wvertrag_LST_Init As Wvertrag_LST_WVprojektnr_EventHandler
    Friend WithEvents txtBereich As UltraWinEditors.UltraComboEditor
    Friend WithEvents lblBereich As Infragistics.Win.Misc.UltraLabel
    Private rPJ As New GBO.PROJEKT
    ''' <summary>
    ''' Declared without a size, so it stays Nothing until an array is assigned.
    ''' </summary>
    Private USRbereiche() As String

    Private components As System.ComponentModel.IContainer
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblListanfang As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWERK As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtLIEF As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    ''' <summary>
    ''' InitializeComponent must run here; until it does, every WithEvents control field is still
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components are released only on an explicit Dispose call, because disposing is False
        ' when the call comes from a finalizer.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whatever the value of disposing, so the UserControl's own cleanup is never skipped.
        MyBase.Dispose(disposing)
    End Sub
End Class
