' Shows the Mvertrag list for the current project and, when an entry is clicked, fills the
' dependent panes with that entry's Gfall lists and its VS and IDX lists. The click event carries
' the address, second address, project and contract numbers that every dependent pane is loaded
' from. When a pane is displayed, the list is reloaded only the first time or after the project
' number changes, and the dependent panes are reset to empty. Dock and splitter changes save the
' pane layout to a per-user XML file named after the control.
Imports VELLENIA
Imports GUI

Partial Public Class CTL_Mietverträge
    Inherits System.Windows.Forms.UserControl

    Public WithEvents MvertragLSTev As Mvertrag_LST_MVKvertragsnr = New Mvertrag_LST_MVKvertragsnr
    Public WithEvents Gfall_vtlLSTev As New Gfall_LST_GFmvertragsnr

    Private Tabdata As Boolean
    ''' <summary>
    ''' Used with Tabdata so that PaneDisplayed reloads only on the first display or when mProjektnr
    ''' differs from the last loaded project.
    ''' </summary>
    Private LastProjektnr As Long = -1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler Mvertrag_LST_MVKvertragsnr1.Mvertrag_LST_MVKvertragsnr_Click, AddressOf Mvertrag_LST_MVKvertragsnr_Click
        AddHandler Mvertrag_LST_MVKvertragsnr1.Mvertrag_LST_Init, AddressOf Mvertrag_LST_Init

    End Sub

    Sub CTL_Mietverträge_init()

        DockMgr.ControlPanes("GF").Show()
        DockMgr.ControlPanes("GFM").Show()

        ' For "0" or "2" both panes are first shown and then closed, so they end up hidden.
        If gGFcontrol = "0" Or gGFcontrol = "2" Then DockMgr.ControlPanes("GF").Close()
        If gGFcontrol = "0" Or gGFcontrol = "2" Then DockMgr.ControlPanes("GFM").Close()

    End Sub

    Sub Mvertrag_LST_MVKvertragsnr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MvertragLSTev.Mvertrag_LST_MVKvertragsnr_Click

        ' Implicit cast: the event must be raised with MVERTRAG_Args, otherwise this line throws
        ' InvalidCastException.
        Dim vtlArgs As MVERTRAG_Args = e

        Dim MVKadnr As Long = vtlArgs.MVERTRAG_Get.MVKadnr
        Dim MVKadnr2 As Long = vtlArgs.MVERTRAG_Get.MVKadnr2
        Dim MVKprojektnr As Long = vtlArgs.MVERTRAG_Get.MVKprojektnr
        Dim MVKvertragsnr As Long = vtlArgs.MVERTRAG_Get.MVKvertragsnr

        Gfall_LST_GFmvertragsnr1.Gfall_LST_GFmvertragsnr_show(MVKvertragsnr, MVKprojektnr)
        ' The date is Now shifted by gParGFseitMonate months; for example, -6 gives the date six
        ' months back.
        Gfall_vtl_LST_GFVadnr1.Gfall_vtl_LST_GFVadnr_show("H", MVKadnr, MVKprojektnr, DateAdd(DateInterval.Month, gParGFseitMonate, Now), "", "", MVKadnr2)

        Mvertrag_VS_LST_MVVvertragsnr1.Mvertrag_VS_LST_MVVvertragsnr_show(MVKvertragsnr)
        Mvertrag_IDX_LST_MVIvertragsnr1.Mvertrag_IDX_LST_MVIvertragsnr_show(MVKvertragsnr)

    End Sub
    Sub Mvertrag_LST_Init(ByVal sender As Object, ByVal e As EventArgs) Handles MvertragLSTev.Mvertrag_LST_Init
        ' Passing zeros empties the Gfall list when the contract list initialises.
        Gfall_LST_GFmvertragsnr1.Gfall_LST_GFmvertragsnr_show(0, 0)
    End Sub

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' Both layout handlers overwrite the same file, so the last change wins.
        Dim LayoutPfadName As String = gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(LayoutPfadName)
    End Sub
    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim LayoutPfadName As String = gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(LayoutPfadName)
    End Sub

    Private Sub DockMgr_PaneDisplayed(sender As Object, e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        ' Without a Windows user name nothing is loaded.
        If gWinUser = "" Then Exit Sub
        If Tabdata = False Or LastProjektnr <> mProjektnr Then
            Mvertrag_LST_MVKvertragsnr1.Mvertrag_LST_MVKvertragsnr_show(mProjektnr, "")
            Mvertrag_LST_MVKvertragsnr1.InitLayout()

            Gfall_LST_GFmvertragsnr1.Gfall_LST_GFmvertragsnr_show(0, 0)
            ' Zero keys with a fixed date clear this pane until a contract is clicked.
            Gfall_vtl_LST_GFVadnr1.Gfall_vtl_LST_GFVadnr_show("H", 0, 0, #1/1/1900#, "", "", 0)
            Mvertrag_VS_LST_MVVvertragsnr1.Mvertrag_VS_LST_MVVvertragsnr_show(0)
            Mvertrag_IDX_LST_MVIvertragsnr1.Mvertrag_IDX_LST_MVIvertragsnr_show(0)
        End If
        LastProjektnr = mProjektnr
        Tabdata = True
    End Sub
End Class
