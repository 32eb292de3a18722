Partial Class WVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents cmdVertragDelete As System.Windows.Forms.MenuItem
    Friend WithEvents cmdNachtragDelete As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVzahlzielTR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblWVBdatrueckgabe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVBdatrueckgabe As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtWVarbeitenCode As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents context_Code As System.Windows.Forms.ContextMenu
    Friend WithEvents cmd_CODE As System.Windows.Forms.MenuItem
    Friend WithEvents lblWVhaftrl As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVhaftrl As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel14 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVhaftrlbez As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmdNachtragUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents cmdVertragUpdate As System.Windows.Forms.MenuItem
    Friend WithEvents Dokument_Anhänge As GUI.Dokument_Anhänge
    Friend WithEvents UltraLabel18 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVmemo1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents chkWVdgnrchk As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel19 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVvertragsnr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtWVvertragsdat As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblWVvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel20 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtWVwcode As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents xxxWcode2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxWcode1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVarbeiten As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel21 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtWVeinbehalte As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
