Partial Class AR_NEW_GU
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtSUBE1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtDrucker As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblDrucker As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblCopies As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtCopies As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblXXXabruftyp As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXXXabruftyp As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LblXXXabrufart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXXXabrufart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtARKbelegnummer As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
