Imports VELLENIA.syKonstanten

''' <summary>
''' Einbehalt/Abzug einer Eingangsrechnung (Tabelle ER_EINBEHALTE).
''' </summary>
Public Class ER_EINBEHALTE
    Public Property EREabzugsart As String = ""
    Public Property EREadnr As Long
    Public Property EREaeda As Date
    Public Property EREaeuser As String = ""
    Public Property EREberbas As String = ""
    Public Property EREbetrag As Decimal
    Public Property EREbezeichnung As String = ""
    Public Property EREeanr As Long
    Public Property EREeavorlagenr As String = ""
    Public Property EREerda As Date
    Public Property EREeruser As String = ""
    Public Property EREloek As String = ""
    Public Property EREposnr As Long
    Public Property EREprojektnr As Long
    Public Property EREproz As Decimal
    Public Property EREtage As Long
    Public Property EREwvnr As Long

    ''' <summary>
    ''' Plain select without joins, shared with ER_EINBEHALTEListe.
    ''' </summary>
    Friend Const cSelect As String = "SELECT * FROM ER_EINBEHALTE"

    ''' <summary>
    ''' The key has four parts: contract, invoice position, template number and template position. A
    ''' Nothing template number is queried as "".
    ''' </summary>
    Public Function Read_ER_EINBEHALTE(ByVal nEREwvnr As Long, ByVal nEREposnr As Long, ByVal nEREeavorlagenr As String, ByVal nEREeanr As Long) As ER_EINBEHALTE
        Return LesenEins(Of ER_EINBEHALTE)(gCnn, KDB.Abfrage(cSelect, "", "WHERE ER_EINBEHALTE.EREwvnr = ? AND ER_EINBEHALTE.EREposnr = ? AND ER_EINBEHALTE.EREeavorlagenr = ? AND ER_EINBEHALTE.EREeanr = ?"), "ER_EINBEHALTE", nEREwvnr, nEREposnr, If(nEREeavorlagenr, ""), nEREeanr)
    End Function

    ''' <summary>
    ''' Gleichnamiger Einbehalt der letzten früheren Rechnung (bis Position nEREposnr) des Vertrags.
    ''' </summary>
    Public Function Read_ER_EINBEHALTE_DR(ByVal nEREwvnr As Long, ByVal nEREposnr As Long, ByVal nEREbezeichnung As String) As ER_EINBEHALTE
        ' Takes the contract's rows up to and including nEREposnr with exactly this name, newest
        ' position first. With positions 2, 5 and 8, nEREposnr 6 gives 5, and nEREposnr 5 gives 5
        ' itself. TOP 1 limits the result to one row.
        Return LesenEins(Of ER_EINBEHALTE)(gCnn, "SELECT TOP 1 * FROM ER_EINBEHALTE WHERE EREwvnr = ? AND EREposnr <= ? AND EREbezeichnung = ? ORDER BY EREposnr DESC", "ER_EINBEHALTE", nEREwvnr, nEREposnr, If(nEREbezeichnung, ""))
    End Function

    ''' <summary>
    ''' Skontobedingung (Abzugsart "S") der Rechnung.
    ''' </summary>
    Public Function Read_ER_EINBEHALTE_Skonto(ByVal nEREwvnr As Long, ByVal nEREposnr As Long) As ER_EINBEHALTE
        ' Filters on abzugsart 'S' without ORDER BY, so if an invoice had several such rows, the
        ' query does not fix which one is read.
        Return LesenEins(Of ER_EINBEHALTE)(gCnn, "SELECT * FROM ER_EINBEHALTE WHERE EREwvnr = ? AND EREposnr = ? AND EREabzugsart = 'S'", "ER_EINBEHALTE", nEREwvnr, nEREposnr)
    End Function

    ''' <summary>
    ''' Stamps the creating user and the time on the passed object before the insert.
    ''' </summary>
    Public Function Insert_ER_EINBEHALTE(ByVal nER_EINBEHALTE As ER_EINBEHALTE) As Boolean
        nER_EINBEHALTE.EREeruser = gWinUser
        nER_EINBEHALTE.EREerda = Now
        Return Einfügen(gCnn, "ER_EINBEHALTE", KDB.Leerwerte(nER_EINBEHALTE))
    End Function

    ''' <summary>
    ''' Updates by the full four-part key. The creation fields are handed to KDB.Ohne for the column
    ''' list.
    ''' </summary>
    Public Function Update_ER_EINBEHALTE(ByVal nER_EINBEHALTE As ER_EINBEHALTE) As Boolean
        nER_EINBEHALTE.EREaeuser = gWinUser
        nER_EINBEHALTE.EREaeda = Now
        Return Ändern(gCnn, "ER_EINBEHALTE", KDB.Leerwerte(nER_EINBEHALTE), {"EREwvnr", "EREposnr", "EREeavorlagenr", "EREeanr"}, KDB.Ohne(gCnn, "ER_EINBEHALTE", "EREeruser", "EREerda"))
    End Function

    ''' <summary>
    ''' KDB.Leerwerte is applied before the four key values are read, and all four must match for a
    ''' row to be deleted.
    ''' </summary>
    Public Function Delete_ER_EINBEHALTE(ByVal nER_EINBEHALTE As ER_EINBEHALTE) As Boolean
        KDB.Leerwerte(nER_EINBEHALTE)
        Return Ausführen(gCnn, "DELETE FROM ER_EINBEHALTE WHERE EREwvnr = ? AND EREposnr = ? AND EREeavorlagenr = ? AND EREeanr = ?", "ER_EINBEHALTE", nER_EINBEHALTE.EREwvnr, nER_EINBEHALTE.EREposnr, nER_EINBEHALTE.EREeavorlagenr, nER_EINBEHALTE.EREeanr)
    End Function
End Class

Public Class ER_EINBEHALTEListe
    Private mListe As New List(Of ER_EINBEHALTE)

    ''' <summary>
    ''' Replaces the list and returns True regardless of the row count.
    ''' </summary>
    Public Function Load_ER_EINBEHALTE_Liste(ByVal nLimit As String, ByVal nWhere As String) As Boolean
        mListe = Lesen(Of ER_EINBEHALTE)(gCnn, KDB.Abfrage(ER_EINBEHALTE.cSelect, nLimit, nWhere), "ER_EINBEHALTE")
        Return True
    End Function

    Public ReadOnly Property Count_ER_EINBEHALTE As Long
        Get
            Return mListe.Count
        End Get
    End Property

    ''' <summary>
    ''' 1-based index; out-of-range values return Nothing.
    ''' </summary>
    Public Function Get_ER_EINBEHALTE(ByVal i As Long) As ER_EINBEHALTE
        If i < 1 OrElse i > mListe.Count Then Return Nothing
        Return mListe(i - 1)
    End Function
End Class
