Partial Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

End Class
