' Declares the designer-side part of a user control: a header group holding a status combo, a
' search box, two date editors, a project-number editor and labels, a toolbar manager with its
' four dock areas, a grid, an Excel exporter and a save dialog. It also holds a list object and
' several state fields. The constructor builds the controls through InitializeComponent, and
' Dispose releases the designer's component container before the base control.
Imports Infragistics.Win.UltraWinGrid
Imports ModulFibu
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.SqlClient
Imports CALTEZO.Text
Imports Infragistics.Win.UltraWinEditors
Imports CALTEZOOffice
Imports CALTEZOFibu
Imports Infragistics.Win

Partial Public Class FIBU_Detail
    Inherits System.Windows.Forms.UserControl

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers in other parts of this partial class attach through Handles
    ''' clauses; the fields stay Nothing until InitializeComponent assigns them.
    ''' </summary>
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtSTATUS As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUCHEN As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtREDAT As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblListanfang As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents txtPROJEKTNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtREDATbis As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor

    ''' <summary>
    ''' The initializer runs before the constructor body, so the list exists before
    ''' InitializeComponent runs.
    ''' </summary>
    Public mFIBUListe As New GBO.FIBUListe()

    Dim lFIBprojektnr As Long
    Dim lStatus As String
    Dim gSec As String
    ''' <summary>
    ''' Created eagerly, so the table is never Nothing when first read.
    ''' </summary>
    Dim dT As New DataTable
    'Documentclick
    Dim Documentclick As Boolean
    Dim xLoaded As Boolean

    ''' <summary>
    ''' The controls must be used only after this call, because InitializeComponent is what creates
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose; when disposing is False, only the
        ' base call below runs.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases, so the control's own resources are released even when
        ' disposing is False.
        MyBase.Dispose(disposing)
    End Sub

End Class
