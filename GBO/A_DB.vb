Imports System.Reflection
Imports OleDb
Imports VELLENIA

''' <summary>
''' Gemeinsamer Datenbankteil der Business-Objekte: Spalten einer Tabelle werden auf die
''' gleichnamigen Public-Properties eines Objekts abgebildet (Groß-/Kleinschreibung egal).
''' Werte gehen immer als ?-Parameter in der Reihenfolge der Werte an die Datenbank.
''' </summary>
Friend Module A_DB

    Private ReadOnly mSpalten As New Dictionary(Of String, List(Of String))(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Die Verbindung, die ein Aufrufer als optionalen Parameter übergibt, sonst nStandard.
    ''' </summary>
    Friend Function Verbindung(ByVal nCnn As Object, ByVal nStandard As OleDbConnection) As OleDbConnection
        If TypeOf nCnn Is OleDbConnection Then Return CType(nCnn, OleDbConnection)
        Return nStandard
    End Function

    Friend Function Befehl(ByVal nCnn As OleDbConnection, ByVal nSql As String, ByVal nWerte() As Object) As OleDbCommand
        Dim cmd As New OleDbCommand(nSql, nCnn)
        For Each w As Object In nWerte
            cmd.Parameters.AddWithValue("?", DbWert(w))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Alle Zeilen der Abfrage als Objekte; bei einem Datenbankfehler eine leere Liste und die
    ''' Fehlermeldung.
    ''' </summary>
    Friend Function Lesen(Of T As New)(ByVal nCnn As OleDbConnection, ByVal nSql As String, ByVal nTabelle As String, ByVal ParamArray nWerte() As Object) As List(Of T)
        Dim liste As New List(Of T)
        Try
            Using rr As OleDbDataReader = Befehl(nCnn, nSql, nWerte).ExecuteReader()
                Dim props(rr.FieldCount - 1) As PropertyInfo
                For i As Integer = 0 To rr.FieldCount - 1
                    props(i) = GetType(T).GetProperty(rr.GetName(i), BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
                Next
                While rr.Read()
                    Dim obj As New T
                    For i As Integer = 0 To rr.FieldCount - 1
                        If props(i) IsNot Nothing AndAlso props(i).CanWrite Then
                            props(i).SetValue(obj, ObjWert(rr.GetValue(i), props(i).PropertyType), Nothing)
                        End If
                    Next
                    liste.Add(obj)
                End While
            End Using
        Catch ex As OleDbException
            syFunktionen.ShowDbError(ex, nSql, nTabelle)
        End Try
        Return liste
    End Function

    ''' <summary>
    ''' Die erste Zeile der Abfrage als Objekt, Nothing wenn keine da ist.
    ''' </summary>
    Friend Function LesenEins(Of T As New)(ByVal nCnn As OleDbConnection, ByVal nSql As String, ByVal nTabelle As String, ByVal ParamArray nWerte() As Object) As T
        Dim liste As List(Of T) = Lesen(Of T)(nCnn, nSql, nTabelle, nWerte)
        If liste.Count = 0 Then Return Nothing
        Return liste(0)
    End Function

    ''' <summary>
    ''' Führt INSERT/UPDATE/DELETE aus; False und Fehlermeldung bei einem Datenbankfehler.
    ''' </summary>
    Friend Function Ausführen(ByVal nCnn As OleDbConnection, ByVal nSql As String, ByVal nTabelle As String, ByVal ParamArray nWerte() As Object) As Boolean
        Try
            Befehl(nCnn, nSql, nWerte).ExecuteNonQuery()
            Return True
        Catch ex As OleDbException
            syFunktionen.ShowDbError(ex, nSql, nTabelle)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Neuer Satz aus allen Properties, die eine Spalte der Tabelle sind.
    ''' </summary>
    Friend Function Einfügen(ByVal nCnn As OleDbConnection, ByVal nTabelle As String, ByVal nObj As Object) As Boolean
        Dim namen As New List(Of String)
        Dim werte As New List(Of Object)
        For Each s As String In Spalten(nCnn, nTabelle)
            Dim p As PropertyInfo = Prop(nObj, s)
            If p IsNot Nothing Then
                namen.Add(s)
                werte.Add(If(p.GetValue(nObj, Nothing), If(p.PropertyType Is GetType(String), "", Nothing)))
            End If
        Next
        Dim sql As String = "INSERT INTO " & nTabelle & " (" & String.Join(", ", namen) & ") VALUES (" _
                            & String.Join(", ", namen.Select(Function(n) "?")) & ")"
        Return Ausführen(nCnn, sql, nTabelle, werte.ToArray)
    End Function

    ''' <summary>
    ''' Schreibt die angegebenen Spalten (oder alle ausser den Schlüsseln) des Satzes mit den
    ''' Schlüsselwerten des Objekts zurück.
    ''' </summary>
    Friend Function Ändern(ByVal nCnn As OleDbConnection, ByVal nTabelle As String, ByVal nObj As Object, ByVal nSchlüssel() As String, Optional ByVal nNur() As String = Nothing) As Boolean
        Dim namen As New List(Of String)
        Dim werte As New List(Of Object)
        For Each s As String In If(nNur, Spalten(nCnn, nTabelle).ToArray)
            Dim p As PropertyInfo = Prop(nObj, s)
            If p IsNot Nothing AndAlso Not nSchlüssel.Contains(s, StringComparer.OrdinalIgnoreCase) Then
                namen.Add(s & " = ?")
                werte.Add(If(p.GetValue(nObj, Nothing), If(p.PropertyType Is GetType(String), "", Nothing)))
            End If
        Next
        For Each k As String In nSchlüssel
            werte.Add(Prop(nObj, k).GetValue(nObj, Nothing))
        Next
        Dim sql As String = "UPDATE " & nTabelle & " SET " & String.Join(", ", namen) _
                            & " WHERE " & String.Join(" AND ", nSchlüssel.Select(Function(k) k & " = ?"))
        Return Ausführen(nCnn, sql, nTabelle, werte.ToArray)
    End Function

    ''' <summary>
    ''' Die Spaltennamen einer Tabelle (einmal je Datenbank und Tabelle gelesen).
    ''' </summary>
    Friend Function Spalten(ByVal nCnn As OleDbConnection, ByVal nTabelle As String) As List(Of String)
        Dim key As String = nCnn.ConnectionString & "|" & nTabelle
        SyncLock mSpalten
            If Not mSpalten.ContainsKey(key) Then
                Dim liste As New List(Of String)
                Using rr As OleDbDataReader = New OleDbCommand("SELECT * FROM " & nTabelle & " WHERE 1 = 0", nCnn).ExecuteReader()
                    For i As Integer = 0 To rr.FieldCount - 1
                        liste.Add(rr.GetName(i))
                    Next
                End Using
                mSpalten(key) = liste
            End If
            Return mSpalten(key)
        End SyncLock
    End Function

    Private Function Prop(ByVal nObj As Object, ByVal nName As String) As PropertyInfo
        Return nObj.GetType.GetProperty(nName, BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.IgnoreCase)
    End Function

    ''' <summary>
    ''' NULL wird wie bei CheckDBNull zu "", 0, False oder dem leeren Datum.
    ''' </summary>
    Private Function ObjWert(ByVal nWert As Object, ByVal nTyp As Type) As Object
        If IsDBNull(nWert) OrElse nWert Is Nothing Then
            If nTyp Is GetType(String) Then Return ""
            If nTyp.IsValueType Then Return Activator.CreateInstance(nTyp)
            Return Nothing
        End If
        If nTyp Is GetType(Object) OrElse nTyp.IsInstanceOfType(nWert) Then Return nWert
        Return CTypeDynamic(nWert, nTyp)
    End Function

    ''' <summary>
    ''' Das leere Datum und Nothing gehen als NULL, ein leerer Text als "" (Einfügen und Ändern
    ''' geben für einen Text, der Nothing ist, "").
    ''' </summary>
    Private Function DbWert(ByVal nWert As Object) As Object
        If nWert Is Nothing Then Return DBNull.Value
        If TypeOf nWert Is Date AndAlso CDate(nWert) = Date.MinValue Then Return DBNull.Value
        Return nWert
    End Function

End Module
