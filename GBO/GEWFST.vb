Imports VELLENIA.syKonstanten

''' <summary>
''' Fertigstellungsgrad eines Gewerks zu einem Monat (Tabelle GEWFST).
''' </summary>
Public Class GEWFST
    Public Property GFSbaulos As String = ""
    Public Property GFSdat As Date
    Public Property GFSfstproz As Decimal
    Public Property GFSgewerknr As String = ""
    Public Property GFSgewgruppe As String = ""
    Public Property GFSprojektnr As Long

    ''' <summary>
    ''' Five-column key shared by Update and Delete; its five placeholders always bind after any SET
    ''' parameters, in the order project, lot, group, trade, date.
    ''' </summary>
    Private Const cSchlüssel As String = "WHERE GFSprojektnr = ? AND GFSbaulos = ? AND GFSgewgruppe = ? AND GFSgewerknr = ? AND GFSdat = ?"

    Public Function Insert_GEWFST(ByVal nGEWFST As GEWFST) As Boolean
        Return Einfügen(gCnn, "GEWFST", KDB.Leerwerte(nGEWFST))
    End Function

    ''' <summary>
    ''' Schreibt den Satz mit dem Datum nGFSdat des Objekts unter dem Datum nNeuesDatum zurück.
    ''' </summary>
    Public Function Update_GEWFST(ByVal nGEWFST As GEWFST, ByVal nNeuesDatum As Date) As Boolean
        With KDB.Leerwerte(nGEWFST)
            ' Binding is positional: nNeuesDatum and GFSfstproz fill the SET part, and the
            ' object's old GFSdat comes last to find the row. Passing that same date as
            ' nNeuesDatum only changes the percentage. All values come from the KDB.Leerwerte
            ' result, not from nGEWFST directly.
            Return Ausführen(gCnn, "UPDATE GEWFST SET GFSdat = ?, GFSfstproz = ? " & cSchlüssel, "GEWFST", nNeuesDatum, .GFSfstproz, .GFSprojektnr, .GFSbaulos, .GFSgewgruppe, .GFSgewerknr, .GFSdat)
        End With
    End Function

    Public Function Delete_GEWFST(ByVal nGEWFST As GEWFST) As Boolean
        With KDB.Leerwerte(nGEWFST)
            Return Ausführen(gCnn, "DELETE FROM GEWFST " & cSchlüssel, "GEWFST", .GFSprojektnr, .GFSbaulos, .GFSgewgruppe, .GFSgewerknr, .GFSdat)
        End With
    End Function
End Class

Public Class GEWFSTListe
    Private mListe As New List(Of GEWFST)

    Public Function Load_GEWFST_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' The query is concatenated here rather than built with KDB.Abfrage, so nLimit lands
        ' between SELECT and * and nWhere after the table name; empty strings give a plain full
        ' read.
        mListe = Lesen(Of GEWFST)(gCnn, "SELECT " & nLimit & " * FROM GEWFST " & nWhere, "GEWFST")
        Return True
    End Function

    Public ReadOnly Property Count_GEWFST As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_GEWFST(ByVal i As Long) As GEWFST
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
