''' <summary>
''' Event arguments carrying one GBO.BANK, set by the constructor and returned by BANK_Get.
''' </summary>
Public Class BANK_Args

    Inherits System.EventArgs
    Protected mBANK As New GBO.BANK

    Public Sub New(ByVal BANK As GBO.BANK)
        MyBase.New()
        mBANK = BANK
    End Sub

    Public Function BANK_Get() As GBO.BANK
        Return mBANK
    End Function
End Class
