' Carries a KAMP object inside event arguments; handlers read it through KAMP_Get.
Imports GBO
Public Class KAMP_Args
    Inherits EventArgs
    Protected mKAMP As New KAMP
    Public Sub New(ByVal KAMP As KAMP)
        mKAMP = KAMP
    End Sub
    Public Function KAMP_Get() As KAMP
        Return mKAMP
    End Function

End Class
