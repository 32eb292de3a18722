' Declares the state fields of a Windows Forms user control; Dim at class level makes each field
' private, so only code in this class's partial parts can use them.
Imports GBO
Imports VELLENIA

Partial Public Class TOP_DTL_MK
    Inherits System.Windows.Forms.UserControl

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Dim gSec As String
    Dim mRec As GBO.TOPS
    Dim rPJ As GBO.PROJEKT
    Dim TabdataPTL As Boolean
    Dim rWWp As GBO.WWW
    Dim aEinheit As String
    Dim nEinheit As String
    Dim LoadData As Boolean
End Class
