Imports VELLENIA.syKonstanten

''' <summary>
''' Position einer Gewerkvorlage (Tabelle GEWERK_VORLAGE_POS).
''' </summary>
Public Class GEWERK_VORLAGE_POS
    Public Property GWPaeda As Date
    Public Property GWPaeuser As String = ""
    Public Property GWPart As String = ""
    Public Property GWPberechnung As String = ""
    Public Property GWPbezeichnung As String = ""
    Public Property GWPerda As Date
    Public Property GWPeruser As String = ""
    Public Property GWPgewerknr As String = ""
    Public Property GWPgewgruppe As String = ""
    Public Property GWPgewgruppeU As String = ""
    Public Property GWPgwvorlage As String = ""
    Public Property GWPkonto As String = ""
    Public Property GWPkostenart As String = ""
    Public Property GWPkostSt As String = ""
    Public Property GWPkostTr As String = ""
    Public Property GWPloek As String = ""
    Public Property GWPustproz As Decimal
    Public Property GWPwert As Decimal

    ''' <summary>
    ''' Shared with GEWERK_VORLAGE_POSListe, which passes it to KDB.Abfrage together with the
    ''' caller's limit and WHERE text.
    ''' </summary>
    Friend Const cSelect As String = "SELECT * FROM GEWERK_VORLAGE_POS"

    ''' <summary>
    ''' Reads one position by its full key of template, group, subgroup and trade number; the four
    ''' values bind to the ? placeholders in the order they appear in the WHERE text, and each
    ''' Nothing becomes an empty string.
    ''' </summary>
    Public Function Read_GEWERK_VORLAGE_POS(ByVal nGWPgwvorlage As String, ByVal nGWPgewgruppe As String, ByVal nGWPgewgruppeU As String, ByVal nGWPgewerknr As String) As GEWERK_VORLAGE_POS
        Return LesenEins(Of GEWERK_VORLAGE_POS)(gCnn, KDB.Abfrage(cSelect, "", "WHERE GEWERK_VORLAGE_POS.GWPgwvorlage = ? AND GEWERK_VORLAGE_POS.GWPgewgruppe = ? AND GEWERK_VORLAGE_POS.GWPgewgruppeU = ? AND GEWERK_VORLAGE_POS.GWPgewerknr = ?"), "GEWERK_VORLAGE_POS", If(nGWPgwvorlage, ""), If(nGWPgewgruppe, ""), If(nGWPgewgruppeU, ""), If(nGWPgewerknr, ""))
    End Function

    ''' <summary>
    ''' Erste Position der Vorlage mit Gruppe und Gewerknummer (ohne Untergruppe).
    ''' </summary>
    Public Function Read_GEWERK_VORLAGE_POS(ByVal nGWPgwvorlage As String, ByVal nGWPgewgruppe As String, ByVal nGWPgewerknr As String) As GEWERK_VORLAGE_POS
        ' There is no subgroup condition and no ORDER BY, so positions that differ only in
        ' GWPgewgruppeU all match, and this query does not fix which of them comes back.
        Return LesenEins(Of GEWERK_VORLAGE_POS)(gCnn, "SELECT * FROM GEWERK_VORLAGE_POS WHERE GWPgwvorlage = ? AND GWPgewgruppe = ? AND GWPgewerknr = ?", "GEWERK_VORLAGE_POS", If(nGWPgwvorlage, ""), If(nGWPgewgruppe, ""), If(nGWPgewerknr, ""))
    End Function

    Public Function Insert_GEWERK_VORLAGE_POS(ByVal nGEWERK_VORLAGE_POS As GEWERK_VORLAGE_POS) As Boolean
        nGEWERK_VORLAGE_POS.GWPeruser = gWinUser
        nGEWERK_VORLAGE_POS.GWPerda = Now
        Return Einfügen(gCnn, "GEWERK_VORLAGE_POS", KDB.Leerwerte(nGEWERK_VORLAGE_POS))
    End Function

    Public Function Update_GEWERK_VORLAGE_POS(ByVal nGEWERK_VORLAGE_POS As GEWERK_VORLAGE_POS) As Boolean
        nGEWERK_VORLAGE_POS.GWPaeuser = gWinUser
        nGEWERK_VORLAGE_POS.GWPaeda = Now
        ' The WHERE key is taken from the object's current key values. Changing GWPgwvorlage,
        ' GWPgewgruppe, GWPgewgruppeU or GWPgewerknr before the call therefore targets another row
        ' instead of renaming this one.
        Return Ändern(gCnn, "GEWERK_VORLAGE_POS", KDB.Leerwerte(nGEWERK_VORLAGE_POS), {"GWPgwvorlage", "GWPgewgruppe", "GWPgewgruppeU", "GWPgewerknr"}, KDB.Ohne(gCnn, "GEWERK_VORLAGE_POS", "GWPeruser", "GWPerda"))
    End Function

    Public Function Delete_GEWERK_VORLAGE_POS(ByVal nGEWERK_VORLAGE_POS As GEWERK_VORLAGE_POS) As Boolean
        ' Deletes by the same four-column key as Update, with Nothing mapped to an empty string; a
        ' position stored with an empty subgroup is only matched when GWPgewgruppeU is empty or
        ' Nothing.
        Return Ausführen(gCnn, "DELETE FROM GEWERK_VORLAGE_POS WHERE GWPgwvorlage = ? AND GWPgewgruppe = ? AND GWPgewgruppeU = ? AND GWPgewerknr = ?", "GEWERK_VORLAGE_POS", If(nGEWERK_VORLAGE_POS.GWPgwvorlage, ""), If(nGEWERK_VORLAGE_POS.GWPgewgruppe, ""), If(nGEWERK_VORLAGE_POS.GWPgewgruppeU, ""), If(nGEWERK_VORLAGE_POS.GWPgewerknr, ""))
    End Function
End Class

Public Class GEWERK_VORLAGE_POSListe
    Private mListe As New List(Of GEWERK_VORLAGE_POS)

    Public Function Load_GEWERK_VORLAGE_POS_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' Replaces the whole list on each call and returns True whatever the result, so an empty
        ' result shows up as Count 0 rather than as False.
        mListe = Lesen(Of GEWERK_VORLAGE_POS)(gCnn, KDB.Abfrage(GEWERK_VORLAGE_POS.cSelect, nLimit, nWhere), "GEWERK_VORLAGE_POS")
        Return True
    End Function

    Public ReadOnly Property Count_GEWERK_VORLAGE_POS As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_GEWERK_VORLAGE_POS(ByVal i As Long) As GEWERK_VORLAGE_POS
        ' Positions are 1-based: with three rows, i = 3 returns mListe(2), while 0 or 4 returns
        ' Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
