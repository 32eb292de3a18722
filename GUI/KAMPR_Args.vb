' Event arguments that carry one GBO.KAMPR to handlers, which read it back through KAMPR_Get.
Imports GBO

Public Class KAMPR_Args : Inherits System.EventArgs
    '
    '   Member
    '

    Protected mKAMPR As GBO.KAMPR = New GBO.KAMPR

    '
    '   Constructor
    '

    Sub New(ByVal KAMPR As GBO.KAMPR)
        ' Replaces the default instance that the field initializer creates.
        mKAMPR = KAMPR
    End Sub

    '
    '   Public Methods
    '

    Function KAMPR_Get() As GBO.KAMPR
        KAMPR_Get = mKAMPR
    End Function


End Class
