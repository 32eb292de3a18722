Imports Xunit
Imports VELLENIA

' Braucht den Datenbank-Server von db/start mit der Datenbank PelvetorMain.
Public Class DbConnectionTests

    <Fact>
    Public Sub dbConnectionM_ÖffnetPelvetorMainAusDemProgrammordner()
        ' The provider setting is cleared so that the assertion on the connection string checks
        ' that Connect still writes the Jet 4.0 provider; the Finally block puts the setting back
        ' for later tests.
        syKonstanten.gMdbProvider = ""
        Dim cM As New dbConnectionM
        cM.Connect(syKonstanten.gPath & "\PelvetorMain.mdb", 1)
        Try
            ' Connect keeps its connection in the shared syKonstanten.gCnnM, not on the instance,
            ' so both the state and the connection string are read from there.
            Assert.Equal(ConnectionState.Open, syKonstanten.gCnnM.State)
            Assert.Equal("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & syKonstanten.gPath & "\PelvetorMain.mdb", syKonstanten.gCnnM.ConnectionString)
        Finally
            syKonstanten.gCnnM.Close()
            syKonstanten.gMdbProvider = "Microsoft.Jet.OLEDB.4.0"
        End Try
    End Sub

    <Fact>
    Public Sub dbConnection_SqlServer_ÖffnetKatalogUndMerktModus()
        ' gSQLserver is global, so the Finally block clears it again and later tests start without
        ' a server address.
        syKonstanten.gSQLserver = "127.0.0.1"
        Dim cnn As New dbConnection
        cnn.Connect("PelvetorMain", "S")
        Try
            Assert.Equal(ConnectionState.Open, syKonstanten.gCnn.State)
            ' The mode letter "S" passed to Connect is expected to be kept in gDBsql.
            Assert.Equal("S", syKonstanten.gDBsql)
            Assert.Contains("Initial Catalog=PelvetorMain", syKonstanten.gCnn.ConnectionString)
        Finally
            cnn.DisConnect()
            syKonstanten.gSQLserver = ""
        End Try
        ' This is checked after the Finally block, so it shows that DisConnect closed the shared
        ' connection.
        Assert.Equal(ConnectionState.Closed, syKonstanten.gCnn.State)
    End Sub

    <Fact>
    Public Sub dbConnectionT_FehlendeDatenbank_BleibtGeschlossen()
        Dim cT As New dbConnectionT
        cT.Connect(syKonstanten.gPath & "\PelvetorMain.mdb", "A")
        Assert.Equal(ConnectionState.Open, syKonstanten.gCnnT.State)

        ' Connecting the same instance to a file that does not exist must not throw; gCnnT ends up
        ' closed but already carries the new path, so the earlier open connection is not kept.
        cT.Connect(syKonstanten.gPath & "\PelvetorFehlt.mdb", "A")
        Assert.Equal(ConnectionState.Closed, syKonstanten.gCnnT.State)
        Assert.Contains("PelvetorFehlt.mdb", syKonstanten.gCnnT.ConnectionString)
    End Sub

End Class
