''' <summary>
''' Event arguments carrying one GBO.BENUTZER, set by the constructor and returned unchanged by
''' BENUTZER_Get.
''' </summary>
Public Class BENUTZER_Args : Inherits System.EventArgs

    Protected mBENUTZER As New GBO.BENUTZER

    Public Sub New(ByVal BENUTZER As GBO.BENUTZER)
        mBENUTZER = BENUTZER

    End Sub

    Public Function BENUTZER_Get() As GBO.BENUTZER
        Return mBENUTZER
    End Function

End Class
