' Hosts the project, status, case and document lists in docked panes and ties them together.
' Picking a project row refreshes the status list and, depending on gGFcontrol and gDTOcontrol,
' the case and document lists. Picking a status row narrows the case distribution list, and a
' status update is pushed back into the project list. The pane layout is written to a per-user XML
' file after every dock change or splitter drag, and the lists load when a pane is shown.
Imports VELLENIA.syKonstanten

Public Class CTL_Projekte_VM
    Public WithEvents TopsLSTev As New GUI.Top_LST_TOPprojektnr
    Public WithEvents Top_statusLSTev As New GUI.Top_status_LST_TSTprojektnr
    Public WithEvents Gfall_vtlLSTev As New GUI.Gfall_vtl_LST_GFVadnr
    Private Tabdata As Boolean
    ''' <summary>
    ''' Together with Tabdata this gates the reload in DockMgr_PaneDisplayed; -1 makes the first
    ''' comparison differ unless mProjektnr is also -1.
    ''' </summary>
    Private LastProjektnr As Long = -1

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Wires the designer-placed list controls to the same handlers that the Handles clauses
        ' attach to the WithEvents fields.
        AddHandler Me.Top_LST_TOPprojektnr1.Top_LST_TOPprojektnr_Click, AddressOf Top_LST_TOPprojektnr_Click
        AddHandler Me.Top_status_LST_TSTprojektnr1.Top_status_LST_TSTprojektnr_Click, AddressOf Top_status_LST_TSTprojektnr_Click
        AddHandler Me.Top_status_LST_TSTprojektnr1.Top_status_Update_TOPvkstatus, AddressOf Top_status_Update_TOPvkstatus

    End Sub
    Public Sub CTL_Projekte_init()
        ' Both panes are shown first so each starts visible, then closed only when the global
        ' settings call for it.
        DockMgr.ControlPanes("GF").Show()
        DockMgr.ControlPanes("DTO").Show()
        If gGFcontrol = "0" Or gGFcontrol = "2" Then DockMgr.ControlPanes("GF").Close()
        ' Any exception from closing GFE is swallowed, so the DTO check below still runs.
        Try
            If gGFcontrol = "0" Or gGFcontrol = "2" Then DockMgr.ControlPanes("GFE").Close()
        Catch
        End Try
        If gDTOcontrol = "0" Then DockMgr.ControlPanes("DTO").Close()
    End Sub

    Public Sub Top_LST_TOPprojektnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TopsLSTev.Top_LST_TOPprojektnr_Click
        Dim args As GUI.TOP_Args
        ' Narrowing assignment: e must really be a TOP_Args, otherwise this throws at run time.
        args = e
        Dim tProjektnr As Long = args.TOP_Get.TOPprojektnr
        Dim tEinheitennr As String = args.TOP_Get.TOPeinheitennr


        Dim tBereich As String = args.mBereich
        ' DateAdd shifts Now by gParGFseitMonate months, so -6 gives a date six months back. The
        ' ADnr argument is 0 here, whereas the status click passes the selected one.
        If gGFcontrol = "1" Or gGFcontrol = "3" Then Gfall_vtl_LST_GFVadnr2.Gfall_vtl_LST_GFVadnr_show("H", 0, tProjektnr, DateAdd(DateInterval.Month, gParGFseitMonate, Now), "", tEinheitennr, 0)
        If gGFcontrol = "1" Or gGFcontrol = "3" Then Gfall_LST_GFeinheitennr1.Gfall_LST_GFeinheitennr_show(tEinheitennr, tProjektnr)
        If gDTOcontrol <> "0" Then Dok_top_LST_DTOprojektnr1.Dok_top_LST_DTOprojektnr_show(tProjektnr, tEinheitennr)
        Top_status_LST_TSTprojektnr1.Top_status_LST_TSTprojektnr_show(tProjektnr, tEinheitennr, tBereich, "CTL")
    End Sub

    Public Sub Top_status_LST_TSTprojektnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Top_statusLSTev.Top_status_LST_TSTprojektnr_Click
        Dim args As GUI.TOP_STATUS_Args
        args = e
        Dim tADnr As Long = args.TOP_STATUS_Get.TSTadnr
        Dim tprojektnr As Long = args.TOP_STATUS_Get.TSTprojektnr
        Dim tEinheitennr As String = args.TOP_STATUS_Get.TSTeinheitennr
        If gGFcontrol = "1" Or gGFcontrol = "3" Then Gfall_vtl_LST_GFVadnr2.Gfall_vtl_LST_GFVadnr_show("H", tADnr, tprojektnr, DateAdd(DateInterval.Month, gParGFseitMonate, Now), "", tEinheitennr, 0)


    End Sub

    Public Sub Top_status_Update_TOPvkstatus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Top_statusLSTev.Top_status_Update_TOPvkstatus
        ' Forwards the status event args unchanged so the project list can refresh that row.
        Me.Top_LST_TOPprojektnr1.UpdateStatusInView(e)
    End Sub

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        Dim dockPath As String
        ' The file name comes from the control's Name, so each control keeps its own layout under
        ' gUserApplPath.
        dockPath = gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(dockPath)
    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim dockPath As String
        dockPath = gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(dockPath)
    End Sub

    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        ' Leaving here keeps Tabdata False, so a later display tries the load again.
        If gWinUser = "" Then Exit Sub
        ' Reloads only on the first successful display or after the global project number has
        ' changed.
        If Not Tabdata Or LastProjektnr <> VELLENIA.syKonstanten.mProjektnr Then
            Me.Top_LST_TOPprojektnr1.Top_LST_TOPprojektnr_show(VELLENIA.syKonstanten.mProjektnr, "VK", "")
            Me.Top_LST_TOPprojektnr1.InitLayout()
            Me.Top_status_LST_TSTprojektnr1.Top_status_LST_TSTprojektnr_show(VELLENIA.syKonstanten.mProjektnr, "", "VK", "CTL")
            Me.Gfall_vtl_LST_GFVadnr2.Gfall_vtl_LST_GFVadnr_show("H", 0, 0, DateAdd(DateInterval.Month, gParGFseitMonate, Now), "", "", 0)
            Me.Gfall_LST_GFeinheitennr1.Gfall_LST_GFeinheitennr_show("", 0)
        End If
        LastProjektnr = VELLENIA.syKonstanten.mProjektnr
        Tabdata = True
    End Sub
End Class
