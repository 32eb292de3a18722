' Applies appearance values held in VELLENIA.syKonstanten to this control's header group, tab
' control and bottom group.
Option Strict Off
Option Explicit On

Partial Public Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub MAENGEL_DTL_colors()

        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader

        ' The tab control takes three appearances: one for tabs in general, one for the active tab
        ' and one for its client area.
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub
End Class
