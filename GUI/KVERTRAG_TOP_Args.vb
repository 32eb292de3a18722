''' <summary>
''' Event data that hands handlers the GBO.KVERTRAG_TOP object passed to the constructor, returned
''' by KVERTRAG_TOP_Get.
''' </summary>
Public Class KVERTRAG_TOP_Args
    Inherits System.EventArgs

    Protected mKVERTRAG_TOP As New GBO.KVERTRAG_TOP

#Region "Constructors"

    Sub New(ByVal KVERTRAG_TOP As GBO.KVERTRAG_TOP)
        ' Replaces the default instance, so passing Nothing makes KVERTRAG_TOP_Get return Nothing.
        mKVERTRAG_TOP = KVERTRAG_TOP
    End Sub

#End Region

#Region "Property methods"

    Function KVERTRAG_TOP_Get() As GBO.KVERTRAG_TOP
        Return mKVERTRAG_TOP
    End Function

#End Region


End Class
