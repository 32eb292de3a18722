' Declares the controls and private state of a user control. The controls are a header group box
' holding combo, text and numeric editors and labels, a toolbar manager with its four dock areas,
' a grid, and a save-file dialog paired with a grid-to-Excel exporter. The constructor calls
' InitializeComponent before anything else. The class exposes one event and one ERListe instance,
' which is created together with the control. Dispose releases the components container and then
' hands off to the base class.
Partial Public Class Er_LST_FIBU
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtStatus As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtBereich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblBereich As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtLIEF As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents SaveFileDialog1 As SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents txtPROJEKTNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtUSER As Infragistics.Win.UltraWinEditors.UltraTextEditor

    Public Event ER_LST_GewerkUpdate As Er_LST_FIBU_EventHandler

    ''' <summary>
    ''' Field initializers run when the control is constructed, so this list and dT exist before
    ''' InitializeComponent returns and are never Nothing at first.
    ''' </summary>
    Public mERListe As New GBO.ERListe


    Private lERprojektnr As Long
    Private lUSER As String
    Private lStatus As String
    Private gSec As String

    Private dT As New DataTable
    Private Documentclick As Boolean
    Private lWCD As String = ""
    Private xLoaded As Boolean
    Private IstGeladen As Boolean
    ''' <summary>
    ''' Typed as Object, so any calls through these fields are late-bound and are checked only at
    ''' run time.
    ''' </summary>
    Private WordApp As Object
    Private WordDoc As Object
    Private USRbereiche() As String
    Private FreigabeNichtErlaubt As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' The container may never have been created, so disposing it without this check would
            ' throw a NullReferenceException.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs whether disposing is True or False, so the base control always gets its own
        ' cleanup.
        MyBase.Dispose(disposing)
    End Sub

End Class
