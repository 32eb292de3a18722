Partial Class Adresse_SUCHEN
	Inherits System.Windows.Forms.UserControl

	Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
	Friend WithEvents xAnfang As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Friend WithEvents ec_Feldname As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
	Friend WithEvents xGebdB As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
	Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents xGebdV As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
	Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents xPlzV As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Friend WithEvents xPlzB As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
	Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
	Friend WithEvents txtPJname As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents LblXXXprojektnr As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents txtProjektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
	Friend WithEvents txtXXXerda As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
	Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents TxtXXXvkstatus As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Friend WithEvents LblXXXvkstatus As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents xZustaendig As Infragistics.Win.UltraWinEditors.UltraTextEditor
	Friend WithEvents xDatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
	Friend WithEvents lblADquelle As Infragistics.Win.Misc.UltraLabel
	Friend WithEvents xADquelle As Infragistics.Win.UltraWinEditors.UltraComboEditor
	Friend WithEvents xDatumÄnd As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
	Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
End Class
