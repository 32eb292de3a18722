' Declares part of a Windows Forms user control that hosts an Infragistics grid, a toolbar manager
' and a check editor with its label. It also declares three public events and the data tables,
' flags and filter values the control keeps between calls. The constructor runs the designer setup
' before anything else. Dispose releases the component container before handing off to the base
' control.
Imports GBO.Gewerke.Aenderungen
Imports GBO.Formulare
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports System.Drawing.Color
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.Misc
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinToolbars
Imports GBO.Gewerke
Imports GBO.Auftraege

Imports Infragistics.Win.UltraWinToolTip

Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

    Friend WithEvents CHKabzf As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel

#Region "Eventhandler"

    ''' <summary>
    ''' All three events share one delegate type, so click, title and init handlers take the same
    ''' signature.
    ''' </summary>
    Public Event Gewerke_LST_GEWprojektnr_Click As Gewerke_LST_GEWprojektnr_EventHandler
    Public Event Gewerke_LST_GEWprojektnr_Titel As Gewerke_LST_GEWprojektnr_EventHandler
    Public Event Gewerke_LST_Init As Gewerke_LST_GEWprojektnr_EventHandler


#End Region

    Public mGEWERKEListe As New GBO.GEWERKEListe
    Private lGEWprojektnr As Long
    Private lFirst As Boolean
    Private gSec As String
    Private rPJ As New GBO.PROJEKT
    Private uBaulos As String
    Private IstGeladen As Boolean
    Private InterneGewerke As Boolean
    Private ExcelApp As Object
    Private ExcelBook As Object
    Private ExcelBook2 As Object
    Private ExcelSheet As Object
    Private TOPSUM As GBO.Einheiten_Summen
    Private lWCD As String = ""
    Private lKurs As Double = 1
    Private dR As System.Data.DataRow
    Private dRs As System.Data.DataRow
    ''' <summary>
    ''' Unlike the other tables, this one is declared WithEvents, so handlers in this class can
    ''' react to events the table raises.
    ''' </summary>
    Friend WithEvents dT As New System.Data.DataTable
    Private dTb As New System.Data.DataTable
    Private dTg As New System.Data.DataTable
    Private dTi As New System.Data.DataTable
    Private dTe As New System.Data.DataTable
    Private dTeg As New System.Data.DataTable
    Private dTbaulose As System.Data.DataTable
    Private dtGWS As New System.Data.DataTable
    Private IndexBaukosten As Long = 2
    Private IndexGesamt As Long = 1
    Private GKsperre As String
    Private FibuAktiv As Boolean
    Private L1abgerechnet As Boolean
    Private L2abgerechnet As Boolean
    Private SUabgerechnet As Boolean
    Private FilterAngebote As Long
    Private FilterVergeben As Long
    Private FilterAbgerechnet As Long

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed resources, including the component container, are released only on an explicit
        ' Dispose, not when running from a finalizer.
        If disposing Then
            ' The container may be Nothing if no components were created, so the check avoids a
            ' null reference.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not disposing is set, so the control's own resources are
        ' always released.
        MyBase.Dispose(disposing)
    End Sub

End Class
