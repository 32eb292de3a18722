Imports VELLENIA.syKonstanten

''' <summary>
''' Indexanpassung eines Mietvertrags (Tabelle MVERTRAG_IDX), gültig ab MVIgueltigab.
''' </summary>
Public Class MVERTRAG_IDX
    Public Property MVIbrutto1 As Decimal
    Public Property MVIbrutto2 As Decimal
    Public Property MVIdelta As Decimal
    Public Property MVIgueltigab As Date
    Public Property MVImonat As Date
    Public Property MVInetto1 As Decimal
    Public Property MVInetto2 As Decimal
    Public Property MVIvertragsnr As Long
    Public Property MVIvpi As String = ""
    Public Property MVIwert As Decimal

    Friend Const cSelect As String = "SELECT * FROM MVERTRAG_IDX"

    ''' <summary>
    ''' Die letzte Indexanpassung des Vertrags (Nothing, wenn es keine gibt).
    ''' </summary>
    Public Function Read_MVERTRAG_IDX_last(ByVal nMVIvertragsnr As Long) As MVERTRAG_IDX
        ' TOP 1 with MVIgueltigab descending picks the adjustment with the latest validity date.
        ' If two rows share that date, which one is returned is not fixed.
        Return LesenEins(Of MVERTRAG_IDX)(gCnn, "SELECT TOP 1 * FROM MVERTRAG_IDX WHERE MVIvertragsnr = ? ORDER BY MVIgueltigab DESC", "MVERTRAG_IDX", nMVIvertragsnr)
    End Function

    Public Function Insert_MVERTRAG_IDX(ByVal nMVERTRAG_IDX As MVERTRAG_IDX) As Boolean
        Return Einfügen(gCnn, "MVERTRAG_IDX", KDB.Leerwerte(nMVERTRAG_IDX))
    End Function

    Public Function Delete_MVERTRAG_IDX(ByVal nMVERTRAG_IDX As MVERTRAG_IDX) As Boolean
        ' The key is contract plus validity date, so every adjustment row of the contract valid
        ' from that date is removed.
        Return Ausführen(gCnn, "DELETE FROM MVERTRAG_IDX WHERE MVIvertragsnr = ? AND MVIgueltigab = ?", "MVERTRAG_IDX", nMVERTRAG_IDX.MVIvertragsnr, nMVERTRAG_IDX.MVIgueltigab)
    End Function
End Class

Public Class MVERTRAG_IDXListe
    Private mListe As New List(Of MVERTRAG_IDX)

    Public Function Load_MVERTRAG_IDX_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' The list is replaced by the rows that nWhere selects; the method returns True in every
        ' case.
        mListe = Lesen(Of MVERTRAG_IDX)(gCnn, KDB.Abfrage(MVERTRAG_IDX.cSelect, nLimit, nWhere), "MVERTRAG_IDX")
        Return True
    End Function

    ''' <summary>
    ''' Clear empties the list, so Count_MVERTRAG_IDX is 0 until the next load.
    ''' </summary>
    Public Sub Clear()
        mListe.Clear()
    End Sub

    Public ReadOnly Property Count_MVERTRAG_IDX As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_MVERTRAG_IDX(ByVal i As Long) As MVERTRAG_IDX
        ' Positions are 1-based, so position i reads list index i-1; out-of-range positions return
        ' Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
