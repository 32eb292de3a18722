Imports VELLENIA.syKonstanten

''' <summary>
''' Mandant (Tabelle FIRMA in PelvetorMain): Name, Datenbank ("A" Access-Ordner oder "S" SQL-Katalog)
''' und Dokumentpfade.
''' </summary>
Public Class FIRMA
    Public Property FIRRid As Long
    Public Property FIRname1 As String = ""
    Public Property FIRname2 As String = ""
    Public Property FIRland As String = ""
    Public Property FIRplz As String = ""
    Public Property FIRort As String = ""
    Public Property FIRuidnr As String = ""
    Public Property FIRsql As String = ""
    Public Property FIRsqlsvr As String = ""
    Public Property FIRdir_db As String = ""
    Public Property FIRdir_dokvl As String = ""
    Public Property FIRdir_dokabl As String = ""
    Public Property FIRloek As String = ""
    Public Property FIRaeuser As String = ""
    Public Property FIRaeda As Date

    Public Function Read_FIRMA(ByVal nFIRRid As Long) As FIRMA
        ' Companies are read through gCnnM, not the gCnn connection used by the project tables.
        Return LesenEins(Of FIRMA)(gCnnM, "SELECT * FROM FIRMA WHERE FIRRid = ?", "FIRMA", nFIRRid)
    End Function

    ''' <summary>
    ''' Setzt das Löschkennzeichen; der Satz bleibt in der Liste sichtbar.
    ''' </summary>
    Public Function Delete_FIRMA(ByVal nFIRMA As FIRMA) As Boolean
        ' Deletion only sets FIRloek to '*' and stamps the changing user and time. The row stays
        ' in the table.
        Return Ausführen(gCnnM, "UPDATE FIRMA SET FIRloek = '*', FIRaeuser = ?, FIRaeda = ? WHERE FIRRid = ?", "FIRMA",
                         gWinUser, Now, nFIRMA.FIRRid)
    End Function
End Class

Public Class FIRMAListe
    Private mListe As New List(Of FIRMA)

    Public Sub Load_FIRMA_Liste(ByVal nLimit As String, ByVal nWhere As String)
        ' nLimit is placed between SELECT and *, and nWhere is appended as given. Rows marked with
        ' FIRloek '*' are not filtered out here.
        mListe = Lesen(Of FIRMA)(gCnnM, "SELECT " & nLimit & " * FROM FIRMA " & nWhere, "FIRMA")
    End Sub

    Public ReadOnly Property Count_FIRMA As Long
        Get
            Return mListe.Count
        End Get
    End Property

    Public Function Get_FIRMA(ByVal i As Long) As FIRMA
        ' Indexing is 1-based. Unlike the other lists there is no range test, so an index outside
        ' 1 to Count throws ArgumentOutOfRangeException instead of returning Nothing.
        Return mListe(i - 1)
    End Function
End Class
