Partial Public Class WVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Sets the look of the header, both tab controls and the bottom group entirely from
    ''' VELLENIA.syKonstanten values, so the styling is changed there rather than here.
    ''' </summary>
    Private Sub WVERTRAG_DTL_colors()
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        ' The selected tab gets its own appearance, set apart from the plain tabs styled above.
        TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        '###################################################################################
        TabControl2.Appearance = VELLENIA.syKonstanten.gAppTab
        ' TabControl2 is given the same three settings as TabControl, so the two tab controls look
        ' alike.
        TabControl2.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        TabControl2.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        '###################################################################################
        grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom
    End Sub


End Class
