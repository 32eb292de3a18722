' Holds the state of a user control that keeps an ADRESSE record and a data table.
Imports GBO
Imports VELLENIA
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars


Partial Public Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

    Private gSec As String
    Private mRec As ADRESSE
    ''' <summary>
    ''' Both strings are public, so code outside the control can read or set them.
    ''' </summary>
    Public newSUBE, newMail As String
    Private dt As DataTable
    Private kzFirma As String

    Private components As System.ComponentModel.IContainer

End Class
