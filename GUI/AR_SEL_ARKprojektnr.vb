Imports GBO

''' <summary>
''' Ausgangsrechnung eines Projekts auswählen (Projekt 0: alle). Gesucht wird im Kunden und in
''' der Rechnungsnummer; Rechnungen, deren offener Betrag dem gegebenen Betrag gleicht, stehen oben.
''' </summary>
Public Class AR_SEL_ARKprojektnr
    Inherits Auswahl_Basis

    ''' <summary>
    ''' Set only by Übernehmen from the chosen row and stays Nothing until a row is taken.
    ''' </summary>
    Public ErgAR As AR
    ''' <summary>
    ''' 0 turns the project filter off through the "? = 0" test in Laden.
    ''' </summary>
    Private lProjektnr As Long
    ''' <summary>
    ''' Laden compares this to Offen so that matching invoices sort first.
    ''' </summary>
    Private lBetrag As Decimal

    Public Sub AR_SEL_ARKprojektnr_show(ByVal nAnfang As Long, ByVal nSuchbegriff As String, ByVal nBetrag As Decimal)
        lProjektnr = nAnfang
        lBetrag = nBetrag
        ' A Nothing search text becomes "", which the "? = ''" test in Laden treats as "match
        ' every row".
        Anzeigen(If(nSuchbegriff, ""))
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' The inner query V exists so the outer WHERE can filter on the alias Kunde. For example,
        ' project 0, an empty search and amount 150.00 list every invoice not marked '*', with
        ' those whose Offen is 150.00 first and each group newest first.
        Return Abfrage("SELECT * FROM (SELECT ARKarechnungsnr AS Rechnung, ARKprojektnr AS Projekt, ARKdatum AS Datum," &
                       " (SELECT ADsube FROM ADRESSE WHERE ADadnr = ARKadnr) AS Kunde, ARKbrutto AS Brutto, ARKoffen AS Offen FROM AR" &
                       " WHERE (ARKloek IS NULL OR ARKloek <> '*') AND (? = 0 OR ARKprojektnr = ?)) V" &
                       " WHERE Kunde LIKE ? OR CAST(Rechnung AS CHAR) LIKE ? OR ? = ''" &
                       " ORDER BY CASE WHEN Offen = ? THEN 0 ELSE 1 END, Datum DESC",
                       lProjektnr, lProjektnr, Muster(nSuche), Muster(nSuche), nSuche, lBetrag)
    End Function

    Protected Overrides Sub Übernehmen(ByVal nRow As DataRow)
        ' The full invoice is read again by its number, so ErgAR is the whole record rather than
        ' the grid columns.
        ErgAR = New AR().Read_AR(Zahl(nRow("Rechnung")))
    End Sub
End Class
