' Declares the controls and per-instance state of a Windows Forms user control whose members are
' split across partial class files. The controls are Infragistics editors, labels, buttons, grids,
' tab controls, tab pages and toolbar managers with their dock areas. Each is Friend WithEvents,
' so code anywhere in the assembly can reach it, and Handles clauses in any part of the class can
' bind to its events. The Private fields at the end carry values that every part of the partial
' class shares. The Imports let unqualified names resolve against the GO, GBO and VELLENIA
' namespaces.
Imports GO
Imports GBO
Imports VELLENIA


Partial Public Class eMailversand
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These four dock areas are named after the control itself, one for each edge. An
    ''' UltraToolbarsDockArea hosts whatever toolbars its UltraToolbarsManager docks on that edge,
    ''' so these fields only matter while they stay attached to a manager.
    ''' </summary>
    Friend WithEvents _eMailversand_Toolbars_Dock_Area_1_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _eMailversand_Toolbars_Dock_Area_1_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _eMailversand_Toolbars_Dock_Area_1_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _eMailversand_Toolbars_Dock_Area_1_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    ''' <summary>
    ''' Despite its txt prefix, txtGFvertraulich is an UltraComboEditor, not a free text box, so its
    ''' value comes from the combo's list or its typed text. The same holds for txtKategorie and
    ''' txtBereich.
    ''' </summary>
    Friend WithEvents txtGFvertraulich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtEinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdWVcreate As Infragistics.Win.Misc.UltraButton
    ''' <summary>
    ''' An UltraTabControl shows its tab pages one at a time. Its UltraTabSharedControlsPage holds
    ''' controls that appear on every tab, so moving a control between a page and the shared page
    ''' changes where it is visible.
    ''' </summary>
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblARKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblARKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblARKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblARKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtARKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblEinheitGFklasse As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKategorie As Infragistics.Win.UltraWinEditors.UltraComboEditor
    ''' <summary>
    ''' txtProjektnr is a numeric editor, so code that reads it gets a numeric Value rather than a
    ''' string. That value has to be converted before it is stored in a Long field such as
    ''' lProjektnr.
    ''' </summary>
    Friend WithEvents txtProjektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents _eMailversand_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    ''' <summary>
    ''' Visual Basic names are case-insensitive, so the mixed casing of Ultragrid1 to Ultragrid4 and
    ''' UltraGrid6 does not affect how code refers to them.
    ''' </summary>
    Friend WithEvents Ultragrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Ultragrid2 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Ultragrid3 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Ultragrid4 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    ''' <summary>
    ''' toolTO and toolVorlagen are two separate toolbar managers. Each docks its toolbars only into
    ''' dock areas tied to it, so a dock area field cannot be moved between them without rebinding.
    ''' </summary>
    Friend WithEvents toolTO As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea5 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea6 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea8 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGrid6 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtBereich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblBereich As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJname2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents toolVorlagen As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    ''' <summary>
    ''' These eight dock areas are named after UltraTabPageControl8 and UltraTabPageControl1, four
    ''' per page, one for each edge.
    ''' </summary>
    Friend WithEvents _UltraTabPageControl8_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl8_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl8_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl8_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    ''' <summary>
    ''' None of these fields has an initializer. The String and Object fields start as Nothing, so
    ''' any reader must handle Nothing until a value has been assigned.
    ''' </summary>
    Private lControlFlag As String
    ''' <summary>
    ''' The Long fields start at 0, so a stored 0 cannot be told apart from a value that was never
    ''' set.
    ''' </summary>
    Private lGFnummer As Long
    Private lProjektnr As Long
    Private lSubject As String
    Private lMangelId As String
    Private lMSGvorlage As String
    Private lAnrede As String
    Private lObject As Object
    Private lMSGparms As MSGparms
    Private lBody As String
    Private lVertraulich As String
    Private lKategorie As String
    Private lGFklasse As String

    Private xSwitch As String


End Class
