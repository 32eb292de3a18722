Public Class ER_EINBEHALTE_Args
    Inherits EventArgs

    Protected mER_EINBEHALTE As New GBO.ER_EINBEHALTE

    Sub New(ByVal ER_EINBEHALTE As GBO.ER_EINBEHALTE)
        MyBase.New()
        mER_EINBEHALTE = ER_EINBEHALTE
    End Sub

    Public Function ER_EINBEHALTE_Get() As GBO.ER_EINBEHALTE
        Return mER_EINBEHALTE
    End Function
End Class
