' Saves the dock manager's pane layout as XML in the user application folder after each redock or
' splitter drag.
Imports VELLENIA.syKonstanten
Imports GCON.syTextbausteine
Imports System.Windows.Forms.DockStyle
Imports GUI.clsControlData
Imports GUI.frmMainForm

Public Class CTL_Haftbriefe

#Region "Methodendeklarationen + End Sub + Dispose"

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' The file is named after the control's Name, so each change overwrites that control's
        ' previous layout file.
        Dim mSavePath As String = gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(mSavePath)
    End Sub

    ''' <summary>
    ''' Resizing panes with a splitter does not count as a dock change, so the same save is repeated
    ''' here.
    ''' </summary>
    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim mSavePath As String = gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(mSavePath)
    End Sub

#End Region

End Class
