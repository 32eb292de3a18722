Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinEditors
Partial Class Haftbriefe_GEN
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents txtSUBEbank As UltraLabel
    Friend WithEvents lblSELadnrbank As UltraLabel
    Friend WithEvents txtSELadnrbank As UltraNumericEditor
    Friend WithEvents txtSELbaulos As UltraComboEditor
    Friend WithEvents lblSELbaulos As UltraLabel
    Friend WithEvents grpBottom As UltraGroupBox
    Friend WithEvents cmdExit As UltraButton
    Friend WithEvents cmdOK As UltraButton
    Friend WithEvents Progress As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents lblSELprojektnr As UltraLabel
    Friend WithEvents txtSELprojektnr As UltraNumericEditor
    Friend WithEvents lblSELdatum As UltraLabel
    Friend WithEvents txtSELdatum As UltraDateTimeEditor
    Friend WithEvents txtPJNAME As UltraLabel
End Class
