Partial Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents CHKvs As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents CHKpr As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents CHKks As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblZA As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblRE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblVS As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKS As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents boxSelektionen As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdKALK_exportieren As System.Windows.Forms.MenuItem
End Class
