''' <summary>
''' Event arguments carrying one GBO.GFALL_VORLAGE object, set by the constructor and returned by
''' GFALL_VORLAGE_Get.
''' </summary>
Public Class GFALL_VORLAGE_Args
    Inherits EventArgs

    Protected mGFALL_VORLAGE As GBO.GFALL_VORLAGE = New GBO.GFALL_VORLAGE
    Public Function GFALL_VORLAGE_Get() As GBO.GFALL_VORLAGE
        Return mGFALL_VORLAGE
    End Function

    Public Sub New(ByVal GFALL_VORLAGE As GBO.GFALL_VORLAGE)
        MyBase.New()
        ' Overwrites the default instance, so passing Nothing makes GFALL_VORLAGE_Get return
        ' Nothing.
        mGFALL_VORLAGE = GFALL_VORLAGE
    End Sub
End Class
