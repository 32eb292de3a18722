Imports GBO

''' <summary>
''' Werkvertrag eines Projekts auswählen; gesucht wird im Auftragnehmer, im Gewerk und in den Arbeiten.
''' </summary>
Public Class Wvertrag_SEL_WVprojektnr
    Inherits Auswahl_Basis

    Public ErgWVprojektnr As Long
    Public ErgWVwvnr As Long
    Public ErgWVadnr As Long
    Public ErgWVsube As String
    Public ErgWVadnr2 As Long
    Public ErgWVarbeitenCode As String
    Public ErgWVarbeiten As String
    Private lProjektnr As Long

    ''' <summary>
    ''' Stores the project for Laden; a Nothing start text is passed on as an empty search.
    ''' </summary>
    Public Sub Wvertrag_SEL_WVprojektnr_show(ByVal nProjektnr As Long, ByVal nAnfang As String)
        lProjektnr = nProjektnr
        Anzeigen(If(nAnfang, ""))
    End Sub

    ''' <summary>
    ''' Project 0 lists the contracts of all projects, and rows with WVloek '*' are left out. The
    ''' search text matches Auftragnehmer, Gewerk or Vertragsnr through Muster, and an empty search
    ''' matches every row.
    ''' </summary>
    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        Return Abfrage("SELECT * FROM (SELECT WVwvnr AS Nr, WVprojektnr AS Projekt, WVbaulos AS Baulos," &
                       " WVgewgruppe AS Gruppe, WVgewerknr AS Gewerk, (SELECT ADsube FROM ADRESSE WHERE ADadnr = WVadnr) AS Auftragnehmer," &
                       " WVvertragsnr AS Vertragsnr, WVvertragsdat AS Datum FROM WVERTRAG" &
                       " WHERE (WVloek IS NULL OR WVloek <> '*') AND (? = 0 OR WVprojektnr = ?)) V" &
                       " WHERE Auftragnehmer LIKE ? OR Gewerk LIKE ? OR Vertragsnr LIKE ? OR ? = '' ORDER BY Gruppe, Gewerk, Nr",
                       lProjektnr, lProjektnr, Muster(nSuche), Muster(nSuche), Muster(nSuche), nSuche)
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ' The contract is read again by its number; if it cannot be read, all Erg fields keep
        ' their earlier values.
        Dim oWV As WVERTRAG = New WVERTRAG().Read_WVERTRAG(Zahl(nRow("Nr")))
        If oWV Is Nothing Then Exit Sub
        ErgWVprojektnr = oWV.WVprojektnr
        ErgWVwvnr = oWV.WVwvnr
        ErgWVadnr = oWV.WVadnr
        ErgWVsube = Text(nRow("Auftragnehmer"))
        ' ErgWVadnr2 is reset to 0 on every pick.
        ErgWVadnr2 = 0
        ErgWVarbeitenCode = oWV.WVarbeiten
        Dim oPJ As PROJEKT = New PROJEKT().Read_PROJEKT(oWV.WVprojektnr)
        ' The label uses the project's PJland; if the project cannot be read, "A" is used.
        ErgWVarbeiten = A_BO.LadeCodebezeichnung("ARBEITEN", oWV.WVarbeiten, If(oPJ Is Nothing, "A", oPJ.PJland))
    End Sub
End Class
