''' <summary>
''' Keeps the docked pane layout in an XML file in the user's application folder, saving it after
''' each redock or splitter drag. When a pane is displayed, and only if a Windows user is set, it
''' fills that pane's list on the first display. The "ER" pane also reloads whenever the current
''' project number differs from the last one it loaded. The other three panes call Er_LST_FIBU_show
''' with the user name and the letter "P", "F" or "Z".
''' </summary>
Public Class CTL_Eingangsrechnungen
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Set after a pane's first load and never reset here, so PRUF, FIBU and ZAVIS load once per
    ''' control instance.
    ''' </summary>
    Private TabdataER As Boolean
    Private TabdataPRUF As Boolean
    Private TabdataFIBU As Boolean
    Private TabdataZAVIS As Boolean
    ''' <summary>
    ''' Project number of the last ER display; compared on each later display to decide whether to
    ''' reload.
    ''' </summary>
    Private LastProjektnr As Long = -1

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        Dim dockFile As String
        ' The file name comes from the control's Name, so controls with different names keep
        ' separate layout files.
        dockFile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(dockFile)
    End Sub
    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag

        Dim dockFile As String
        dockFile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(dockFile)
    End Sub
    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed
        'Tabs nur laden, wenn das Programm mit einem Login gestartet wurde
        If VELLENIA.syKonstanten.gWinUser = "" Then Exit Sub
        ''Laden der einzelnen Registerkarten nur Wenn sie angeklickt worden sind
        Select Case e.Pane.Key
            Case "ER"
                ' For example, after loading project 5, switching to project 7 reloads the list on
                ' the next display.
                If Not TabdataER Or LastProjektnr <> VELLENIA.syKonstanten.mProjektnr Then
                    Er_LST_ERdatum1.Er_LST_ERdatum_show(VELLENIA.syKonstanten.mProjektnr, Nothing, 0)
                    Er_LST_ERdatum1.InitLayout()
                    Er_LST_ERdatum1.Focus()
                End If
                LastProjektnr = VELLENIA.syKonstanten.mProjektnr
                TabdataER = True
            Case "PRUF"
                If Not TabdataPRUF Then
                    Er_LST_FIBU2.Er_LST_FIBU_show(0, VELLENIA.syKonstanten.gWinUser, "P")
                    Er_LST_FIBU2.InitLayout()
                End If
                TabdataPRUF = True
            Case "FIBU"
                If Not TabdataFIBU Then
                    Er_LST_FIBU1.Er_LST_FIBU_show(0, VELLENIA.syKonstanten.gWinUser, "F")
                    Er_LST_FIBU1.InitLayout()
                End If
                TabdataFIBU = True
            Case "ZAVIS"
                If Not TabdataZAVIS Then
                    Er_LST_FIBU3.Er_LST_FIBU_show(0, VELLENIA.syKonstanten.gWinUser, "Z")
                    Er_LST_FIBU3.InitLayout()
                End If
                TabdataZAVIS = True
        End Select
    End Sub

End Class
