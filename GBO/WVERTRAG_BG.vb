Imports VELLENIA.syKonstanten

''' <summary>
''' Bankgarantie eines Werkvertrags (Tabelle WVERTRAG_BG).
''' </summary>
Public Class WVERTRAG_BG
    ''' <summary>
    ''' Not a column of WVERTRAG_BG. It is filled from the ADRESSE join in cSelect with the ADsube
    ''' of the address that WVBadnrbank points to.
    ''' </summary>
    Public Property _ADsube As String = ""
    Public Property WVBadnrbank As Long
    Public Property WVBadnrbankP As Long
    Public Property WVBaeda As Date
    Public Property WVBaeuser As String = ""
    Public Property WVBbemerkung As String = ""
    Public Property WVBbetrag As Decimal
    Public Property WVBdatablauf As Date
    Public Property WVBdatausgestellt As Date
    Public Property WVBdatrueckgabe As Date
    Public Property WVBerda As Date
    Public Property WVBeruser As String = ""
    Public Property WVBgarantieart As String = ""
    Public Property WVBloek As String = ""
    Public Property WVBnummer As String = ""
    Public Property WVBposnr As Long
    Public Property WVBstoreid As Long
    Public Property WVBwvnr As Long

    ''' <summary>
    ''' The LEFT JOIN keeps a guarantee whose WVBadnrbank matches no address. The ADsube of the
    ''' joined address is read under the alias _ADsube.
    ''' </summary>
    Friend Const cSelect As String = "SELECT WVERTRAG_BG.*, ADsube AS _ADsube FROM WVERTRAG_BG LEFT JOIN ADRESSE ON ADadnr = WVBadnrbank"

    Public Function Read_WVERTRAG_BG(ByVal nWVBwvnr As Long, ByVal nWVBposnr As Long) As WVERTRAG_BG
        ' The WHERE columns are qualified with the table name, which keeps them unambiguous next
        ' to the joined ADRESSE. The empty second argument of KDB.Abfrage is the slot that the
        ' list loads use for their limit text.
        Return LesenEins(Of WVERTRAG_BG)(gCnn, KDB.Abfrage(cSelect, "", "WHERE WVERTRAG_BG.WVBwvnr = ? AND WVERTRAG_BG.WVBposnr = ?"), "WVERTRAG_BG", nWVBwvnr, nWVBposnr)
    End Function

    Public Function Insert_WVERTRAG_BG(ByVal nWVERTRAG_BG As WVERTRAG_BG) As Boolean
        ' The creation stamp is written onto the caller's object before the insert, so the caller
        ' sees gWinUser and the time even when Einfügen returns False.
        nWVERTRAG_BG.WVBeruser = gWinUser
        nWVERTRAG_BG.WVBerda = Now
        Return Einfügen(gCnn, "WVERTRAG_BG", KDB.Leerwerte(nWVERTRAG_BG))
    End Function

    Public Function Update_WVERTRAG_BG(ByVal nWVERTRAG_BG As WVERTRAG_BG) As Boolean
        nWVERTRAG_BG.WVBaeuser = gWinUser
        nWVERTRAG_BG.WVBaeda = Now
        ' The row is keyed on WVBwvnr plus WVBposnr. KDB.Ohne is given the creation columns
        ' WVBeruser and WVBerda, which only Insert_WVERTRAG_BG stamps.
        Return Ändern(gCnn, "WVERTRAG_BG", KDB.Leerwerte(nWVERTRAG_BG), {"WVBwvnr", "WVBposnr"}, KDB.Ohne(gCnn, "WVERTRAG_BG", "WVBeruser", "WVBerda"))
    End Function

    ''' <summary>
    ''' Schreibt nur die Dokument-Id der Garantie.
    ''' </summary>
    Public Function Update_WVERTRAG_BG_doc(ByVal nWVERTRAG_BG As WVERTRAG_BG) As Boolean
        ' Only WVBstoreid is listed as a column. Unlike Update_WVERTRAG_BG, this sets no change
        ' user or time and passes the object without KDB.Leerwerte.
        Return Ändern(gCnn, "WVERTRAG_BG", nWVERTRAG_BG, {"WVBwvnr", "WVBposnr"}, {"WVBstoreid"})
    End Function

    Public Function Delete_WVERTRAG_BG(ByVal nWVERTRAG_BG As WVERTRAG_BG) As Boolean
        ' Only the two key properties of the passed object are read, so the other fields may be
        ' empty.
        Return Ausführen(gCnn, "DELETE FROM WVERTRAG_BG WHERE WVBwvnr = ? AND WVBposnr = ?", "WVERTRAG_BG", nWVERTRAG_BG.WVBwvnr, nWVERTRAG_BG.WVBposnr)
    End Function
End Class

