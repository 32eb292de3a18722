Imports VELLENIA.syKonstanten

''' <summary>
''' Bankgarantie zu einem Kaufvertrag (Tabelle KVERTRAG_BG, Position KVBposnr): Bank, Betrag,
''' Laufzeit und abgelegtes Dokument (KVBstoreid); _ADsube ist der Käufer.
''' </summary>
Public Class KVERTRAG_BG
    ''' <summary>
    ''' Address of the bank. KVERTRAG.SqlListe looks it up in ADRESSE for _FinBank and, when a
    ''' contract has several guarantees, takes the lowest name by MIN.
    ''' </summary>
    Public Property KVBadnrbank As Long
    Public Property KVBadnrbankP As Long
    Public Property KVBaeda As Date
    Public Property KVBaeuser As String = ""
    Public Property KVBbemerkung As String = ""
    Public Property KVBbetrag As Decimal
    Public Property KVBdatablauf As Date
    Public Property KVBdatausgestellt As Date
    Public Property KVBdatrueckgabe As Date
    Public Property KVBeinmalerlag As Decimal
    Public Property KVBerda As Date
    Public Property KVBeruser As String = ""
    Public Property KVBgarantieart As String = ""
    Public Property KVBloek As String = ""
    Public Property KVBnummer As String = ""
    ''' <summary>
    ''' Together with KVBvertragsnr, this is the key for reading, updating, deleting and the
    ''' document update.
    ''' </summary>
    Public Property KVBposnr As Long
    Public Property KVBstoreid As Long
    Public Property KVBvertragsnr As Long
    ' aus verknüpften Tabellen
    Public Property _ADsube As String = ""

    Public Function Read_KVERTRAG_BG(ByVal nVertragsnr As Long, ByVal nPosnr As Long) As KVERTRAG_BG
        ' _ADsube comes through two LEFT JOINs, guarantee to contract and contract buyer KVKadnr
        ' to ADRESSE, so it is the first buyer's name, not the bank's. It gets no value when
        ' either link finds no row.
        Return LesenEins(Of KVERTRAG_BG)(gCnn, "SELECT KVERTRAG_BG.*, ADsube AS _ADsube FROM KVERTRAG_BG LEFT JOIN KVERTRAG ON KVKvertragsnr = KVBvertragsnr " &
                                         "LEFT JOIN ADRESSE ON ADadnr = KVKadnr WHERE KVBvertragsnr = ? AND KVBposnr = ?", "KVERTRAG_BG", nVertragsnr, nPosnr)
    End Function

    Public Function Insert_KVERTRAG_BG(ByVal nKVERTRAG_BG As KVERTRAG_BG) As Boolean
        nKVERTRAG_BG.KVBeruser = gWinUser
        nKVERTRAG_BG.KVBerda = Now
        Return Einfügen(gCnn, "KVERTRAG_BG", nKVERTRAG_BG)
    End Function

    Public Function Update_KVERTRAG_BG(ByVal nKVERTRAG_BG As KVERTRAG_BG) As Boolean
        nKVERTRAG_BG.KVBaeuser = gWinUser
        nKVERTRAG_BG.KVBaeda = Now
        ' Keyed by contract and position. The column list comes from SpaltenOhne with the creator
        ' columns named, and the change stamp is set on the object first.
        Return Ändern(gCnn, "KVERTRAG_BG", nKVERTRAG_BG, {"KVBvertragsnr", "KVBposnr"}, SpaltenOhne(gCnn, "KVERTRAG_BG", "KVBeruser", "KVBerda"))
    End Function

    ''' <summary>
    ''' Nur das abgelegte Garantiedokument.
    ''' </summary>
    Public Function Update_KVERTRAG_BG_doc(ByVal nKVERTRAG_BG As KVERTRAG_BG) As Boolean
        ' Only KVBstoreid is written and no change stamp is set, so storing a document leaves
        ' KVBaeuser and KVBaeda as they were.
        Return Ändern(gCnn, "KVERTRAG_BG", nKVERTRAG_BG, {"KVBvertragsnr", "KVBposnr"}, {"KVBstoreid"})
    End Function

    Public Function Delete_KVERTRAG_BG(ByVal nKVERTRAG_BG As KVERTRAG_BG) As Boolean
        ' The delete takes only KVBvertragsnr and KVBposnr from the object; no other field is
        ' read.
        Return Ausführen(gCnn, "DELETE FROM KVERTRAG_BG WHERE KVBvertragsnr = ? AND KVBposnr = ?", "KVERTRAG_BG", nKVERTRAG_BG.KVBvertragsnr, nKVERTRAG_BG.KVBposnr)
    End Function
End Class
