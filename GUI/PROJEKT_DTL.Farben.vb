' Applies appearance settings held in VELLENIA.syKonstanten to the header group, the tab control
' and the bottom group, so this control's colors come from one central place.
Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Farben des Controls setzen
    ''' </summary>
    Private Sub PROJEKT_DTL_colors()

        'Header
        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        ' The selected tab takes its own appearance, distinct from the general tab appearance set
        ' just above.
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient

        'Bottom
        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub

End Class
