Imports VELLENIA.syKonstanten

''' <summary>
''' Weitere Adresse zu einem Kaufvertrag (Tabelle KVERTRAG_AD), z.B. Miteigentümer; _ADsubeU ihr Name.
''' </summary>
Public Class KVERTRAG_AD
    Public Property KVAadnr As Long
    ''' <summary>
    ''' KVAvertragsnr and KVAadnr together pick the row that Delete_KVERTRAG_AD removes.
    ''' </summary>
    Public Property KVAvertragsnr As Long
    ' aus verknüpften Tabellen
    Public Property _ADsubeU As String = ""

    Public Function Insert_KVERTRAG_AD(ByVal nKVERTRAG_AD As KVERTRAG_AD) As Boolean
        Return Einfügen(gCnn, "KVERTRAG_AD", nKVERTRAG_AD)
    End Function

    Public Function Delete_KVERTRAG_AD(ByVal nKVERTRAG_AD As KVERTRAG_AD) As Boolean
        ' Deletes only the link row in KVERTRAG_AD. The address in ADRESSE stays untouched.
        Return Ausführen(gCnn, "DELETE FROM KVERTRAG_AD WHERE KVAvertragsnr = ? AND KVAadnr = ?", "KVERTRAG_AD", nKVERTRAG_AD.KVAvertragsnr, nKVERTRAG_AD.KVAadnr)
    End Function
End Class

Public Class KVERTRAG_ADListe
    Private mListe As New List(Of KVERTRAG_AD)

    Public Sub Load_KVERTRAG_AD_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' The LEFT JOIN keeps a link whose address has no ADRESSE row, so such a link is still
        ' listed, without a name.
        mListe = Lesen(Of KVERTRAG_AD)(gCnn, "SELECT " & nLimit & " KVERTRAG_AD.*, ADsube AS _ADsubeU FROM KVERTRAG_AD LEFT JOIN ADRESSE ON ADadnr = KVAadnr " & nWhere, "KVERTRAG_AD")
    End Sub

    Public ReadOnly Property Count_KVERTRAG_AD As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_KVERTRAG_AD(ByVal i As Long) As KVERTRAG_AD
        Return Eintrag(mListe, i)
    End Function
End Class
