''' <summary>
''' Event arguments carrying a GBO.CODE value, stored by the constructor and returned by CODE_Get.
''' </summary>
Public Class CODE_Args
    Inherits System.EventArgs
    Protected mCODE As New GBO.CODE

    Public Sub New(ByVal CODE As GBO.CODE)
        mCODE = CODE
    End Sub

    Public Function CODE_Get() As GBO.CODE
        CODE_Get = mCODE
    End Function

End Class
