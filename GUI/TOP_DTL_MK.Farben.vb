' Applies shared appearance objects from VELLENIA.syKonstanten to the header group, tab control
' and bottom group, so this user control gets the common color scheme.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinToolbars
Imports GUI.GlobalMembers
Imports GUI.vbAdvantageThree
Imports Infragistics.Win.UltraWinTabControl
Imports GCON.syGlobal
Imports GCON.syConstants

Partial Public Class TOP_DTL_MK
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Needs grpHeader, TabControl and grpBottom to exist already, because a member that is still
    ''' Nothing would throw on access.
    ''' </summary>
    Private Sub TOP_DTL_MK_colors()
        Me.grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader       'Apperance wird verändert, damit Kopfdaten in heller Farbe
        ' The tab strip, the selected tab and the page area each get their own appearance.
        Me.TabControl.Appearance = VELLENIA.syKonstanten.gAppTab
        Me.TabControl.ActiveTabAppearance = VELLENIA.syKonstanten.gAppTabActiv
        Me.TabControl.ClientAreaAppearance = VELLENIA.syKonstanten.gAppTabClient
        Me.grpBottom.Appearance = VELLENIA.syKonstanten.gAppBottom

    End Sub

End Class
