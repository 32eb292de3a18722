' Declares the fields of a Windows Forms user control. Its fields are Infragistics editors,
' labels, group boxes, buttons and tab pages, plus classic menu items and context menus. Alongside
' them it keeps private state such as flags, amounts and dates, one public event and a set of
' public result fields. No method bodies appear, so the declarations show what the control stores
' rather than how values move between the fields. The Imports line brings the GBO namespace into
' scope so its types can be named without qualification.
Imports GBO

Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Typed as the IContainer interface and, like every class field, Nothing until something
    ''' assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets this class bind handlers with Handles clauses, and assigning a new control
    ''' to the field moves those handlers to the new instance. Friend exposes each field to the
    ''' whole assembly but not outside it.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPage3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdERdoc_erbuch As System.Windows.Forms.MenuItem
    Friend WithEvents context_cmdADshow As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdADshow_replace As System.Windows.Forms.MenuItem
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERskontobetrag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtERrlBrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtERrrBrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtERhrBrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblERfbuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERfbUser As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtERfbDatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtERgeprueft As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtERgeprueftam As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtERfbUser2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtERfbDatum2 As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtERskUst As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtERskBrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtERskNetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtERrlUst As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtERrlnetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents context_ERLIEF As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdOKSE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtERprojektnrSE As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents xxxPJNAMESE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel38 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblCHKweitere As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CHKweitere As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdERLIEFsave As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel40 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel39 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Betrag3MwstSatz As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtERnavs As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel42 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERnetto2VU As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel43 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel44 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERbrutto2VU As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtERustprozVU As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel45 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERust2VU As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdER_VERR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents UltraLabel41 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkERrevCharge As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtERrevCharge As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblERwvnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERwvnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    ''' <summary>
    ''' Subscribers attach with AddHandler or through a WithEvents field of this control type; it
    ''' fires only where this class calls RaiseEvent, with a handler signature fixed by
    ''' ER_DTL_EventHandler.
    ''' </summary>
    Public Event Wvertrag_LST_GewerkUpdate As ER_DTL_EventHandler

    Private gSec As String
    Private mRec As ER
    ''' <summary>
    ''' Both DateTime fields start at DateTime.MinValue until assigned, so comparing them before
    ''' that yields the earliest possible date, not a real one.
    ''' </summary>
    Private Skontodatum As DateTime
    Private Nettodatum As DateTime
    ''' <summary>
    ''' Decimal stores amounts in base ten, so a value like 0.10 is exact and adding it ten times
    ''' gives exactly 1.00, whereas the Long beside it cannot hold fractions at all.
    ''' </summary>
    Private DrDiff As Decimal
    Private DrDiffTR As Long
    Private Haftungsbetrag As Decimal
    Private Zahlungsvorschlag As Decimal

    ''' <summary>
    ''' Boolean fields start False, so any flag read before it is first set reports the
    ''' not-yet-happened state.
    ''' </summary>
    Private IstGeladen As Boolean

    ''' <summary>
    ''' Declared as Object, so every member call through these fields is resolved at run time rather
    ''' than checked at compile time.
    ''' </summary>
    Private WordApp As Object
    Private WordDoc As Object

    Private NettoChanged As Boolean
    Private Netto2Changed As Boolean
    Private Netto2vuChanged As Boolean
    Private UstChanged As Boolean
    Private LoadData As Boolean
    Private ERgeprueftamChanged As Boolean
    ''' <summary>
    ''' String fields start as Nothing, and VB's = operator treats Nothing as equal to "", so such
    ''' comparisons match an unset field too.
    ''' </summary>
    Private TextSwieBuha As String
    Private ReverseCharge As Boolean
    Private SkontoBasisERohneWV As String
    Private Schnellerfassung As Boolean
    Private Konzernauftrag As String
    Private ERBimportfile As String
    Private FreigabeWurdeErstellt As Boolean
    Private ERPrüfenUndFreigeben As String
    Private NettoGeprüftErsetzt As Boolean
    Private ERmitERB As Boolean

    ''' <summary>
    ''' Plain public fields: any code holding this control can read or overwrite them directly, with
    ''' no validation or change notification, and each keeps its last value until reassigned.
    ''' </summary>
    Public retWvnr As Long
    Public retProjektnr As Long
    Public retBaulos As String
    Public retGewgruppe As String
    Public retGewerknr As String
    Public retGFnummer2 As Long
    Public retERdatum As Date
    Public retERerechnungsnr As String
    Public retERnetto As Decimal
    Public retERfällig As Date
    Public retERbemerkung As String

    Private OutDrag As Boolean

    ''' <summary>
    ''' Two independent references of the same type, both Nothing until assigned, so member access
    ''' before assignment throws a NullReferenceException.
    ''' </summary>
    Private aERB As ER_BUCH
    Private nERB As ER_BUCH

End Class
