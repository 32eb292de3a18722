' Hosts a docked layout of three lists. Picking a user in the follow-up list reloads the case and
' top-status lists for that user's address number, and its refresh event reloads them with 0. The
' lists load on the first pane display and again after the project number changes, which the two
' fields track. Each dock or splitter change saves the layout as XML.
Imports Infragistics.Win
Imports Infragistics.Win.Misc

Public Class CTL_Wiedervorlage
    Inherits System.Windows.Forms.UserControl

#Region " Vom Windows Form Designer generierter Code "

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem Aufruf von InitializeComponent() hinzu
        AddHandler Wiedervorlage_LST_TMNbenutzer1.Wiedervorlage_LST_TMNbenutzer_Click, AddressOf Wiedervorlage_LST_TMNbenutzer_Click
        AddHandler Wiedervorlage_LST_TMNbenutzer1.Wiedervorlage_LST_TMNbenutzer_Refresh, AddressOf Wiedervorlage_LST_TMNbenutzer_refresh

    End Sub

    ''' <summary>
    ''' False until the first pane display loads the lists; together with LastProjektnr it decides
    ''' whether a later display reloads them.
    ''' </summary>
    Dim Tabdata As Boolean
    Dim LastProjektnr As Long = -1
    Public WithEvents WiedervorlageLSTev As GUI.Wiedervorlage_LST_TMNbenutzer

#End Region

    Public Sub Wiedervorlage_LST_TMNbenutzer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Wiedervorlage_LST_TMNbenutzer1.Wiedervorlage_LST_TMNbenutzer_Click

        ' The event args must be WIEDERVORLAGE_Args or the cast throws; the selected entry's
        ' TMNadnr is the user key passed to both lists.
        Dim WVbenutzer As Long = CType(e, GUI.WIEDERVORLAGE_Args).WIEDERVORLAGE_Get().TMNadnr

        Gfall_vtl_LST_GFVadnr6.Gfall_vtl_LST_GFVadnr_show("P", WVbenutzer, 0, DateAdd(DateInterval.Month, VELLENIA.syKonstanten.gParGFseitMonate, Now), "", "", 0)
        ' Errors from the top-status list are swallowed, so a failure there does not break the
        ' user selection.
        Try
            Top_status_LST_TSTadnr2.Top_status_LST_TSTadnr_show(WVbenutzer)
        Catch
        End Try

    End Sub
    Public Sub Wiedervorlage_LST_TMNbenutzer_refresh(ByVal sender As Object, ByVal e As System.EventArgs) Handles Wiedervorlage_LST_TMNbenutzer1.Wiedervorlage_LST_TMNbenutzer_Refresh

        Gfall_vtl_LST_GFVadnr6.Gfall_vtl_LST_GFVadnr_show("P", 0, 0, DateAdd(DateInterval.Month, VELLENIA.syKonstanten.gParGFseitMonate, Now), "", "", 0)
        Try
            Top_status_LST_TSTadnr2.Top_status_LST_TSTadnr_show(0)
        Catch
        End Try

    End Sub

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        Dim strfile As String

        ' The file is named after the control, so a control named X writes X.dockmgr under
        ' gUserApplPath, overwritten on each change.
        strfile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(strfile)

    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim strfile As String
        strfile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(strfile)

    End Sub

    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        ' Without a Windows user name nothing loads and the flags stay unchanged, so the next
        ' display tries again.
        If VELLENIA.syKonstanten.gWinUser = "" Then Return

        ' Example: the first display with project 5 loads, a second display with project 5 skips,
        ' and switching to project 7 reloads.
        If Not Tabdata Or VELLENIA.syKonstanten.mProjektnr <> LastProjektnr Then
            Wiedervorlage_LST_TMNbenutzer1.Wiedervorlage_LST_TMNbenutzer_show(VELLENIA.syKonstanten.gWinUser, "")
            Gfall_vtl_LST_GFVadnr6.Gfall_vtl_LST_GFVadnr_show("P", 0, 0, DateAdd(DateInterval.Month, VELLENIA.syKonstanten.gParGFseitMonate, Now), "", "", 0)
            Try
                Top_status_LST_TSTadnr2.Top_status_LST_TSTadnr_show(0)
            Catch
            End Try

        End If
        LastProjektnr = VELLENIA.syKonstanten.mProjektnr
        Tabdata = True

    End Sub
End Class
