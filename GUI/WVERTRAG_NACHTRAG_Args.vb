''' <summary>
''' Trägt einen Nachtrag eines Werkvertrags zu den Handlern (Nothing: neuer Nachtrag).
''' </summary>
Public Class WVERTRAG_NACHTRAG_Args
    Inherits System.EventArgs

    Protected mWVERTRAG_NACHTRAG As New GBO.WVERTRAG_NACHTRAG

    Sub New(ByVal WVERTRAG_NACHTRAG As GBO.WVERTRAG_NACHTRAG)
        mWVERTRAG_NACHTRAG = WVERTRAG_NACHTRAG
    End Sub

    Function WVERTRAG_NACHTRAG_Get() As GBO.WVERTRAG_NACHTRAG
        Return mWVERTRAG_NACHTRAG
    End Function
End Class
