' Declares the controls and private state of a Windows Forms user control, written as one part of
' a partial class. The controls include a tab control with pages, a context menu, a header group,
' labels, editors, and OK and exit buttons. Each control field is declared WithEvents, so any
' method of the class can handle its events through a Handles clause. The private fields after the
' controls start at Nothing, 0 or False until code assigns them.
Imports WinSCP
Imports GBO.Utility
Imports GBO.Enumerations
Imports GBO.Extensionen

Partial Public Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    'Wird vom UserControl1-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls, not only this class.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPage2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' This is the older ContextMenu class, so its entries are MenuItem objects rather than
    ''' ToolStrip items.
    ''' </summary>
    Friend WithEvents context_Code As System.Windows.Forms.ContextMenu
    Friend WithEvents cmd_CODE As System.Windows.Forms.MenuItem
    Friend WithEvents cmdVertragReplace As System.Windows.Forms.MenuItem
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblSWPpositionen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' These two fields use control types defined in this program rather than Infragistics types,
    ''' so their events and members come from those classes.
    ''' </summary>
    Friend WithEvents Kvertrag_swk_LST_KSKvertragsnr2 As Kvertrag_swk_LST_KSKvertragsnr
    Friend WithEvents Kvertrag_swp_LST_KSPvertragsnr2 As Kvertrag_swp_LST_KSPvertragsnr
    Friend WithEvents TabPageTH As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Combo editors choose from a list of values, date editors hold dates, and text editors take
    ''' free input. Which editor type a field uses determines how its value is read and written.
    ''' </summary>
    Friend WithEvents txtKVKTHtreuhand As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHdatgrundbzusage As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHdatRAK As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtKVKTHfinanzierung As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel23 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHaktenzahl As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKTHdattreuhand As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblKVKverkaeufer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKverkaeufer As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmdWVcreate As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtKVKfreikonv As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKVKfreikonv As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblPJbank As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKthbankbez As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKthbank As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKVKthkonto As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdADshow3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSUBE3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    ''' <summary>
    ''' UltraNumericEditor fields hold numeric values instead of free text, so these inputs are
    ''' numbers rather than strings.
    ''' </summary>
    Friend WithEvents txtKVKadnr3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVKvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVKvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVKadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVKadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVKadnr2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVKadnr2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    ''' <summary>
    ''' Private String field; it is Nothing until assigned.
    ''' </summary>
    Private gSec As String

    ''' <summary>
    ''' Holds a GBO.KVERTRAG object and stays Nothing until assigned, so any member access before
    ''' assignment throws a NullReferenceException.
    ''' </summary>
    Private mRec As GBO.KVERTRAG
    ''' <summary>
    ''' Integer field that starts at 0.
    ''' </summary>
    Private dxKV As Integer


    ''' <summary>
    ''' VB allows the non-ASCII letter in this identifier, and the name must be used exactly as
    ''' written.
    ''' </summary>
    Private Länderversion As String
    ''' <summary>
    ''' These three fields are 64-bit Long values, wider than the Integer in dxKV, and each starts
    ''' at 0.
    ''' </summary>
    Private xAdnr1 As Long
    Private xAdnr2 As Long
    Private xAdnr3 As Long

    ''' <summary>
    ''' Both flags start as False.
    ''' </summary>
    Private TabdataDTL As Boolean
    Private TabdataADR As Boolean

    ''' <summary>
    ''' Boolean flag that starts as False.
    ''' </summary>
    Private OutDrag As Boolean

End Class
