''' <summary>
''' Event arguments that carry a GBO.MIVILOR value and a count, set once by the constructor and read
''' back through two getters.
''' </summary>
Public Class Dokument_Anhänge_Args

	Inherits EventArgs

	Protected mMIVILOR As New GBO.MIVILOR
	Protected mMIVILOR_Count As Long

	Public Sub New(ByVal MIVILOR As GBO.MIVILOR, ByVal MIVILOR_Count As Long)

		mMIVILOR = MIVILOR
		' The count is stored exactly as passed, not worked out from the MIVILOR value.
		mMIVILOR_Count = MIVILOR_Count

	End Sub

	Public Function MIVILOR_Get() As GBO.MIVILOR
		Return mMIVILOR
	End Function

	Public Function MIVILOR_Count_Get() As Long
		Return mMIVILOR_Count
	End Function

End Class
