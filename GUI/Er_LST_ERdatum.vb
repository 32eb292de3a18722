' Declares the state and the designer-created Infragistics controls of a user control that
' combines a header group box of editors, a toolbar and a grid, plus its constructor and disposal.
' The constructor calls InitializeComponent first, because the WithEvents control fields stay
' Nothing until then. Passing "Hide" removes the header and moves the grid up into its space, and
' the parameter is kept in nParm.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Er_LST_ERdatum
    Inherits UserControl
    Public Event ER_LST_GewerkUpdate As Er_LST_ERdatum_EventHandler

    ''' <summary>
    ''' Created together with the control, so callers can use this list right after construction
    ''' without a null check.
    ''' </summary>
    Public mERListe As New GBO.ERListe

    Private lERdatum As Date
    Private lERprojektnr As Long, lERadnr As Long
    Private gSec As String

    Private dT As New DataTable

    Dim Documentclick As Boolean

    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string comparisons on it work before
    ''' anything is assigned.
    ''' </summary>
    Private lWCD As String = ""
    Dim USRbereiche() As String
    Dim nParm As String

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblListanfang As Infragistics.Win.Misc.UltraLabel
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
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents txtPROJEKTNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtREDAT As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents CHKoffene As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CHKfaellig As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblWCD As Infragistics.Win.Misc.UltraLabel

    Public Sub New(Optional xParm As String = "")
        InitializeComponent()
        ' The match is exact and case-sensitive, so "hide" or an empty argument leaves the header
        ' visible.
        If xParm = "Hide" Then     ' nur vorhandene Ers vollständig anzeigen
            grpHeader.Visible = False
            ' The grid moves to the top-left corner and grows by 56 pixels, so a grid 300 pixels
            ' high becomes 356.
            UltraGrid1.Location = New Point(0, 0)
            UltraGrid1.Height = UltraGrid1.Height + 56
        End If
        ' Stored whether or not it was "Hide", including the empty default.
        nParm = xParm
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not when the finalizer
        ' passes False.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
