''' <summary>
''' Trägt den gewählten Dokumentordner zu den Handlern von OrdnerTree.Ordner_Selected.
''' </summary>
Public Class DOKFLR_Args
    Inherits EventArgs

    Protected mDOKFLR As New GBO.DOKFLR

    Public Sub New(ByVal DOKFLR As GBO.DOKFLR)
        mDOKFLR = DOKFLR
    End Sub

    Public Function DOKFLR_Get() As GBO.DOKFLR
        Return mDOKFLR
    End Function
End Class
