Partial Class BENUTZER_DTL
    Inherits System.Windows.Forms.UserControl

    Private WithEvents txtUSOft01 As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
