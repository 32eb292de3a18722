' Declares the fields of a Windows Forms user control: a GBO.KVERTRAG record, a string, a
' component container and the Infragistics controls laid out on it. The class is Partial, so its
' members can be split across several files. Every control field is declared WithEvents, so
' methods in those parts can attach to control events with Handles clauses. The controls form a
' tabbed area, a header group with a picture and caption, a bottom group with buttons, and
' label-and-editor pairs for the record's values.
Imports System.ComponentModel
Imports Infragistics.Win

Partial Public Class KVERTRAG_DTL_GU
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Private string that no code here reads or sets, so its content depends on other parts of
    ''' this class.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Holds the GBO.KVERTRAG record and stays Nothing until some other member assigns it.
    ''' </summary>
    Private mRec As GBO.KVERTRAG

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Root tab control. TabPageSharedControls holds controls shown on every tab, while each page
    ''' control below holds one tab's own content.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabPage2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    ''' <summary>
    ''' If one of these WithEvents button fields is replaced at run time, any handlers bound with
    ''' Handles move to the new instance automatically.
    ''' </summary>
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblKVKuebergabe As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Dates use UltraDateTimeEditor, whole numbers UltraNumericEditor and free text
    ''' UltraTextEditor, so reading Value yields that editor's own value type.
    ''' </summary>
    Friend WithEvents txtKVKuebergabe As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKkunde As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVKadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    ''' <summary>
    ''' Combo editor, so its value comes from a list selection rather than from typed text.
    ''' </summary>
    Friend WithEvents txtKVKvertragsart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKVKdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblKVKmwstproz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKaeda As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Despite the txt prefix, this field and the next three txt fields are UltraLabel controls,
    ''' not editors. They only display values and raise no editor value-change events.
    ''' </summary>
    Friend WithEvents txtKVKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKthbank As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKVKthbic As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKVKthkonto As Infragistics.Win.UltraWinEditors.UltraTextEditor
    ''' <summary>
    ''' Also an UltraLabel, so it is for display only.
    ''' </summary>
    Friend WithEvents txtSUBE1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdExecute As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' Nested user control of type Kvertrag_pos_LST_GU_KVPvertragsnr, declared WithEvents so this
    ''' control can handle the events it raises.
    ''' </summary>
    Friend WithEvents Kvertrag_pos_LST_GU_KVPvertragsnr2 As Kvertrag_pos_LST_GU_KVPvertragsnr
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblKVKvvgfnummer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKvvgfnummer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVKvvgfnrpos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKvvgfnrpos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVKloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKVKstatus As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtKVKprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    ''' <summary>
    ''' Second combo editor, alongside txtKVKvertragsart.
    ''' </summary>
    Friend WithEvents txtKVKletztzahltermin As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKVKletztzahltermin As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Follows the same label and numeric-editor layout as the KVKvvgfnummer and KVKvvgfnrpos pair
    ''' above.
    ''' </summary>
    Friend WithEvents lblKVKkvgfnummer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKkvgfnummer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVKkvgfnrpos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKkvgfnrpos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKVKbesonderes As Infragistics.Win.Misc.UltraLabel

End Class
