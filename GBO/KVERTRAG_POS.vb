Imports VELLENIA.syKonstanten

''' <summary>
''' Position eines Kaufvertrags (Tabelle KVERTRAG_POS): Zahlungstermin KVPzahlung mit Anteil und
''' Betrag, Positionsart ("V" Vertrag, "M" Mehrpreis ...), abgerechnet mit Rechnung KVParechnungsnr.
''' </summary>
Public Class KVERTRAG_POS
    Public Property KVPaeda As Date
    Public Property KVPaeuser As String = ""
    Public Property KVPangefordert As Date
    ''' <summary>
    ''' Percentage share of the contract price. KVERTRAG.SqlListe sums it over billed positions into
    ''' _BTVGp.
    ''' </summary>
    Public Property KVPanteilproz As Decimal
    ''' <summary>
    ''' 0 or NULL means not yet billed. Only such positions reach the payment-date list, and only
    ''' nonzero ones count toward _BTVGp.
    ''' </summary>
    Public Property KVParechnungsnr As Long
    Public Property KVParechnungspos As Long
    Public Property KVPaufZA As Boolean
    Public Property KVPbrutto As Decimal
    Public Property KVPdatbezahlt As Date
    ''' <summary>
    ''' Summed over all positions of the contract into KVERTRAG._KVKeinbehalt.
    ''' </summary>
    Public Property KVPeinbehalt As Decimal
    Public Property KVPerda As Date
    Public Property KVPeruser As String = ""
    Public Property KVPfaellig As Date
    Public Property KVPirechnungsnr As Long
    Public Property KVPirechnungspos As Long
    Public Property KVPjahr As Long
    Public Property KVPloek As String = ""
    Public Property KVPmeh As String = ""
    Public Property KVPmenge As Decimal
    ''' <summary>
    ''' KVERTRAG._KVPmmxls takes the highest value of this field over the contract's positions.
    ''' </summary>
    Public Property KVPmmxls As Long
    Public Property KVPmwst As Decimal
    Public Property KVPmwstkz As Long
    Public Property KVPmwstproz As Decimal
    Public Property KVPnetto As Decimal
    Public Property KVPpositionsart As String = ""
    Public Property KVPposnr As Long
    Public Property KVPpreis As Decimal
    Public Property KVPtext As String = ""
    ''' <summary>
    ''' Written on its own by Update_KVERTRAG_POS_thz.
    ''' </summary>
    Public Property KVPthz As Long
    Public Property KVPvertragsnr As Long
    ''' <summary>
    ''' Payment-date code, matched against CTPindex of code ZAHLUNGSTERMIN in CODE_POS. An empty or
    ''' NULL code keeps the position out of the payment-date list.
    ''' </summary>
    Public Property KVPzahlung As String = ""
    Public Property KVPzahlungerwartet As Date
    ' aus verknüpften Tabellen
    Public Property _CTPtxt1 As String = ""
    Public Property _CTPtxt2 As String = ""
    Public Property _CTPtxt3 As String = ""

    Public Function Read_KVERTRAG_POS(ByVal nVertragsnr As Long, ByVal nPosnr As Long) As KVERTRAG_POS
        ' Contract number and position number together form the key here and in every update and
        ' delete below.
        Return LesenEins(Of KVERTRAG_POS)(gCnn, "SELECT * FROM KVERTRAG_POS WHERE KVPvertragsnr = ? AND KVPposnr = ?", "KVERTRAG_POS", nVertragsnr, nPosnr)
    End Function

    Public Function Insert_KVERTRAG_POS(ByVal nKVERTRAG_POS As KVERTRAG_POS) As Boolean
        nKVERTRAG_POS.KVPeruser = gWinUser
        nKVERTRAG_POS.KVPerda = Now
        Return Einfügen(gCnn, "KVERTRAG_POS", nKVERTRAG_POS)
    End Function

    Public Function Update_KVERTRAG_POS(ByVal nKVERTRAG_POS As KVERTRAG_POS) As Boolean
        nKVERTRAG_POS.KVPaeuser = gWinUser
        nKVERTRAG_POS.KVPaeda = Now
        ' The column list comes from SpaltenOhne with the creator columns named. The change stamp
        ' set just above goes with the object.
        Return Ändern(gCnn, "KVERTRAG_POS", nKVERTRAG_POS, {"KVPvertragsnr", "KVPposnr"}, SpaltenOhne(gCnn, "KVERTRAG_POS", "KVPeruser", "KVPerda"))
    End Function

    ''' <summary>
    ''' Nur das Treuhand-Kennzeichen der Position.
    ''' </summary>
    Public Function Update_KVERTRAG_POS_thz(ByVal nKVERTRAG_POS As KVERTRAG_POS) As Boolean
        ' Only KVPthz is written, with no change stamp.
        Return Ändern(gCnn, "KVERTRAG_POS", nKVERTRAG_POS, {"KVPvertragsnr", "KVPposnr"}, {"KVPthz"})
    End Function

    Public Function Delete_KVERTRAG_POS(ByVal nKVERTRAG_POS As KVERTRAG_POS) As Boolean
        Return Ausführen(gCnn, "DELETE FROM KVERTRAG_POS WHERE KVPvertragsnr = ? AND KVPposnr = ?", "KVERTRAG_POS",
                         nKVERTRAG_POS.KVPvertragsnr, nKVERTRAG_POS.KVPposnr)
    End Function
