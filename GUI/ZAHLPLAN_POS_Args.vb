''' <summary>
''' Event arguments carrying one GBO.ZAHLPLAN_POS object, which the constructor stores and
''' ZAHLPLAN_POS_Get returns as the same reference.
''' </summary>
Public Class ZAHLPLAN_POS_Args
    Inherits System.EventArgs

    Protected mZAHLPLAN_POS As New GBO.ZAHLPLAN_POS
    Sub New(ByVal ZAHLPLAN_POS As GBO.ZAHLPLAN_POS)
        mZAHLPLAN_POS = ZAHLPLAN_POS
    End Sub
    Public Function ZAHLPLAN_POS_Get() As GBO.ZAHLPLAN_POS
        ZAHLPLAN_POS_Get = mZAHLPLAN_POS
    End Function
End Class
