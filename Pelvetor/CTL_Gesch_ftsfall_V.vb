Option Strict Off
Option Explicit On
Public Class CTL_Geschäftsfall_V
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Separate from the list in the pane, whose clicks arrive through AddHandler in New.
    ''' </summary>
    Public WithEvents GFALL_VORLAGELSTev As GUI.Gfall_vorlage_LST_GVLgfvorlagenr = New GUI.Gfall_vorlage_LST_GVLgfvorlagenr

    Public Sub Gfall_vorlage__LST_GVLgfvorlagenr_Click(ByVal sender As Object, _
                                                       ByVal e As EventArgs) Handles GFALL_VORLAGELSTev.Gfall_vorlage_LST_GVLgfvorlagenr_Click
        'e soll eigentlich aus core.GFALL_VORLAGE_Args bestehen, wird aber hier als EventArgs gemeldet, so dass
        'die nötigen properties erst mühsam abgetippt werden müssen
        'ergo..direkt als core.GFALL_VORLAGE_Args deklarieren und prop nur ausgeben
        Dim myarg As GUI.GFALL_VORLAGE_Args
        ' Compiles only because Option Strict is Off; the cast happens at run time and throws
        ' InvalidCastException if plain EventArgs arrive.
        myarg = e
        '----------------------------------------------------------------------------------------------
        Dim kk As Long = myarg.GFALL_VORLAGE_Get.GVLgfvorlagenr
    End Sub
    Private Sub DockMgr_AfterDockChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PaneEventArgs) Handles DockMgr.AfterDockChange
        ' The file name follows Me.Name, so keep this path identical to the splitter handler's or
        ' the two saves split apart.
        Dim mytargetpath As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(mytargetpath)
    End Sub
    Private Sub DockMgr_AfterSplitterDrag(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinDock.PanesEventArgs) Handles DockMgr.AfterSplitterDrag
        Dim mytargetpath As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".dockmgr"
        Me.DockMgr.SaveAsXML(mytargetpath)
    End Sub
End Class
