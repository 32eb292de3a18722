' Hosts a rental-management view of units, unit status, GF and DTO lists in docked panes, and
' keeps them in step with the selected project. The constructor hooks the units list and status
' list click events to handlers that refresh the dependent lists. The GF and DTO lists are loaded
' only when the flags gGFcontrol and gDTOcontrol allow it. CTL_Projekte_init opens or closes those
' panes using the same flags. PaneDisplayed loads every list for syKonstanten.mProjektnr, and the
' dock layout is written to a per-control XML file after each dock change or splitter drag.
Imports Infragistics
Imports System.ComponentModel
Imports Microsoft.VisualBasic
Imports VELLENIA
Imports GUI
Imports GBO
Imports Infragistics.Shared

Public Class CTL_Projekte_MV
    Inherits System.Windows.Forms.UserControl

#Region "Vom Designer generierter Code"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        AddHandler Mietverwaltung_Einheiten1.Mietverwaltung_Einheiten_Click, AddressOf Mietverwaltung_Einheiten_Click
        AddHandler Top_status_LST_TSTprojektnr2.Top_status_LST_TSTprojektnr_Click, AddressOf Top_status_LST_TSTprojektnr_Click
    End Sub

#End Region
    ''' <summary>
    ''' Tabdata and LastProjektnr let PaneDisplayed skip reloading when the lists already show the
    ''' current project.
    ''' </summary>
    Private Tabdata As Boolean, LastProjektnr As Long = -1

    Public Sub CTL_Projekte_init()
        DockMgr.ControlPanes("GF").Show()
        DockMgr.ControlPanes("DTO").Show()

        ' The GF pane stays open only for flag values other than "0" and "2", matching the "1"/"3"
        ' checks that load it below.
        If syKonstanten.gGFcontrol = "0" Or syKonstanten.gGFcontrol = "2" Then
            DockMgr.ControlPanes("GF").Close()
        End If

        If syKonstanten.gDTOcontrol = "0" Then
            DockMgr.ControlPanes("DTO").Close()
        End If
    End Sub

    Public WithEvents MieteLSTev As New Mietverwaltung_Einheiten

    Public Sub Mietverwaltung_Einheiten_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MieteLSTev.Mietverwaltung_Einheiten_Click
        Dim Args As TOP_Args = e
        Dim aProjektnr As Long = Args.TOP_Get.TOPprojektnr
        Dim aEinheitennr As String = Args.TOP_Get.TOPeinheitennr

        Top_status_LST_TSTprojektnr2.Top_status_LST_TSTprojektnr_show(aProjektnr, aEinheitennr, "MV", "CTL")

        If syKonstanten.gGFcontrol = "1" Or syKonstanten.gGFcontrol = "3" Then
            ' The start date is now shifted by gParGFseitMonate months, so -3 gives three months
            ' ago. The list is filtered by project number, with address 0.
            Gfall_vtl_LST_GFVadnr5.Gfall_vtl_LST_GFVadnr_show("H", 0, aProjektnr, DateAdd(DateInterval.Month, syKonstanten.gParGFseitMonate, Now), "", "", 0)
        End If

        If syKonstanten.gDTOcontrol <> "0" Then
            Dok_top_LST_DTOprojektnr4.Dok_top_LST_DTOprojektnr_show(aProjektnr, aEinheitennr)
        End If
    End Sub

    Public WithEvents Top_statusLSTev As New Top_status_LST_TSTprojektnr

    Public Sub Top_status_LST_TSTprojektnr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Top_statusLSTev.Top_status_LST_TSTprojektnr_Click
        Dim Args As TOP_STATUS_Args = e
        Dim aTSTadnr As Long = Args.TOP_STATUS_Get.TSTadnr
        Dim aProjektnr As Long = Args.TOP_STATUS_Get.TSTprojektnr

        If syKonstanten.gGFcontrol = "1" Or syKonstanten.gGFcontrol = "3" Then
            ' This call filters by the status row's address and passes 0 for the project, unlike
            ' the unit click handler.
            Gfall_vtl_LST_GFVadnr5.Gfall_vtl_LST_GFVadnr_show("H", aTSTadnr, 0, DateAdd(DateInterval.Month, syKonstanten.gParGFseitMonate, Now), "", "", 0)
        End If
    End Sub

    Public WithEvents Gfall_vtlLSTev As New Gfall_vtl_LST_GFVadnr

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' The file is named after the control's Name, so each control instance keeps its own
        ' layout file.
        Dim File As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(File)
    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim File As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(File)
    End Sub

    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        ' Returning here leaves Tabdata unset, so the next display tries the full load again.
        If syKonstanten.gWinUser = "" Then
            Exit Sub
        End If

        ' The lists reload on the first display or after mProjektnr changes, for example from 12
        ' to 15.
        If Tabdata = False Or LastProjektnr <> syKonstanten.mProjektnr Then
            Mietverwaltung_Einheiten1.Mietverwaltung_Einheiten_show(syKonstanten.mProjektnr, "")
            Mietverwaltung_Einheiten1.InitLayout()
            Top_status_LST_TSTprojektnr2.Top_status_LST_TSTprojektnr_show(syKonstanten.mProjektnr, "", "MV", "CTL")
            Gfall_vtl_LST_GFVadnr5.Gfall_vtl_LST_GFVadnr_show("H", 0, 0, DateAdd(DateInterval.Month, syKonstanten.gParGFseitMonate, Now), "", "", 0)
        End If

        LastProjektnr = syKonstanten.mProjektnr
        Tabdata = True
    End Sub


End Class
