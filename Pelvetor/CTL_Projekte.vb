' User control that saves its dock manager's pane layout as XML after each dock change or splitter
' drag, so the file holds the latest arrangement.
Partial Public Class CTL_Projekte
    Inherits System.Windows.Forms.UserControl

#Region " Vom Komponenten-Designer generierter Code "

    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()

    End Sub

#End Region

    '--------------------------------------------------------------------
    ' Bei Layoutänderung -> Layout in Datei speichern
    '--------------------------------------------------------------------
    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        Dim strFile As String

        ' The file name comes from the control's Name, so differently named instances keep
        ' separate layout files, while same-named ones share one.
        strFile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(strFile)

    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim strFile As String

        ' Same path as the dock-change handler, so both events overwrite one file.
        strFile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(strFile)
    End Sub

End Class
