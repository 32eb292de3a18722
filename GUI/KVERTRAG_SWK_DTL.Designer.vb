Partial Class KVERTRAG_SWK_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKSKswnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKSKvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKSKvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKSKprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKSKprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKSKeinheitennr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKSKeinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblKSKnetto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKSKnetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKSKmwst As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKSKmwst As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKSKbrutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKSKbrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblKSKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKSKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKSKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKSKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKSKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKSKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKSKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKSKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
End Class
