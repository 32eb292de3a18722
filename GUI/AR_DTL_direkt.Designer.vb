Partial Class AR_DTL_direkt
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents cmdARdoc_ersetzen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents cmdARdoc_delete As System.Windows.Forms.MenuItem
    Friend WithEvents cmdARdoc As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblARKarechnungsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKarechnungsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblARKnetto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKnetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtARKmwstproz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKmwst As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKmwst As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKbrutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKbrutto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblARKfaellig As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKfaellig As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblARKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblARKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblARKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblARKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKbelegnummer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtARKktext As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKftext As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Positionen As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKbenutzerfuer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKvertragsart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Positionen_Context As System.Windows.Forms.ContextMenu
    Friend WithEvents Pos_Row_Delete As System.Windows.Forms.MenuItem
    Friend WithEvents cmdAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Context_cmdAR As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdAR_löschen As System.Windows.Forms.MenuItem
    Friend WithEvents LblZLGtext As Infragistics.Win.Misc.UltraLabel

End Class
