''' <summary>
''' Event arguments that carry one GBO.GEWERKE instance, which the constructor stores and
''' GEWERKE_Get returns.
''' </summary>
Public Class GEWERKE_Args
    Inherits System.EventArgs
    Protected mGEWERKE As New GBO.GEWERKE

    Sub New(GEWERKE As GBO.GEWERKE)
        ' als GEWERKE-Instanz merken
        mGEWERKE = GEWERKE

    End Sub

    Public Function GEWERKE_Get() As GBO.GEWERKE
        Return (mGEWERKE)

    End Function

End Class
