''' <summary>
''' Trägt einen Sonderwunsch eines Kaufvertrags zu den Handlern (Nothing: neuer Sonderwunsch).
''' </summary>
Public Class KVERTRAG_SWK_Args
    Inherits System.EventArgs

    Protected mKVERTRAG_SWK As New GBO.KVERTRAG_SWK

    Sub New(ByVal KVERTRAG_SWK As GBO.KVERTRAG_SWK)
        mKVERTRAG_SWK = KVERTRAG_SWK
    End Sub

    Function KVERTRAG_swk_Get() As GBO.KVERTRAG_SWK
        Return mKVERTRAG_SWK
    End Function
End Class
