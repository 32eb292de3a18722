' Declares a user control that holds a tabbed layout with a header, a date editor, a numeric
' editor, buttons, a context menu and an Excel exporter, along with private state such as a GBO
' list, project and contract objects and a DataTable. The constructor builds the controls through
' InitializeComponent. Dispose releases the designer's component container before handing off to
' the base class.
Option Explicit On

Imports GBO
Imports VELLENIA
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win


Partial Public Class Mvertrag_IDX_GEN
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handler methods bind to these controls' events with Handles clauses, and
    ''' Friend opens them to other code in the same assembly.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblVPI2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents KontextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SpaltenauswahlAnzeigenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdREFRESH As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AnsichtExportierenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDatumAb As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtDatumAb As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblVPInachlass As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtVPInachlass As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton

    Private gSec As String

    ''' <summary>
    ''' The field initializer creates this list with the instance, so it is not Nothing before the
    ''' constructor body runs.
    ''' </summary>
    Private mMVERTRAGListe As New GBO.MVERTRAGListe

    Private IstGeladen As Boolean

    ''' <summary>
    ''' Typed as Object, so these can hold any object without a compile-time reference to its type.
    ''' </summary>
    Dim WordApp As Object
    Dim WordDoc As Object
    Dim xAnzeigeBelegnr As String
    Dim xLeistungszeitraum As String
    Dim Länderversion As String


    Private SammelFlag As Boolean
    Private LoadData As Boolean

    Private rPJ As New GBO.PROJEKT
    Private rMVK As New GBO.MVERTRAG
    Dim dT As New DataTable

    ''' <summary>
    ''' Long fields start at zero until assigned.
    ''' </summary>
    Private lMVKprojektnr As Long
    Private lMVKvertragsnr As Long

    ''' <summary>
    ''' Field initializers run before this body, and InitializeComponent must come first because it
    ''' creates the declared controls.
    ''' </summary>
    Public Sub New()
        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are disposed only on an explicit Dispose call, not during
        ' finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether or not disposing is set, so the base control always cleans up.
        MyBase.Dispose(disposing)
    End Sub
End Class
