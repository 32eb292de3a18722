' Declares private per-instance state fields for the TOP_DTL Windows Forms user control.
Imports GBO

Partial Public Class TOP_DTL
    Inherits System.Windows.Forms.UserControl

    Dim gSec As String
    Dim mRec As TOPS
    Dim TabdataPTL As Boolean
    Dim LoadData As Boolean

    'nur DESIGNER

    Private components As System.ComponentModel.IContainer
End Class
