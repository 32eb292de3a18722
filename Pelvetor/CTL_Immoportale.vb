' Saves the dock manager's layout to an XML file in the user's application folder each time panes
' are redocked or a splitter is dragged.
Option Explicit On
Imports Infragistics.Win.UltraWinDock
Partial Public Class CTL_Immoportale
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' The file name comes from the control's Name, so each save overwrites the previous layout
        ' for that name.
        Dim Pfad As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(Pfad)
    End Sub


    ''' <summary>
    ''' Writes to the same file as AfterDockChange.
    ''' </summary>
    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim Pfad As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(Pfad)
    End Sub
End Class
