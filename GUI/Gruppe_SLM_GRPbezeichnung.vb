Imports GBO

''' <summary>
''' Mehrere Gruppen auswählen; ErgGRPlist hält die gewählten Gruppen (GBO.GRUPPE).
''' </summary>
Public Class Gruppe_SLM_GRPbezeichnung
    Inherits Auswahl_Basis

    ''' <summary>
    ''' Each picked group that could be read is added here, and nothing in this class clears the
    ''' list.
    ''' </summary>
    Public ErgGRPlist As New ArrayList

    Public Sub Gruppe_SLM_GRPbezeichnung_show(ByVal nAnfang As String)
        ' Set before Anzeigen, so the flag already holds when the list is shown.
        lMehrfach = True
        Anzeigen(If(nAnfang, ""))
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        Return Abfrage("SELECT GRPhgruppe AS Hauptgruppe, GRPprojektnr AS Projekt, GRPgruppe AS Gruppe, GRPbezeichnung AS Bezeichnung" &
                       " FROM GRUPPE WHERE (GRPloek IS NULL OR GRPloek <> '*') AND (GRPbezeichnung LIKE ? OR GRPgruppe LIKE ? OR GRPhgruppe LIKE ?)" &
                       " ORDER BY GRPhgruppe, GRPprojektnr, GRPgruppe", Muster(nSuche), Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ' The three key columns of the row are used to read the full group, and a group that
        ' cannot be read is left out of ErgGRPlist.
        Dim oGRUPPE As GRUPPE = New GRUPPE().Read_GRUPPE(Text(nRow("Hauptgruppe")), Zahl(nRow("Projekt")), Text(nRow("Gruppe")))
        If oGRUPPE IsNot Nothing Then ErgGRPlist.Add(oGRUPPE)
    End Sub
End Class
