' Declares part of a Windows Forms user control: the Infragistics labels, combo, text, numeric and
' date editors, buttons and tab pages it hosts, two nested GUI list controls, a classic context
' menu, and private state. That state comprises a GBO.MVERTRAG record, several strings, four Long
' values, Boolean flags and two Shared Object fields.
Imports System.io
Imports GBO.Enums
Imports Microsoft.Win32

Partial Public Class Mvertrag_DTL
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events through Handles clauses,
    ''' and Friend exposes each control to other code in the same assembly only.
    ''' </summary>
    Friend WithEvents lblMVKbenber As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Reassigning any WithEvents field such as this one moves its Handles-bound handlers from the
    ''' old control to the new one, so swapping a control instance keeps its event wiring.
    ''' </summary>
    Friend WithEvents txtMVKbenber As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtMVKintervall As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblMVKintervall As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lb2MVKstrom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKstrom As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblMVKstrom As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdDel3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdDel2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdDel1 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKkonto As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lb2MVKvertkost As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKvertkost As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblMVKvertkost As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMVKzahlref As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKzahlref As Infragistics.Win.UltraWinEditors.UltraTextEditor
    ''' <summary>
    ''' The tab control groups the page controls declared below, and the shared-controls page is the
    ''' Infragistics container for controls shown on every tab rather than on one page.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents lblMVKhonorar2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKhonorar As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblMVKhonorar1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' This field has the same name as its type, so inside this class the bare name means the field
    ''' and the type must be written with its GUI qualifier.
    ''' </summary>
    Friend WithEvents Dokument_Anhänge As GUI.Dokument_Anhänge
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPage2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Mvertrag_VS_LST_MVVvertragsnr2 As GUI.Mvertrag_VS_LST_MVVvertragsnr
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Mvertrag_IDX_LST_MVIvertragsnr2 As GUI.Mvertrag_IDX_LST_MVIvertragsnr
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKindexanp0 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblMVKindexanp2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKindexanp2 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtMVKkautionBei As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' This is the classic ContextMenu, not a ContextMenuStrip, so its entries are MenuItem objects
    ''' such as cmd_CODE and MenuItem1.
    ''' </summary>
    Friend WithEvents context_Code As System.Windows.Forms.ContextMenu
    Friend WithEvents cmd_CODE As System.Windows.Forms.MenuItem
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKindexanp1 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtMVKvpiwert As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKanderkonto As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdADshow4 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSUBE4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKadnr4 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKmm1p As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel25 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKmm1bd As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKmm1vd As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtMVKmm3k As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtMVKmm3b As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKmm3p As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMVKmm3bd As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor

#Region "Deklarationen"


    Private gSec As String
    ''' <summary>
    ''' If GBO.MVERTRAG is a class, this field is Nothing until a record is assigned, and reading it
    ''' earlier needs a check for Nothing.
    ''' </summary>
    Private mRec As GBO.MVERTRAG
    Private Länderversion As String
    ''' <summary>
    ''' Four separate Long fields declared on one line, each starting at 0.
    ''' </summary>
    Private xAdnr1 As Long, xAdnr2 As Long, xAdnr3 As Long, xAdnr4 As Long
    Private xStatus As String

    ''' <summary>
    ''' These three flags are independent Booleans that all start as False; setting or clearing one
    ''' leaves the others unchanged.
    ''' </summary>
    Private TabdataDTL As Boolean 'Daten verändert
    Private TabdataMVS As Boolean 'Daten verändert
    Private TabdataMVI As Boolean 'Daten verändert

    ''' <summary>
    ''' Both flags start as False when an instance is constructed.
    ''' </summary>
    Private IstGeladen As Boolean
    Private TopChanged As Boolean

    ''' <summary>
    ''' Being Shared, this field and WordDoc exist once for the whole application rather than per
    ''' control, so every Mvertrag_DTL instance reads and overwrites the same two objects; typed as
    ''' Object, they carry no compile-time member information.
    ''' </summary>
    Private Shared WordApp As Object
    Private Shared WordDoc As Object
    ''' <summary>
    ''' Starts at 0 for each new instance.
    ''' </summary>
    Private dxMV As Integer

    ''' <summary>
    ''' Like OutDrag below, this Boolean starts as False for each new instance.
    ''' </summary>
    Private cmdMVstatus As Boolean

    Private OutDrag As Boolean

#End Region

End Class
