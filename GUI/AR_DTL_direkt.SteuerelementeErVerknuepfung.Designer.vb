Partial Class AR_DTL_direkt
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtARKernr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdERlinkDel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents chkARKpm As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblARKpm As Infragistics.Win.Misc.UltraLabel
End Class
