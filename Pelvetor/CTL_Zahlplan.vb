''' <summary>
''' Fills two lists and links them: clicking an entry in the first shows the matching entries in the
''' second, keyed by the clicked entry's ZPKzpname. Both lists are first loaded with an empty key on
''' the first pane display once a Windows user is set. Each docking or splitter change saves the
''' layout as XML.
''' </summary>
Public Class CTL_Zahlplan
    ''' <summary>
    ''' Becomes True after the first pane display with a user set, so the initial load runs only
    ''' once.
    ''' </summary>
    Private Tabdata As Boolean

    Public WithEvents ZahlplanLSTev As New GUI.Zahlplan_LST_ZPKzpname

#Region " Vom Windows Form Designer generierter Code "

    Public Sub New()
        MyBase.New()

        'Diese Anweisung ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

        'Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu
        AddHandler Zahlplan_LST_ZPKzpname1.Zahlplan_LST_ZPKzpname_Click, AddressOf Me.Zahlplan_LST_ZPKzpname_Click
    End Sub

#End Region

    Public Sub Zahlplan_LST_ZPKzpname_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZahlplanLSTev.Zahlplan_LST_ZPKzpname_Click
        ' An EventArgs that is not a ZAHLPLAN_Args fails this conversion.
        Dim myArgs As GUI.ZAHLPLAN_Args = e
        Dim Key As String = myArgs.ZAHLPLAN_Get.ZPKzpname
        Me.Zahlplan_pos_LST_ZPPzpname1.Zahlplan_pos_LST_ZPPzpname_show(Key)
    End Sub

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' For a control named CTL_Zahlplan this yields gUserApplPath\CTL_Zahlplan.dockmgr.
        Dim sp As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(sp)
    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim sp As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(sp)
    End Sub

    Private Sub DockMgr_PaneDisplayed(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        ' Returning here leaves Tabdata False, so the load is retried on the next display.
        If VELLENIA.syKonstanten.gWinUser = "" Then Exit Sub
        If Tabdata = False Then
            Me.Zahlplan_LST_ZPKzpname1.Zahlplan_LST_ZPKzpname_show("")
            Me.Zahlplan_pos_LST_ZPPzpname1.Zahlplan_pos_LST_ZPPzpname_show("")
        End If
        Tabdata = True
    End Sub
End Class
