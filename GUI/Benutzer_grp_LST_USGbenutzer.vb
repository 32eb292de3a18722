Imports VELLENIA.syKonstanten

''' <summary>
''' Die Auswahlen eines Benutzers für den Abgleich mit Outlook (Tabelle BENUTZER_GRP): Gruppen,
''' Verkaufsstatus ("##…") und Projektadressen ("**PJA") je Projekt; Löschen nimmt eine Auswahl weg.
''' </summary>
Public Class Benutzer_grp_LST_USGbenutzer
    Inherits Liste_Basis

    ''' <summary>
    ''' The login name whose selections are listed; it is set by show before loading.
    ''' </summary>
    Private lBenutzer As String = ""

    Public Sub New()
        MyBase.New(New String() {"Löschen", "Export", "Spalten", "Aktualisieren"})
    End Sub

    Public Sub Benutzer_grp_LST_USGbenutzer_show(ByVal nBenutzer As String)
        lBenutzer = If(nBenutzer, "")
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' The name comes from a correlated subquery with MIN, so it yields at most one value even
        ' if GRUPPE has several matches, and NULL if none. The search filters only on the Gruppe
        ' code.
        Return Abfrage("SELECT U.USGprojektnr AS Projekt, U.USGhgruppe AS Hauptgruppe, U.USGgruppe AS Gruppe," &
                       " (SELECT MIN(G.GRPbezeichnung) FROM GRUPPE G WHERE G.GRPhgruppe = U.USGhgruppe AND G.GRPprojektnr = U.USGprojektnr" &
                       " AND G.GRPgruppe = U.USGgruppe) AS Bezeichnung FROM BENUTZER_GRP U WHERE U.USGbenutzer = ?" &
                       " AND (U.USGgruppe LIKE ?) ORDER BY U.USGprojektnr, U.USGhgruppe, U.USGgruppe", lBenutzer, Muster(nSuche))
    End Function

    Protected Overrides Sub Löschen(ByVal nRow As DataRow)
        ' The four key columns together identify the row. The values are added as user, project,
        ' group, then main group, matching the order of the placeholders, which differs from the
        ' column order in the SELECT.
        Using cmd As New OleDb.OleDbCommand("DELETE FROM BENUTZER_GRP WHERE USGbenutzer = ? AND USGprojektnr = ? AND USGgruppe = ? AND USGhgruppe = ?", gCnn)
            cmd.Parameters.AddWithValue("?", lBenutzer)
            cmd.Parameters.AddWithValue("?", nRow("Projekt"))
            cmd.Parameters.AddWithValue("?", nRow("Gruppe"))
            cmd.Parameters.AddWithValue("?", nRow("Hauptgruppe"))
            cmd.ExecuteNonQuery()
        End Using
        Liste_laden()
    End Sub
End Class
