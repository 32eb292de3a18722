Partial Class AR_NEW_IT
    Inherits System.Windows.Forms.UserControl

End Class
