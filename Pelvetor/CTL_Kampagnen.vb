' Saves the docking layout and the host's size between sessions. Layout changes are written at
' once as XML to a per-user file named after the control, and the size is stored in the VB
' application settings on dispose and read back on load to size the parent.
Option Explicit On 

Imports GUI
Imports GBO

Public Class CTL_Kampagnen    
    Private Tabdata As Boolean

    Private Sub DockMgr_AfterDockChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' The file name comes from Me.Name, so renaming the control leaves the saved layout file
        ' unused.
        Dim DockMgrCfgFilename As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(DockMgrCfgFilename)
    End Sub

    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim DockMgrCfgFilename As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(DockMgrCfgFilename)
    End Sub

    Private Sub CTL_Kampagnen_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' The offsets are added before storing because the load handler applies these values
            ' to the parent. For example, a control 776 high stores 800.
            SaveSetting("Pelvetor", "Kampagnen", "Size.Height", Me.Height + 24)
            SaveSetting("Pelvetor", "Kampagnen", "Size.Width", Me.Width + 6)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
        End Try
    End Sub

    Private Sub CTL_Kampagnen_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim iHeight As Integer = CInt(GetSetting("Pelvetor", "Kampagnen", "Size.Height", 800))
            Dim iWidth As Integer = CInt(GetSetting("Pelvetor", "Kampagnen", "Size.Width", 1024))

            ' Stored sizes that are too small are replaced. For example, a stored height of 250
            ' becomes 600, not the 800 default.
            If iHeight < 300 Then iHeight = 600
            If iWidth < 500 Then iWidth = 800

            Me.Parent.Height = iHeight
            Me.Parent.Width = iWidth
        Catch ex As Exception
            ' This runs if a stored value isn't numeric or Parent is Nothing. The fallback size is
            ' tried, and any further error is ignored.
            Try
                Me.Parent.Height = 600
                Me.Parent.Width = 800
            Catch ex2 As Exception

            End Try
        End Try
    End Sub
End Class
