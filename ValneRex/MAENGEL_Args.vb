''' <summary>
''' Event arguments carrying one GBO.MAENGEL, set by the constructor and returned by MAENGEL_Get.
''' </summary>
Public Class MAENGEL_Args
	Inherits EventArgs

	Protected mMAENGEL As New GBO.MAENGEL


	Sub New(ByVal MAENGEL As GBO.MAENGEL)
		Me.mMAENGEL = MAENGEL
	End Sub

	Public Function MAENGEL_Get() As GBO.MAENGEL
		Return Me.mMAENGEL
	End Function

End Class