End Class

Public Class KVERTRAG_POSListe
    Private mListe As New List(Of KVERTRAG_POS)

    ''' <summary>
    ''' Positionen zur WHERE/ORDER-Angabe des Aufrufers (der Vertrag KVERTRAG ist verknüpft).
    ''' </summary>
    Public Sub Load_KVERTRAG_POS_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' Only KVERTRAG_POS columns are selected. The contract join just lets nWhere filter or
        ' sort on KVERTRAG columns, for example "WHERE KVKprojektnr = 7 ORDER BY KVPposnr".
        mListe = Lesen(Of KVERTRAG_POS)(gCnn, "SELECT " & nLimit & " KVERTRAG_POS.* FROM KVERTRAG_POS LEFT JOIN KVERTRAG ON KVKvertragsnr = KVPvertragsnr " & nWhere, "KVERTRAG_POS")
    End Sub

    ''' <summary>
    ''' Die noch nicht abgerechneten Zahlungstermine des Vertrags, je Termin eine Position mit den
    ''' Texten aus dem Code ZAHLUNGSTERMIN (_CTPtxt1..3).
    ''' </summary>
    Public Sub Load_KVERTRAG_POS_Zahlungstermine_Liste(ByVal nVertragsnr As Long, ByVal nLand As String)
        ' Positions sharing a KVPzahlung code collapse into one row carrying the lowest position
        ' number. Only KVPvertragsnr, KVPzahlung, KVPposnr and the three texts are set, so amounts
        ' stay at their defaults. For example, unbilled positions 1 and 2 with code A, unbilled 4
        ' with code B and billed 3 with code C give A (posnr 1), then B (posnr 4). The texts go
        ' through MIN because the query groups.
        mListe = Lesen(Of KVERTRAG_POS)(gCnn, "SELECT KVPvertragsnr, KVPzahlung, MIN(KVPposnr) AS KVPposnr, MIN(CTPtxt1) AS _CTPtxt1, MIN(CTPtxt2) AS _CTPtxt2, MIN(CTPtxt3) AS _CTPtxt3 " &
            "FROM KVERTRAG_POS LEFT JOIN CODE_POS ON CTPcodename = 'ZAHLUNGSTERMIN' AND CTPindex = KVPzahlung " &
            "WHERE KVPvertragsnr = ? AND COALESCE(KVParechnungsnr, 0) = 0 AND COALESCE(KVPzahlung, '') <> '' " &
            "GROUP BY KVPvertragsnr, KVPzahlung ORDER BY MIN(KVPposnr)", "KVERTRAG_POS", nVertragsnr)
    End Sub

    Public ReadOnly Property Count_KVERTRAG_POS As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_KVERTRAG_POS(ByVal i As Long) As KVERTRAG_POS
        Return Eintrag(mListe, i)
    End Function
End Class
