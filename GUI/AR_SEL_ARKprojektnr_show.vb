' Shows the AR_SEL_ARKprojektnr control in a modal, resizable dialog and passes it the three
' constructor values. Once the dialog closes, the control's ErgAR becomes this object's result.
' The window size is read from the user's stored settings and written back afterwards, so the next
' call reopens at the last size.
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten

Public Class AR_SEL_ARKprojektnr_show

    ''' <summary>
    ''' Stays Nothing until the constructor ends, because it is copied from the control only after
    ''' ShowDialog returns.
    ''' </summary>
    Public ErgAR As GBO.AR
    Dim xAnfang As Long
    Dim xSuchbegriff As String
    Dim xBetrag As Decimal

    Sub New(ByVal nAnfang As Long, ByVal nSuchbegriff As String, ByVal nBetrag As Decimal)
        xAnfang = nAnfang
        xSuchbegriff = nSuchbegriff
        xBetrag = nBetrag
        Dim frm As New FormWindow
        Dim wArSelCtrl As New AR_SEL_ARKprojektnr
        Dim H As Integer                    'Höhe
        Dim W As Integer                    'Breite
        Try
            H = GetSetting("Pelvetor", "AR_SEL", "Size.Height", 390)
            W = GetSetting("Pelvetor", "AR_SEL", "Size.Width", 760)
            ' Stored sizes below the minimum, such as a height of 250, fall back to the defaults
            ' of 390 by 760.
            If H < 300 Then H = 390
            If W < 500 Then W = 760
        Catch ex As Exception
            ' Any read or conversion error also falls back to the defaults.
            H = 390
            W = 760
        End Try
        frm.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        frm.FormBorderStyle = FormBorderStyle.Sizable
        frm.Controls.Add(wArSelCtrl)
        wArSelCtrl.AR_SEL_ARKprojektnr_show(xAnfang, xSuchbegriff, xBetrag)
        wArSelCtrl.Dock = DockStyle.Fill
        frm.Height = H
        frm.Width = W
        Call CalcWindowPos(frm.Height, frm.Width)
        ' When both globals are zero the form opens with CenterScreen, so the Top and Left set
        ' below are not used for the opening position.
        If gMousePosX <> 0 Or gMousePosY <> 0 Then
            frm.StartPosition = FormStartPosition.Manual
        Else
            frm.StartPosition = FormStartPosition.CenterScreen
        End If
        frm.Top = gMousePosY
        frm.Left = gMousePosX
        frm.Text = "  Rechnung auswählen"
        frm.ShowDialog()

        ' Größe speichern (erst nach Beendigung!)
        Try
            ' This runs only after ShowDialog, so it saves the size the user left, and it must
            ' come before Dispose.
            SaveSetting("Pelvetor", "AR_SEL", "Size.Height", frm.Height)
            SaveSetting("Pelvetor", "AR_SEL", "Size.Width", frm.Width)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
        End Try
        frm.Dispose()
        ErgAR = wArSelCtrl.ErgAR
    End Sub

End Class
