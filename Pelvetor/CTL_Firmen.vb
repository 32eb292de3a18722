''' <summary>
''' Saves the dock manager's pane layout as XML in the user's application folder after every dock
''' change or splitter drag.
''' </summary>
Public Class CTL_Firmen
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange

        ' The file name comes from the control's Name, so controls that share a Name overwrite the
        ' same layout file.
        Dim apppath As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Name & ".dockmgr"
        DockMgr.SaveAsXML(apppath)

    End Sub
    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag

        ' This is the same path as the dock-change handler, so whichever event fires last decides
        ' the saved layout.
        Dim apppath As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Name & ".dockmgr"
        DockMgr.SaveAsXML(apppath)

    End Sub

End Class
