' Assigns appearance values from VELLENIA.syKonstanten to the header group, both tab controls and
' the bottom group, so the control's styling comes from those central settings.
Partial Public Class BENUTZER_DTL
    Inherits System.Windows.Forms.UserControl

#Region "colors"

    Private Sub BENUTZER_DTL_colors()
        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        ' TabControl2 gets the same three values as TabControl, so both tab sets look alike.
        Me.TabControl2.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl2.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl2.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub

#End Region

End Class
