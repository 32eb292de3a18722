Partial Class MAENGEL_DTLa
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents lblMNGweiterl_an As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGweiterl_an As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblMNGweiterl_am As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGweiterl_am As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkMNGvsfall As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGweiterv As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxErstfähig As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxVStabzf As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel15 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGvsabger As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel43 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGvsan As Infragistics.Win.UltraWinEditors.UltraTextEditor

End Class
