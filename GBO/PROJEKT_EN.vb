Imports VELLENIA.syKonstanten

''' <summary>
''' Projekteinnahme (Tabelle PROJEKT_EN): Datum und Betrag einer Einnahme des Projekts.
''' </summary>
Public Class PROJEKT_EN
    ''' <summary>
    ''' PEaeda and PEaeuser are stamped by Update_PROJEKT_EN, and PEerda and PEeruser by
    ''' Insert_PROJEKT_EN, so callers need not set them.
    ''' </summary>
    Public Property PEaeda As Date
    Public Property PEaeuser As String = ""
    Public Property PEbemerkung As String = ""
    Public Property PEbetrag As Decimal
    Public Property PEdatum As Date
    Public Property PEerda As Date
    Public Property PEeruser As String = ""
    Public Property PEid As Long
    Public Property PEloek As String = ""
    Public Property PEprojektnr As Long

    Public Function Read_PROJEKT_EN(ByVal nId As Long) As PROJEKT_EN
        ' Looks the row up by PEid alone. The instance it is called on plays no part, so New
        ' PROJEKT_EN().Read_PROJEKT_EN(n) is enough.
        Return LesenEins(Of PROJEKT_EN)(gCnn, "SELECT * FROM PROJEKT_EN WHERE PEid = ?", "PROJEKT_EN", nId)
    End Function

    Public Function Insert_PROJEKT_EN(ByVal nPROJEKT_EN As PROJEKT_EN) As Boolean
        ' The stamps are written onto the caller's object before the insert, so the object carries
        ' them afterwards even when the insert fails.
        nPROJEKT_EN.PEeruser = gWinUser
        nPROJEKT_EN.PEerda = Now
        Return Einfügen(gCnn, "PROJEKT_EN", nPROJEKT_EN)
    End Function

    Public Function Update_PROJEKT_EN(ByVal nPROJEKT_EN As PROJEKT_EN) As Boolean
        nPROJEKT_EN.PEaeuser = gWinUser
        nPROJEKT_EN.PEaeda = Now
        ' Keyed on PEid. The column list from SpaltenOhne leaves out PEeruser and PEerda, so an
        ' update keeps the creation stamp as stored.
        Return Ändern(gCnn, "PROJEKT_EN", nPROJEKT_EN, {"PEid"}, SpaltenOhne(gCnn, "PROJEKT_EN", "PEeruser", "PEerda"))
    End Function

    ''' <summary>
    ''' Entfernt die Einnahme (die Liste zeigt alle Sätze des Projekts).
    ''' </summary>
    Public Function Delete_PROJEKT_EN(ByVal nPROJEKT_EN As PROJEKT_EN) As Boolean
        Return Ausführen(gCnn, "DELETE FROM PROJEKT_EN WHERE PEid = ?", "PROJEKT_EN", nPROJEKT_EN.PEid)
    End Function
End Class

Public Class PROJEKT_ENListe
    Private mListe As New List(Of PROJEKT_EN)

    Public Sub Load_PROJEKT_EN_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' nLimit goes between SELECT and *, and nWhere goes after the table name. For example,
        ' "TOP 10" with "WHERE PEprojektnr = 5" gives SELECT TOP 10 * FROM PROJEKT_EN WHERE
        ' PEprojektnr = 5. Each call replaces the previous list.
        mListe = Lesen(Of PROJEKT_EN)(gCnn, "SELECT " & nLimit & " * FROM PROJEKT_EN " & nWhere, "PROJEKT_EN")
    End Sub

    Public ReadOnly Property Count_PROJEKT_EN As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_PROJEKT_EN(ByVal i As Long) As PROJEKT_EN
        Return Eintrag(mListe, i)
    End Function
End Class
