''' <summary>
''' Mängel eines Projekts auswählen (Mehrfachauswahl); die schon mit dem Geschäftsfall
''' verknüpften Mängel sind vorgewählt. ErgMNGdt hält die gewählten Nummern (Spalte "Id"),
''' die übrigen Erg-Felder den ersten gewählten Mangel.
''' </summary>
Public Class Maengel_SLM_MNGid
    Inherits Auswahl_Basis

    Public ErgMNGid As Long
    Public ErgMNGbeschreibung As String
    Public ErgMNGdt As New DataTable
    Public ErgMNGEinheitennr As String
    Private lProjektnr As Long

    Public Sub Maengel_SLM_MNGid_show(ByVal nAnfang As Long, ByVal nSuche As String, ByVal nGFnummer As Long, ByVal nMNG As DataTable)
        lMehrfach = True
        ' Set before Anzeigen so that the query in Laden is limited to this project.
        lProjektnr = nAnfang
        ' The "Id" column is added on every call, so this method is meant to run once per
        ' instance; a second call would add the same column again.
        ErgMNGdt.Columns.Add("Id", GetType(Long))
        Anzeigen(nSuche)
        ' Runs after Anzeigen so that the loaded rows exist; rows whose "Id" appears in nMNG, the
        ' links already held by the business case, are preselected.
        Markieren("Id", nMNG)
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' A NULL deletion mark counts as not deleted. The same Muster pattern is bound to the
        ' three LIKE placeholders, so a text found in short text, description or unit matches.
        Return Abfrage("SELECT MNGid AS Id, MNGeinheitennr AS Einheit, MNGkurztext AS Kurztext, MNGbeschreibung AS Beschreibung," &
                       " MNGerledigt AS Erledigt FROM MAENGEL WHERE (MNGloek IS NULL OR MNGloek <> '*') AND MNGprojektnr = ?" &
                       " AND (MNGkurztext LIKE ? OR MNGbeschreibung LIKE ? OR MNGeinheitennr LIKE ?) ORDER BY MNGeinheitennr, MNGid",
                       lProjektnr, Muster(nSuche), Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ' Called once for each chosen row, so ErgMNGdt collects every chosen number and nothing
        ' else.
        ErgMNGdt.Rows.Add(nRow("Id"))
    End Sub

    Protected Overrides Sub Fertig(ByVal nRows As List(Of DataRow))
        ' Only the first chosen row fills the single result fields; at least one row is expected.
        ErgMNGid = nRows(0)("Id")
        ErgMNGbeschreibung = CheckDBNull(nRows(0)("Beschreibung"), enumObjectType.StrType)
        ErgMNGEinheitennr = CheckDBNull(nRows(0)("Einheit"), enumObjectType.StrType)
    End Sub
End Class
