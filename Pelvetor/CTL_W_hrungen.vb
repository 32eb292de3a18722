Public Class CTL_Währungen


#Region "Event Deklarationen"
    Public WithEvents WcodeLSTev As New GUI.Wcode_LST_WCDwcode

#End Region



#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

    '******************************************************
    'Code to save the state of the Dock manager when it 
    'changes.
    '******************************************************
    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, _
                           ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) _
                           Handles DockMgr.AfterDockChange

        ' The file name comes from Me.Name, e.g. "CTL_Währungen.dockmgr" under gUserApplPath, so
        ' renaming the control changes the file. Every change overwrites it.
        Dim dockmgrpath As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(dockmgrpath)

    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, _
                    ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) _
                    Handles DockMgr.AfterSplitterDrag

        ' Build the same path as DockMgr_AfterDockChange so resizes and docking moves share one
        ' layout file.
        Dim dockmgrpath As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(dockmgrpath)

    End Sub

End Class
