Imports VELLENIA.syKonstanten

''' <summary>
''' Vorlage für Einbehalte/Abzüge (Tabelle EINBEHALTE).
''' </summary>
Public Class EINBEHALTE
    Public Property EAKaeda As Date
    Public Property EAKaeuser As String = ""
    Public Property EAKbezeichnung As String = ""
    Public Property EAKeavorlagenr As String = ""
    Public Property EAKerda As Date
    Public Property EAKeruser As String = ""
    Public Property EAKloek As String = ""
    Public Property EAKsort As Long
    Public Property EAKtext As String = ""

    ''' <summary>
    ''' Friend so that EINBEHALTEListe builds its list query from the same base SELECT.
    ''' </summary>
    Friend Const cSelect As String = "SELECT * FROM EINBEHALTE"

    Public Function Read_EINBEHALTE(ByVal nEAKeavorlagenr As String) As EINBEHALTE
        ' A Nothing number becomes an empty string before it is bound to the single ? placeholder.
        Return LesenEins(Of EINBEHALTE)(gCnn, KDB.Abfrage(cSelect, "", "WHERE EINBEHALTE.EAKeavorlagenr = ?"), "EINBEHALTE", If(nEAKeavorlagenr, ""))
    End Function

    Public Function Insert_EINBEHALTE(ByVal nEINBEHALTE As EINBEHALTE) As Boolean
        ' The creation user and time are stamped on the passed object itself, so the caller sees
        ' them after the call.
        nEINBEHALTE.EAKeruser = gWinUser
        nEINBEHALTE.EAKerda = Now
        Return Einfügen(gCnn, "EINBEHALTE", KDB.Leerwerte(nEINBEHALTE))
    End Function

    Public Function Update_EINBEHALTE(ByVal nEINBEHALTE As EINBEHALTE) As Boolean
        nEINBEHALTE.EAKaeuser = gWinUser
        nEINBEHALTE.EAKaeda = Now
        ' EAKeavorlagenr is passed as the key column, and EAKeruser and EAKerda are handed to
        ' KDB.Ohne; only the change stamps are set above.
        Return Ändern(gCnn, "EINBEHALTE", KDB.Leerwerte(nEINBEHALTE), {"EAKeavorlagenr"}, KDB.Ohne(gCnn, "EINBEHALTE", "EAKeruser", "EAKerda"))
    End Function

End Class

Public Class EINBEHALTEListe
    Private mListe As New List(Of EINBEHALTE)

    Public Function Load_EINBEHALTE_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' Each call replaces the whole list, and the function returns True whatever Lesen yields.
        mListe = Lesen(Of EINBEHALTE)(gCnn, KDB.Abfrage(EINBEHALTE.cSelect, nLimit, nWhere), "EINBEHALTE")
        Return True
    End Function

    Public ReadOnly Property Count_EINBEHALTE As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_EINBEHALTE(ByVal i As Long) As EINBEHALTE
        ' The index is 1-based, so 0 or anything above Count gives Nothing rather than an
        ' exception.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
