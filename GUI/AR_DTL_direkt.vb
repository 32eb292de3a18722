' Declares the child controls and private state of a Windows Forms user control. The controls are
' an Infragistics tab control whose pages hold labelled editors, combo boxes, check boxes and date
' editors, plus OK and Exit buttons, classic menu items and an embedded GUI.Dokument_Anhänge
' control. Each control is declared WithEvents, so methods of the class can bind to its events
' with Handles clauses. The private fields start at Nothing, False or zero until assigned.
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports GBO

Partial Public Class AR_DTL_direkt
    Inherits System.Windows.Forms.UserControl

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' In the Infragistics tab model, controls placed on the shared-controls page appear on every
    ''' tab page.
    ''' </summary>
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The three xxx-prefixed combo editors match by name the labels lblERgewerknr, lblERgewgruppe
    ''' and lblERbaulos.
    ''' </summary>
    Friend WithEvents xxxERgewerknr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents xxxERgewgruppe As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents xxxERbaulos As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblERbaulos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblERgewgruppe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblERgewerknr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' cmdAR_neu, MenuItem2 and context_cmdARdoc use the System.Windows.Forms menu types rather
    ''' than Infragistics ones, so they raise the standard MenuItem and ContextMenu events.
    ''' </summary>
    Friend WithEvents cmdAR_neu As System.Windows.Forms.MenuItem
    Friend WithEvents cmdADshow2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSUBE2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblARKadnr2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKadnr2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtARKstoreid2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtARKvbkSF As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtARKmandant As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtARKrekreis As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtARKgfnrpos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtARKgfnummer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtARKrabatt As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblARKbezahlt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKbezahlt As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKoffen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKoffen As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKdatbezahlt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKdatbezahlt As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblARKstoreid As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKstoreid As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKstatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKstatus As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblARKloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblARKmahnsperre As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkARKmahnsperre As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtARKmahnstufe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblARKmahndatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKmahndatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblARKsteuertyp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKsteuertyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblWCDbrutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWCDnetto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblARKausbuchkz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkARKausbuchkz As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ec_mwst As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' The field has the same name as its type, so inside this class the bare name Dokument_Anhänge
    ''' means the field, and the type has to be written with its GUI namespace, as it is here.
    ''' </summary>
    Friend WithEvents Dokument_Anhänge As GUI.Dokument_Anhänge
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents context_cmdARdoc As System.Windows.Forms.ContextMenu


    Private gSec As String

    ''' <summary>
    ''' mRec is Nothing until an AR instance is assigned, and IstGeladen stays False until some
    ''' method sets it.
    ''' </summary>
    Private mRec As AR
    Private IstGeladen As Boolean

    ''' <summary>
    ''' Both fields are typed Object, so members called on them are bound late at run time; this
    ''' compiles only with Option Strict Off, and a misspelled member fails with an exception
    ''' instead of a compile error.
    ''' </summary>
    Private WordApp As Object
    Private WordDoc As Object


    Private xFällig As Long

    Private pNotOk As Boolean
    Private dxRE8 As Integer    'gibt die Version der Re nach funk 8 an, bei der es die neue Werteübertragung gibt

    Private Kontextmenu As Boolean


    ''' <summary>
    ''' The four amounts are Double and start at zero; the declarations do not tie pBrutto to pNetto
    ''' and pMwSt, so that relation holds only if the code that assigns them keeps it.
    ''' </summary>
    Private pNetto As Double
    Private pMwStProz As Double
    Private pMwSt As Double
    Private pBrutto As Double

    ''' <summary>
    ''' lMwSt is Nothing until a DataTable is assigned, so reading its rows earlier raises a
    ''' NullReferenceException.
    ''' </summary>
    Private lMwSt As DataTable

    Private xMV As Mietvertrag_aufbereitet '29.05.2023


#Region "DragDrop"

    ''' <summary>
    ''' OutDrag starts False.
    ''' </summary>
    Private OutDrag As Boolean


#End Region


End Class
