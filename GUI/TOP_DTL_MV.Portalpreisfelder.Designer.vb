Partial Class TOP_DTL_MV
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents lblWWhaus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWhaus As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents dspTOPvkISTbrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtWWvktopz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
