' Carries a GBO.ZAHLUNG as event arguments, so event handlers can read it back through
' ZAHLUNG_Get.
Option Explicit On
Option Strict On

Public Class ZAHLUNG_Args
  Inherits System.EventArgs
  'Members
  Protected mZAHLUNG As GBO.ZAHLUNG

  'Constructor
  Public Sub New(ByVal ZAHLUNG As GBO.ZAHLUNG)
    mZAHLUNG = New GBO.ZAHLUNG
    mZAHLUNG = ZAHLUNG
  End Sub

  'Methods
  Public Function ZAHLUNG_Get() As GBO.ZAHLUNG
    Return mZAHLUNG
  End Function

End Class
