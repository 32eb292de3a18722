''' <summary>
''' Mangel eines Projekts auswählen; gesucht wird in Kurztext, Beschreibung und Einheit.
''' </summary>
Public Class Maengel_SEL_MNGid
    Inherits Auswahl_Basis

    Public ErgMNGid As Long
    Public ErgMNGbeschreibung As String
    Private lProjektnr As Long

    ''' <summary>
    ''' nAnfang is the project number. It is stored before Anzeigen, because Laden filters on
    ''' lProjektnr. A Nothing search becomes an empty string.
    ''' </summary>
    Public Sub Maengel_SEL_MNGid_show(ByVal nAnfang As Long, ByVal nSuche As String)
        lProjektnr = nAnfang
        Anzeigen(If(nSuche, ""))
    End Sub

    ''' <summary>
    ''' Rows whose MNGloek is '*' are left out. The same search pattern is matched against short
    ''' text, description and unit number, and the results are sorted by unit, then Id.
    ''' </summary>
    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        Return Abfrage("SELECT MNGid AS Id, MNGeinheitennr AS Einheit, MNGkurztext AS Kurztext, MNGbeschreibung AS Beschreibung," &
                       " MNGerledigt AS Erledigt FROM MAENGEL WHERE (MNGloek IS NULL OR MNGloek <> '*') AND MNGprojektnr = ?" &
                       " AND (MNGkurztext LIKE ? OR MNGbeschreibung LIKE ? OR MNGeinheitennr LIKE ?) ORDER BY MNGeinheitennr, MNGid",
                       lProjektnr, Muster(nSuche), Muster(nSuche), Muster(nSuche))
    End Function

    ''' <summary>
    ''' The chosen row fills both result fields.
    ''' </summary>
    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ErgMNGid = Zahl(nRow("Id"))
        ErgMNGbeschreibung = Text(nRow("Beschreibung"))
    End Sub
End Class
