' Declares the fields of a Windows Forms user control built from Infragistics tab, group box,
' label, button and editor controls, together with the state the control keeps between calls.
' Every control field is declared WithEvents, so methods of this partial class can attach to its
' events with Handles clauses. Instance fields hold state for one control, while the Shared fields
' are a single copy used by every instance in the process.
Imports GBO.KVERTRAG
Imports Infragistics.Win
Partial Public Class KVERTRAG_NEW
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Typed as the IContainer interface, so any container implementation fits; nothing in these
    ''' declarations creates it, so it stays Nothing until assigned.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' In the Infragistics tab control, the shared controls page hosts controls that appear on
    ''' every tab rather than on a single page.
    ''' </summary>
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblKVKverkaeufer As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' The txt prefix does not mean a plain text box here: these fields are combo, numeric, date
    ''' and text editors, and some are labels.
    ''' </summary>
    Friend WithEvents txtKVKverkaeufer As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtKVKanleger As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblPJbank As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKthbankbez As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdADshow3 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSUBE3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKadnr3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' These xxx numeric editors are declared like the others; their values reach no field declared
    ''' here.
    ''' </summary>
    Friend WithEvents xxxAngeld As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxAnzahlung1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxAngeldProz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents xxxAnzahlung3 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents xxxAnzahlung2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKfreikonv As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKVKfreikonv As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKaeda As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' This and the other txt fields down to txtKVKeruser are UltraLabel controls, so the user
    ''' cannot type into them and they only display values.
    ''' </summary>
    Friend WithEvents txtKVKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVKadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVKadnr2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKadnr2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVKvertragsart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKvertragsart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKVKdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblKVKzpname As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKzpname As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKVKsteuertyp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKsteuertyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblKVKchkbefr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKchkbefr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKVKpauschRG3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKpauschRG2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKpauschRG As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVKpauschRG As Infragistics.Win.Misc.UltraLabel

    ''' <summary>
    ''' A String field defaults to Nothing, not to an empty string, until some code assigns it.
    ''' </summary>
    Private gSec As String

    ''' <summary>
    ''' Typed as GBO.KVERTRAG, the type whose members the Imports statement above brings into scope.
    ''' </summary>
    Private rKVK As GBO.KVERTRAG

    Private Länderversion As String

    ''' <summary>
    ''' Being Public Shared, this flag defaults to False and is one value for all instances, so any
    ''' code can read or change it.
    ''' </summary>
    Public Shared IstGeladen As Boolean
    ''' <summary>
    ''' Private but Shared, so a value stored by one instance is seen by every other instance; it
    ''' starts at 0.
    ''' </summary>
    Private Shared PauschaleRG As Double

    ''' <summary>
    ''' Declared as Object, so member calls on these two fields are late-bound and resolved only at
    ''' run time, which needs Option Strict Off.
    ''' </summary>
    Public Shared WordApp As Object
    Public Shared WordDoc As Object
    ''' <summary>
    ''' An instance field, unlike the Word fields above, so each control holds its own value,
    ''' starting as Nothing.
    ''' </summary>
    Public KVdokument As String


End Class
