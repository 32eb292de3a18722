''' <summary>
''' Event arguments carrying one GBO.GFALL, set by the constructor and returned by GFALL_Get.
''' </summary>
Public Class GFALL_Args
    Inherits System.EventArgs

    Protected mGFALL As GBO.GFALL = New GBO.GFALL

    Public Sub New(ByVal GFALL As GBO.GFALL)
        mGFALL = GFALL
    End Sub

    Public Function GFALL_Get() As GBO.GFALL
        Return mGFALL
    End Function

End Class
