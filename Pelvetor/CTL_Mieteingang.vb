''' <summary>
''' Writes the dock manager's pane layout to an XML file in the user's application folder whenever
''' panes are re-docked or a splitter is dragged.
''' </summary>
Public Class CTL_Mieteingang
    Inherits System.Windows.Forms.UserControl

#Region "Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange

        Dim Filename As String

        ' The path depends only on the control's Name, so instances sharing a Name overwrite one
        ' layout file.
        Filename = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"

        DockMgr.SaveAsXML(Filename)

    End Sub
    ''' <summary>
    ''' Uses the same path as the dock-change handler, so resizing and re-docking update one file.
    ''' </summary>
    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag

        Dim Filename As String

        Filename = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"

        DockMgr.SaveAsXML(Filename)

    End Sub

End Class
