Partial Class GFALL_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents cmdPDFsend As Infragistics.Win.Misc.UltraButton
    Friend WithEvents xxxFUERbenutzer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblFUERbenutzer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ExportGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TxtGFwvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblGFwvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGFerposnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGFerposnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFeinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGFeinheitennr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFsortierung As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblGFsortierung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Dokument_Anhänge As Dokument_Anhänge
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtGFklasse As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
