Partial Class MAENGEL_DTLa
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TxtMNGmangelart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cmdWVcreate As Infragistics.Win.Misc.UltraButton
    Friend WithEvents context_Code As System.Windows.Forms.ContextMenu
    Friend WithEvents cmd_CODE As System.Windows.Forms.MenuItem
    Friend WithEvents Dokument_Anhänge As Dokument_Anhänge
    Friend WithEvents txtMNGgfnummer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMNGgfnrpos As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMNGgemeldet_von As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGzustaendig As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblmsgzustaendig As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CHKmsgzustaendig As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents ChkMNGerledigt As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtMNGmailto As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtMNGadnrERL As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtERL As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents RTFbeschreibung As System.Windows.Forms.RichTextBox
    Friend WithEvents txtMNGzustbereich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkMNGgutachten As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents TxtMNGschaden As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblMNGschaden As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblCHKgutachten As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblCHKarchiviert As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CHKweitere As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblCHKweitere As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMNGweitere As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMNGweitere As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtMNGadnrWV As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtLIEF As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Unternehmer As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents context_Unternehmer As System.Windows.Forms.ContextMenu
    Friend WithEvents Unternehmer_delete As System.Windows.Forms.MenuItem
    Friend WithEvents LblMNGwvnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtMNGwvnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMNGadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADNR As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdADshow2 As Infragistics.Win.Misc.UltraButton
End Class
