Imports VELLENIA.syKonstanten

''' <summary>
''' Sonderwunsch zu einem Kaufvertrag (Tabelle KVERTRAG_SWK, Nummer KSKswnr je Vertrag) mit
''' Beschreibung, Betrag und Geschäftsfall.
''' </summary>
Public Class KVERTRAG_SWK
    Public Property KSKaeda As Date
    Public Property KSKaeuser As String = ""
    Public Property KSKbeschreibung As String = ""
    Public Property KSKbrutto As Decimal
    Public Property KSKdatum As Date
    Public Property KSKeinheitennr As String = ""
    Public Property KSKerda As Date
    Public Property KSKeruser As String = ""
    Public Property KSKgfnrpos As Long
    Public Property KSKgfnummer As Long
    ''' <summary>
    ''' KVERTRAG_SWPListe reads it as _KSKkzth for every position of this wish.
    ''' </summary>
    Public Property KSKkzth As String = ""
    Public Property KSKmwst As Decimal
    Public Property KSKmwstproz As Decimal
    Public Property KSKnetto As Decimal
    Public Property KSKprojektnr As Long
    Public Property KSKstoreid As Long
    ''' <summary>
    ''' Wish number, unique only together with KSKvertragsnr. Positions in KVERTRAG_SWP refer to it
    ''' through KSPvertragsnr and KSPswnr.
    ''' </summary>
    Public Property KSKswnr As Long
    Public Property KSKvertragsnr As Long

    Public Function Read_KVERTRAG_SWK(ByVal nVertragsnr As Long, ByVal nSwnr As Long) As KVERTRAG_SWK
        ' Looks the wish up by both key columns.
        Return LesenEins(Of KVERTRAG_SWK)(gCnn, "SELECT * FROM KVERTRAG_SWK WHERE KSKvertragsnr = ? AND KSKswnr = ?", "KVERTRAG_SWK", nVertragsnr, nSwnr)
    End Function

    Public Function Insert_KVERTRAG_SWK(ByVal nKVERTRAG_SWK As KVERTRAG_SWK) As Boolean
        ' The creator stamp is written into the caller's object before Einfügen runs.
        nKVERTRAG_SWK.KSKeruser = gWinUser
        nKVERTRAG_SWK.KSKerda = Now
        Return Einfügen(gCnn, "KVERTRAG_SWK", nKVERTRAG_SWK)
    End Function

    Public Function Update_KVERTRAG_SWK(ByVal nKVERTRAG_SWK As KVERTRAG_SWK) As Boolean
        nKVERTRAG_SWK.KSKaeuser = gWinUser
        nKVERTRAG_SWK.KSKaeda = Now
        ' Keyed by contract and wish number. SpaltenOhne gets the creator columns, and the change
        ' stamp is set on the object first.
        Return Ändern(gCnn, "KVERTRAG_SWK", nKVERTRAG_SWK, {"KSKvertragsnr", "KSKswnr"}, SpaltenOhne(gCnn, "KVERTRAG_SWK", "KSKeruser", "KSKerda"))
    End Function

    ''' <summary>
    ''' Nur der Geschäftsfall (Nummer und Position) des Sonderwunschs.
    ''' </summary>
    Public Function Update_KVERTRAG_SWK_GF(ByVal nKVERTRAG_SWK As KVERTRAG_SWK) As Boolean
        ' Only KSKgfnummer and KSKgfnrpos are written, with no change stamp.
        Return Ändern(gCnn, "KVERTRAG_SWK", nKVERTRAG_SWK, {"KSKvertragsnr", "KSKswnr"}, {"KSKgfnummer", "KSKgfnrpos"})
    End Function

    ''' <summary>
    ''' Entfernt den Sonderwunsch mit seinen Positionen.
    ''' </summary>
    Public Function Delete_KVERTRAG_SWK(ByVal nKVERTRAG_SWK As KVERTRAG_SWK) As Boolean
        ' Positions go first, then the header. AndAlso skips the header delete when the position
        ' delete returns False, so the wish stays in that case. The two are separate Ausführen
        ' calls, so a False from the second comes after the positions are already gone.
        Return Ausführen(gCnn, "DELETE FROM KVERTRAG_SWP WHERE KSPvertragsnr = ? AND KSPswnr = ?", "KVERTRAG_SWP", nKVERTRAG_SWK.KSKvertragsnr, nKVERTRAG_SWK.KSKswnr) AndAlso
               Ausführen(gCnn, "DELETE FROM KVERTRAG_SWK WHERE KSKvertragsnr = ? AND KSKswnr = ?", "KVERTRAG_SWK", nKVERTRAG_SWK.KSKvertragsnr, nKVERTRAG_SWK.KSKswnr)
    End Function
End Class

Public Class KVERTRAG_SWKListe
    ''' <summary>
    ''' Holds the rows of the latest Load_KVERTRAG_SWK_Liste, replaced on each load.
    ''' </summary>
    Private mListe As New List(Of KVERTRAG_SWK)

    Public Sub Load_KVERTRAG_SWK_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' nLimit and nWhere are placed verbatim, for example nWhere "WHERE KSKvertragsnr = 12
        ' ORDER BY KSKswnr".
        mListe = Lesen(Of KVERTRAG_SWK)(gCnn, "SELECT " & nLimit & " * FROM KVERTRAG_SWK " & nWhere, "KVERTRAG_SWK")
    End Sub

    Public ReadOnly Property Count_KVERTRAG_SWK As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_KVERTRAG_SWK(ByVal i As Long) As KVERTRAG_SWK
        Return Eintrag(mListe, i)
    End Function
