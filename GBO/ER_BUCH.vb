Imports VELLENIA.syKonstanten

''' <summary>
''' Eingangsbuch der gescannten Belege (Tabelle ER_BUCH), je Barcode ERBbarcode.
''' </summary>
Public Class ER_BUCH
    Public Property _ERerechnungsnr As String = ""
    Public Property ERBadnr As Long
    Public Property ERBaeda As Date
    Public Property ERBaeuser As String = ""
    Public Property ERBbarcode As Long
    Public Property ERBbemerkungen As String = ""
    Public Property ERBdatum As Date
    Public Property ERBerda As Date
    Public Property ERBeruser As String = ""
    Public Property ERBfile As String = ""
    Public Property ERBid As Long
    Public Property ERBimport As String = ""
    Public Property ERBmandant As String = ""
    Public Property ERBposnr As Long
    Public Property ERBstandort As String = ""
    Public Property ERBstatus As String = ""
    Public Property ERBstoreid As Long
    Public Property ERBsube As String = ""
    Public Property ERBwvnr As Long

    ''' <summary>
    ''' The join on ERBwvnr and ERBposnr brings the linked invoice's number into _ERerechnungsnr.
    ''' Entries without a linked invoice still appear.
    ''' </summary>
    Friend Const cSelect As String = "SELECT ER_BUCH.*, ERerechnungsnr AS _ERerechnungsnr FROM ER_BUCH LEFT JOIN ER ON ERwvnr = ERBwvnr AND ERposnr = ERBposnr"

    ''' <summary>
    ''' Reads by ERBid, the key that Update_ER_BUCH and Delete_ER_BUCH also use.
    ''' </summary>
    Public Function Read_ER_BUCH(ByVal nERBid As Long) As ER_BUCH
        Return LesenEins(Of ER_BUCH)(gCnn, KDB.Abfrage(cSelect, "", "WHERE ER_BUCH.ERBid = ?"), "ER_BUCH", nERBid)
    End Function

    ''' <summary>
    ''' Erster Eintrag zum Barcode (mit Rechnung: der dieser Rechnung zugeordnete).
    ''' </summary>
    Public Function Read_ER_BUCH_Barcode(ByVal nERBbarcode As Long, Optional ByVal nERBwvnr As Long = -1, Optional ByVal nERBposnr As Long = -1) As ER_BUCH
        ' With nERBwvnr below 0 (the default -1), any entry with the barcode qualifies. Entries
        ' are ordered by ERBid ascending, so of ids 7 and 9 the query lists 7 first.
        If nERBwvnr < 0 Then Return LesenEins(Of ER_BUCH)(gCnn, KDB.Abfrage(cSelect, "", "WHERE ERBbarcode = ? ORDER BY ERBid"), "ER_BUCH", nERBbarcode)
        ' Otherwise barcode, contract and position must all match. nERBposnr is compared as given,
        ' so passing only nERBwvnr compares ERBposnr with -1.
        Return LesenEins(Of ER_BUCH)(gCnn, KDB.Abfrage(cSelect, "", "WHERE ERBbarcode = ? AND ERBwvnr = ? AND ERBposnr = ? ORDER BY ERBid"), "ER_BUCH", nERBbarcode, nERBwvnr, nERBposnr)
    End Function

    ''' <summary>
    ''' Stamps the creator fields on the passed object, then inserts.
    ''' </summary>
    Public Function Insert_ER_BUCH(ByVal nER_BUCH As ER_BUCH) As Boolean
        nER_BUCH.ERBeruser = gWinUser
        nER_BUCH.ERBerda = Now
        Return Einfügen(gCnn, "ER_BUCH", KDB.Leerwerte(nER_BUCH))
    End Function

    ''' <summary>
    ''' Keyed by ERBid. Stamps the change fields, with the creation fields handed to KDB.Ohne for
    ''' the column list.
    ''' </summary>
    Public Function Update_ER_BUCH(ByVal nER_BUCH As ER_BUCH) As Boolean
        nER_BUCH.ERBaeuser = gWinUser
        nER_BUCH.ERBaeda = Now
        Return Ändern(gCnn, "ER_BUCH", KDB.Leerwerte(nER_BUCH), {"ERBid"}, KDB.Ohne(gCnn, "ER_BUCH", "ERBeruser", "ERBerda"))
    End Function

    ''' <summary>
    ''' Deletes only the book entry; the linked invoice is not touched.
    ''' </summary>
    Public Function Delete_ER_BUCH(ByVal nER_BUCH As ER_BUCH) As Boolean
        Return Ausführen(gCnn, "DELETE FROM ER_BUCH WHERE ERBid = ?", "ER_BUCH", nER_BUCH.ERBid)
    End Function
End Class

Public Class ER_BUCHListe
    Private mListe As New List(Of ER_BUCH)

    ''' <summary>
    ''' Replaces the list from the joined select and always returns True.
    ''' </summary>
    Public Function Load_ER_BUCH_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        mListe = Lesen(Of ER_BUCH)(gCnn, KDB.Abfrage(ER_BUCH.cSelect, nLimit, nWhere), "ER_BUCH")
        Return True
    End Function

    Public ReadOnly Property Count_ER_BUCH As Long
        Get
            Return mListe.Count
        End Get
    End Property

    ''' <summary>
    ''' 1-based: Get_ER_BUCH(1) is the first entry, while 0 or values beyond Count give Nothing.
    ''' </summary>
    Public Function Get_ER_BUCH(ByVal i As Long) As ER_BUCH
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
