''' <summary>
''' Event arguments carrying one GBO.ER_BUCH object, which the constructor stores and ER_BUCH_Get
''' returns.
''' </summary>
Public Class ER_BUCH_Args
    Inherits System.EventArgs

    Protected mER_BUCH As New GBO.ER_BUCH

    Public Sub New(ByVal ER_BUCH As GBO.ER_BUCH)

        mER_BUCH = ER_BUCH

    End Sub

    Public Function ER_BUCH_Get() As GBO.ER_BUCH
        Return mER_BUCH
    End Function

End Class
