' Holds the state and on-screen controls of a user control that combines a header group with an
' area selector, a checkbox, a project number field and a search text field, a data grid with
' Excel export, a toolbar manager, file dialogs and a context menu. The constructor sets up those
' controls, and Dispose releases the components container, so the WithEvents fields can only be
' used after construction.
Imports OleDb

Imports Infragistics.Win.UltraWinToolbars

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Mietverwaltung_Einheiten
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base class release its resources even if disposing the components
        ' container throws.
        Try
            ' The container is released only on an explicit Dispose call, and only if it was ever
            ' assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtBereich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblBereich As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblverfügbar As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CHKverfügbar As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPROJEKTNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents Mietverwaltung_Einheiten_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents contextExport As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtSUBE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel

    'Event-Deklaration

#Region "Variablendeklaration"

    ''' <summary>
    ''' Created together with the control, so this public list already exists before the constructor
    ''' body runs.
    ''' </summary>
    Public mTOPListe As New GBO.TOPSListe
    Dim lTOPprojektnr As Long
    Dim lSuchbegriff As String
    Dim gSec As String

    ''' <summary>
    ''' Both tables start empty rather than Nothing, so they can be filled or bound without a null
    ''' check.
    ''' </summary>
    Dim dT As New DataTable
    Dim dT2 As New DataTable

    ''' <summary>
    ''' Starts as False, the Boolean default, until code sets it.
    ''' </summary>
    Private IstGeladen As Boolean

    'Normale Variablendeklaration

    Dim WordApp As Object
    ''' <summary>
    ''' These Office references are typed as Object, so any members called on them are resolved only
    ''' at run time.
    ''' </summary>
    Dim WordDoc As Object
    Dim ExcelApp As Object
    Dim ExcelBook As Object
    Dim ExcelSheet As Object

    Dim xxProjektart As String
    Dim USRbereiche() As String

    'Global variable declaration
    Private WithEvents bw As New System.ComponentModel.BackgroundWorker With {.WorkerSupportsCancellation = True}
#End Region

    ''' <summary>
    ''' InitializeComponent must run first, because every WithEvents control field is Nothing until
    ''' it is assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
