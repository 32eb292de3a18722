''' <summary>
''' Event arguments that carry one GBO.WIEDERVORLAGE to handlers. The constructor overwrites the
''' field's initial new instance, so leaving out the argument makes WIEDERVORLAGE_Get return
''' Nothing.
''' </summary>
Public Class WIEDERVORLAGE_Args
    Inherits System.EventArgs
    Protected mWIEDERVORLAGE As New GBO.WIEDERVORLAGE

    Public Sub New(Optional ByVal WIEDERVORLAGE As GBO.WIEDERVORLAGE = Nothing)
        mWIEDERVORLAGE = WIEDERVORLAGE
    End Sub

    Public Function WIEDERVORLAGE_Get() As GBO.WIEDERVORLAGE
        Return mWIEDERVORLAGE
    End Function

End Class
