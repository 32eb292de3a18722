Imports VELLENIA.syKonstanten

''' <summary>
''' Weiterverrechnung (Tabelle ER_VERR): Betrag einer Rechnung ERWwvnr/ERWposnr (oder eines Mangels
''' ERWmangelid), der an Werkvertrag ERWwvnr2 weiterverrechnet wird (_GEWnummer: Gewerk dieses Vertrags).
''' </summary>
Public Class ER_VERR
    Public Property _ERdatum As Date
    Public Property _ERerechnungsnr As String = ""
    Public Property _ERgfnrpos2 As Long
    Public Property _ERgfnummer2 As Long
    Public Property _ERsube As String = ""
    Public Property _ERustproz As Decimal
    Public Property _ERzahlbetrag As Decimal
    Public Property _GEWbezeichnung As String = ""
    Public Property _GEWnummer As String = ""
    Public Property _WVsube As String = ""
    Public Property ERWabgerechnet As String = ""
    Public Property ERWaeda As Date
    Public Property ERWaeuser As String = ""
    Public Property ERWart As String = ""
    Public Property ERWbezeichnung As String = ""
    Public Property ERWbrutto As Decimal
    Public Property ERWid As Long
    Public Property ERWmangelid As Long
    Public Property ERWnetto As Decimal
    Public Property ERWposnr As Long
    Public Property ERWprojektnr As Long
    Public Property ERWwvnr As Long
    Public Property ERWwvnr2 As Long

    ''' <summary>
    ''' Every join is a LEFT JOIN, so a transfer row comes back even when its invoice, address,
    ''' target contract or trade is missing. In that case the matching underscore columns are null.
    ''' AE is the invoice's address, reached through ERadnr. AW is the address of the target
    ''' contract ERWwvnr2, reached through WVadnr. The trade is matched on all four key columns of
    ''' that target contract.
    ''' </summary>
    Friend Const cSelect As String = "SELECT ER_VERR.*, ERdatum AS _ERdatum, ERerechnungsnr AS _ERerechnungsnr, ERgfnummer2 AS _ERgfnummer2, ERgfnrpos2 AS _ERgfnrpos2, ERustproz AS _ERustproz, ERzahlbetrag AS _ERzahlbetrag, " &
        "AE.ADsube AS _ERsube, AW.ADsube AS _WVsube, GEWbezeichnung AS _GEWbezeichnung, GEWnummer AS _GEWnummer " &
        "FROM ((((ER_VERR LEFT JOIN ER ON ERwvnr = ERWwvnr AND ERposnr = ERWposnr) LEFT JOIN ADRESSE AE ON AE.ADadnr = ERadnr) " &
        "LEFT JOIN WVERTRAG ON WVwvnr = ERWwvnr2) LEFT JOIN ADRESSE AW ON AW.ADadnr = WVadnr) " &
        "LEFT JOIN GEWERKE ON GEWprojektnr = WVprojektnr AND GEWbaulos = WVbaulos AND GEWgewgruppe = WVgewgruppe AND GEWgewerknr = WVgewerknr"

    Public Function Read_ER_VERR(ByVal nERWid As Long) As ER_VERR
        ' The row is looked up by ERWid alone. The instance this is called on is not used.
        Return LesenEins(Of ER_VERR)(gCnn, KDB.Abfrage(cSelect, "", "WHERE ER_VERR.ERWid = ?"), "ER_VERR", nERWid)
    End Function

    Public Function Insert_ER_VERR(ByVal nER_VERR As ER_VERR) As Boolean
        Return Einfügen(gCnn, "ER_VERR", KDB.Leerwerte(nER_VERR))
    End Function

    Public Function Update_ER_VERR(ByVal nER_VERR As ER_VERR) As Boolean
        ' The change user and time are set on the caller's object before writing, so that object
        ' carries the new stamp afterwards. Insert_ER_VERR sets no stamp.
        nER_VERR.ERWaeuser = gWinUser
        nER_VERR.ERWaeda = Now
        ' The row to change is identified by ERWid only.
        Return Ändern(gCnn, "ER_VERR", KDB.Leerwerte(nER_VERR), {"ERWid"})
    End Function

    Public Function Delete_ER_VERR(ByVal nER_VERR As ER_VERR) As Boolean
        Return Ausführen(gCnn, "DELETE FROM ER_VERR WHERE ERWid = ?", "ER_VERR", nER_VERR.ERWid)
    End Function
End Class

Public Class ER_VERRListe
    ''' <summary>
    ''' Each call to Load_ER_VERR_Liste replaces the whole list.
    ''' </summary>
    Private mListe As New List(Of ER_VERR)

    Public Function Load_ER_VERR_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' The caller's limit and where text go into the shared cSelect, so list rows carry the
        ' same joined underscore columns as Read_ER_VERR. The function always reports True.
        mListe = Lesen(Of ER_VERR)(gCnn, KDB.Abfrage(ER_VERR.cSelect, nLimit, nWhere), "ER_VERR")
        Return True
    End Function

    Public ReadOnly Property Count_ER_VERR As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_ER_VERR(ByVal i As Long) As ER_VERR
        ' Indexing is 1-based. With 3 rows, Get_ER_VERR(3) returns mListe(2), while 0 or 4 returns
        ' Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
