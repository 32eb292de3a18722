Partial Class Mvertrag_IDX_GEN
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents MVKgrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents cmdKEINER As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdALLE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblIndexprozent As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtIndexprozent As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtVPIdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtVPI As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblVPI As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMVKgrid As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Progress As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblMVKvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblMVKprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblDatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtDatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtDrucker As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblDrucker As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblCopies As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtCopies As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblBelegnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtBelegnr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblFUERbenutzer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxFUERbenutzer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtLeistungszeitraum As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
