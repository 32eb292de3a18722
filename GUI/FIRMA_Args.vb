''' <summary>
''' Event arguments carrying the GBO.FIRMA given to the constructor, which FIRMA_Get hands back to
''' event handlers.
''' </summary>
Public Class FIRMA_Args
    Inherits EventArgs

    Protected mFIRMA As New GBO.FIRMA

    Public Sub New(ByVal FIRMA As GBO.FIRMA)
        mFIRMA = FIRMA
    End Sub

    Public Function FIRMA_Get() As GBO.FIRMA
        Return mFIRMA
    End Function
End Class
