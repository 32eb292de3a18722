' Persists this control's docking layout: after each dock change or splitter drag, the dock
' manager writes its layout as XML to a file under the user application path, named after the
' control.
#Region "Imports"
Imports GUI
Imports VELLENIA.syKonstanten
Imports Infragistics.Win.UltraWinDock
#End Region

''' --------------------------------------------------------------------------------------------
''' <summary>
'''   User Control für Banken
''' </summary>
''' --------------------------------------------------------------------------------------------
Partial Public Class CTL_Banken
    Inherits System.Windows.Forms.UserControl

#Region "Constructor"
    Public Sub New()
        MyBase.New()

        InitializeComponent()
    End Sub
#End Region

#Region "Private Methoden"
    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As PaneEventArgs) Handles DockMgr.AfterDockChange
        ' The file name comes from Me.Name, so a control named X writes X.dockmgr, and controls
        ' sharing a name share one file.
        Dim strDockFile As String = gUserApplPath & "\" & Me.Name & ".dockmgr"

        DockMgr.SaveAsXML(strDockFile)
    End Sub

    ''' <summary>
    ''' Splitter resizes are saved through this separate event and overwrite the same file as the
    ''' dock-change handler.
    ''' </summary>
    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As System.Object, ByVal e As PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim strDockFile As String = gUserApplPath & "\" & Me.Name & ".dockmgr"

        DockMgr.SaveAsXML(strDockFile)
    End Sub
#End Region

End Class
