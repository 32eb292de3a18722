' Shows a modal bank selection window at the stored mouse position and, once it closes, copies the
' chosen bank code, name and BIC into public fields.
Imports VELLENIA.syFunktionen
Imports GCON.syDefinitionen
Imports GCON.syDBFunktionen
Imports VELLENIA.syKonstanten


Public Class Bank_SEL_BLZname1_show
    '---- Variablen zur Ergebnisrückgabe ------------------------------------------

    '****** XAnfang ************************************************************
    Private xAnfang As String

    Public ErgBLZblz As String
    Public ErgBLZname1 As String
    Public ErgBLZbic As String




    Public Sub New()
        Dim f As New FormWindow
        Dim wb As New Bank_SEL_BLZname1()
        wb.Bank_SEL_BLZname1_show(xAnfang)
        f.Controls.Add(wb)
        CalcWindowPos(f.Height, f.Width)
        ' Manual start position is required, otherwise the Top and Left values set below are
        ' ignored.
        f.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        f.Top = gMousePosY
        f.Left = gMousePosX
        f.Text = "  Bank auswählen"
        ' Blocks until the window closes, so the fields read below hold the final choice.
        f.ShowDialog()
        f.Dispose()

        '****** Text to return *******************************************
        Me.ErgBLZblz = wb.ErgBLZblz
        Me.ErgBLZname1 = wb.ErgBLZname1

        '******** ErgBLZname1 müssen vom max # 50 sein deswegen hier Begerenzung ****************
        If Len(Me.ErgBLZname1) > 50 Then
            Me.ErgBLZname1 = Left(Me.ErgBLZname1, 50)
        End If

        Me.ErgBLZbic = wb.ErgBLZbic

    End Sub

End Class
