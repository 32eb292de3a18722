Partial Class AR_DTL
	Inherits System.Windows.Forms.UserControl

	Friend WithEvents txtARKmahnstufe As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Friend WithEvents lblARKmahndatum As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents txtARKmahndatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
	Friend WithEvents lblARKstoreid As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents txtARKstoreid As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents lblARKstatus As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents txtARKstatus As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Friend WithEvents lblARKloek As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents txtARKloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Friend WithEvents lblARKaeuser As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents txtARKaeuser As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents lblARKerda As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents txtARKerda As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents txtARKeruser As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents lblARKaeda As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents txtARKaeda As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents lblARKeruser As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents TxtCopies As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents LblCopies As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents TxtDrucker As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Friend WithEvents LblDrucker As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents cmdExecute As Infragistics.Win.Misc.UltraButton
	Friend WithEvents txtSUBE2 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents txtSUBE1 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents txtARKbelegnummer As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
	Friend WithEvents cmdADshow2 As Infragistics.Win.Misc.UltraButton
	Friend WithEvents LblZLGtext As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents txtARKlzr As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
