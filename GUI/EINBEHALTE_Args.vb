''' <summary>
''' Event arguments that carry a GBO.EINBEHALTE object, set at construction and read back through
''' EINBEHALTE_Get.
''' </summary>
Public Class EINBEHALTE_Args
    Inherits EventArgs


    Protected mEINBEHALTE As New GBO.EINBEHALTE

    Public Sub New(ByVal EINBEHALTE As GBO.EINBEHALTE)
        mEINBEHALTE = EINBEHALTE
    End Sub

    Public Function EINBEHALTE_Get() As GBO.EINBEHALTE
        Return mEINBEHALTE
    End Function

End Class
