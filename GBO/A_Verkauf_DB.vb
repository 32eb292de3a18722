''' <summary>
''' Kleine gemeinsame Teile der Projekt-, Einheiten- und Verkaufsobjekte.
''' </summary>
Friend Module A_Verkauf_DB

    ''' <summary>
    ''' Eintrag i (ab 1) einer Liste; Nothing ausserhalb der Liste (z.B. für eine Summenzeile im Grid).
    ''' </summary>
    Friend Function Eintrag(Of T As Class)(ByVal nListe As List(Of T), ByVal i As Long) As T
        If i < 1 OrElse i > nListe.Count Then Return Nothing
        Return nListe(CInt(i - 1))
    End Function

    ''' <summary>
    ''' Alle Spalten der Tabelle ausser den angegebenen (für Update ohne die Anlagefelder).
    ''' </summary>
    Friend Function SpaltenOhne(ByVal nCnn As OleDb.OleDbConnection, ByVal nTabelle As String, ParamArray nOhne() As String) As String()
        Return Spalten(nCnn, nTabelle).Where(Function(s) Not nOhne.Contains(s, StringComparer.OrdinalIgnoreCase)).ToArray
    End Function

    ''' <summary>
    ''' Ein einzelner Wert (erste Spalte der ersten Zeile), Nothing wenn keine Zeile da ist.
    ''' </summary>
    Friend Function Wert(ByVal nCnn As OleDb.OleDbConnection, ByVal nSql As String, ByVal nTabelle As String, ByVal ParamArray nWerte() As Object) As Object
        Try
            Dim o As Object = Befehl(nCnn, nSql, nWerte).ExecuteScalar()
            If IsDBNull(o) Then Return Nothing
            Return o
        Catch ex As OleDb.OleDbException
            VELLENIA.syFunktionen.ShowDbError(ex, nSql, nTabelle)
            Return Nothing
        End Try
    End Function

End Module
