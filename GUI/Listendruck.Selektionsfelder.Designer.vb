Partial Class Listendruck
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtSELnuroffen As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtSelPJAselect As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblSelPJAselect As Infragistics.Win.Misc.UltraLabel
End Class
