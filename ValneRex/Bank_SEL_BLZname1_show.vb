' Shows the bank selection control modally at the mouse position and, after the dialog closes,
' exposes the chosen bank code, name and BIC as public fields.
Option Explicit On

Imports System.Windows.Forms
Imports VELLENIA

Public Class Bank_SEL_BLZname1_show
    Private xAnfang As String
    Public ErgBLZblz As String
    Public ErgBLZname1 As String
    Public ErgBLZbic As String

    Sub New()
        Dim xWindow As New FormWindow()
        Dim xForm1 As New Bank_SEL_BLZname1()
        xWindow.Controls.Add(xForm1)

        ' Optionale Parameter übergeben
        xForm1.Bank_SEL_BLZname1_show(xAnfang)
        CalcWindowPos(xWindow.Height, xWindow.Width)
        ' Manual placement lets the Top and Left values below take effect.
        xWindow.StartPosition = FormStartPosition.Manual
        xWindow.Top = gMousePosY
        xWindow.Left = gMousePosX
        xWindow.Text = "  Bank auswählen"
        xWindow.ShowDialog()
        xWindow.Dispose()
        ' Read only after ShowDialog returns, so these hold the dialog's selection.
        ErgBLZblz = xForm1.ErgBLZblz
        ErgBLZname1 = xForm1.ErgBLZname1
        ErgBLZbic = xForm1.ErgBLZbic
    End Sub
End Class
