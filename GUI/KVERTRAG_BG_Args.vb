''' <summary>
''' Carries one GBO.KVERTRAG_BG object with an event: the constructor stores the given instance in
''' place of the field's default, and KVERTRAG_BG_Get returns it unchanged.
''' </summary>
Public Class KVERTRAG_BG_Args
    Inherits EventArgs

#Region "Lokale Variable"

    Protected mKVERTRAG_BG As New GBO.KVERTRAG_BG

#End Region

#Region "Konstruktor"

    Public Sub New(ByVal KVERTRAG_BG As GBO.KVERTRAG_BG)
        mKVERTRAG_BG = KVERTRAG_BG
    End Sub

#End Region

#Region "Properties"

    Public Function KVERTRAG_BG_Get() As GBO.KVERTRAG_BG
        Return mKVERTRAG_BG
    End Function
#End Region

End Class
