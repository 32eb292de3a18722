' Event arguments carrying one GBO.GRUPPE, set when constructed and returned by GRUPPE_Get.
Imports GBO
Imports GBO.Mail
Imports VELLENIA


Public Class GRUPPE_Args

    Inherits EventArgs

    Protected mGRUPPE As New GBO.GRUPPE

    Public Sub New(ByVal GRUPPE As GBO.GRUPPE)
        ' Replaces the field's default instance; Nothing is stored unchanged.
        mGRUPPE = GRUPPE
    End Sub

    Public Function GRUPPE_Get() As GBO.GRUPPE
        Return mGRUPPE
    End Function

End Class
