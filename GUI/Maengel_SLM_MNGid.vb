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

    ''' <summary>
    ''' lMehrfach is set before Anzeigen to turn on multiple selection. The "Id" column is added
    ''' only on the first call. ErgMNGdt is never cleared here, so rows from an earlier call stay in
    ''' it. Markieren runs after Anzeigen, with the Id values from nMNG.
    ''' </summary>
    Public Sub Maengel_SLM_MNGid_show(ByVal nAnfang As Long, ByVal nSuche As String, ByVal nGFnummer As Long, ByVal nMNG As DataTable)
        lMehrfach = True
        lProjektnr = nAnfang
        If ErgMNGdt.Columns.Count = 0 Then ErgMNGdt.Columns.Add("Id", GetType(Long))
        Anzeigen(If(nSuche, ""))
        Markieren("Id", nMNG)
    End Sub

    ''' <summary>
    ''' Same query as the single selection in Maengel_SEL_MNGid.
    ''' </summary>
    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        Return Abfrage("SELECT MNGid AS Id, MNGeinheitennr AS Einheit, MNGkurztext AS Kurztext, MNGbeschreibung AS Beschreibung," &
                       " MNGerledigt AS Erledigt FROM MAENGEL WHERE (MNGloek IS NULL OR MNGloek <> '*') AND MNGprojektnr = ?" &
                       " AND (MNGkurztext LIKE ? OR MNGbeschreibung LIKE ? OR MNGeinheitennr LIKE ?) ORDER BY MNGeinheitennr, MNGid",
                       lProjektnr, Muster(nSuche), Muster(nSuche), Muster(nSuche))
    End Function

    ''' <summary>
    ''' The Select check keeps each Id only once. For example, taking Id 5 twice leaves one row with
    ''' 5.
    ''' </summary>
    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        If ErgMNGdt.Select("Id = " & Zahl(nRow("Id"))).Length = 0 Then ErgMNGdt.Rows.Add(Zahl(nRow("Id")))
    End Sub

    ''' <summary>
    ''' The single-value results come from nRows(0), the first chosen row, so nRows needs at least
    ''' one row. This always returns True.
    ''' </summary>
    Protected Overrides Function Fertig(ByVal nRows As List(Of DataRow)) As Boolean
        ErgMNGid = Zahl(nRows(0)("Id"))
        ErgMNGbeschreibung = Text(nRows(0)("Beschreibung"))
        ErgMNGEinheitennr = Text(nRows(0)("Einheit"))
        Return True
    End Function
End Class
