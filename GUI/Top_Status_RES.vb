' Partial user-control class that releases its component container on disposal, declares the
' Infragistics tab, editor, label, button, grid and toolbar controls as event-capable fields, and
' holds the per-instance state fields. The constructor runs InitializeComponent, which assigns the
' control fields. Field initializers such as the ArrayLists and DataTable run before the
' constructor body, so they exist when InitializeComponent runs.
Imports Infragistics.Win.UltraWinGrid
Imports System.Runtime.InteropServices.Marshal
Imports Infragistics.Documents.Excel


Partial Public Class TOP_STATUS_RES
  Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only when disposing is True, meaning an explicit Dispose call
        ' rather than finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs on both paths, so the control's own resources are released even when
        ' components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and reassigning a field moves its
    ''' handlers to the new instance. All of them stay Nothing until InitializeComponent sets them.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents context_Code As System.Windows.Forms.ContextMenu
    Friend WithEvents cmd_CODE As System.Windows.Forms.MenuItem
    Friend WithEvents lblTSTresdat As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTSTresdat As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblTSTprojektnr As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' txtTSTprojektnr, txtTSTadnr and txtTSTadnr2 are numeric editors, so their values are numbers
    ''' rather than free text.
    ''' </summary>
    Friend WithEvents txtTSTprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTSTeinheitennr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTSTadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTSTadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblTSTaeda As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Despite the txt prefix, txtTSTaeda, txtTSTerda, txtTSTeruser and txtTSTaeuser are
    ''' UltraLabels, so users can only read them.
    ''' </summary>
    Friend WithEvents txtTSTaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTSTaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblTSTerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTSTerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTSTeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTSTaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTSTeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdWVcreate As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSUBE2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdAD2show As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTSTadnr2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents TOP_STATUS_RES_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    ''' <summary>
    ''' The four dock areas host the toolbars managed by Toolbar, and the fill panel takes the
    ''' remaining client area.
    ''' </summary>
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

#Region "Properties"

  ''' <summary>
  ''' colTops is private, while retTops is public so callers can read it. Both start empty per
  ''' instance.
  ''' </summary>
  Dim colTops As New ArrayList
  Public retTops As New ArrayList

  Dim gSec As String
  Dim rPJ As New GBO.PROJEKT
  ''' <summary>
  ''' dT starts as an empty table with no columns.
  ''' </summary>
  Dim dT As New DataTable
  Dim mTOPListe As New GBO.TOPSListe
  Dim lTSTprojektnr As Long
  Dim lMSGparms As New GBO.MSGparms
  ''' <summary>
  ''' IstGeladen defaults to False until code sets it.
  ''' </summary>
  Dim IstGeladen As Boolean
  ''' <summary>
  ''' Declared As Object, WordApp and WordDoc get late-bound member calls that are resolved only at
  ''' run time.
  ''' </summary>
  Private WordApp As Object
  Private WordDoc As Object
#End Region

  Public Sub New()
    InitializeComponent()
  End Sub
End Class
