' Declares the private fields of a partial Windows Forms user control, with most types drawn from
' the GBO library.
Imports GBO.Enumerations

Partial Public Class TOP_DTL_MV
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Members"

    Dim mRec As GBO.TOPS

    Dim rWWp As GBO.WWW
    ''' <summary>
    ''' This field and the next start at zero until assigned.
    ''' </summary>
    Dim xAdnr1 As Int64
    Dim xAdnr2 As Int64
    Dim gSec As String
    Dim rPJ As GBO.PROJEKT
    ''' <summary>
    ''' This flag and the next start False until assigned.
    ''' </summary>
    Dim TabdataPTL As Boolean
    Dim LoadData As Boolean


#End Region

End Class
