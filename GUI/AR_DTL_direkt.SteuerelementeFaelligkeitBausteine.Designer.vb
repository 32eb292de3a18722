Partial Class AR_DTL_direkt
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtARKlzr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtARKfaelligkeit As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtARKleistungszeitraum As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Pos_Baustein As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents Kopf_Context As System.Windows.Forms.ContextMenu
    Friend WithEvents Kopf_Baustein As System.Windows.Forms.MenuItem
    Friend WithEvents Fuss_Context As System.Windows.Forms.ContextMenu
    Friend WithEvents Fuss_Baustein As System.Windows.Forms.MenuItem
End Class
