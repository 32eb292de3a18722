' Wraps a GBO ER object in event arguments so ER_Get can return it.
Imports GBO

Public Class ER_Args
    Inherits EventArgs

    Protected mER As New ER

    Public Sub New(ByVal ER As GBO.ER)
        mER = ER
    End Sub
    Public Function ER_Get() As ER
        Return mER
    End Function
End Class
