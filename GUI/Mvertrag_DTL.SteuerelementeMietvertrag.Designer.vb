Partial Class Mvertrag_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtMVKvpi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKkautionart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtMVKkaution As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblMVKkaution As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKvpidatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKmietfaelligkeit As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents Mvertrag_top_LST_MVTvertragsnr1 As Mvertrag_top_LST_MVTvertragsnr
    Friend WithEvents lblMVKvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblMVKadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMVKadnr2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblMVKdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblMVKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMVKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMVKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMVKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    Friend WithEvents lblMVKloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtMVKstatus As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtMVKprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMVKgfnummer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMVKgfnrpos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdVertragEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdADshow2 As Infragistics.Win.Misc.UltraButton
    Friend WithEvents context_cmdVertragEdit As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdVertragNeu As System.Windows.Forms.MenuItem
    Friend WithEvents cmdVertragUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents Mvertrag_ad_LST2 As Mvertrag_ad_LST
    Friend WithEvents lblMieter As Infragistics.Win.Misc.UltraLabel
End Class
