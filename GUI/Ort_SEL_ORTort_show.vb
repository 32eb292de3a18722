' Hosts an Ort_SEL_ORTort control in a modal window at the mouse position, then copies its
' ErgORTland, ErgORTort and ErgORTplz results into matching public fields.
#Region "Imports"
#End Region

Public Class Ort_SEL_ORTort_show

    Private xAnfang As String
    Public ErgORTland As String
    Public ErgORTort As String
    Public ErgORTplz As String
    Sub New()

        Dim FW As New FormWindow
        Dim xUC As New Ort_SEL_ORTort
        xUC.Ort_SEL_ORTort_show(xAnfang)
        FW.Controls.Add(xUC)
        VELLENIA.syFunktionen.CalcWindowPos(FW.Height, FW.Width)

        ' Manual start position makes the window keep the Top and Left values set next.
        FW.StartPosition = FormStartPosition.Manual
        FW.Top = VELLENIA.syKonstanten.gMousePosY
        FW.Left = VELLENIA.syKonstanten.gMousePosX

        FW.Text = "  Ort auswählen"
        ' ShowDialog blocks until the window closes, so the results read below are the final
        ' selection.
        FW.ShowDialog()
        FW.Dispose()
        ErgORTland = xUC.ErgORTland
        ErgORTort = xUC.ErgORTort
        ErgORTplz = xUC.ErgORTplz

    End Sub
End Class
