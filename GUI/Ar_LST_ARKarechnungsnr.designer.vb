Partial Class Ar_LST_ARKarechnungsnr
    Inherits System.Windows.Forms.UserControl
    Friend WithEvents CHKoffene As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CHKinvestoren As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtFAELLIG As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
End Class
