Imports VELLENIA.syKonstanten

''' <summary>
''' Lieferantenvorgaben für Eingangsrechnungen (Tabelle ER_LIEF), ERLprojektnr -1 = Standard des Lieferanten, 0 = alle Projekte.
''' </summary>
Public Class ER_LIEF
    Public Property ERLadnr As Long
    Public Property ERLeavorlagenr As String = ""
    Public Property ERLnettotage As Long
    Public Property ERLprfrist As Long
    Public Property ERLprojektnr As Long
    Public Property ERLskontoproz As Decimal
    Public Property ERLskontotage As Long
    Public Property ERLustproz As Decimal
    Public Property ERLwcd As String = ""
    Public Property _ADsubeU As String = ""

    ''' <summary>
    ''' The supplier's ADsube comes in through the ADRESSE join as _ADsubeU.
    ''' </summary>
    Friend Const cSelect As String = "SELECT ER_LIEF.*, ADsube AS _ADsubeU FROM ER_LIEF LEFT JOIN ADRESSE ON ADadnr = ERLadnr"

    ''' <summary>
    ''' No user or time stamps are set for this table.
    ''' </summary>
    Public Function Insert_ER_LIEF(ByVal nER_LIEF As ER_LIEF) As Boolean
        Return Einfügen(gCnn, "ER_LIEF", KDB.Leerwerte(nER_LIEF))
    End Function

    ''' <summary>
    ''' Legt die Vorgaben an oder überschreibt die vorhandenen.
    ''' </summary>
    Public Function Insert_Update_ER_LIEF(ByVal nER_LIEF As ER_LIEF) As Boolean
        ' A record is identified by project and supplier. With no row for, say, project -1 and
        ' supplier 40, the record is inserted; otherwise the existing one is overwritten. The
        ' check and the write are separate statements.
        If KDB.Betrag(gCnn, "SELECT COUNT(*) FROM ER_LIEF WHERE ERLprojektnr = ? AND ERLadnr = ?", "ER_LIEF", nER_LIEF.ERLprojektnr, nER_LIEF.ERLadnr) = 0 Then Return Insert_ER_LIEF(nER_LIEF)
        ' Ändern gets the key columns here but no column list.
        Return Ändern(gCnn, "ER_LIEF", KDB.Leerwerte(nER_LIEF), {"ERLprojektnr", "ERLadnr"})
    End Function

    Public Function Delete_ER_LIEF(ByVal nER_LIEF As ER_LIEF) As Boolean
        ' Deletes only the row for this exact project number, so deleting project 12 leaves the
        ' supplier's -1 and 0 rows.
        Return Ausführen(gCnn, "DELETE FROM ER_LIEF WHERE ERLprojektnr = ? AND ERLadnr = ?", "ER_LIEF", nER_LIEF.ERLprojektnr, nER_LIEF.ERLadnr)
    End Function
End Class

Public Class ER_LIEFListe
    Private mListe As New List(Of ER_LIEF)

    Public Function Load_ER_LIEF_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        ' Replaces the list from the joined select and returns True in every case.
        mListe = Lesen(Of ER_LIEF)(gCnn, KDB.Abfrage(ER_LIEF.cSelect, nLimit, nWhere), "ER_LIEF")
        Return True
    End Function

    Public ReadOnly Property Count_ER_LIEF As Long
        Get
            Return mListe.Count
        End Get
    End Property

    ''' <summary>
    ''' 1-based index; values outside 1 to Count return Nothing.
    ''' </summary>
    Public Function Get_ER_LIEF(ByVal i As Long) As ER_LIEF
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
