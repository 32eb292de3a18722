' Event arguments that carry one GBO.GEWHST, which is set by the constructor and read back through
' GEWHST_Get.
Imports System.Windows.Forms

Public Class GEWHST_Args
	Inherits System.EventArgs
	''' <summary>
	''' The constructor overwrites this initial instance.
	''' </summary>
	Protected mGEWHST As New GBO.GEWHST
	
	Sub new(byVal GEWHST as GBO.GEWHST)
		mGEWHST = GEWHST
	End Sub
	

	Function GEWHST_Get as GBO.GEWHST
		Return mGEWHST
	End Function


End Class
