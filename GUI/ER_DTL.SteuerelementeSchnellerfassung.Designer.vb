Partial Class Er_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtERgewgruppeSE As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtERbaulosSE As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel34 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel35 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel37 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxWcode1SE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxWcode2SE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERliefSE As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
