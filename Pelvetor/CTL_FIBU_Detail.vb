Option Explicit On
Option Strict On

Public Class CTL_FIBU_Detail

#Region "Windows Control Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Control Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        '/// Fensterposition speichern
        Dim sFile As String
        ' The file name comes from Me.Name, so renaming the control starts a new layout file.
        sFile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(sFile)

    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        '/// Fensterposition speichern
        Dim sFile As String
        ' Keep this path identical to AfterDockChange so both events write one layout file.
        sFile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        DockMgr.SaveAsXML(sFile)
    End Sub
End Class
