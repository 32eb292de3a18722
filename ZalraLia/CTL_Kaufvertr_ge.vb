' A user control that lists a project's contracts and, when a contract is clicked, fills two
' dependent lists for it. Pane docking and splitter changes are saved to an XML file named after
' the control. When a pane is displayed, the contract list reloads only on first load or after the
' project changes, and the dependent lists are then shown with zero.
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports VELLENIA.syKonstanten


Public Class CTL_Kaufverträge

    Public WithEvents KvertragLSTev As New GUI.Kvertrag_LST_KVKvertragsnr
    Public WithEvents ZahlungLSTev As New GUI.Gfall_LST_GFkvertragsnr
    Public WithEvents ArLSTev As New GUI.Ar_LST_ARKvertragsnr


    Private xVertragsnr As Long


    Public Sub New()
        InitializeComponent()

        ' Routes the designer-placed list's events to the same handlers the Handles clauses attach
        ' to KvertragLSTev, so events from either instance reach them.
        AddHandler Kvertrag_LST_KVKvertragsnr1.Kvertrag_LST_KVKvertragsnr_Click _
        , AddressOf Kvertrag_LST_KVKvertragsnr_Click
        AddHandler Kvertrag_LST_KVKvertragsnr1.Kvertrag_LST_Init _
        , AddressOf Kvertrag_LST_Init

    End Sub

    Public Sub Kvertrag_LST_KVKvertragsnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KvertragLSTev.Kvertrag_LST_KVKvertragsnr_Click
        ' The event args are treated as KVERTRAG_Args to read the clicked contract's number and
        ' project number.
        Dim K_args As GUI.KVERTRAG_Args = e
        Dim Vertragsnr As Long = K_args.KVERTRAG_Get.KVKvertragsnr
        ' Keeps the last clicked contract number at class level.
        xVertragsnr = Vertragsnr

        Dim Projektnr As Long = K_args.KVERTRAG_Get.KVKprojektnr
        Ar_LST_ARKvertragsnr1.Ar_LST_ARKvertragsnr_show(Vertragsnr, "K")
        Gfall_LST_GFkvertragsnr1.Gfall_LST_GFkvertragsnr_show(xVertragsnr, Projektnr)

    End Sub
    Public Sub Kvertrag_LST_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles KvertragLSTev.Kvertrag_LST_Init
        Ar_LST_ARKvertragsnr1.Ar_LST_ARKvertragsnr_show(0, "K")
        Gfall_LST_GFkvertragsnr1.Gfall_LST_GFkvertragsnr_show(0, 0)
    End Sub


    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' windowstates sichern
        Dim fileName As String = gUserApplPath & "\" & Me.Name & ".dockmgr"
        ' Both handlers write the same file, so the latest layout replaces the earlier one.
        DockMgr.SaveAsXML(fileName)
    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        ' windowstates sichern
        Dim fileName As String = gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(fileName)
    End Sub

    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed

        ' Returns before Tabdata is set, so a later display with a user set still loads.
        If gWinUser = "" Then Exit Sub

        ' With project 12 loaded, a later display with 12 skips the reload; switching to 13
        ' reloads.
        If Tabdata = False Or LastProjektnr <> mProjektnr Then
            Kvertrag_LST_KVKvertragsnr1.Kvertrag_LST_KVKvertragsnr_show(mProjektnr)
            Kvertrag_LST_KVKvertragsnr1.InitLayout()

            Ar_LST_ARKvertragsnr1.Ar_LST_ARKvertragsnr_show(0, "K")
            Gfall_LST_GFkvertragsnr1.Gfall_LST_GFkvertragsnr_show(0, 0)
        End If
        LastProjektnr = mProjektnr
        Tabdata = True
    End Sub

    Dim Tabdata As Boolean
    Dim LastProjektnr As Long = -1
End Class
