' Holds the state and child controls of a Windows Forms user control built from Infragistics
' editors, labels, group boxes, buttons and a two-page tab control. Because the class is Partial,
' its other declarations join this one class and share every member declared here. The private
' fields hold a GBO.MAENGEL value, a closed flag, a numeric value and a string array. The Friend
' WithEvents fields let handlers declared with Handles in any part of the class attach to the
' controls.
Partial Public Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

    Private gSec As String
    Private mRec As GBO.MAENGEL
    ''' <summary>
    ''' Boolean fields start as False, so nclosed reads False until some code sets it.
    ''' </summary>
    Private nclosed As Boolean
    ''' <summary>
    ''' Int64 fields start at 0, so nGFnummer reads 0 until it is assigned.
    ''' </summary>
    Private nGFnummer As Int64

    ''' <summary>
    ''' MNGid and MNGbeschreibung are public fields rather than properties, so any code holding the
    ''' control can overwrite them directly and no change notification is raised; they start as 0
    ''' and Nothing.
    ''' </summary>
    Public MNGid As Int64
    Public MNGbeschreibung As String
    ''' <summary>
    ''' cmbLagen stays Nothing until an array is assigned, so indexing it or looping over it with
    ''' For Each before then throws a NullReferenceException.
    ''' </summary>
    Private cmbLagen As String()

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to a WithEvents field detaches Handles-bound handlers from the old
    ''' control and attaches them to the new one, so replacing a control keeps its event wiring.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPage2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' txtMNGarchiviert is a combo editor even though its label is named lblCHKarchiviert, so its
    ''' value comes from a list entry rather than a checked state.
    ''' </summary>
    Friend WithEvents txtMNGarchiviert As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblCHKarchiviert As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGweiterl_an As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblMNGweiterl_am As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGweiterl_am As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtMNGweiterv As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblMNGweiterv As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTextEditor1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblMNGkurztext As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGarbeiten As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblMNGmangelart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGgeschoss As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblMNGlage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGlage As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtMNGraum As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblMNGweiterl_an As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGgewerk As Infragistics.Win.UltraWinEditors.UltraComboEditor
    ''' <summary>
    ''' TxtMNGid is a numeric editor separate from the public MNGid field, and setting one of them
    ''' does not by itself change the other.
    ''' </summary>
    Friend WithEvents TxtMNGid As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMNGprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMNGeinheitennr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGeinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblMNGbeschreibung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGbeschreibung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblMNGfestgest_am As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGfestgest_am As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents TxtMNGfestgest_von As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblMNGgemeldet_am As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGgemeldet_am As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblMNGabnahmedatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGabnahmedatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblMNGaeda As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' TxtMNGaeda, TxtMNGaeuser, TxtMNGerda and TxtMNGeruser are labels despite the Txt prefix, so
    ''' users cannot type into them and they only show text.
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
    ''' <summary>
    ''' txtSUBE1 and txtPJNAME are also labels and are display-only for the user.
    ''' </summary>
    Friend WithEvents txtSUBE1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblMNGadnrWV As Infragistics.Win.Misc.UltraLabel

End Class
