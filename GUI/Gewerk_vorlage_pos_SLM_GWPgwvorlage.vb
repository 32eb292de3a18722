Imports GBO

''' <summary>
''' Positionen der Gewerkvorlagen einer Gewerkgruppe auswählen (Mehrfachauswahl), aus den
''' Vorlagen des Landes. ErgGWPlist hält die gewählten Positionen (GBO.GEWERK_VORLAGE_POS).
''' </summary>
Public Class Gewerk_vorlage_pos_SLM_GWPgwvorlage
    Inherits Auswahl_Basis

    ''' <summary>
    ''' Übernehmen adds one GEWERK_VORLAGE_POS per accepted row, skipping rows whose read returns
    ''' Nothing; the show call does not clear it.
    ''' </summary>
    Public ErgGWPlist As New ArrayList
    Private lGruppe As String = ""
    Private lLand As String = ""

    Public Sub Gewerk_vorlage_pos_SLM_GWPgwvorlage_show(ByVal nGruppe As String, ByVal nLand As String)
        lMehrfach = True
        ' Nothing becomes "", so the query parameters below always get a string.
        lGruppe = If(nGruppe, "")
        lLand = If(nLand, "")
        Anzeigen("")
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' The ? placeholders bind in argument order. An empty land skips the country filter;
        ' otherwise templates with that land or an empty land qualify. Positions with GWPloek '*'
        ' are excluded.
        Return Abfrage("SELECT P.GWPgwvorlage AS Vorlage, P.GWPgewgruppe AS Gruppe, P.GWPgewgruppeU AS Untergruppe, P.GWPgewerknr AS Gewerk," &
                       " P.GWPbezeichnung AS Bezeichnung FROM GEWERK_VORLAGE_POS P" &
                       " WHERE (P.GWPloek IS NULL OR P.GWPloek <> '*') AND P.GWPgewgruppe = ?" &
                       " AND (? = '' OR P.GWPgwvorlage IN (SELECT GWKgwvorlage FROM GEWERK_VORLAGE WHERE GWKland = ? OR GWKland = ''))" &
                       " AND (P.GWPbezeichnung LIKE ? OR P.GWPgewerknr LIKE ?) ORDER BY P.GWPgwvorlage, P.GWPgewgruppeU, P.GWPgewerknr",
                       lGruppe, lLand, lLand, Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ' The position is reread from the database by its four key columns, taken through the
        ' query's aliases.
        Dim oGWP As GEWERK_VORLAGE_POS = New GEWERK_VORLAGE_POS().Read_GEWERK_VORLAGE_POS(Text(nRow("Vorlage")), Text(nRow("Gruppe")), Text(nRow("Untergruppe")), Text(nRow("Gewerk")))
        If oGWP IsNot Nothing Then ErgGWPlist.Add(oGWP)
    End Sub
End Class
