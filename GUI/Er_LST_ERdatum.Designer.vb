Partial Class Er_LST_ERdatum
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtWCD As Infragistics.Win.UltraWinEditors.UltraComboEditor

    Friend WithEvents txtFAELLIG As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor

End Class
