Imports VELLENIA.syKonstanten

''' <summary>
''' Gemeinsame Funktionen der Business-Objekte (Code-Tabellen, Rechte, Nummern, Protokoll).
''' </summary>
Partial Public Class A_BO

    ''' <summary>
    ''' Mandanten für die Firmenauswahl: Spalte "Firma" (FIRRid) und "Bezeichnung" (Name 1), ohne
    ''' gelöschte.
    ''' </summary>
    Public Shared Function LadeFirmen() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("Firma", GetType(Long))
        dt.Columns.Add("Bezeichnung", GetType(String))

        For Each f As FIRMA In Lesen(Of FIRMA)(gCnnM, "SELECT * FROM FIRMA WHERE FIRloek <> '*' OR FIRloek IS NULL ORDER BY FIRRid", "FIRMA")
            dt.Rows.Add(f.FIRRid, f.FIRname1)
        Next
        Return dt
    End Function

End Class
