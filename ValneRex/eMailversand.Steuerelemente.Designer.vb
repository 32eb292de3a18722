Partial Class eMailversand
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents bccDEL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents bccNEU As Infragistics.Win.Misc.UltraButton
    Friend WithEvents attDEL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents attNEU As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblGFvertraulich As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents kopDEL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents kopNEU As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraGrid5 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents txtGFklasse As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
