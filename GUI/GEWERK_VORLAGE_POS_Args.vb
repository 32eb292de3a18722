''' <summary>
''' Event arguments carrying one GEWERK_VORLAGE_POS: the constructor replaces the field's default
''' instance with the given object, which GEWERK_VORLAGE_POS_Get returns.
''' </summary>
Public Class GEWERK_VORLAGE_POS_Args
    Inherits System.EventArgs
    Protected mGEWERK_VORLAGE_POS As New GBO.GEWERK_VORLAGE_POS
    Public Sub New(ByVal GEWERK_VORLAGE_POS As GBO.GEWERK_VORLAGE_POS)
        mGEWERK_VORLAGE_POS = GEWERK_VORLAGE_POS
    End Sub
    Public Function GEWERK_VORLAGE_POS_Get() As GBO.GEWERK_VORLAGE_POS
        Return mGEWERK_VORLAGE_POS
    End Function
End Class
