Partial Class TOP_DTL_MK
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents lblWWhaus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWhaus As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtTOPhwbklasse As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPhwbwert As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel28 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel29 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel110 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel109 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWgeol As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtWWgeob As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTOPvkbembrutto As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
