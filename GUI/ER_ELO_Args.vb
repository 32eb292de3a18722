''' <summary>
''' Event arguments carrying a GBO.ER_ELO passed to the constructor and returned by ER_ELO_Get.
''' </summary>
Public Class ER_ELO_Args
    Inherits EventArgs
    Protected mER_ELO As New GBO.ER_ELO

    Public Sub New(ByVal ER_ELO As GBO.ER_ELO)
        mER_ELO = ER_ELO
    End Sub

    Public Function ER_ELO_Get() As GBO.ER_ELO
        Return mER_ELO
    End Function
End Class
