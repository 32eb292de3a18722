''' <summary>
''' Event arguments that carry one GBO.GFALL_VTL object, which the constructor stores and
''' GFALL_VTL_Get hands back to event handlers.
''' </summary>
Public Class GFALL_VTL_Args
    Inherits System.EventArgs

    Protected mGFALL_VTL As New GBO.GFALL_VTL
    Public Sub New(GFALL_VTL As GBO.GFALL_VTL)
        mGFALL_VTL = GFALL_VTL
    End Sub
    Public Function GFALL_VTL_Get() As GBO.GFALL_VTL
        Return mGFALL_VTL
    End Function

End Class
