' Declares the WithEvents controls of the tabbed MAENGEL_DTLa user control and a set of private
' state fields, with no logic of its own. Because the class is Partial, further declarations of
' MAENGEL_DTLa combine with these into a single type. The imports supply the Infragistics control
' namespaces used by the field types and Office interop for the Word fields.
Imports GBA.QLMDBtools
Imports GBA.MsgTools.MSG
Imports System.Windows.Forms
Imports Infragistics.Win
Imports SendKeys
Imports System.Drawing
Imports Microsoft.Office.Interop
Imports OleDb
Imports System.Management
Imports GBA.SendKeys
Imports GBO
Imports GBA.TextTools
Imports GBA.Translator
Imports [LIB]

Partial Public Class MAENGEL_DTLa
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents makes each control reachable within the assembly and lets methods attach
    ''' to its events with Handles clauses; assigning a new instance to the field moves those
    ''' handlers to that instance.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' Controls placed on an UltraTabSharedControlsPage are shown on every tab of the tab control
    ''' rather than on a single page.
    ''' </summary>
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPage2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtMNGformblatt As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The WithEvents ContextMenu and MenuItem fields let handlers react to menu clicks through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents context_cmdFormblatt As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdFormblatt_ersetzen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents cmdFormblatt_delete As System.Windows.Forms.MenuItem
    Friend WithEvents cmdFormblatt As Infragistics.Win.Misc.UltraButton
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtMNGgewerk As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblMNGlage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGgeschoss As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblER_VERR_LST As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The field type is a control from the GUI namespace, and it is hosted on the form like the
    ''' Infragistics controls.
    ''' </summary>
    Friend WithEvents ER_VERR_LST1 As GUI.ER_VERR_LST
    Friend WithEvents txtMNGabrechnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGarchiviert As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtMNGlage As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtMNGraum As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtMNGarbeiten As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtMNGid As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMNGprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMNGeinheitennr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGeinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblMNGbeschreibung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGbeschreibung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblMNGgemeldet_am As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGgemeldet_am As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblMNGaeda As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Declared as a label although prefixed Txt, so its value can only be displayed and cannot be
    ''' edited by the user; the same holds for the other Txt-named labels below.
    ''' </summary>
    Friend WithEvents TxtMNGaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblMNGerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblMNGeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblMNGadnrEH As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGadnrEH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMNGadnr2EH As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGadnr2EH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMNGloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblMNGaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblMNGadnrWV As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LblMNGmangelart As Infragistics.Win.Misc.UltraLabel

#Region "Init"

    ''' <summary>
    ''' Dim fields at class level are Private; this String starts as Nothing until it is assigned.
    ''' </summary>
    Dim gSec As String

    Dim mRec As MAENGEL
    Dim nclosed As Boolean
    Dim nGFnummer As Long
    Dim MangelErstellt As Boolean
    ''' <summary>
    ''' An array declared without bounds stays Nothing until it is assigned, so reading an element
    ''' first throws.
    ''' </summary>
    Dim cmbLagen() As String
    ''' <summary>
    ''' Numeric and Boolean fields start at 0 and False until they are set.
    ''' </summary>
    Dim xREoffen As Double
    Dim TabdataGF As Boolean
    Dim TabdataVS As Boolean
    Dim IstGeladen As Boolean

    ''' <summary>
    ''' Typed As Object, so members called on these fields are resolved at run time through late
    ''' binding rather than checked against the Word interop types at compile time.
    ''' </summary>
    Dim WordApp As Object
    Dim WordDoc As Object
    Dim OutDrag As Boolean

#End Region

End Class
