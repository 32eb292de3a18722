' Gives the options form's header group, tab control and bottom group their colors by assigning
' shared Infragistics appearance objects to them.
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports VELLENIA.syKonstanten
Imports GCON.syEnumeration
Partial Public Class Programmoptionen
    Inherits Programmoptionen_Basis

    Private Sub Programmoptionen_colors()
        Me.grpHeader.Appearance = gAppHeader
        Me.TabControl.Appearance = gAppTab
        ' The selected tab takes its own appearance on top of the general tab appearance, so it
        ' stands out from the other tabs.
        Me.TabControl.ActiveTabAppearance = gAppTabActiv
        Me.TabControl.ClientAreaAppearance = gAppTabClient
        Me.grpBottom.Appearance = gAppBottom
    End Sub
End Class
