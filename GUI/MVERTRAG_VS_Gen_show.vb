''' <summary>
''' Constructing it opens a modal dialog hosting an MVERTRAG_VS_Gen control loaded with both
''' arguments, placed at gMousePosX/gMousePosY read after CalcWindowPos runs, and disposed once
''' closed.
''' </summary>
Public Class MVERTRAG_VS_Gen_show
    Public Sub New(ByVal nVertragsnr As Long, ByVal nMieter As String)
        Dim W As New FormWindow
        Dim O As New MVERTRAG_VS_Gen
        O.MVERTRAG_VS_Gen_show(nVertragsnr, nMieter)

        VELLENIA.syFunktionen.CalcWindowPos()

        W.Controls.Add(O)
        W.Top = VELLENIA.syKonstanten.gMousePosY
        W.Left = VELLENIA.syKonstanten.gMousePosX
        W.Text = "  Vorschreibungen erstellen"
        W.ShowDialog()
        W.Dispose()
    End Sub
End Class
