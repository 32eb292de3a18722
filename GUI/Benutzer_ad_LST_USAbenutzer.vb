Imports VELLENIA.syKonstanten

''' <summary>
''' Die Adressen, die für einen Benutzer mit Outlook abgeglichen werden (Tabelle BENUTZER_AD);
''' Löschen nimmt eine Adresse aus dem Abgleich.
''' </summary>
Public Class Benutzer_ad_LST_USAbenutzer
    Inherits Liste_Basis

    ''' <summary>
    ''' The login name whose address links are shown and deleted; it is set by show before the first
    ''' load.
    ''' </summary>
    Private lBenutzer As String = ""

    Public Sub New()
        MyBase.New(New String() {"Löschen", "Export", "Spalten", "Aktualisieren"})
    End Sub

    Public Sub Benutzer_ad_LST_USAbenutzer_show(ByVal nBenutzer As String)
        lBenutzer = If(nBenutzer, "")
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' Parameters in placeholder order are the user, the pattern, and the raw search text. With
        ' an empty search, "? = ''" keeps every link, including those whose address no longer
        ' exists (LEFT JOIN, ADsube NULL); any search text drops those rows, because NULL LIKE is
        ' not true.
        Return Abfrage("SELECT U.USAadnr AS Nr, A.ADsube AS Suchbegriff, A.ADort AS Ort, U.USAmanuell AS Manuell FROM BENUTZER_AD U" &
                       " LEFT JOIN ADRESSE A ON A.ADadnr = U.USAadnr WHERE U.USAbenutzer = ? AND (A.ADsube LIKE ? OR ? = '')" &
                       " ORDER BY A.ADsube", lBenutzer, Muster(nSuche), nSuche)
    End Function

    Protected Overrides Sub Löschen(ByVal nRow As DataRow)
        ' Removes only this user's link row for the address, not the ADRESSE record.
        Using cmd As New OleDb.OleDbCommand("DELETE FROM BENUTZER_AD WHERE USAbenutzer = ? AND USAadnr = ?", gCnn)
            cmd.Parameters.AddWithValue("?", lBenutzer)
            cmd.Parameters.AddWithValue("?", nRow("Nr"))
            cmd.ExecuteNonQuery()
        End Using
        Liste_laden()
    End Sub
End Class
