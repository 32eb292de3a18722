Imports System.Text.RegularExpressions
Imports OleDb
Imports VELLENIA.syKonstanten

''' <summary>
''' Hilfen der Adress- und Geschäftsfall-Objekte: Bedingungen in den WHERE-Text des Aufrufers
''' einfügen, Code-Texte lesen, Telefonnummern für die Anruferkennung aufbereiten.
''' </summary>
Friend Module A_DB_Adressen

    ''' <summary>
    ''' Hängt eine Bedingung an den WHERE-Text des Aufrufers an, vor GROUP BY / ORDER BY.
    ''' </summary>
    Friend Function AdBedingung(ByVal nWhere As String, ByVal nBedingung As String) As String
        Dim where As String = If(nWhere, "")
        Dim rest As String = ""
        Dim m As Match = Regex.Match(where, "\s(GROUP|ORDER)\s+BY\s", RegexOptions.IgnoreCase)
        If Not m.Success AndAlso Regex.IsMatch(where, "^\s*(GROUP|ORDER)\s+BY\s", RegexOptions.IgnoreCase) Then
            m = Regex.Match(where, "(GROUP|ORDER)\s+BY\s", RegexOptions.IgnoreCase)
        End If
        If m.Success Then
            rest = " " & where.Substring(m.Index).Trim
            where = where.Substring(0, m.Index)
        End If
        If Regex.IsMatch(where, "^\s*WHERE\s", RegexOptions.IgnoreCase) Then
            Return where.TrimEnd & " AND (" & nBedingung & ")" & rest
        End If
        Return "WHERE " & nBedingung & rest
    End Function

    ''' <summary>
    ''' Die Tabelle einer Adressabfrage: ADRESSE, und ihre Firma als ADRESSE1, wenn die Bedingung
    ''' diese nennt (Adresssuche).
    ''' </summary>
    Friend Function AdVon(ByVal nWhere As String) As String
        If If(nWhere, "").IndexOf("ADRESSE1.", StringComparison.OrdinalIgnoreCase) < 0 Then Return "ADRESSE"
        Return "ADRESSE LEFT JOIN ADRESSE ADRESSE1 ON ADRESSE1.ADadnr = ADRESSE.ADfadnr"
    End Function

    ''' <summary>
    ''' Der WHERE-Text ohne ORDER BY (für Unterabfragen).
    ''' </summary>
    Friend Function AdOhneOrder(ByVal nWhere As String) As String
        Dim where As String = If(nWhere, "")
        Dim m As Match = Regex.Match(where, "(^|\s)ORDER\s+BY\s", RegexOptions.IgnoreCase)
        If m.Success Then Return where.Substring(0, m.Index)
        Return where
    End Function

    ''' <summary>
    ''' Text 1 bis 4 eines Eintrags der Code-Tabelle (CODE_POS), "" wenn es ihn nicht gibt.
    ''' </summary>
    Friend Function AdCodetext(ByVal nCodename As String, ByVal nIndex As String, ByVal nFeld As Integer) As String
        Try
            Using cmd As OleDbCommand = Befehl(gCnn, "SELECT * FROM CODE_POS WHERE CTPcodename = ? AND CTPindex = ?",
                                               New Object() {nCodename, If(nIndex, "")})
                Using rr As OleDbDataReader = cmd.ExecuteReader()
                    If rr.Read() Then
                        Dim feld As String = "CTPtxt" & nFeld
                        For i As Integer = 0 To rr.FieldCount - 1
                            If String.Equals(rr.GetName(i), feld, StringComparison.OrdinalIgnoreCase) Then
                                Return If(IsDBNull(rr.GetValue(i)), "", CStr(rr.GetValue(i)))
                            End If
                        Next
                    End If
                End Using
            End Using
        Catch ex As OleDbException
            VELLENIA.syFunktionen.ShowDbError(ex, "CODE_POS", "CODE_POS")
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Ein Wert (erste Spalte der ersten Zeile) oder Nothing.
    ''' </summary>
    Friend Function AdWert(ByVal nCnn As OleDbConnection, ByVal nSql As String, ByVal nTabelle As String, ByVal ParamArray nWerte() As Object) As Object
        Try
            Dim o As Object = Befehl(nCnn, nSql, nWerte).ExecuteScalar()
            If IsDBNull(o) Then Return Nothing
            Return o
        Catch ex As OleDbException
            VELLENIA.syFunktionen.ShowDbError(ex, nSql, nTabelle)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Telefonnummer für die Anruferkennung: nur Ziffern, "+" wird "0", führende "00" werden
    ''' zu einer "0" ("+49 30 1234" ergibt "049301234").
    ''' </summary>
    Friend Function AdCtiNummer(ByVal nNummer As String) As String
        Dim s As String = Trim(If(nNummer, ""))
        If s.StartsWith("+") Then s = "0" & s.Substring(1)
        s = Regex.Replace(s, "[^0-9]", "")
        While s.StartsWith("00")
            s = s.Substring(1)
        End While
        Return s
    End Function

    ''' <summary>
    ''' Texte, die Nothing sind, werden "" (die Listen filtern mit ...loek &lt;&gt; '*', was NULL
    ''' nicht trifft); dann INSERT.
    ''' </summary>
    Friend Function AdNeu(ByVal nCnn As OleDbConnection, ByVal nTabelle As String, ByVal nObj As Object) As Boolean
        AdLeerwerte(nObj)
        Return Einfügen(nCnn, nTabelle, nObj)
    End Function

    ''' <summary>
    ''' Wie Neu, für UPDATE über die Schlüsselspalten.
    ''' </summary>
    Friend Function AdSchreiben(ByVal nCnn As OleDbConnection, ByVal nTabelle As String, ByVal nObj As Object, ByVal nSchlüssel() As String) As Boolean
        AdLeerwerte(nObj)
        Return Ändern(nCnn, nTabelle, nObj, nSchlüssel)
    End Function

    Private Sub AdLeerwerte(ByVal nObj As Object)
        For Each p As System.Reflection.PropertyInfo In nObj.GetType.GetProperties
            If p.PropertyType Is GetType(String) AndAlso p.CanWrite AndAlso p.GetValue(nObj, Nothing) Is Nothing Then p.SetValue(nObj, "", Nothing)
        Next
    End Sub

End Module
