Partial Class WVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtWVgarantie As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblWVangebotnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVangebotnr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblWVangebotdat As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVangebotdat As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblWVarbeiten As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVvergabe As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVsrfrist As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtWVtrfrist As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtWVarbbeginn As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVfertigstellung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWVbauleiter As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel16 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdVertragEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents context_cmdVertragEdit As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdNachtragEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtWVgfnummer2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtWVgfnrpos2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents context_cmdNachtragEdit As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdNachtragNeu As System.Windows.Forms.MenuItem
    Friend WithEvents cmdVertragNeu As System.Windows.Forms.MenuItem
    Friend WithEvents txtSUBEbankP As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdADshowbankP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblKVBadnrbankP As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdADshowBank As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSUBEbank As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVBadnrbank As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVBbetrag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVBdatausgestellt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVBdatablauf As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel17 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVBadnrbankP As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtWVBadnrbank As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtWVBbetrag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtWVBdatausgestellt As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtWVBdatablauf As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
End Class
