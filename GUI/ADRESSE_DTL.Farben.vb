' Assigns shared appearance values from syKonstanten to the header group, the tab control's base,
' active-tab and client areas, and the bottom group.
Option Strict Off
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports VELLENIA

Partial Public Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub ADRESSE_DTL_colors()
        grpHeader.Appearance = syKonstanten.gAppHeader
        TabControl.Appearance = syKonstanten.gAppTab
        ' The active tab takes its own appearance, separate from the base tab appearance set just
        ' above.
        TabControl.ActiveTabAppearance = syKonstanten.gAppTabActiv
        TabControl.ClientAreaAppearance = syKonstanten.gAppTabClient
        grpBottom.Appearance = syKonstanten.gAppBottom
    End Sub

End Class
