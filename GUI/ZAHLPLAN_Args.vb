''' <summary>
''' Carries one GBO.ZAHLPLAN to event handlers, which read it back through ZAHLPLAN_Get.
''' </summary>
Public Class ZAHLPLAN_Args
  Inherits System.EventArgs

  ''' <summary>
  ''' The only constructor overwrites this default instance with its argument.
  ''' </summary>
  Protected mZAHLPLAN As New GBO.ZAHLPLAN

  Public Sub New(ByVal ZAHLPLAN As GBO.ZAHLPLAN)
    Me.mZAHLPLAN = ZAHLPLAN
  End Sub

  Public Function ZAHLPLAN_Get() As GBO.ZAHLPLAN

    Return mZAHLPLAN

  End Function


End Class
