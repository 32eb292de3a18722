Imports GBO.DokumentenArchiv
Imports GBO.Kostenverteiler
Imports GUI.HelferroutinenDokumente
Imports GUI.Reports
Imports GUI.Zahlungsvorbereitung

Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl


Partial Public Class WVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    Private gSec As String
    ''' <summary>
    ''' The record is kept in one field, so every part of this class reads and changes the same
    ''' GBO.WVERTRAG instance.
    ''' </summary>
    Private mRec As GBO.WVERTRAG
    Private IstGeladen As Boolean
    ''' <summary>
    ''' Both variables are Shared, so every instance of this control uses the same pair of
    ''' references. Because they are typed As Object, member calls on them are late-bound and are
    ''' only checked at run time.
    ''' </summary>
    Private Shared WordApp As Object, WordDoc As Object


#Region "Designer Zeugs"

    ''' <summary>
    ''' This container holds the components the designer creates, so that they can be disposed
    ''' together with the control.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets Handles clauses attach to the control's events. Friend makes the field
    ''' visible to other code in the same assembly.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' Controls placed on this page are shared by the tabs of the tab control instead of belonging
    ''' to a single page.
    ''' </summary>
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdBGshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel23 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVmemo2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVhaftrldat As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents MenuItem5 As System.Windows.Forms.MenuItem
    Friend WithEvents cmdVertragLoad As System.Windows.Forms.MenuItem
    Friend WithEvents cmdNachtragLoad As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem6 As System.Windows.Forms.MenuItem
    Friend WithEvents txtWVre_brutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtWVre_netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents chkWVintern As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' This is a nested user control of type ER_VERR_LST placed inside this control, so its own
    ''' logic runs as part of this control.
    ''' </summary>
    Friend WithEvents ER_VERR_LST2 As ER_VERR_LST
    Friend WithEvents lblER_VERR_LST As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel22 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkWVrevCharge As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblWVwvnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVwvnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblWVprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblWVbaulos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWVgewgruppe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWVgewerknr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWVadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblWVvs_netto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVvs_netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblWVustproz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVustproz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblWVvs_brutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVvs_brutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblWVreermittlung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVreermittlung As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblWVeavorlagenr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWVnt_netto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVnt_netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblWVnt_brutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVnt_brutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblWVaeda As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Despite the txt prefix, this is an UltraLabel, so the value it shows cannot be edited by the
    ''' user.
    ''' </summary>
    Friend WithEvents txtWVaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWVerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVerda As Infragistics.Win.Misc.UltraLabel

#End Region

    ''' <summary>
    ''' These are public fields, not properties, so any caller can read or overwrite them with no
    ''' checks.
    ''' </summary>
    Public retWvnr As Long
    ''' <summary>
    ''' In VB.NET, a single As clause after a comma-separated list gives all three names the String
    ''' type.
    ''' </summary>
    Public retBaulos, retGewgruppe, retGewerknr As String

    Private dxWV As Integer
    Private dxNT As Integer
    Private cmdWVstatus As Boolean
    Private cmdNTstatus As Boolean
    ''' <summary>
    ''' The field is declared as a Long, not a Boolean, and starts at 0.
    ''' </summary>
    Private RechnungenVorhanden As Long
    Private LoadData As Boolean

    Private OutDrag As Boolean

End Class
