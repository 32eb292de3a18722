Imports VELLENIA.syKonstanten

''' <summary>
''' Mietzahlung (Tabelle MVERTRAG_ZA) zu einem Vorschreibungsmonat MVZmonat.
''' </summary>
Public Class MVERTRAG_ZA
    Public Property MVZausbuchkz As Long
    Public Property MVZbeleg As String = ""
    Public Property MVZbemerkungen As String = ""
    Public Property MVZbetrag As Decimal
    Public Property MVZdatum As Date
    Public Property MVZmonat As Date
    Public Property MVZposnr As Long
    Public Property MVZvertragsnr As Long

    Friend Const cSelect As String = "SELECT * FROM MVERTRAG_ZA"

    Public Function Clone() As MVERTRAG_ZA
        ' MemberwiseClone copies every member. Because all of them are numbers, dates or strings,
        ' changing the copy leaves the original unchanged.
        Return CType(MemberwiseClone(), MVERTRAG_ZA)
    End Function

    Public Function Insert_MVERTRAG_ZA(ByVal nMVERTRAG_ZA As MVERTRAG_ZA) As Boolean
        Return Einfügen(gCnn, "MVERTRAG_ZA", KDB.Leerwerte(nMVERTRAG_ZA))
    End Function

    Public Function Update_MVERTRAG_ZA(ByVal nMVERTRAG_ZA As MVERTRAG_ZA) As Boolean
        ' The key is contract plus MVZposnr. Unlike the other updates here, no column list is
        ' passed.
        Return Ändern(gCnn, "MVERTRAG_ZA", KDB.Leerwerte(nMVERTRAG_ZA), {"MVZvertragsnr", "MVZposnr"})
    End Function

    Public Function Delete_MVERTRAG_ZA(ByVal nMVERTRAG_ZA As MVERTRAG_ZA) As Boolean
        ' One payment is removed, identified by contract and its position number MVZposnr.
        Return Ausführen(gCnn, "DELETE FROM MVERTRAG_ZA WHERE MVZvertragsnr = ? AND MVZposnr = ?", "MVERTRAG_ZA", nMVERTRAG_ZA.MVZvertragsnr, nMVERTRAG_ZA.MVZposnr)
    End Function
End Class

Public Class MVERTRAG_ZAListe
    Private mListe As New List(Of MVERTRAG_ZA)

    Public Function Load_MVERTRAG_ZA_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' The list is replaced by the payments that nWhere selects, and True is returned
        ' regardless.
        mListe = Lesen(Of MVERTRAG_ZA)(gCnn, KDB.Abfrage(MVERTRAG_ZA.cSelect, nLimit, nWhere), "MVERTRAG_ZA")
        Return True
    End Function

    Public ReadOnly Property Count_MVERTRAG_ZA As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_MVERTRAG_ZA(ByVal i As Long) As MVERTRAG_ZA
        ' Position i reads list index i-1; 0 or more than Count gives Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
