' Holds the fields, events and child controls of a WinForms user control: a header group with ID,
' unit number, area, remark and project number inputs, a grid, a toolbar, stored email texts, two
' late-bound Word objects and a cancellable background worker. The constructor builds the designer
' layout, and Dispose releases the component container before the base control cleans up.
Imports System.Data.SqlClient

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Excel

Imports System.ComponentModel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Imports Vintasoft.Imaging
Imports Vintasoft.Imaging.Pdf
Imports Vintasoft.Imaging.Pdf.Tree

Imports ImageMagick
Imports GBOOutlookObjekKomponenten


Partial Public Class Maengel_LST_MNGprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Both events use the same delegate type, so any handler must match that one signature.
    ''' </summary>
    Public Event Maengel_LST_MNGprojektnr_Click As Maengel_LST_MNGprojektnr_EventHandler
    Public Event Maengel_LST_Init As Maengel_LST_MNGprojektnr_EventHandler
    ''' <summary>
    ''' Instantiated when the control is constructed, so callers can read it straight away; being
    ''' Public, it can still be replaced from outside.
    ''' </summary>
    Public mMAENGELListe As New GBO.MAENGELListe
    Private lMNGprojektnr As Long
    Private gSec As String

    Private dT As New DataTable

    Private rPJ As New GBO.PROJEKT
    Private nCodeOEBA As String
    Private nCodeHV As String
    Private USRbereiche() As String

    Private EmailKundeAbgelehnt As String
    Private EmailKundeRückfrage As String
    Private EmailKundeAbschluss As String

    Private EmailUnternehmer As String
    Private EmailUnternehmerNachfrist As String
    Private EmailUnternehmerPdf As String
    Private EmailKundeNachfrist As String
    Private EmailWeiterleitung As String

    Private MängelVersion As String

    ''' <summary>
    ''' Declared As Object, so member calls on these are resolved at run time rather than checked at
    ''' compile time.
    ''' </summary>
    Private WordApp As Object
    Private WordDoc As Object
    Private IstGeladen As Boolean

    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblListanfang As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBEM As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtEINHEITENNR As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtBereich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblBereich As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtID As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Txtprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel

    ''' <summary>
    ''' Cancellation support is switched on here because CancelAsync throws an
    ''' InvalidOperationException on a worker where it is off.
    ''' </summary>
    Private WithEvents bw As New BackgroundWorker With {.WorkerSupportsCancellation = True}

    ''' <summary>
    ''' InitializeComponent runs first so the WithEvents controls above exist before anything
    ''' touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, so managed components are released
        ' only then and not from a finalizer.
        If disposing Then
            ' components stays Nothing if no designer component was ever added, hence the guard.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Always runs so the base control releases its handle and child controls whatever the
        ' flag.
        MyBase.Dispose(disposing)
    End Sub

End Class
