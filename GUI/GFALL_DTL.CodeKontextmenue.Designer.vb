Partial Class GFALL_DTL
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents context_Code As ContextMenu
    Friend WithEvents cmd_CODE As MenuItem
End Class
