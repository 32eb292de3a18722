' Declares the controls of a Windows Forms user control (Infragistics tabs, grids, numeric and
' date editors, labels, toolbars, a save dialog and a grid Excel exporter) and a few data-holding
' fields, and releases its component container on disposal. InitializeComponent in the constructor
' creates the controls, so they stay Nothing until it has run. The field initializers for the
' lists, tables and PROJEKT instance run before the constructor body, so those objects exist from
' construction onward.
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinToolbars


Partial Public Class Haftbriefe_GEN : Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods attach to these controls through Handles clauses, and Friend
    ''' keeps them reachable from elsewhere in the assembly.
    ''' </summary>
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSELadnrbank2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSELdatum2 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSELprojektnr2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtPJname2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBEbank2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid

    Dim gSec As String

    ''' <summary>
    ''' Each New creates its own instance, so the two lists and the two tables never share state and
    ''' are never Nothing.
    ''' </summary>
    Dim mKVERTRAGListe As New KVERTRAGListe
    Dim mKVERTRAGListe2 As New KVERTRAGListe
    Dim dK As New DataTable
    Dim dK2 As New DataTable
    Dim rPJ As New PROJEKT

    ''' <summary>
    ''' Public and not initialized, so it holds 0 until something sets it.
    ''' </summary>
    Public nAnzahlHB As Long

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not during finalization.
        ' The Nothing check covers a container that was never created, and the base call runs on
        ' both paths.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
