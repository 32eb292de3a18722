''' <summary>
''' Mietvertrag eines Projekts auswählen (Projekt 0: alle). Der Suchtext (der Suchbegriff des
''' Mieters) findet Mieter und Einheit; findet er nichts, stehen alle Verträge des Projekts da.
''' </summary>
Public Class Mvertrag_SEL_MVKvertragsnr
    Inherits Auswahl_Basis

    Public ErgMVKprojektnr As Long
    Public ErgMVKvertragsnr As Long
    Public ErgXXXMieter As String
    Public ErgXXXeinheitennr As String
    ''' <summary>
    ''' 0 means no project filter; the query then lists contracts of all projects.
    ''' </summary>
    Private lProjektnr As Long

    Public Sub Mvertrag_SEL_MVKvertragsnr_show(ByVal nAnfang As Long, ByVal nSUBE As String)
        lProjektnr = nAnfang
        ' A missing search text (Nothing) becomes an empty string, which the query treats as "show
        ' all".
        Anzeigen(If(nSUBE, ""))
        ' Fallback: if the search text found nothing, for example a tenant name without a
        ' contract, the list is reloaded with an empty search and shows every contract of the
        ' project.
        If dT.Rows.Count = 0 AndAlso txtSuche.Text <> "" Then Anzeigen("")
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' The inner query V exists so that the computed Mieter and Einheit can be filtered by
        ' alias. Einheit is the lowest unit number of the contract. The parameters are positional:
        ' the project number twice, the pattern twice, then the raw search text for "? = ''".
        Return Abfrage("SELECT * FROM (SELECT MVKvertragsnr AS Vertrag, MVKprojektnr AS Projekt," &
                       " (SELECT MIN(MVTeinheitennr) FROM MVERTRAG_TOP WHERE MVTvertragsnr = MVKvertragsnr) AS Einheit," &
                       " (SELECT ADsube FROM ADRESSE WHERE ADadnr = MVKadnr) AS Mieter, MVKdatum AS Datum FROM MVERTRAG" &
                       " WHERE (MVKloek IS NULL OR MVKloek <> '*') AND (? = 0 OR MVKprojektnr = ?)) V" &
                       " WHERE Mieter LIKE ? OR Einheit LIKE ? OR ? = '' ORDER BY Projekt, Einheit, Vertrag",
                       lProjektnr, lProjektnr, Muster(nSuche), Muster(nSuche), nSuche)
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ErgMVKvertragsnr = nRow("Vertrag")
        ErgMVKprojektnr = nRow("Projekt")
        ' Unit and tenant come from subqueries and are NULL when no row matches, so they pass
        ' CheckDBNull.
        ErgXXXeinheitennr = CheckDBNull(nRow("Einheit"), enumObjectType.StrType)
        ErgXXXMieter = CheckDBNull(nRow("Mieter"), enumObjectType.StrType)
    End Sub
End Class
