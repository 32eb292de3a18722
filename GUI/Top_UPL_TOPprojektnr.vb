' Holds the field declarations, constructor and disposal logic for a user control that hosts an
' Infragistics grid, a toolbar manager with its four dock areas, three combo editors and an exit
' button. It also exposes a click event to its host.
Imports OleDb
Imports System.Net.Mail
Imports GBO.Erzeugung.Methoden
Imports GBO.Basis
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Partial Public Class Top_UPL_TOPprojektnr
    Inherits System.Windows.Forms.UserControl

    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ec_art As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ec_geschoss As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ec_baulos As Infragistics.Win.UltraWinEditors.UltraComboEditor

#Region "Declarations"

    ''' <summary>
    ''' Created with the control and public, so callers read and fill this same list instance.
    ''' </summary>
    Public mTOPListe As New GBO.TOPSListe

    Dim lBereich As String
    Dim lTOPprojektnr As Long
    Public Event Top_UPL_TOPprojektnr_Click As Top_UPL_TOPprojektnr_EventHandler
    Dim gSec As String
    ''' <summary>
    ''' Starts as an empty table rather than Nothing, so code using it needs no null check.
    ''' </summary>
    Dim dT As DataTable = New DataTable
    Private xxProjektart As String

    Dim rPJ As New GBO.PROJEKT
    Dim nRunden As Integer
    Dim nFaktor As Double
    Dim nMwstEnthalten As String

#End Region

    ''' <summary>
    ''' The designer setup runs here, so the WithEvents fields are filled before any handler can
    ''' fire.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not from the finalizer
        ' path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Runs in both cases so the base control always frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
