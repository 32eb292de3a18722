' A Windows Forms user control that lays out a grid, a header group with a combo editor, numeric,
' date, text and check editors, a toolbar manager with four dock areas, a grid Excel exporter and
' a save-file dialog. The constructor builds these controls through InitializeComponent, and
' Dispose releases the designer's component container before the base control cleans up.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports CrystalDecisions.CrystalReports.Engine
Imports GBO.functions.modFunctions

Partial Public Class Ar_LST_ARKarechnungsnr
    Inherits System.Windows.Forms.UserControl

    Public Event Ar_LST_ARKarechnungsnr_Click As Ar_LST_ARKarechnungsnr_EventHandler
    Public Event Ar_LST_Init As Ar_LST_ARKarechnungsnr_EventHandler

    ''' <summary>
    ''' Created by its field initializer, which runs before the constructor body, so mARListe
    ''' already holds an instance when InitializeComponent runs.
    ''' </summary>
    Public mARListe As New GBO.ARListe
    Private lARKdatum As Date
    Private lARKprojektnr As Long
    Private gSec As String
    ''' <summary>
    ''' Starts as an empty table rather than Nothing.
    ''' </summary>
    Private dT As New DataTable
    Private DocumentClick As Boolean
    Private USRbereiche() As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields stay Nothing until InitializeComponent assigns them, and assigning one
    ''' attaches any Handles-clause handlers.
    ''' </summary>
    Friend WithEvents UltraGrid1 As UltraGrid
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtBereich As UltraComboEditor
    Friend WithEvents lblBereich As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Left As UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As UltraToolbarsDockArea
    Friend WithEvents txtSUBE As UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPROJEKTNR As UltraNumericEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtREDAT As UltraDateTimeEditor
    Friend WithEvents lblListanfang As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CHKfaellig As UltraCheckEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on an explicit Dispose, not when called from the
        ' finalizer.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in every case, so the base control also disposes its child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
