' Shows the contracts of the current project in one list, with two detail lists (payments and the
' Ar list) for the selected contract. Picking a contract stores its number in xVertragsnr and
' reloads both detail lists for it. A click in either detail list reloads the other one for that
' stored number. Showing the pane loads the contracts only on first display or after mProjektnr
' changes. Dock layout changes are saved as XML.
Imports GUI
Imports VELLENIA.syKonstanten

Public Class CTL_Kaufverträge_GU

    ''' <summary>
    ''' Together with Tabdata, records which project the contract list was last loaded for, so
    ''' PaneDisplayed skips reloading when nothing changed.
    ''' </summary>
    Private LastProjektnr As Long = -1
    Private Tabdata As Boolean


    Public WithEvents KvertragLSTev As New Kvertrag_LST_GU_KVKvertragsnr
    Public WithEvents ZahlungLSTev As New Zahlung_LST_ZLGvertragsnr
    Public WithEvents ArLSTev As New Ar_LST_ARKvertragsnr


    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AddHandler Kvertrag_LST_GU_KVKvertragsnr1.Kvertrag_LST_GU_KVKvertragsnr_Click, AddressOf Me.Kvertrag_LST_GU_KVKvertragsnr_Click
        AddHandler Kvertrag_LST_GU_KVKvertragsnr1.Kvertrag_LST_GU_Init, AddressOf Me.Kvertrag_LST_GU_Init

        AddHandler Zahlung_LST_ZLGvertragsnr3.Zahlung_LST_ZLGvertragsnr_Click, AddressOf Me.Zahlung_LST_ZLGvertragsnr_Click
        AddHandler Ar_LST_ARKvertragsnr3.Ar_LST_ARKvertragsnr_Click, AddressOf Me.Ar_LST_ARKvertragsnr_Click
    End Sub
    ''' <summary>
    ''' Last selected contract number, where 0 means none; the detail-list click handlers reuse it.
    ''' </summary>
    Private xVertragsnr As Long
    Sub Kvertrag_LST_GU_KVKvertragsnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles KvertragLSTev.Kvertrag_LST_GU_KVKvertragsnr_Click

        Dim KvertragArgs As KVERTRAG_Args = CType(e, KVERTRAG_Args)
        Dim VertragsNr As Long = KvertragArgs.KVERTRAG_Get().KVKvertragsnr
        xVertragsnr = VertragsNr
        Ar_LST_ARKvertragsnr3.Ar_LST_ARKvertragsnr_show(VertragsNr, "G")
        Zahlung_LST_ZLGvertragsnr3.Zahlung_LST_ZLGvertragsnr_show(VertragsNr)
    End Sub
    Sub Kvertrag_LST_GU_Init(ByVal sender As Object, ByVal e As System.EventArgs) Handles KvertragLSTev.Kvertrag_LST_GU_Init

        ' Passing 0 shows both detail lists with no contract selected.
        Ar_LST_ARKvertragsnr3.Ar_LST_ARKvertragsnr_show(0, "G")
        Zahlung_LST_ZLGvertragsnr3.Zahlung_LST_ZLGvertragsnr_show(0)
    End Sub
    Sub Zahlung_LST_ZLGvertragsnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZahlungLSTev.Zahlung_LST_ZLGvertragsnr_Click
        Dim VertragsNr As Long = xVertragsnr
        Ar_LST_ARKvertragsnr3.Ar_LST_ARKvertragsnr_show(VertragsNr, "G")
    End Sub
    Sub Ar_LST_ARKvertragsnr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ArLSTev.Ar_LST_ARKvertragsnr_Click
        Dim VertragsNr As Long = xVertragsnr
        Zahlung_LST_ZLGvertragsnr3.Zahlung_LST_ZLGvertragsnr_show(VertragsNr)
    End Sub


    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' One layout file per control name, written after both docking and splitter changes.
        Dim xFile As String = gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(xFile)
    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim xFile As String = gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(xFile)
    End Sub

    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        ' Without a user nothing loads, and Tabdata stays False, so the next display tries again.
        If gWinUser = "" Then Exit Sub

        If Tabdata = False Or LastProjektnr <> mProjektnr Then
            Kvertrag_LST_GU_KVKvertragsnr1.Kvertrag_LST_GU_KVKvertragsnr_show(mProjektnr)
            ' Clears the stored selection so detail-list clicks refer to no contract from the
            ' previous project.
            xVertragsnr = 0
            Ar_LST_ARKvertragsnr3.Ar_LST_ARKvertragsnr_show(0, "G")
            Zahlung_LST_ZLGvertragsnr3.Zahlung_LST_ZLGvertragsnr_show(0)

        End If
        LastProjektnr = mProjektnr
        Tabdata = True
    End Sub


End Class
