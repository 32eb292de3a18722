Imports VELLENIA.syKonstanten

''' <summary>
''' Weitere Adresse eines Mietvertrags (Tabelle MVERTRAG_AD).
''' </summary>
Public Class MVERTRAG_AD
    Public Property MVAadnr As Long
    Public Property MVAvertragsnr As Long
    Public Property _ADsubeU As String = ""

    ''' <summary>
    ''' ADsube comes through a left join, so a link whose address row is missing still loads, with a
    ''' NULL name.
    ''' </summary>
    Friend Const cSelect As String = "SELECT MVERTRAG_AD.*, ADsube AS _ADsubeU FROM MVERTRAG_AD LEFT JOIN ADRESSE ON ADadnr = MVAadnr"

    Public Function Insert_MVERTRAG_AD(ByVal nMVERTRAG_AD As MVERTRAG_AD) As Boolean
        Return Einfügen(gCnn, "MVERTRAG_AD", KDB.Leerwerte(nMVERTRAG_AD))
    End Function

    Public Function Delete_MVERTRAG_AD(ByVal nMVERTRAG_AD As MVERTRAG_AD) As Boolean
        ' The row is identified by the pair of contract and address number, so only this one
        ' address is detached and the contract's other addresses stay.
        Return Ausführen(gCnn, "DELETE FROM MVERTRAG_AD WHERE MVAvertragsnr = ? AND MVAadnr = ?", "MVERTRAG_AD", nMVERTRAG_AD.MVAvertragsnr, nMVERTRAG_AD.MVAadnr)
    End Function
End Class

Public Class MVERTRAG_ADListe
    Private mListe As New List(Of MVERTRAG_AD)

    Public Function Load_MVERTRAG_AD_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' The list is replaced with the rows that nWhere selects, and True is returned regardless
        ' of how many rows were found.
        mListe = Lesen(Of MVERTRAG_AD)(gCnn, KDB.Abfrage(MVERTRAG_AD.cSelect, nLimit, nWhere), "MVERTRAG_AD")
        Return True
    End Function

    Public ReadOnly Property Count_MVERTRAG_AD As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_MVERTRAG_AD(ByVal i As Long) As MVERTRAG_AD
        ' Positions are 1-based: position 1 is the first row, and 0 or Count+1 give Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
