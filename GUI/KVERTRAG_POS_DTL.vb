' Holds the state and the designer-declared controls for a Windows Forms user control that works
' on one KVERTRAG_POS record. It keeps a tax type and percentage, a ZAHLPLAN_POS list, project and
' contract objects, a DataTable and several string flags. Three Excel references are kept
' alongside. The constructor builds the controls, and Dispose releases the designer's component
' container before the base control cleans up.
Imports GBO.ZAHLPLAN_POS
Imports GBO.ZAHLPLAN_POSListe

Imports GBO

Partial Public Class KVERTRAG_POS_DTL
    Inherits System.Windows.Forms.UserControl

    Private gSec As String
    Private mRec As KVERTRAG_POS
    Private mSteuertyp As String
    Private mSteuerProz As Double
    ''' <summary>
    ''' These four fields are created when the control is constructed, so they are not Nothing
    ''' unless they are reassigned later.
    ''' </summary>
    Private mZAHLPLAN_POSListe As New ZAHLPLAN_POSListe
    Private rPJ As New PROJEKT
    Private rKVK As New KVERTRAG
    Private zT As New DataTable

    ''' <summary>
    ''' Typed as Object, so any member call made through these three references is resolved at run
    ''' time rather than at compile time.
    ''' </summary>
    Private ExcelApp As Object
    Private ExcelBook As Object
    Private ExcelSheet As Object

    Private IstGeladen As Boolean

    Friend WithEvents chkKVPthz As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblKVPthz As Infragistics.Win.Misc.UltraLabel

    Private Länderversion As String
    Private FlagGE As String
    Private FlagEG As String
    Private FlagRG As String
    Private FlagRGnetto As String

    Private rCTP As New CODE_POS

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdMMXLS As Infragistics.Win.Misc.UltraButton
    Friend WithEvents context_cmdMMXLS As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdMMXLS_ersetzen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents txtKVPmmxls As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel

    ''' <summary>
    ''' InitializeComponent creates the designer-declared controls and wires their WithEvents
    ''' handlers.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, which means Dispose was
        ' called from code rather than from the finalizer.
        If disposing Then
            ' The container stays Nothing when the designer registered no components.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs in both cases, so the UserControl always releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
