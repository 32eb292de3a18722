''' <summary>
''' Event data that carries the GBO.ORT passed to the constructor and returns it from ORT_Get.
''' </summary>
Public Class ORT_Args
    Inherits EventArgs

    Protected mORT As New GBO.ORT

    Public Sub New(ByVal ORT As GBO.ORT)
        mORT = ORT
    End Sub

    Function ORT_Get() As GBO.ORT
        Return mORT
    End Function
End Class
