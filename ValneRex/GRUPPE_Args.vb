''' <summary>
''' Event arguments that carry the GBO.GRUPPE given to the constructor and hand it back through
''' GRUPPE_Get.
''' </summary>
Public Class GRUPPE_Args
    Inherits System.EventArgs

    Protected mGRUPPE As GBO.GRUPPE

    Public Sub New(ByVal GRUPPE As GBO.GRUPPE)
        mGRUPPE = New GBO.GRUPPE
        mGRUPPE = GRUPPE
    End Sub

    Public Function GRUPPE_Get() As GBO.GRUPPE
        Return mGRUPPE
    End Function

End Class