End Class

''' <summary>
''' Zahlungsposition eines Sonderwunschs (Tabelle KVERTRAG_SWP), abgerechnet mit KSParechnungsnr.
''' </summary>
Public Class KVERTRAG_SWP
    Public Property KSPaeda As Date
    Public Property KSPaeuser As String = ""
    Public Property KSPangefordert As Date
    Public Property KSPanteilproz As Decimal
    ''' <summary>
    ''' Invoice that billed this position.
    ''' </summary>
    Public Property KSParechnungsnr As Long
    Public Property KSParechnungspos As Long
    Public Property KSPbrutto As Decimal
    Public Property KSPerda As Date
    Public Property KSPeruser As String = ""
    Public Property KSPmwst As Decimal
    Public Property KSPmwstproz As Decimal
    Public Property KSPnetto As Decimal
    Public Property KSPposnr As Long
    ''' <summary>
    ''' Ties the position to its wish. Together with KSPvertragsnr and KSPposnr it forms the
    ''' three-part key of Update_KVERTRAG_SWP.
    ''' </summary>
    Public Property KSPswnr As Long
    Public Property KSPtext As String = ""
    Public Property KSPvertragsnr As Long
    Public Property KSPzahlung As String = ""
    ' aus verknüpften Tabellen
    Public Property _KSKkzth As String = ""

    Public Function Insert_KVERTRAG_SWP(ByVal nKVERTRAG_SWP As KVERTRAG_SWP) As Boolean
        nKVERTRAG_SWP.KSPeruser = gWinUser
        ' The creator stamp is set on the caller's object before Einfügen runs.
        nKVERTRAG_SWP.KSPerda = Now
        Return Einfügen(gCnn, "KVERTRAG_SWP", nKVERTRAG_SWP)
    End Function

    Public Function Update_KVERTRAG_SWP(ByVal nKVERTRAG_SWP As KVERTRAG_SWP) As Boolean
        nKVERTRAG_SWP.KSPaeuser = gWinUser
        nKVERTRAG_SWP.KSPaeda = Now
        ' All three key columns are passed, so one position of one wish of one contract is
        ' written.
        Return Ändern(gCnn, "KVERTRAG_SWP", nKVERTRAG_SWP, {"KSPvertragsnr", "KSPswnr", "KSPposnr"}, SpaltenOhne(gCnn, "KVERTRAG_SWP", "KSPeruser", "KSPerda"))
    End Function
End Class

Public Class KVERTRAG_SWPListe
    Private mListe As New List(Of KVERTRAG_SWP)

    ''' <summary>
    ''' Positionen zur WHERE/ORDER-Angabe des Aufrufers (der Sonderwunsch KVERTRAG_SWK ist verknüpft).
    ''' </summary>
    Public Sub Load_KVERTRAG_SWP_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' The join matches both contract and wish number, because the same KSKswnr occurs under
        ' different contracts. A position without a wish row is still listed, with no _KSKkzth
        ' value.
        mListe = Lesen(Of KVERTRAG_SWP)(gCnn, "SELECT " & nLimit & " KVERTRAG_SWP.*, KSKkzth AS _KSKkzth FROM KVERTRAG_SWP " &
                                        "LEFT JOIN KVERTRAG_SWK ON KSKvertragsnr = KSPvertragsnr AND KSKswnr = KSPswnr " & nWhere, "KVERTRAG_SWP")
    End Sub

    Public ReadOnly Property Count_KVERTRAG_SWP As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_KVERTRAG_SWP(ByVal i As Long) As KVERTRAG_SWP
        Return Eintrag(mListe, i)
    End Function
End Class
