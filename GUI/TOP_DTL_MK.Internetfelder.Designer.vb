Partial Class TOP_DTL_MK
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtWWtext2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblWWtext2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWWtext1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblWWtext1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents context_Code As System.Windows.Forms.ContextMenu
    Friend WithEvents cmd_CODE As System.Windows.Forms.MenuItem
    Friend WithEvents txtWWsort As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblWWsort As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblChkTOPmiete As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChkTOPmiete As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtTOPausrichtung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
End Class
