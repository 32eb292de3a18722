''' <summary>
''' Event arguments that carry one GBO.MVERTRAG_TOP object, set by the constructor and returned
''' unchanged by MVERTRAG_TOP_Get.
''' </summary>
Public Class MVERTRAG_TOP_Args
	Inherits System.EventArgs
	Protected mMVERTRAG_TOP As New GBO.MVERTRAG_TOP
	Sub New(ByVal MVERTRAG_TOP As GBO.MVERTRAG_TOP)
		mMVERTRAG_TOP = MVERTRAG_TOP
	End Sub
	Function MVERTRAG_TOP_Get() As GBO.MVERTRAG_TOP
		Return mMVERTRAG_TOP
	End Function
End Class
