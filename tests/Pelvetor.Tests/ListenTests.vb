Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Listen der Bereiche des Hauptprogramms (Liste_Basis): die Bankenliste zeigt die Banken, die der
''' Suchbegriff in Name, BLZ, BIC oder Ort trifft, und ohne Recht auf den Bereich bleibt sie leer.
''' </summary>
<Collection("Datenbank")>
Public Class ListenTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for every test, so each test starts here. The constructor
    ''' connects to the database, removes leftover test banks and then inserts three banks with the
    ''' keys T9001 to T9003, all in the same town.
    ''' </summary>
    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        gWinUser = "pelvetor"
        Aufräumen()
        ' Only the first two names contain "Testbank", and only the third BIC starts with
        ' "ANDKAT". Each search below therefore hits a known subset.
        For Each b As String() In {New String() {"T9001", "Testbank Nord", "TSTBATWW"}, New String() {"T9002", "Testbank Süd", "TSTBATXX"},
                                   New String() {"T9003", "Andere Kasse", "ANDKATWW"}}
            Dim cmd As New OleDbCommand("INSERT INTO BANK (BLZblz, BLZname1, BLZBIC, BLZort) VALUES (?, ?, ?, 'Wien')", gCnn)
            cmd.Parameters.AddWithValue("?", b(0))
            cmd.Parameters.AddWithValue("?", b(1))
            cmd.Parameters.AddWithValue("?", b(2))
            cmd.ExecuteNonQuery()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
    End Sub

    Private Shared Sub Aufräumen()
        ' The pattern 'T900%' matches only the inserted keys. This cleanup runs before inserting,
        ' for rows left by an aborted run, and again in Dispose.
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM BANK WHERE BLZblz LIKE 'T900%'", gCnn), "TEST")
    End Sub

    Private Shared Function Zeilen(ByVal nListe As Control) As List(Of String)
        Dim grid = CType(nListe.Controls("UltraGrid1"), Infragistics.Win.UltraWinGrid.UltraGrid)
        Dim l As New List(Of String)
        ' The BLZ values are collected in grid order, and Assert.Equal on arrays compares that
        ' order too.
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In grid.Rows
            l.Add(CStr(r.Cells("BLZ").Value))
        Next
        Return l
    End Function

    <Fact>
    Public Sub Bankenliste_SuchtInNameUndBIC()
        Using lst As New GUI.Bank_LST_BLZname1
            lst.Bank_LST_BLZname1_show("Testbank")
            Assert.Equal({"T9001", "T9002"}, Zeilen(lst))
            lst.Bank_LST_BLZname1_show("ANDKAT")
            Assert.Equal({"T9003"}, Zeilen(lst))
        End Using
    End Sub

    <Fact>
    Public Sub Bankenliste_OhneRechtBleibtLeer()
        ' The user is set before the list is created. This user has no right on the area, so the
        ' same search that finds two banks above must return no rows.
        gWinUser = "niemand"
        Using lst As New GUI.Bank_LST_BLZname1
            lst.Bank_LST_BLZname1_show("Testbank")
            Assert.Empty(Zeilen(lst))
        End Using
    End Sub
End Class
