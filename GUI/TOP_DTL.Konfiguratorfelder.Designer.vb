Partial Class TOP_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtTOPvkZUBnetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTOPvkZUBbrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblTOPvkZUBnetto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTOPvkZUBbrutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWWhaus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWhaus As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtTOPausführung As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents boxKonfigurator As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtTOPwcraum As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTOPwc As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTOPwannen As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTOPbäder As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTOPtüren As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel23 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel26 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel27 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel28 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPfliesenw As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel29 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPfliesenb As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel30 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel31 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPparkett As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTOPduschen As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel24 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPrzrate As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtTOPvkSOLbrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblTOPvkSOLnetto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTOPvkSOLbrutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPvkSOLnetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblTOPgeschoss As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblTOPbaueinheit As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtTOPbaueinheit As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
