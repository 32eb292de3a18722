Partial Class Wvertrag_LST_WVprojektnr
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPROJEKTNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents CHKoffene As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents txtWCD As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblWCD As Infragistics.Win.Misc.UltraLabel
End Class
