' Event arguments that carry one GBO.EINBEHALTE_POS object to handlers, which read it back through
' EINBEHALTE_POS_Get.
Imports GBO

Public Class EINBEHALTE_POS_Args
  Inherits EventArgs

  Protected mEINBEHALTE_POS As New GBO.EINBEHALTE_POS

  Public Sub New(ByVal EINBEHALTE_POS As GBO.EINBEHALTE_POS)
    ' Replaces the instance made by the field initializer, so passing Nothing makes the getter
    ' return Nothing.
    mEINBEHALTE_POS = EINBEHALTE_POS
  End Sub

  Public Function EINBEHALTE_POS_Get() As GBO.EINBEHALTE_POS
    Return mEINBEHALTE_POS
  End Function
End Class
