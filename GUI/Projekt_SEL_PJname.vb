Imports GBO

''' <summary>
''' Projekt auswählen: Suche in Name und Kurzzeichen; gelöschte Projekte fehlen.
''' </summary>
Public Class Projekt_SEL_PJname
    Inherits Auswahl_Basis

    ''' <summary>
    ''' The Erg fields are set only in Übernehmen. If no row is taken, they keep their defaults or
    ''' earlier values, and ErgPJ keeps an empty PROJEKT.
    ''' </summary>
    Public ErgPJprojektnr As Long
    Public ErgPJprojektcode As String
    Public ErgPJname As String
    Public ErgPJprojektnrDok As Long
    Public ErgProjektart As String
    Public ErgPJ As New PROJEKT

    Public Sub Projekt_SEL_PJname_show(ByVal nAnfang As String)
        Anzeigen(If(nAnfang, ""))
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' The filter matches Projekt_LST_PJname: rows marked '*' in PJloek are skipped, and one
        ' pattern is bound to each of the three ? placeholders.
        Return Abfrage("SELECT PJprojektnr AS Projekt, PJkurzzeichen AS Projektcode, PJname AS Bezeichnung, PJort AS Ort FROM PROJEKT" &
                       " WHERE (PJloek IS NULL OR PJloek <> '*') AND (PJname LIKE ? OR PJkurzzeichen LIKE ? OR PJort LIKE ?)" &
                       " ORDER BY PJprojektnr", Muster(nSuche), Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        Dim oPJ As PROJEKT = New PROJEKT().Read_PROJEKT(Zahl(nRow("Projekt")))
        ' If the read fails, the method returns before any Erg field changes.
        If oPJ Is Nothing Then Exit Sub
        ErgPJ = oPJ
        ErgPJprojektnr = oPJ.PJprojektnr
        ErgPJprojektcode = oPJ.PJkurzzeichen
        ErgPJname = oPJ.PJname
        ErgPJprojektnrDok = oPJ.PJprojektnrDok
        ErgProjektart = oPJ.PJprojektart
    End Sub
End Class
