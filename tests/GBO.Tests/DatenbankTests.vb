Imports OleDb
Imports Xunit
Imports VELLENIA
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Datenbankwege des Programms über den OleDb-Ersatz: Verbindungen der Form "A" (Jet-Datei) und "S"
''' (SQL-Katalog) aus dbConnection, SQL von OleCommand und den Lade-Methoden der Business-Objekte.
''' </summary>
<Collection("Datenbank")>
Public Class DatenbankTests
    Implements IDisposable

    ''' <summary>
    ''' Each test opens the Jet file connection as gCnn and then clears old dbtest rows, so the
    ''' fixed keys the tests insert cannot collide with rows left by an earlier run.
    ''' </summary>
    Public Sub New()
        Call New dbConnection().Connect("D:\Daten\Firma1\Pelvetor.mdb", "A")
        Aufräumen()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Aufräumen()
    End Sub

    ''' <summary>
    ''' Deletes every BENUTZER row whose key starts with dbtest, which covers every key the tests
    ''' create. It runs on the shared gCnn, so it acts on whichever connection was opened last.
    ''' </summary>
    Private Shared Sub Aufräumen()
        syFunktionen.OleCommand(New OleDbCommand("DELETE FROM BENUTZER WHERE USRbenutzer LIKE 'dbtest%'", gCnn), "BENUTZER")
    End Sub

    ''' <summary>
    ''' The four parameters are added in the column order of the INSERT because the ? placeholders
    ''' are bound by position. The stored name is "Name " plus the key, which the read-back checks.
    ''' </summary>
    Private Shared Sub Benutzer(ByVal name As String, ByVal wvoutlook As Boolean, ByVal lastlogin As Date)
        Dim cmd As New OleDbCommand("INSERT INTO BENUTZER (USRbenutzer, USRname, USRwvoutlook, USRlastlogin) VALUES (?, ?, ?, ?)", gCnn)
        cmd.Parameters.AddWithValue("@USRbenutzer", name)
        cmd.Parameters.AddWithValue("@USRname", "Name " & name)
        cmd.Parameters.AddWithValue("@USRwvoutlook", wvoutlook)
        cmd.Parameters.AddWithValue("@USRlastlogin", lastlogin)
        Assert.True(syFunktionen.OleCommand(cmd, "BENUTZER"))
    End Sub

    ''' <summary>
    ''' Loads the list with the caller's limit and WHERE/ORDER text, then reads positions 1 to
    ''' Count, so Get_BENUTZER is 1-based. A count of 0 gives an empty Range and an empty array.
    ''' </summary>
    Private Shared Function Namen(ByVal limit As String, ByVal where As String) As String()
        Dim l As New GBO.BENUTZERListe
        l.Load_BENUTZER_Liste(limit, where)
        Return Enumerable.Range(1, CInt(l.Count_BENUTZER)).Select(Function(i) l.Get_BENUTZER(i).USRbenutzer).ToArray
    End Function

    <Fact>
    Public Sub JetDateiUndSqlKatalog_LesenDieselbeFirmendatenbank()
        Benutzer("dbtest_a", False, #3/1/2026#)

        Dim sqlForm As New dbConnection
        gSQLserver = "server.example"
        ' After the "S" connect, gCnn is the catalog connection, so the following read finds the
        ' row inserted through the Jet file only if both reach the same data.
        sqlForm.Connect("Pelvetor", "S")
        Assert.Equal(ConnectionState.Open, gCnn.State)

        Dim b As GBO.BENUTZER = New GBO.BENUTZER().Read_BENUTZER("dbtest_a", False)
        Assert.Equal("Name dbtest_a", b.USRname)
        Assert.Equal(#3/1/2026#, b.USRlastlogin)
    End Sub

    <Fact>
    Public Sub JetSql_DatumsliteralKlammernTopUndTrue_WerdenAusgeführt()
        Benutzer("dbtest_a", True, #3/1/2026#)
        Benutzer("dbtest_b", True, #3/5/2026#)
        Benutzer("dbtest_c", False, #3/9/2026#)

        ' Of the three logins only b and c lie after the date literal, so only they pass; the
        ' square-bracketed column name and the Jet true in the next query must also run unchanged.
        Assert.Equal({"dbtest_b", "dbtest_c"}, Namen("", "WHERE [USRbenutzer] LIKE 'dbtest%' AND USRlastlogin > #03/02/2026# ORDER BY USRbenutzer"))
        Assert.Equal({"dbtest_a", "dbtest_b"}, Namen("", "WHERE USRbenutzer LIKE 'dbtest%' AND USRwvoutlook = true ORDER BY USRbenutzer"))
        ' With descending order, TOP 1 returns the last key, dbtest_c.
        Assert.Equal({"dbtest_c"}, Namen("TOP 1", "WHERE USRbenutzer LIKE 'dbtest%' ORDER BY USRbenutzer DESC"))
    End Sub

    <Fact>
    Public Sub Fragezeichen_BindenNachReihenfolgeNichtNachNamen()
        Benutzer("dbtest_a", False, #3/1/2026#)

        ' The placeholders are filled by position, not by parameter name. The first value,
        ' although named @USRbenutzer, goes into USRname, and the second selects the row, which
        ' the read-back confirms.
        Dim cmd As New OleDbCommand("UPDATE BENUTZER SET USRname = ? WHERE USRbenutzer = ?", gCnn)
        cmd.Parameters.AddWithValue("@USRbenutzer", "Geändert")
        cmd.Parameters.AddWithValue("@USRname", "dbtest_a")
        Assert.True(syFunktionen.OleCommand(cmd, "BENUTZER"))

        Assert.Equal("Geändert", New GBO.BENUTZER().Read_BENUTZER("dbtest_a", False).USRname)
    End Sub
End Class
