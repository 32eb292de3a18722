' Event data carrying one GBO.GRUPPE_MBR, which handlers read back through GRUPPE_MBR_Get.
Imports System

Public Class GRUPPE_MBR_Args : Inherits EventArgs

    Protected mGRUPPE_MBR As GBO.GRUPPE_MBR

    Public Sub New()
        ' Gives handlers a new default value instead of Nothing.
        mGRUPPE_MBR = New GBO.GRUPPE_MBR
    End Sub

    Public Sub New(ByVal GRUPPE_MBR As GBO.GRUPPE_MBR)
        mGRUPPE_MBR = New GBO.GRUPPE_MBR
        ' Replaces the value just created, so Get returns what the caller passed.
        mGRUPPE_MBR = GRUPPE_MBR
    End Sub

    Public Function GRUPPE_MBR_Get() As GBO.GRUPPE_MBR
        Return mGRUPPE_MBR
    End Function

End Class
