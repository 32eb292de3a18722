' Declares the controls, state and helper objects of a user control that lists units in two
' Infragistics grids beneath a header group of project, branch and area fields. It also holds
' toolbars, file dialogs, an Excel exporter, an export context menu, Word and Excel object handles
' and a background worker. The code here builds the designer components through
' InitializeComponent and disposes them. It also refreshes the status column of already loaded
' rows when a unit's status entry changes, so the grid reflects the change without a full reload.
Imports system.data
Imports System.math
Imports GBO
Imports GBO.MessageManager
Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports OleDb
Imports Infragistics.Win.UltraWinEditors

Partial Public Class Top_LST_TOPprojektnr
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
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
    Friend WithEvents txtPROJEKTNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblSUBE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents CHKverfügbar As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents contextExport As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents UltraGrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtBereich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblBereich As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblverfügbar As Infragistics.Win.Misc.UltraLabel

#Region "Members"
    Public Event Top_LST_TOPprojektnr_Click As Top_LST_TOPprojektnr_EventHandler
    Public mTOPListe As New TOPSListe
    Private lBereich As String
    Private lTOPprojektnr As Long
    Private lSuchbegriff As String
    Private gSec As String
    ''' <summary>
    ''' Row store scanned by UpdateStatusInView, so it must carry the columns Projekt, Einheit and
    ''' Status.
    ''' </summary>
    Private dT As New DataTable
    Private dT2 As New DataTable
    Private IstGeladen As Boolean
    ''' <summary>
    ''' Typed as Object, so calls on these Word and Excel handles bind late at run time.
    ''' </summary>
    Private WordApp As Object
    Private WordDoc As Object
    Private ExcelApp As Object
    Private ExcelBook As Object
    Private ExcelSheet As Object
    Private xxProjektart As String
    Private USRbereiche() As String
    Private rPJm As New PROJEKT
    Private nMwstEnthalten As String
    Private nRunden As Integer
    Private nFaktor As Double
    Private xDB As PDFtextParms
    ''' <summary>
    ''' Created with cancellation enabled, so CancelAsync can stop work it runs, and WithEvents lets
    ''' its events be handled by Handles clauses.
    ''' </summary>
    Private WithEvents bw As New BackgroundWorker With {.WorkerSupportsCancellation = True}
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; a finalizer call skips
        ' them.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs on both paths so the base control frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>Schreibt den Verkaufsstatus der Einheit, deren Status-Eintrag sich geändert hat (TOP_STATUS_Args), in ihre Zeile.</summary>
    Public Sub UpdateStatusInView(ByVal e As System.EventArgs)
        ' CType throws an InvalidCastException if e is not a TOP_STATUS_Args, so callers must pass
        ' that type.
        Dim st As GBO.TOP_STATUS = CType(e, TOP_STATUS_Args).TOP_STATUS_Get
        If st Is Nothing Then Exit Sub
        ' Reads the unit record again to get its current status code rather than relying on the
        ' event data.
        Dim t As GBO.TOPS = New GBO.TOPS().Read_TOPS(st.TSTprojektnr, st.TSTeinheitennr)
        If t Is Nothing Then Exit Sub
        ' Every matching row is updated, not just the first. For example, project 12 and unit 3
        ' changes each row where Projekt is 12 and Einheit is 3.
        For Each r As DataRow In dT.Rows
            ' Shows the code's description, looked up under EHSTATUS, in place of the raw status
            ' code.
            If r("Projekt") = st.TSTprojektnr AndAlso r("Einheit") = st.TSTeinheitennr Then r("Status") = A_BO.LadeCodebezeichnung("EHSTATUS", t.TOPehstatus, "A")
        Next
    End Sub

End Class
