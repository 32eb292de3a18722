Imports VELLENIA.syKonstanten

''' <summary>
''' Einbehalt/Abzug eines Werkvertrags (Tabelle WVERTRAG_EA).
''' </summary>
Public Class WVERTRAG_EA
    Public Property WVEabzugsart As String = ""
    Public Property WVEaeda As Date
    Public Property WVEaeuser As String = ""
    Public Property WVEberbassr As String = ""
    Public Property WVEberbastr As String = ""
    Public Property WVEbetrag As Decimal
    Public Property WVEbezeichnung As String = ""
    Public Property WVEbezugsgroesse As String = ""
    ''' <summary>
    ''' WVEeanr is the entry number within the contract. Together with WVEwvnr it forms the key that
    ''' Read, Update and Delete match on.
    ''' </summary>
    Public Property WVEeanr As Long
    Public Property WVEerda As Date
    Public Property WVEeruser As String = ""
    Public Property WVEprozent As Decimal
    Public Property WVEtage As Long
    Public Property WVEtageTR As Long
    Public Property WVEwvnr As Long

    ''' <summary>
    ''' There is no join here, so no underscore property has to be filled; EAListe reuses this text
    ''' for its loads.
    ''' </summary>
    Friend Const cSelect As String = "SELECT * FROM WVERTRAG_EA"

    Public Function Read_WVERTRAG_EA(ByVal nWVEwvnr As Long, ByVal nWVEeanr As Long) As WVERTRAG_EA
        ' The columns are table-qualified like in the guarantee read, and the limit slot of
        ' KDB.Abfrage is left empty for a single-row read.
        Return LesenEins(Of WVERTRAG_EA)(gCnn, KDB.Abfrage(cSelect, "", "WHERE WVERTRAG_EA.WVEwvnr = ? AND WVERTRAG_EA.WVEeanr = ?"), "WVERTRAG_EA", nWVEwvnr, nWVEeanr)
    End Function

    Public Function Insert_WVERTRAG_EA(ByVal nWVERTRAG_EA As WVERTRAG_EA) As Boolean
        nWVERTRAG_EA.WVEeruser = gWinUser
        ' Insert is the only place these creation fields get a value. Update keeps them out of its
        ' column list through KDB.Ohne.
        nWVERTRAG_EA.WVEerda = Now
        Return Einfügen(gCnn, "WVERTRAG_EA", KDB.Leerwerte(nWVERTRAG_EA))
    End Function

    Public Function Update_WVERTRAG_EA(ByVal nWVERTRAG_EA As WVERTRAG_EA) As Boolean
        nWVERTRAG_EA.WVEaeuser = gWinUser
        nWVERTRAG_EA.WVEaeda = Now
        ' Both WVEwvnr and WVEeanr must be set on the object, because together they select the row
        ' to change.
        Return Ändern(gCnn, "WVERTRAG_EA", KDB.Leerwerte(nWVERTRAG_EA), {"WVEwvnr", "WVEeanr"}, KDB.Ohne(gCnn, "WVERTRAG_EA", "WVEeruser", "WVEerda"))
    End Function

    Public Function Delete_WVERTRAG_EA(ByVal nWVERTRAG_EA As WVERTRAG_EA) As Boolean
        ' Only the key pair of the object is used; the other properties play no part in the
        ' delete.
        Return Ausführen(gCnn, "DELETE FROM WVERTRAG_EA WHERE WVEwvnr = ? AND WVEeanr = ?", "WVERTRAG_EA", nWVERTRAG_EA.WVEwvnr, nWVERTRAG_EA.WVEeanr)
    End Function
End Class

Public Class WVERTRAG_EAListe
    ''' <summary>
    ''' The list is replaced as a whole by each load. It starts empty, so Count_WVERTRAG_EA is 0
    ''' before the first load.
    ''' </summary>
    Private mListe As New List(Of WVERTRAG_EA)

    ''' <summary>
    ''' nWhere is passed to KDB.Abfrage in the same form that Read uses, including its own WHERE
    ''' keyword. The method always returns True and has no failure result of its own.
    ''' </summary>
    Public Function Load_WVERTRAG_EA_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        mListe = Lesen(Of WVERTRAG_EA)(gCnn, KDB.Abfrage(WVERTRAG_EA.cSelect, nLimit, nWhere), "WVERTRAG_EA")
        Return True
    End Function

    Public ReadOnly Property Count_WVERTRAG_EA As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_WVERTRAG_EA(ByVal i As Long) As WVERTRAG_EA
        ' The index is 1-based. Zero, negative values and values past Count give Nothing instead
        ' of an exception: with 3 entries, i = 3 returns mListe(2) and i = 4 returns Nothing.
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
