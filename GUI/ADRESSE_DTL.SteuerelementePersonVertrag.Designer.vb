Partial Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents context_Code As System.Windows.Forms.ContextMenu
    Friend WithEvents cmd_CODE As System.Windows.Forms.MenuItem
    Friend WithEvents txtADfunktion As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtADquelle As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents context_Code_Zusatzfelder As System.Windows.Forms.ContextMenu
    Friend WithEvents cmd_CODE_Z As System.Windows.Forms.MenuItem
    Friend WithEvents Fotobox As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtADtitelB As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADbriefa As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdEFremoveALL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Dokument_Anhänge As Dokument_Anhänge
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADkonto As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtADdgnr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdDGNRchk As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Vertragsdaten As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents txtADdoklink As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblADledname As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADledname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtADberuf As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblADgebdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADgebdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblADfamstand As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADfamstand As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblADstaatsb As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADstaatsb As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblDokumente As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdPrint As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_projekt_ad As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Projekt_ad_LST_PJAadnr2 As Projekt_ad_LST_PJAadnr
    Friend WithEvents lblADdsgvo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkADrevCharge As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtADgebort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblADsvnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADsvnr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtADkontoDeb As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TabPage6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
End Class
