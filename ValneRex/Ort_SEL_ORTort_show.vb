' Shows a place-selection control in a modal window at the stored mouse position and copies the
' chosen country, place and postal code into public fields once the window closes.
Imports System.Windows.Forms

Public Class Ort_SEL_ORTort_show

    Private xAnfang As String

    Public ErgORTland As String
    Public ErgORTort As String
    Public ErgORTplz As String

    Public Sub New()

        Dim mFormW As New FormWindow
        Dim myEinheit As New ValneRex.Ort_SEL_ORTort
        mFormW.Controls.Add(myEinheit)
        myEinheit.Ort_SEL_ORTort_show(xAnfang)

        VELLENIA.syFunktionen.CalcWindowPos(mFormW.Height, mFormW.Width)
        ' Manual start position makes the window use the Top and Left values set below.
        mFormW.StartPosition = FormStartPosition.Manual
        mFormW.Top = VELLENIA.syKonstanten.gMousePosY
        mFormW.Left = VELLENIA.syKonstanten.gMousePosX
        mFormW.Text = "  Ort auswählen"

        mFormW.ShowDialog()
        mFormW.Dispose()

        ' ShowDialog blocks until the window closes, so these fields hold the control's final
        ' choice.
        ErgORTland = myEinheit.ErgORTland
        ErgORTort = myEinheit.ErgORTort
        ErgORTplz = myEinheit.ErgORTplz

    End Sub

End Class
