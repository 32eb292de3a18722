' Saves the dock manager's pane layout as XML in the user's application folder each time panes are
' re-docked or a splitter is dragged.
Imports VELLENIA

Public Class CTL_ER_BUCH

#Region "Tabelle und Daten"
#Region "private"
    Private TabdataER As Boolean
    Private TabdataELO As Boolean
#End Region
#End Region

#Region "Docking"
    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        Dim filename As String
        ' Named after the control's Name, e.g. CTL_ER_BUCH.dockmgr, so differently named instances
        ' keep separate files.
        filename = syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(filename)
    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim filename As String
        ' Same path as above, so each save overwrites one file.
        filename = syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(filename)
    End Sub

    Private Sub DockMgr_PaneDisplayed(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.ControlPaneEventArgs) Handles DockMgr.PaneDisplayed

    End Sub

#End Region

End Class
