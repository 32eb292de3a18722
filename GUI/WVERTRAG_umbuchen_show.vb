''' <summary>
''' Shows a modal window hosting a Wvertrag_umbuchen control for the given contract, placed at the
''' mouse position, and once it closes copies the control's three result values into the public
''' fields.
''' </summary>
Public Class WVERTRAG_umbuchen_show
    'das result-Objekt
    Public sBaulos As String
    Public sGewgruppe As String
    Public sGewerknr As String

    Public Sub New(ByVal nWVERTRAG As GBO.WVERTRAG)
        Dim oForm As New FormWindow
        Dim oWVERTRAG_umbuchen As New Wvertrag_umbuchen

        Dim oWvertragArgs As New WVERTRAG_Args(nWVERTRAG)
        oWVERTRAG_umbuchen.WVERTRAG_umbuchen_show(Nothing, oWvertragArgs, nWVERTRAG.WVprojektnr)

        oForm.Controls.Add(oWVERTRAG_umbuchen)
        VELLENIA.syFunktionen.CalcWindowPos(oForm.Height, oForm.Width)
        oForm.Top = VELLENIA.syKonstanten.gMousePosY
        oForm.Left = VELLENIA.syKonstanten.gMousePosX
        oForm.Text = "  Werkvertrag umbuchen "
        oForm.ShowDialog()
        oForm.Dispose()
        ' The values are read after ShowDialog returns, so they reflect what the user chose; the
        ' plain fields stay readable after Dispose.
        sBaulos = oWVERTRAG_umbuchen.sBaulos
        sGewgruppe = oWVERTRAG_umbuchen.sGewgruppe
        sGewerknr = oWVERTRAG_umbuchen.sGewerknr
    End Sub

End Class
