Partial Class TOP_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPbaulos As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblTOPbaulos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTOPeinheitennrKE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPeinheitennrKE As Infragistics.Win.UltraWinEditors.UltraTextEditor

    Friend WithEvents Dok_top_LST_DTOprojektnr2 As Dok_top_LST_DTOprojektnr
End Class
