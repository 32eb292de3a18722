Imports GBO

''' <summary>
''' Gruppen für eine Adresse auswählen (Mehrfachauswahl): jede gewählte Gruppe bekommt die
''' Adresse als Mitglied mit ihrem Zusendekennzeichen.
''' </summary>
Public Class Gruppe_SLM_GRPbezeichnung
    Inherits Auswahl_Basis

    Private lAdrnr As Long
    Private lZuskennz As String

    Public Sub Gruppe_SLM_GRPbezeichnung_show(ByVal nAnfang As String, ByVal nAdrnr As Long, ByVal nZuskennz As String)
        lMehrfach = True
        lAdrnr = nAdrnr
        lZuskennz = nZuskennz
        Anzeigen(nAnfang)
    End Sub

    ' Gruppen, in denen die Adresse schon Mitglied ist, stehen nicht zur Wahl.
    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        Return Abfrage("SELECT GRPhgruppe AS Hauptgruppe, GRPprojektnr AS Projekt, GRPgruppe AS Gruppe, GRPbezeichnung AS Bezeichnung" &
                       " FROM GRUPPE WHERE (GRPloek IS NULL OR GRPloek <> '*') AND (GRPbezeichnung LIKE ? OR GRPgruppe LIKE ? OR GRPhgruppe LIKE ?)" &
                       " AND NOT EXISTS (SELECT * FROM GRUPPE_MBR WHERE GRMhgruppe = GRPhgruppe AND GRMprojektnr = GRPprojektnr" &
                       " AND GRMgruppe = GRPgruppe AND GRMadnr = ?)" &
                       " ORDER BY GRPhgruppe, GRPprojektnr, GRPgruppe", Muster(nSuche), Muster(nSuche), Muster(nSuche), lAdrnr)
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        Dim oMBR As New GRUPPE_MBR
        oMBR.GRMhgruppe = nRow("Hauptgruppe")
        oMBR.GRMprojektnr = nRow("Projekt")
        oMBR.GRMgruppe = nRow("Gruppe")
        oMBR.GRMadnr = lAdrnr
        oMBR.GRMzusendekez = lZuskennz
        oMBR.Insert_GRUPPE_MBR_quiet(oMBR)
    End Sub
End Class
