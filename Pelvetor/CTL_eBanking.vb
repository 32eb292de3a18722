''' <summary>
''' Declares a Windows Forms user control adding no members beyond those inherited from UserControl.
''' </summary>
Public Class CTL_eBanking
  Inherits System.Windows.Forms.UserControl

End Class
