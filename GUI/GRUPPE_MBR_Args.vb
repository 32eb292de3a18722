' Event arguments that carry one GBO.GRUPPE_MBR object to event handlers, which read it back
' through GRUPPE_MBR_Get.
Imports GBO
Imports System.Data.SqlClient

Public Class GRUPPE_MBR_Args

    Inherits System.EventArgs

    Protected mGRUPPE_MBR As GBO.GRUPPE_MBR = New GBO.GRUPPE_MBR

    Public Sub New(ByVal GRUPPE_MBR As GBO.GRUPPE_MBR)
        ' Replaces the default instance from the field initializer, so handlers receive the
        ' caller's object.
        mGRUPPE_MBR = GRUPPE_MBR
    End Sub

    Public Function GRUPPE_MBR_Get() As GBO.GRUPPE_MBR
        Return mGRUPPE_MBR
    End Function

End Class
