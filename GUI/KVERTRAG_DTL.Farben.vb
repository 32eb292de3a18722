Partial Public Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Applies the shared colours from VELLENIA.syKonstanten so this section matches other screens;
    ''' change the scheme there rather than here.
    ''' </summary>
    Private Sub KVERTRAG_DTL_colors()
        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub

End Class
