''' <summary>
''' Verbindung zur Firmen-Datenbank (gCnn). Modus "A" = Access-Datei (nPfad ist die .mdb),
''' "S" = SQL Server (nPfad ist der Katalog auf gSQLserver). Ob die Verbindung offen ist, prüft
''' der Aufrufer über gCnn.State; nach einem Fehler bleibt sie geschlossen.
''' </summary>
Public Class dbConnection

    Public Sub Connect(ByVal nPfad As String, ByVal nModus As String)
        gDBsql = If(nModus = "S", "S", "A")
        Verbinden(gCnn, ConnectionString(nPfad, gDBsql, False))
    End Sub

    ''' <summary>
    ''' Öffnet die Access-Datei exklusiv, z.B. für ein Datenbank-Update.
    ''' </summary>
    Public Sub ConnectExclusive(ByVal nPfad As String)
        gDBsql = "A"
        Verbinden(gCnn, ConnectionString(nPfad, "A", True))
    End Sub

    Public Sub DisConnect()
        gCnn.Close()
    End Sub

    ''' <summary>
    ''' Jet: "Provider=gMdbProvider;Data Source=pfad", SQL Server: "Provider=gSQLprovider;
    ''' Data Source=gSQLserver;Initial Catalog=katalog". Leere Provider gelten als die Vorgaben.
    ''' </summary>
    Friend Shared Function ConnectionString(ByVal nPfad As String, ByVal nModus As String, ByVal nExklusiv As Boolean) As String
        If nModus = "S" Then
            Return "Provider=" & If(Len(gSQLprovider) > 0, gSQLprovider, "SQLOLEDB.1") _
                 & ";Data Source=" & gSQLserver & ";Initial Catalog=" & nPfad & ";Integrated Security=SSPI"
        End If
        Return "Provider=" & If(Len(gMdbProvider) > 0, gMdbProvider, "Microsoft.Jet.OLEDB.4.0") _
             & ";Data Source=" & nPfad & If(nExklusiv, ";Mode=Share Exclusive", "")
    End Function

    ''' <summary>
    ''' Schließt nCnn, setzt den neuen ConnectionString und öffnet. Ein Fehler wird nur
    ''' protokolliert; die Verbindung bleibt dann geschlossen.
    ''' </summary>
    Friend Shared Sub Verbinden(ByVal nCnn As OleDb.OleDbConnection, ByVal nConnectionString As String)
        Try
            nCnn.Close()
            nCnn.ConnectionString = nConnectionString
            nCnn.Open()
        Catch ex As Exception
            Trace.WriteLine("Datenbank nicht geöffnet: " & nConnectionString & " | " & ex.Message)
            nCnn.Close()
        End Try
    End Sub

End Class

''' <summary>
''' Verbindung zu PelvetorMain (gCnnM). Der Modus der Aufrufer ist 1 (Access-Datei); "S" öffnet
''' den Katalog auf gSQLserver.
''' </summary>
Public Class dbConnectionM
    Public Sub Connect(ByVal nPfad As String, ByVal nModus As Object)
        dbConnection.Verbinden(gCnnM, dbConnection.ConnectionString(nPfad, If(CStr(nModus) = "S", "S", "A"), False))
    End Sub
End Class

''' <summary>
''' Verbindung zur Arbeitsdatenbank PelvetorTemp (gCnnT).
''' </summary>
Public Class dbConnectionT
    Public Sub Connect(ByVal nPfad As String, ByVal nModus As String)
        dbConnection.Verbinden(gCnnT, dbConnection.ConnectionString(nPfad, nModus, False))
    End Sub
End Class

''' <summary>
''' Verbindung zur Vorlage-Datenbank (gCnnTemplate), immer eine Access-Datei.
''' </summary>
Public Class dbConnectionTemplate
    Public Sub Connect(ByVal nPfad As String)
        dbConnection.Verbinden(gCnnTemplate, dbConnection.ConnectionString(nPfad, "A", False))
    End Sub

    Public Sub DisConnect()
        gCnnTemplate.Close()
    End Sub
End Class

''' <summary>
''' Eigene Verbindung zur Firmen-Datenbank für den Outlook-Abgleich im Hintergrund (gCnnThread).
''' </summary>
Public Class dbConnectionThread
    Public Sub Connect(ByVal nPfad As String, ByVal nModus As String)
        dbConnection.Verbinden(gCnnThread, dbConnection.ConnectionString(nPfad, nModus, False))
    End Sub

    Public Sub DisConnect()
        gCnnThread.Close()
    End Sub
End Class
