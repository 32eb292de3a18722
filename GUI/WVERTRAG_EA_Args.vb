''' <summary>
''' Event data that holds a GBO.WVERTRAG_EA object, which the constructor stores and WVERTRAG_EA_Get
''' returns to handlers.
''' </summary>
Public Class WVERTRAG_EA_Args
    Inherits System.EventArgs

    Protected mWVERTRAG_EA As New GBO.WVERTRAG_EA

    Public Sub New(ByVal WVERTRAG_EA As GBO.WVERTRAG_EA)
        MyBase.New()
        mWVERTRAG_EA = WVERTRAG_EA
    End Sub

    Public Function WVERTRAG_EA_Get() As GBO.WVERTRAG_EA
        Return mWVERTRAG_EA
    End Function
End Class
