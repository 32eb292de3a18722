''' <summary>
''' Event arguments that carry one GBO.AR, set by the constructor and returned unchanged by AR_Get.
''' </summary>
Public Class AR_Args
    Inherits EventArgs

    Protected mAR As New GBO.AR

    Public Sub New(AR As GBO.AR)
        mAR = AR
    End Sub

    Public Function AR_Get() As GBO.AR
        Return mAR
    End Function

End Class
