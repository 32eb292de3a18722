' Declares the fields and Windows Forms controls of a user control built on Infragistics widgets:
' a header group box with user, project number, area and name fields, a toolbar manager with four
' dock areas, a data grid, and an Excel exporter with a save dialog. Private fields hold the user
' and project values, a data table, load flags and Word objects kept as plain Object. The
' constructor builds the controls, and Dispose releases the designer's component container.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors

Partial Public Class AR_LST_FIBU
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The list is created along with the control, so it is not Nothing once the control exists.
    ''' </summary>
    Public mARListe As New GBO.ARListe

    Private lARKprojektnr As Long
    Private lUSER As String
    Private gSec As String

    Private dT As New DataTable
    Private Documentclick As Boolean

    Private xLoaded As Boolean
    Private IstGeladen As Boolean

    Private WordApp As Object
    Private WordDoc As Object

    ''' <summary>
    ''' This array stays Nothing until it is assigned.
    ''' </summary>
    Private USRbereiche() As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblBereich As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBereich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtUSER As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents txtPROJEKTNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid

    ''' <summary>
    ''' InitializeComponent must run before any WithEvents control is used, because those fields are
    ''' Nothing until it assigns them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed members are released only on an explicit Dispose; on the finalizer path they
        ' must not be touched.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases so the control's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
