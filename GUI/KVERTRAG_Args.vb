''' <summary>
''' Event arguments that carry one GBO.KVERTRAG, set by the constructor and returned unchanged by
''' KVERTRAG_Get.
''' </summary>
Public Class KVERTRAG_Args
    Inherits System.EventArgs

    Protected mKVERTRAG As New GBO.KVERTRAG

    Public Sub New(KVERTRAG As GBO.KVERTRAG)
        mKVERTRAG = KVERTRAG
    End Sub

    Public Function KVERTRAG_Get() As GBO.KVERTRAG
        Return mKVERTRAG
    End Function

End Class
