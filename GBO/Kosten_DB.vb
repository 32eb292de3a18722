Imports System.Reflection
Imports OleDb
Imports VELLENIA

''' <summary>
''' Hilfen der Kosten-, Miet-, Mängel- und Buchhaltungsobjekte zu A_DB: Abfragetext mit Limit,
''' leere Texte statt Nothing, Einzelwerte und die nächste freie Positionsnummer.
''' </summary>
Friend NotInheritable Class KDB

    ''' <summary>
    ''' "SELECT " & Limit & Rest der Abfrage & Where-Text des Aufrufers (Limit "" oder "TOP n").
    ''' </summary>
    Friend Shared Function Abfrage(ByVal nSelect As String, ByVal nLimit As String, ByVal nWhere As String) As String
        Return "SELECT " & nLimit & " " & nSelect.Substring(7) & " " & nWhere
    End Function

    ''' <summary>
    ''' Texte, die Nothing sind, werden "" (die Tabellen speichern leere Texte, nicht NULL).
    ''' </summary>
    Friend Shared Function Leerwerte(Of T)(ByVal nObj As T) As T
        For Each p As PropertyInfo In nObj.GetType.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
            If p.PropertyType Is GetType(String) AndAlso p.CanWrite AndAlso p.GetIndexParameters.Length = 0 Then
                If p.GetValue(nObj, Nothing) Is Nothing Then p.SetValue(nObj, "", Nothing)
            End If
        Next
        Return nObj
    End Function

    ''' <summary>
    ''' Alle Spalten der Tabelle ausser den genannten (für Updates, die Anlagefelder nicht ändern).
    ''' </summary>
    Friend Shared Function Ohne(ByVal nCnn As OleDbConnection, ByVal nTabelle As String, ByVal ParamArray nSpalten() As String) As String()
        Return Spalten(nCnn, nTabelle).Where(Function(s) Not nSpalten.Contains(s, StringComparer.OrdinalIgnoreCase)).ToArray
    End Function

    ''' <summary>
    ''' Erster Wert der Abfrage; Nothing bei keinem Satz, NULL oder einem Datenbankfehler.
    ''' </summary>
    Friend Shared Function Einzelwert(ByVal nCnn As OleDbConnection, ByVal nSql As String, ByVal nTabelle As String, ByVal ParamArray nWerte() As Object) As Object
        Try
            Dim o As Object = Befehl(nCnn, nSql, nWerte).ExecuteScalar()
            If IsDBNull(o) Then Return Nothing
            Return o
        Catch ex As OleDbException
            syFunktionen.ShowDbError(ex, nSql, nTabelle)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Summe/Anzahl/Höchstwert als Decimal (0 wenn nichts da ist).
    ''' </summary>
    Friend Shared Function Betrag(ByVal nCnn As OleDbConnection, ByVal nSql As String, ByVal nTabelle As String, ByVal ParamArray nWerte() As Object) As Decimal
        Dim o As Object = KDB.Einzelwert(nCnn, nSql, nTabelle, nWerte)
        If o Is Nothing Then Return 0
        Return CDec(o)
    End Function

    ''' <summary>
    ''' Höchste vergebene Nummer der Spalte unter der Bedingung plus 1.
    ''' </summary>
    Friend Shared Function NächsteNummer(ByVal nTabelle As String, ByVal nSpalte As String, ByVal nBedingung As String, ByVal ParamArray nWerte() As Object) As Long
        Return CLng(KDB.Betrag(syKonstanten.gCnn, "SELECT MAX(" & nSpalte & ") FROM " & nTabelle & " WHERE " & nBedingung, nTabelle, nWerte)) + 1
    End Function

End Class
