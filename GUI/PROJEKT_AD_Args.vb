' Event arguments that carry one GBO.PROJEKT_AD, given at construction, to handlers, which read it
' back through PROJEKT_AD_Get.
Imports System

Public Class PROJEKT_AD_Args : Inherits EventArgs
    Protected mPROJEKT_AD As New GBO.PROJEKT_AD
    Public Sub New(ByVal PROJEKT_AD As GBO.PROJEKT_AD)
        MyBase.New()
        mPROJEKT_AD = PROJEKT_AD
    End Sub
    Public Function PROJEKT_AD_Get() As GBO.PROJEKT_AD
        Return mPROJEKT_AD
    End Function
End Class
