' Saves the dock manager's pane layout as XML to a file in the user application folder whenever a
' pane's dock state changes or a splitter drag ends.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win

Public Class CTL_Benutzer


#Region "Registry"
    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        Dim sFilePath As String

        ' The path is built from Me.Name, so controls with the same Name share one layout file.
        sFilePath = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(sFilePath)
    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim sFilePath As String

        ' This is the same path as the dock-change handler, so both events write to one file.
        sFilePath = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(sFilePath)
    End Sub
#End Region


End Class
