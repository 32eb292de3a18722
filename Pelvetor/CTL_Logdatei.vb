' Saves the dock manager's layout as XML after each dock change or splitter drag.
Imports Infragistics.Win.UltraWinDock
Public Class CTL_Logdatei
    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As PaneEventArgs) Handles DockMgr.AfterDockChange

        ' The file name comes from the control's Name, so controls with different names keep
        ' separate layout files.
        Dim strDateiname As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(strDateiname)

    End Sub
    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As PanesEventArgs) Handles DockMgr.AfterSplitterDrag

        Dim strDateiname As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(strDateiname)

    End Sub
End Class
