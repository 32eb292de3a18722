Partial Class BENUTZER_DTL
    Inherits System.Windows.Forms.UserControl

End Class
