Public Class CTL_Zahlungen

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "UltraDockManager"

    ' Vor Ereignissen, die das Dockingverhalten oder die Positionierung beeinflusst 
    ' muss die Layouteinstellung auf xml gesetzt werden. Andernfalls sind die 
    ' Veränderungen nach einem Neustart der Anwendung verschwunden. 
    Private Sub DockMgr_AfterDockChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' The file name comes from Me.Name, so renaming the control writes the layout to a
        ' different file.
        Dim Path As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(Path)
    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        ' Must match the path in DockMgr_AfterDockChange, so both events overwrite the same file.
        Dim Path As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(Path)
    End Sub

#End Region

End Class
