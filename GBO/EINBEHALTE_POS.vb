Imports VELLENIA.syKonstanten

''' <summary>
''' Position einer Einbehaltvorlage (Tabelle EINBEHALTE_POS).
''' </summary>
Public Class EINBEHALTE_POS
    Public Property EAPabzugsart As String = ""
    Public Property EAPaeda As Date
    Public Property EAPaeuser As String = ""
    Public Property EAPberbassr As String = ""
    Public Property EAPberbastr As String = ""
    Public Property EAPbetrag As Decimal
    Public Property EAPbezeichnung As String = ""
    Public Property EAPbezugsgroesse As String = ""
    Public Property EAPeanr As Long
    Public Property EAPeavorlagenr As String = ""
    Public Property EAPerda As Date
    Public Property EAPeruser As String = ""
    Public Property EAPloek As String = ""
    Public Property EAPprozent As Decimal
    Public Property EAPtage As Long
    Public Property EAPtageTR As Long

    ''' <summary>
    ''' Shared by Read_EINBEHALTE_POS and EINBEHALTE_POSListe, which add their WHERE text and limit
    ''' through KDB.Abfrage.
    ''' </summary>
    Friend Const cSelect As String = "SELECT * FROM EINBEHALTE_POS"

    ''' <summary>
    ''' Looks up one position by template number and position number. A Nothing template number is
    ''' sent as "", so Read_EINBEHALTE_POS(Nothing, 3) queries EAPeavorlagenr = '' and EAPeanr = 3.
    ''' </summary>
    Public Function Read_EINBEHALTE_POS(ByVal nEAPeavorlagenr As String, ByVal nEAPeanr As Long) As EINBEHALTE_POS
        Return LesenEins(Of EINBEHALTE_POS)(gCnn, KDB.Abfrage(cSelect, "", "WHERE EINBEHALTE_POS.EAPeavorlagenr = ? AND EINBEHALTE_POS.EAPeanr = ?"), "EINBEHALTE_POS", If(nEAPeavorlagenr, ""), nEAPeanr)
    End Function

    ''' <summary>
    ''' Stamps the creating Windows user and the time on the passed object itself before inserting,
    ''' so the caller sees the stamp afterwards.
    ''' </summary>
    Public Function Insert_EINBEHALTE_POS(ByVal nEINBEHALTE_POS As EINBEHALTE_POS) As Boolean
        nEINBEHALTE_POS.EAPeruser = gWinUser
        nEINBEHALTE_POS.EAPerda = Now
        Return Einfügen(gCnn, "EINBEHALTE_POS", KDB.Leerwerte(nEINBEHALTE_POS))
    End Function

    ''' <summary>
    ''' Stamps the change fields and writes the row keyed by template and position number. The
    ''' creation fields EAPeruser and EAPerda are handed to KDB.Ohne for the column list.
    ''' </summary>
    Public Function Update_EINBEHALTE_POS(ByVal nEINBEHALTE_POS As EINBEHALTE_POS) As Boolean
        nEINBEHALTE_POS.EAPaeuser = gWinUser
        nEINBEHALTE_POS.EAPaeda = Now
        Return Ändern(gCnn, "EINBEHALTE_POS", KDB.Leerwerte(nEINBEHALTE_POS), {"EAPeavorlagenr", "EAPeanr"}, KDB.Ohne(gCnn, "EINBEHALTE_POS", "EAPeruser", "EAPerda"))
    End Function

    ''' <summary>
    ''' KDB.Leerwerte runs on the object before its two key values are read for the DELETE. Its
    ''' return value is not used.
    ''' </summary>
    Public Function Delete_EINBEHALTE_POS(ByVal nEINBEHALTE_POS As EINBEHALTE_POS) As Boolean
        KDB.Leerwerte(nEINBEHALTE_POS)
        Return Ausführen(gCnn, "DELETE FROM EINBEHALTE_POS WHERE EAPeavorlagenr = ? AND EAPeanr = ?", "EINBEHALTE_POS", nEINBEHALTE_POS.EAPeavorlagenr, nEINBEHALTE_POS.EAPeanr)
    End Function
End Class

Public Class EINBEHALTE_POSListe
    Private mListe As New List(Of EINBEHALTE_POS)

    ''' <summary>
    ''' Replaces the whole list with the rows for nWhere and nLimit, and returns True in every case.
    ''' </summary>
    Public Function Load_EINBEHALTE_POS_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        mListe = Lesen(Of EINBEHALTE_POS)(gCnn, KDB.Abfrage(EINBEHALTE_POS.cSelect, nLimit, nWhere), "EINBEHALTE_POS")
        Return True
    End Function

    Public ReadOnly Property Count_EINBEHALTE_POS As Long
        Get
            Return mListe.Count
        End Get
    End Property

    ''' <summary>
    ''' The index is 1-based: i = 1 gives the first row, while 0 or Count + 1 give Nothing instead
    ''' of an exception.
    ''' </summary>
    Public Function Get_EINBEHALTE_POS(ByVal i As Long) As EINBEHALTE_POS
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
