Partial Public Class AR_NEW
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Druckt eine Rechnung der Rechnungserstellung 2019 (Rechnung_erstellen_2). Sie legt dieselben
    ''' Sätze AR und AR_POS an wie die ältere Erstellung, daher druckt Rechnung_drucken auch sie.
    ''' </summary>
    Private Function Rechnung_drucken_2(ByVal nRechnungsnr As Long, ByVal nDrucker As String, ByVal nCopies As Long) As Boolean
        Return Rechnung_drucken(nRechnungsnr, nDrucker, nCopies)
    End Function
End Class
