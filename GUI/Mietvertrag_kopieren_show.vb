''' <summary>
''' Opens the copy-contract control for the given contract in a modal window at the stored mouse
''' position, then exposes the control's contract number.
''' </summary>
Public Class Mietvertrag_kopieren_show

    Public sVertragsnr As Long

    Sub New(ByVal nMVERTRAG As GBO.MVERTRAG)
        Dim pWin As New FormWindow
        Dim pUcntrl As New Mietvertrag_kopieren()
        Dim pArgs As New MVERTRAG_Args(nMVERTRAG)

        pUcntrl.Mietvertrag_kopieren_show(Nothing, pArgs)

        Call VELLENIA.syFunktionen.CalcWindowPos()

        pWin.Controls.Add(pUcntrl)
        pWin.Top = VELLENIA.syKonstanten.gMousePosY
        pWin.Left = VELLENIA.syKonstanten.gMousePosX

        pWin.Text = "  Mietvertrag kopieren "
        pWin.ShowDialog()
        pWin.Dispose()

        ' Copied after ShowDialog returns, once the dialog has closed.
        sVertragsnr = pUcntrl.sVertragsnr

    End Sub

End Class
