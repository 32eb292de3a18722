Partial Class WVERTRAG_BG_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents LblWVBadnrbank As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVBadnrbank As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblWVBbetrag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVBbetrag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblWVBdatausgestellt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVBdatausgestellt As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblWVBdatablauf As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVBdatablauf As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblWVBdatrueckgabe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVBdatrueckgabe As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblWVBloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVBloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblWVBaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVBaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblWVBaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVBaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblWVBerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVBeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVBerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWVBeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdADshowBank As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSUBEbankP As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdADshowbankP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblKVBadnrbankP As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtWVBadnrbankP As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtSUBEbank As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtLIEF As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdHaftrl As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdWVshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtWVhaftrl As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblWVhaftrl As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblWVhaftrlbez As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVhaftrlbez As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents context_cmdDOC As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdDOC_ersetzen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents cmdDOC_delete As System.Windows.Forms.MenuItem
    Friend WithEvents cmdDOC As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtWVBstoreid As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdWVcreate As Infragistics.Win.Misc.UltraButton
End Class
