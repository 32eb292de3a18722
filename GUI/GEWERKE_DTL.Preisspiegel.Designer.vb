Partial Class GEWERKE_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents lblGEWkzprks As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkGEWkzprks As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Public WithEvents GewhstLSTev As GEWHST_LST_GWHprojektnr
End Class
