' Copies shared appearance objects from VELLENIA.syKonstanten onto the header group, tab control
' and bottom group, so the control's colours follow those central settings.
Partial Public Class Mvertrag_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub MVERTRAG_DTL_colors()

        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        ' The tab control takes separate appearances for normal tabs, the selected tab and the
        ' client area.
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub
End Class
