Imports VELLENIA.syKonstanten

''' <summary>
''' Elektronisch eingegangene Rechnung (Tabelle ER_ELO) mit Zuordnung zur Eingangsrechnung ELOwvnr/ELOposnr.
''' </summary>
Public Class ER_ELO
    Public Property ELOadnr As Long
    Public Property ELOaeda As Date
    Public Property ELOaeuser As String = ""
    Public Property ELObarcode As Long
    Public Property ELObemerkungen As String = ""
    Public Property ELOdatum As Date
    Public Property ELOerda As Date
    Public Property ELOeruser As String = ""
    Public Property ELOfällig As Date
    Public Property ELOid As Long
    Public Property ELOkommentar As String = ""
    Public Property ELOkurzbezeichnung As String = ""
    Public Property ELOnetto As Decimal
    Public Property ELOposnr As Long
    Public Property ELOprojektnr As Long
    Public Property ELOredat As Date
    Public Property ELOrenr As String = ""
    Public Property ELOstatus As String = ""
    Public Property ELOsube As String = ""
    Public Property ELOwcd As String = ""
    Public Property ELOwvnr As Long

    ''' <summary>
    ''' Plain select used by Read_ER_ELO.
    ''' </summary>
    Friend Const cSelect As String = "SELECT * FROM ER_ELO"

    Public Function Read_ER_ELO(ByVal nELOid As Long) As ER_ELO
        Return LesenEins(Of ER_ELO)(gCnn, KDB.Abfrage(cSelect, "", "WHERE ER_ELO.ELOid = ?"), "ER_ELO", nELOid)
    End Function

    ''' <summary>
    ''' Die der Eingangsrechnung zugeordnete elektronische Rechnung.
    ''' </summary>
    Public Function Read_ER_ELO_ER(ByVal nERwvnr As Long, ByVal nERposnr As Long) As ER_ELO
        ' Finds the row by its link to an invoice. Delete_ER resets links to 0/0, so a call with 0
        ' and 0 can match several unlinked rows, and the query has no ORDER BY.
        Return LesenEins(Of ER_ELO)(gCnn, "SELECT * FROM ER_ELO WHERE ELOwvnr = ? AND ELOposnr = ?", "ER_ELO", nERwvnr, nERposnr)
    End Function

    ''' <summary>
    ''' Keyed by ELOid. ELO.ERtoELOapprove sets the link and ELOstatus on the object and then calls
    ''' this method, which stamps the change fields. The creation fields are handed to KDB.Ohne for
    ''' the column list.
    ''' </summary>
    Public Function Update_ER_ELO(ByVal nER_ELO As ER_ELO) As Boolean
        nER_ELO.ELOaeuser = gWinUser
        nER_ELO.ELOaeda = Now
        Return Ändern(gCnn, "ER_ELO", KDB.Leerwerte(nER_ELO), {"ELOid"}, KDB.Ohne(gCnn, "ER_ELO", "ELOeruser", "ELOerda"))
    End Function

End Class

