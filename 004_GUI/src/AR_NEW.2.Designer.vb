Partial Class AR_NEW
    Inherits System.Windows.Forms.UserControl

End Class
