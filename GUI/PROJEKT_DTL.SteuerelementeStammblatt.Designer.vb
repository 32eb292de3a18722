Partial Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtPJadenergie As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtSUBEbank As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPJadfinbank As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJadfinbank As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdADshowBA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblPJgrundbuchsanteile As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJgrundbuchsanteile As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdSTAMM As Infragistics.Win.Misc.UltraButton
    Friend WithEvents context_cmdSTAMM As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdSTAMM_ersetzen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents cmdSTAMM_delete As System.Windows.Forms.MenuItem
    Friend WithEvents lblPJdach As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJdach As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblFIRland As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJland As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblPJfliesen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJfliesen As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
End Class
