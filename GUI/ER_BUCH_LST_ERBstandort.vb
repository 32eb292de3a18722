Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Das Eingangsbuch: die Belege (ER_BUCH) eines Standorts ("": aller Standorte) ab einem Datum,
''' mit "O" im Status nur die offenen (nicht abgeschlossen, nicht storniert). Suche in Lieferant,
''' Barcode und Bemerkungen. Angelegt werden Belege beim Etikettendruck, hier nur geändert.
''' </summary>
Public Class ER_BUCH_LST_ERBstandort
    Inherits Liste_Basis

    ''' <summary>
    ''' These three filters are set by ER_BUCH_LST_ERBstandort_show and read by Laden on every load,
    ''' so the reload after an edit keeps the same filters.
    ''' </summary>
    Private lStandort As String = ""
    Private lOffen As Boolean
    Private lDatum As Date

    Public Sub New()
        MyBase.New(New String() {"Ändern", "Export", "Spalten", "Filter löschen", "Aktualisieren"})
    End Sub

    Public Sub ER_BUCH_LST_ERBstandort_show(ByVal nStandort As String, ByVal nStatus As String, ByVal nDatum As Date)
        ' The rights value stays in gSec after this call, and Ändern uses it to title the dialog.
        ' A value of "0" returns before any filter is set or any list is loaded.
        gSec = A_BO.GetSecurity(gWinUser, "USRbererbuch")
        If gSec = "0" Then Exit Sub
        ' Nothing becomes "", which the query's "? = ''" test treats as all locations.
        lStandort = If(nStandort, "")
        ' Any status text containing "O" anywhere, such as "XO", turns on the open-only filter.
        lOffen = If(nStatus, "").Contains("O")
        lDatum = nDatum
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' The "?" parameters are filled by position. lStandort is passed twice because the query
        ' uses it twice, and the search pattern is passed three times. Status '1' has three texts:
        ' a set ERBmandant gives 'ER erfasst (ER-Buch)', a nonzero ERBposnr gives 'ER erfasst',
        ' and anything else gives 'in Prüfung'.
        Dim dt As DataTable = Abfrage("SELECT B.ERBid AS Nr, B.ERBbarcode AS Barcode, B.ERBdatum AS Datum, B.ERBstandort AS Standort," &
                       " CASE B.ERBstatus WHEN '0' THEN 'gedruckt' WHEN '1' THEN CASE WHEN B.ERBmandant <> '' THEN 'ER erfasst (ER-Buch)'" &
                       " WHEN B.ERBposnr <> 0 THEN 'ER erfasst' ELSE 'in Prüfung' END WHEN '2' THEN 'abgeschlossen' WHEN '8' THEN 'Fehler'" &
                       " WHEN '9' THEN 'storniert' ELSE B.ERBstatus END AS Status, B.ERBsube AS Lieferant, B.ERBmandant AS Mandant," &
                       " B.ERBwvnr AS Werkvertrag, B.ERBposnr AS Rechnung, E.ERerechnungsnr AS Rechnungsnr, B.ERBbemerkungen AS Bemerkungen" &
                       " FROM ER_BUCH B LEFT JOIN ER E ON E.ERwvnr = B.ERBwvnr AND E.ERposnr = B.ERBposnr" &
                       " WHERE B.ERBdatum >= ? AND (? = '' OR B.ERBstandort = ?) AND (? = 0 OR B.ERBstatus NOT IN ('2', '9'))" &
                       " AND (B.ERBsube LIKE ? OR CAST(B.ERBbarcode AS CHAR) LIKE ? OR B.ERBbemerkungen LIKE ?) ORDER BY B.ERBdatum DESC, B.ERBbarcode DESC",
                       lDatum, lStandort, lStandort, If(lOffen, 1, 0), Muster(nSuche), Muster(nSuche), Muster(nSuche))
        ' Standort als Text der Codetabelle
        dt.Columns("Standort").MaxLength = -1
        For Each r As DataRow In dt.Rows
            r("Standort") = A_BO.LadeCodebezeichnung("ER_BARCODE", r("Standort"), "A")
        Next
        ' Accepting the changes keeps the replaced location texts from counting as pending row
        ' edits.
        dt.AcceptChanges()
        Return dt
    End Function

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        ' When the receipt can no longer be read, no dialog opens.
        Dim oERB As ER_BUCH = New ER_BUCH().Read_ER_BUCH(CLng(nRow("Nr")))
        If oERB Is Nothing Then Exit Sub
        Dim frm As New FormWindow
        Dim dtl As New ER_BUCH_DTL
        dtl.ER_BUCH_DTL_show("", New ER_BUCH_Args(oERB))
        frm.Controls.Add(dtl)
        frm.Text = If(gSec = "1", "   Anzeige", "   Ändern")
        frm.ShowDialog()
        frm.Dispose()
        ' The list is reloaded only when the dialog reports "ok", and the reload passes "Nr" with
        ' the edited receipt's id.
        If gCmdRC = "ok" Then Liste_laden("Nr", oERB.ERBid)
    End Sub
End Class
