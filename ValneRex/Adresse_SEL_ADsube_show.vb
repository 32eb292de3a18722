''' <summary>
''' Shows the selection control in a modal window, then copies its result fields into this object's
''' public fields so the caller can read them once the constructor returns.
''' </summary>
Public Class Adresse_SEL_ADsube_show

    Public ErgADadnr As Long, ErgADsube As String, ErgADtelf As String, ErgADfaxf As String, ErgADmobil2 As String, ErgAdadtype As String

    Public Sub New(Optional nAnfang As String = "", Optional nFirma As String = "")

        Dim F1 As New FormWindow
        Dim S1 As New ValneRex.Adresse_SEL_ADsube

        S1.Adresse_SEL_ADsube_show(nAnfang, nFirma)

        F1.Controls.Add(S1)

        VELLENIA.syFunktionen.CalcWindowPos(F1.Height, F1.Width)
        ' Uses the stored mouse position only if either coordinate is nonzero; otherwise the form
        ' keeps its default start position.
        If VELLENIA.syKonstanten.gMousePosX <> 0 Or VELLENIA.syKonstanten.gMousePosY <> 0 Then
            F1.StartPosition = FormStartPosition.Manual
            F1.Top = VELLENIA.syKonstanten.gMousePosY
            F1.Left = VELLENIA.syKonstanten.gMousePosX
        End If
        F1.Text = "  Adresse auswählen"
        F1.ShowDialog()
        F1.Dispose()

        ' Runs after ShowDialog returns, so these values are the control's state when the window
        ' closed.
        ErgADadnr = S1.ErgADadnr
        ErgADsube = S1.ErgADsube
        ErgADtelf = S1.ErgADtelf
        ErgADfaxf = S1.ErgADfaxf
        ErgADmobil2 = S1.ErgADmobil2
        ErgAdadtype = S1.ErgAdadtype

    End Sub

End Class
