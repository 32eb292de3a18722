''' <summary>
''' Event arguments that carry the GBO.MAENGEL given to the constructor and return it from
''' MAENGEL_Get.
''' </summary>
Public Class MAENGEL_Args
Inherits System.EventArgs
    
Protected mMAENGEL As GBO.MAENGEL

Public Sub New(ByVal MAENGEL As GBO.MAENGEL)
MyBase.New()
    mMAENGEL = New GBO.MAENGEL
    mMAENGEL = MAENGEL
End Sub
Public Function MAENGEL_Get() As GBO.MAENGEL
    Return mMAENGEL
End Function
    
End Class
