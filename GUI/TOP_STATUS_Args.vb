''' <summary>
''' Event arguments carrying a GBO.TOP_STATUS to handlers: the constructor stores it, and
''' TOP_STATUS_Get returns it.
''' </summary>
Public Class TOP_STATUS_Args
  Inherits System.EventArgs

  Protected mTOP_STATUS As New GBO.TOP_STATUS
  Public Sub New(ByVal TOP_STATUS As GBO.TOP_STATUS)
    MyBase.New()
    mTOP_STATUS = TOP_STATUS
  End Sub
  Public Function TOP_STATUS_Get() As GBO.TOP_STATUS
    Return mTOP_STATUS
  End Function

End Class
