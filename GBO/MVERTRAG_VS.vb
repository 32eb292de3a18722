Imports VELLENIA.syKonstanten

''' <summary>
''' Mietvorschreibung eines Monats (Tabelle MVERTRAG_VS).
''' </summary>
Public Class MVERTRAG_VS
    ''' <summary>
    ''' _MVZdatum holds the latest payment date booked to this contract and month. It is NULL in SQL
    ''' when no payment exists.
    ''' </summary>
    Public Property _MVZdatum As Date
    Public Property MVVbelegaus As String = ""
    Public Property MVVbemerkung As String = ""
    Public Property MVVbezahlt As Decimal
    Public Property MVVbrutto1 As Decimal
    Public Property MVVbrutto2 As Decimal
    Public Property MVVbruttoG As Decimal
    Public Property MVVhonorar As Decimal
    Public Property MVVhonorarMwst As Decimal
    Public Property MVVmahnkz As Long
    Public Property MVVmonat As Date
    Public Property MVVnetto1 As Decimal
    Public Property MVVnetto2 As Decimal
    Public Property MVVvertragsnr As Long

    ''' <summary>
    ''' The subquery matches payments on both contract and MVZmonat, so a payment booked to another
    ''' month does not count here even if it was made during this one.
    ''' </summary>
    Friend Const cSelect As String = "SELECT MVERTRAG_VS.*, (SELECT MAX(MVZdatum) FROM MVERTRAG_ZA WHERE MVZvertragsnr = MVVvertragsnr AND MVZmonat = MVVmonat) AS _MVZdatum FROM MVERTRAG_VS"

    Public Function Read_MVERTRAG_VS(ByVal nMVVvertragsnr As Long, ByVal nMVVmonat As Date) As MVERTRAG_VS
        ' A row is identified by contract and month. nMVVmonat has to equal the stored MVVmonat
        ' exactly, day included, for the row to be found.
        Return LesenEins(Of MVERTRAG_VS)(gCnn, KDB.Abfrage(cSelect, "", "WHERE MVERTRAG_VS.MVVvertragsnr = ? AND MVERTRAG_VS.MVVmonat = ?"), "MVERTRAG_VS", nMVVvertragsnr, nMVVmonat)
    End Function

    Public Function Insert_MVERTRAG_VS(ByVal nMVERTRAG_VS As MVERTRAG_VS) As Boolean
        Return Einfügen(gCnn, "MVERTRAG_VS", KDB.Leerwerte(nMVERTRAG_VS))
    End Function

    Public Function Update_MVERTRAG_VS_BelegAus(ByVal nMVERTRAG_VS As MVERTRAG_VS) As Boolean
        ' Only MVVbelegaus is written, keyed by contract and month. This update passes the object
        ' through KDB.Leerwerte; the bezahlt and mahnkz updates do not.
        Return Ändern(gCnn, "MVERTRAG_VS", KDB.Leerwerte(nMVERTRAG_VS), {"MVVvertragsnr", "MVVmonat"}, {"MVVbelegaus"})
    End Function

    Public Function Update_MVERTRAG_VS_bezahlt(ByVal nMVERTRAG_VS As MVERTRAG_VS) As Boolean
        ' Only MVVbezahlt is written for the row with this contract and month.
        Return Ändern(gCnn, "MVERTRAG_VS", nMVERTRAG_VS, {"MVVvertragsnr", "MVVmonat"}, {"MVVbezahlt"})
    End Function

    Public Function Update_MVERTRAG_VS_mahnkz(ByVal nMVERTRAG_VS As MVERTRAG_VS) As Boolean
        ' Only MVVmahnkz is written for the row with this contract and month.
        Return Ändern(gCnn, "MVERTRAG_VS", nMVERTRAG_VS, {"MVVvertragsnr", "MVVmonat"}, {"MVVmahnkz"})
    End Function

    Public Function Delete_MVERTRAG_VS(ByVal nMVERTRAG_VS As MVERTRAG_VS) As Boolean
        ' One month's row is deleted by contract and month. Payments in MVERTRAG_ZA for that month
        ' are not touched by this statement.
        Return Ausführen(gCnn, "DELETE FROM MVERTRAG_VS WHERE MVVvertragsnr = ? AND MVVmonat = ?", "MVERTRAG_VS", nMVERTRAG_VS.MVVvertragsnr, nMVERTRAG_VS.MVVmonat)
    End Function
End Class

Public Class MVERTRAG_VSListe
    Private mListe As New List(Of MVERTRAG_VS)

    Public Function Load_MVERTRAG_VS_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        mListe = Lesen(Of MVERTRAG_VS)(gCnn, KDB.Abfrage(MVERTRAG_VS.cSelect, nLimit, nWhere), "MVERTRAG_VS")
        Return True
    End Function

    ''' <summary>
    ''' Die Vorschreibungen des Vertrags in einem Jahr, nach Monat.
    ''' </summary>
    Public Function Load_MVERTRAG_VS_Liste_Jahr(ByVal nVertragsnr As Long, ByVal nJahr As Long) As Boolean
        ' YEAR(MVVmonat) = nJahr keeps only that year's months, and ORDER BY MVVmonat puts them in
        ' calendar order, so a January row comes before a March row.
        mListe = Lesen(Of MVERTRAG_VS)(gCnn, KDB.Abfrage(MVERTRAG_VS.cSelect, "", "WHERE MVVvertragsnr = ? AND YEAR(MVVmonat) = ? ORDER BY MVVmonat"), "MVERTRAG_VS", nVertragsnr, nJahr)
        Return True
    End Function

    Public Sub Clear()
        ' Clear empties the list, so Count_MVERTRAG_VS returns 0 until the next load.
        mListe.Clear()
    End Sub

    Public ReadOnly Property Count_MVERTRAG_VS As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_MVERTRAG_VS(ByVal i As Long) As MVERTRAG_VS
        ' Positions are 1-based; 0 or Count+1 return Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
