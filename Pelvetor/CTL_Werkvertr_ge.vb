' Hosts three linked lists in docked panes: a contract list for a project, a second list filtered
' by the selected contract, and a third list filtered by the contract's adnr. Panes load lazily
' when displayed, and reload only for a new mProjektnr. Clicking a contract narrows the other two
' lists, and a list init resets the second list to the whole project. A gewerk update in the
' second list refreshes the contract list. Every dock or splitter change saves the pane layout as
' XML under gUserApplPath.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Public Class CTL_Werkverträge
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Tabdata and LastProjektnr together decide whether PaneDisplayed must reload the lists.
    ''' </summary>
    Private Tabdata As Boolean
    Private LastProjektnr As Long

    Public WithEvents WvertragLSTev As New GUI.Wvertrag_LST_WVprojektnr
    Public WithEvents ErLSTev As New GUI.Er_LST_ERwvnr


    Public Sub New()
        MyBase.New()
        InitializeComponent()
        ' The handlers are wired to the designer-placed list controls here, separately from the
        ' Handles clauses that listen to the WithEvents instances above.
        AddHandler Wvertrag_LST_WVprojektnr1.Wvertrag_LST_WVprojektnr_Click, AddressOf Me.Wvertrag_LST_WVprojektnr_Click
        AddHandler Wvertrag_LST_WVprojektnr1.Wvertrag_LST_Init, AddressOf Me.Wvertrag_LST_Init
        AddHandler Er_LST_ERwvnr2.ER_LST_GewerkUpdate, AddressOf Me.ER_LST_GewerkUpdate
    End Sub

    Public Function CTL_Werkverträge_init() As Boolean
        Try
            ' If the GFALL pane cannot be shown, the saved layout file is deleted and True is
            ' returned, so the caller can tell the layout was discarded.
            DockMgr.ControlPanes("GFALL").Show()
        Catch ex As Exception
            MsgBox("Hinweis: Die Programmoberfläche wurde erweitert!" & vbCrLf & "Pelvetor wird beendet und neu gestartet.", vbCritical, "Programmstart")
            FileDelete(gUserApplPath & "\CTL_Werkverträge.dockmgr")
            CTL_Werkverträge_init = True
            Exit Function
        End Try
        CTL_Werkverträge_init = False
    End Function


    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange

        ' The file name comes from the control's Name, so each control keeps its own saved layout.
        Dim sFName As String = gUserApplPath & "\" & Me.Name & ".dockmgr"

        DockMgr.SaveAsXML(sFName)

    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag

        Dim sFName As String = gUserApplPath & "\" & Me.Name & ".dockmgr"

        DockMgr.SaveAsXML(sFName)

    End Sub

    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        If gWinUser = "" Then Exit Sub
        ' Example: after showing project 100, displaying again with 100 skips the reload, while
        ' switching to 200 reloads all three lists.
        If Not Tabdata Or LastProjektnr <> mProjektnr Then

            Wvertrag_LST_WVprojektnr1.Wvertrag_LST_WVprojektnr_show(mProjektnr)
            Wvertrag_LST_WVprojektnr1.InitLayout()

            Er_LST_ERwvnr2.Er_LST_ERwvnr_show(mProjektnr, "", "", "", -1)
            Er_LST_ERwvnr2.InitLayout()

            ' The cutoff date is gParGFseitMonate months added to the current time.
            Gfall_vtl_LST_GFVadnr1.Gfall_vtl_LST_GFVadnr_show("H", 0, 0, DateAdd(DateInterval.Month, CType(gParGFseitMonate, Double), Now), "", "", 0)

        End If
        LastProjektnr = mProjektnr
        Tabdata = True

    End Sub

    Public Sub Wvertrag_LST_WVprojektnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WvertragLSTev.Wvertrag_LST_WVprojektnr_Click
        ' The cast throws if the event args are not WVERTRAG_Args.
        Dim argsW As GUI.WVERTRAG_Args = CType(e, GUI.WVERTRAG_Args)
        Dim wvprojektnr As Long = argsW.WVERTRAG_Get.WVprojektnr
        Dim wvbaulos As String = argsW.WVERTRAG_Get.WVbaulos
        Dim wvgewgruppe As String = argsW.WVERTRAG_Get.WVgewgruppe
        Dim wvgewerknr As String = argsW.WVERTRAG_Get.WVgewerknr
        Dim wvwvnr As Long = argsW.WVERTRAG_Get.WVwvnr
        Dim wvadnr As Long = argsW.WVERTRAG_Get.WVadnr

        Er_LST_ERwvnr2.Er_LST_ERwvnr_show(wvprojektnr, wvbaulos, wvgewgruppe, wvgewerknr, wvwvnr)
        Er_LST_ERwvnr2.InitLayout()
        Gfall_vtl_LST_GFVadnr1.Gfall_vtl_LST_GFVadnr_show("H", wvadnr, 0, DateAdd(DateInterval.Month, CType(gParGFseitMonate, Double), Now), "", "", 0)

    End Sub

    Public Sub Wvertrag_LST_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles WvertragLSTev.Wvertrag_LST_Init
        ' The empty filters and -1 match the unfiltered load used in PaneDisplayed.
        Er_LST_ERwvnr2.Er_LST_ERwvnr_show(mProjektnr, "", "", "", -1)
        Er_LST_ERwvnr2.InitLayout()
    End Sub

    Public Sub ER_LST_GewerkUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles ErLSTev.ER_LST_GewerkUpdate
        Dim argsW As GUI.WVERTRAG_Args = CType(e, GUI.WVERTRAG_Args)
        Dim wvprojektnr As Long = argsW.WVERTRAG_Get.WVprojektnr
        Dim wvbaulos As String = argsW.WVERTRAG_Get.WVbaulos
        Dim wvgewgruppe As String = argsW.WVERTRAG_Get.WVgewgruppe
        Dim wvgewerknr As String = argsW.WVERTRAG_Get.WVgewerknr
        Dim wvwvnr As Long = argsW.WVERTRAG_Get.WVwvnr

        ' Only the project number from the args is used; the other values read above are not
        ' passed on.
        Wvertrag_LST_WVprojektnr1.Wvertrag_LST_WVprojektnr_show(wvprojektnr)
        Wvertrag_LST_WVprojektnr1.InitLayout()

    End Sub


End Class
