' Declares the child controls of a Windows Forms user control, along with a few private state
' fields. Every control field is WithEvents, so handlers can bind to its events through Handles
' clauses, and reassigning a field moves those bindings to the new instance. The layout is a tab
' control with tab pages holding labels, text, numeric and combo editors, a check editor, a grid
' and buttons, plus group boxes. The four fields under Declarations are Dim, hence Private, and
' start as Nothing until code assigns them.
Imports Infragistics.Win.UltraWinToolbars
Imports GBO.GCONnew
Imports GBO.PROJEKTnew
Imports GBO.GCON
Imports GBO.Helper
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports GBO.Struk
Imports GBO.GEWERKEnew
Imports GBO


Partial Public Class GEWERKE_DTL
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' UltraTabControl that hosts the page containers TabPage1, UltraTabPageControl1 and
    ''' UltraTabPageControl2.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' Controls placed on the shared controls page are shown on every tab, unlike those placed on a
    ''' single UltraTabPageControl.
    ''' </summary>
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Grid field named Fertigstellung; as an UltraGrid it shows rows from whatever data source is
    ''' bound to it, and WithEvents lets handlers react to its row and cell events.
    ''' </summary>
    Friend WithEvents Fertigstellung As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents boxKZ2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents boxKZ1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Gewhst_LST_GWHprojektnr1 As GEWHST_LST_GWHprojektnr
    Friend WithEvents lblGEWHSTpage1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGEWHSTpage2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' Plain text editor, separate from the combo editor txtGEWgewgruppe declared further down
    ''' despite the similar name.
    ''' </summary>
    Friend WithEvents txtGEWgewgruppeU As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblGEWkosttr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkGEWangebot As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    ''' <summary>
    ''' This and the six numeric editors below expose their content through Value, which is typed
    ''' Object, so reads convert it before any arithmetic.
    ''' </summary>
    Friend WithEvents txtGEWkosttr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWfb_netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWfb_ust As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWfb_brutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWnt_brutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWnt_ust As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGEWnt_netto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGEWprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGEWbaulos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGEWgewgruppe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWgewgruppe As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblGEWgewerknr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWgewerknr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblGEWbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblGEWustproz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWustproz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    ''' <summary>
    ''' Despite the txt prefix this is an UltraLabel, as are txtGEWaeuser, txtGEWerda and
    ''' txtGEWeruser, so these four display values the user cannot edit.
    ''' </summary>
    Friend WithEvents txtGEWaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGEWaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGEWerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGEWeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWeruser As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Combo editor like txtGEWgewgruppe; its selected Value and its displayed Text can differ, so
    ''' code reading it should choose one of them deliberately.
    ''' </summary>
    Friend WithEvents txtGEWbaulos As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblGEWaeda As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' Another field with a txt prefix that is a label, so it only shows text.
    ''' </summary>
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblGEWgwvorlage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWgwvorlage As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblGEWstoreid As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWstoreid As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGEWloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    ''' <summary>
    ''' cmdNext and cmdLast are plain buttons; their Click events reach handlers only because the
    ''' fields are declared WithEvents.
    ''' </summary>
    Friend WithEvents cmdNext As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdLast As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblGEWbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel

    ''' -------------------------------------------------------------------------------------
    ''' Declarations
    ''' -------------------------------------------------------------------------------------
    Dim gSec As String
    ''' <summary>
    ''' Class-level Dim makes this field Private; it holds a GBO.GEWERKE instance and stays Nothing
    ''' until assigned, so any member access before then throws NullReferenceException.
    ''' </summary>
    Dim mRec As GBO.GEWERKE
    ''' <summary>
    ''' Like gSec and GKsperre, this is a Private String that starts as Nothing; in VB, Nothing = ""
    ''' is True, but calling a method on it such as Trim throws.
    ''' </summary>
    Dim uBaulos As String
    Dim GKsperre As String

End Class
