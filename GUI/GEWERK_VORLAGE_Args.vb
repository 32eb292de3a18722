''' <summary>
''' Event argument that holds one GBO.GEWERK_VORLAGE, stored by the constructor and returned by
''' GEWERK_VORLAGE_Get.
''' </summary>
Public Class GEWERK_VORLAGE_Args
    Inherits System.EventArgs
    ''' <summary>
    ''' The constructor always overwrites this default instance, even when it is passed Nothing.
    ''' </summary>
    Protected mGEWERK_VORLAGE As New GBO.GEWERK_VORLAGE
#Region "Init"
    Public Sub New(ByVal GEWERK_VORLAGE As GBO.GEWERK_VORLAGE)
        MyBase.New()
        mGEWERK_VORLAGE = GEWERK_VORLAGE
    End Sub
#End Region
    Public Function GEWERK_VORLAGE_Get() As GBO.GEWERK_VORLAGE
        GEWERK_VORLAGE_Get = mGEWERK_VORLAGE
    End Function
End Class
