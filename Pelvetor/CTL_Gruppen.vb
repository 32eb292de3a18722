' Shows a list of groups beside a list of group members and keeps the member list in step with the
' selected group. A group click passes the group's hyper group, project number and group to the
' member list. The dock layout is written to an XML file in the user application path whenever
' panes are docked or a splitter is dragged. The first pane display fills both lists once.
Imports System.ComponentModel
Imports Infragistics.Win
Imports GUI
Imports VELLENIA

Public Class CTL_Gruppen
    Inherits System.Windows.Forms.UserControl


    Public WithEvents GruppeLSTev As New Gruppe_LST_GRPbezeichnung

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler Gruppe_LST_GRPbezeichnung1.Gruppe_LST_GRPbezeichnung_Click, AddressOf Gruppe_LST_GRPbezeichnung_Click
    End Sub

    Private Tabdata As Boolean

    Public Sub Gruppe_LST_GRPbezeichnung_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GruppeLSTev.Gruppe_LST_GRPbezeichnung_Click
        Dim gruppe As GUI.GRUPPE_Args
        ' Implicit conversion; an EventArgs that is not a GRUPPE_Args throws InvalidCastException.
        gruppe = e

        Dim mHyperGruppe As String
        Dim mprojektnr As Long
        Dim mGruppe As String
        mHyperGruppe = gruppe.GRUPPE_Get.GRPhgruppe
        mprojektnr = gruppe.GRUPPE_Get.GRPprojektnr
        mGruppe = gruppe.GRUPPE_Get.GRPgruppe
        Me.Gruppe_mbr_LST_GRMgruppe1.Gruppe_mbr_LST_GRMgruppe_show(mHyperGruppe, mprojektnr, mGruppe)
    End Sub
    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' For a control named CTL_Gruppen this gives gUserApplPath\CTL_Gruppen.dockmgr,
        ' overwritten on each change.
        Dim mStr As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(mStr)
    End Sub
    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim mStr As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(mStr)
    End Sub

    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        ' With no Windows user, Tabdata stays False, so loading is retried on the next display.
        If syKonstanten.gWinUser = "" Then Return
        If Tabdata = False Then

            Me.Gruppe_LST_GRPbezeichnung1.Gruppe_LST_GRPbezeichnung_show(syKonstanten.mProjektnr, "")
            ' Before any group is chosen, the member list is shown with hyper group "0", project 0
            ' and an empty group.
            Me.Gruppe_mbr_LST_GRMgruppe1.Gruppe_mbr_LST_GRMgruppe_show("0", 0, "")
        End If
        Tabdata = True
    End Sub

End Class
