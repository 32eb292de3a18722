''' <summary>
''' Ort auswählen: Suche in Ort und Postleitzahl.
''' </summary>
Public Class Ort_SEL_ORTort
    Inherits Auswahl_Basis

    Public ErgORTland As String
    Public ErgORTort As String
    Public ErgORTplz As String

    Public Sub Ort_SEL_ORTort_show(ByVal nAnfang As String)
        Anzeigen(nAnfang)
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' One pattern is matched against both place name and postcode, so "80" or "Linz" both find
        ' entries; sorted by country, then postcode.
        Return Abfrage("SELECT ORTland AS Land, ORTplz AS PLZ, ORTort AS Ort FROM ORT WHERE ORTort LIKE ? OR ORTplz LIKE ? ORDER BY ORTland, ORTplz",
                       Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ErgORTland = nRow("Land")
        ErgORTplz = nRow("PLZ")
        ' The place name passes CheckDBNull, so a NULL name becomes a string result.
        ErgORTort = CheckDBNull(nRow("Ort"), enumObjectType.StrType)
    End Sub
End Class
