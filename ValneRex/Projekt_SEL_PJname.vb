''' <summary>
''' Projekt auswählen: Suche in Name und Kurzzeichen; gelöschte Projekte fehlen.
''' </summary>
Public Class Projekt_SEL_PJname
    Inherits Auswahl_Basis

    Public ErgPJprojektnr As Long
    Public ErgPJprojektcode As String
    Public ErgPJname As String

    Public Sub Projekt_SEL_PJname_show(ByVal nAnfang As String)
        Anzeigen(nAnfang)
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' The same pattern is bound to name and short code. A project counts as deleted only when
        ' PJloek is '*'. Sorted by project number.
        Return Abfrage("SELECT PJprojektnr AS Projekt, PJkurzzeichen AS Projektcode, PJname AS Name FROM PROJEKT" &
                       " WHERE (PJloek IS NULL OR PJloek <> '*') AND (PJname LIKE ? OR PJkurzzeichen LIKE ?)" &
                       " ORDER BY PJprojektnr", Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ErgPJprojektnr = nRow("Projekt")
        ' Code and name may be NULL in the table, so both pass CheckDBNull before going into the
        ' String results.
        ErgPJprojektcode = CheckDBNull(nRow("Projektcode"), enumObjectType.StrType)
        ErgPJname = CheckDBNull(nRow("Name"), enumObjectType.StrType)
    End Sub
End Class
