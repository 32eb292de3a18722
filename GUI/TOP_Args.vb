''' <summary>
''' Argumente
''' </summary>
Public Class TOP_Args : Inherits EventArgs
    Protected mTOP As New GBO.TOPS

    Public mBereich As String

    ''' <summary>
    ''' The area defaults to "VK" when omitted.
    ''' </summary>
    Public Sub New(ByVal TOP As GBO.TOPS, Optional ByVal xBereich As String = "VK")
        mTOP = TOP
        mBereich = xBereich
    End Sub

    ''' <summary>
    ''' Gibt die Einheit als Argument zurück
    ''' </summary>
    Public Function TOP_Get() As GBO.TOPS
        Return mTOP
    End Function

End Class
