' Applies shared appearance settings from VELLENIA.syKonstanten to the control's header group, tab
' control and bottom group, so its look follows those common values.
Imports GBO.hstAdress
Imports GCON.hstFile
Imports GUI.GBO.Report
Imports Vintasoft.Imaging

Partial Public Class MAENGEL_DTLa
    Inherits System.Windows.Forms.UserControl

    Private Sub MAENGEL_DTLa_colors()
        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        ' The tab control gets three separate appearances: the whole control, the active tab and
        ' the client area.
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub
End Class
