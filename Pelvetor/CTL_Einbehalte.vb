Option Strict Off
Option Explicit On
Imports VELLENIA.syKonstanten
Public Class CTL_Einbehalte
    Inherits System.Windows.Forms.UserControl
    Public WithEvents EinbehalteLSTev As New GUI.Einbehalte_LST_EAKeavorlagenr
    Dim Tabdata As Boolean

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Die Initialisierung steht nach dem Aufruf von InitializeComponent().
        AddHandler Einbehalte_LST_EAKeavorlagenr1.Einbehalte_LST_EAKeavorlagenr_Click, AddressOf Einbehalte_LST_EAKeavorlagenr_Click

    End Sub


    ''' <summary>
    ''' Wired twice: by Handles for EinbehalteLSTev and by AddHandler in New for the designer list.
    ''' </summary>
    Public Sub Einbehalte_LST_EAKeavorlagenr_Click(ByVal sender As Object, ByVal e As EventArgs) Handles EinbehalteLSTev.Einbehalte_LST_EAKeavorlagenr_Click
        Dim Args As GUI.EINBEHALTE_Args
        ' With Option Strict Off this is an implicit cast; any other EventArgs type throws
        ' InvalidCastException here.
        Args = e
        Dim strVorlage As String
        strVorlage = Args.EINBEHALTE_Get.EAKeavorlagenr
        Einbehalte_pos_LST_EAPeavorlagenr1.Einbehalte_pos_LST_EAPeavorlagenr_show(strVorlage)
    End Sub

    '########################### DockManagement ################################
    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        'ohne Persistenz geht es schlecht! da hier firmenbezogen abgespeichert werden muss
        Dim strFile As String
        ' Same path as in AfterSplitterDrag; keep both identical so each control Name keeps one
        ' layout file.
        strFile = gUserApplPath & "\" & Name & ".dockmgr"

        DockMgr.SaveAsXML(strFile)
    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        'ohne Persistenz geht es schlecht! da hier firmenbezogen abgespeichert werden muss
        Dim strFile As String
        strFile = gUserApplPath & "\" & Name & ".dockmgr"
        DockMgr.SaveAsXML(strFile)
    End Sub

    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        ' Without a Windows user nothing loads and Tabdata stays False, so a later pane display
        ' tries again.
        If gWinUser = "" Then Exit Sub
        If Not Tabdata Then
            'beim ersten anzeigen eines Tabs lesen

            Einbehalte_LST_EAKeavorlagenr1.Einbehalte_LST_EAKeavorlagenr_show("")
            Einbehalte_pos_LST_EAPeavorlagenr1.Einbehalte_pos_LST_EAPeavorlagenr_show("")

        End If
        Tabdata = True 'einmal true immer true!
    End Sub

End Class
