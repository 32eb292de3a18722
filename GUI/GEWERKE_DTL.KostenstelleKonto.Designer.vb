Partial Class GEWERKE_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtGEWkostst As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtGEWkonto As Infragistics.Win.UltraWinEditors.UltraTextEditor

End Class
