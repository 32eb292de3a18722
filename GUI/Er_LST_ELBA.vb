Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die freigegebenen Eingangsrechnungen mit Zahlungsfreigabe-Beleg (ERstoreid, wie die Übergabe sie
''' nimmt) zur Zahlung über Electronic Banking: eines Projekts
''' (0: aller Projekte), fällig von nVon bis nBis, mit Status "O" nur die noch nicht überwiesenen.
''' Suche in Unternehmer und Rechnungsnummer; Ändern (auch Doppelklick) öffnet die Rechnung.
''' Ausgabe übergibt die gezeigten Rechnungen als Überweisungen (SEPA-Datei der FIBU-Übergabe),
''' danach gelten sie als überwiesen.
''' </summary>
Public Class Er_LST_ELBA
    Inherits Liste_Basis

    ''' <summary>
    ''' Project filter where 0 means all projects; Laden sends it twice to fill both placeholders of
    ''' "? = 0 OR E.ERprojektnr = ?", and Werkzeug hands it to the transfer.
    ''' </summary>
    Private lProjektnr As Long
    ''' <summary>
    ''' True only for status exactly "O"; the query gets 1 or 0, and 0 turns off the check that
    ''' excludes ERebStatus "1".
    ''' </summary>
    Private lOffen As Boolean
    Private lVon As Date
    Private lBis As Date

    Public Sub New()
        MyBase.New(New String() {"Ändern", "Ausgabe", "Export", "Spalten", "Filter löschen", "Aktualisieren"})
    End Sub

    Public Sub Er_LST_ELBA_show(ByVal nProjektnr As Long, ByVal nStatus As String, ByVal nVon As Date, ByVal nBis As Date)
        ' Rights come from the Windows user's USRberelba level; "0" leaves the list unloaded.
        gSec = A_BO.GetSecurity(gWinUser, "USRberelba")
        If gSec = "0" Then Exit Sub
        lProjektnr = nProjektnr
        lOffen = (nStatus = "O")
        lVon = nVon
        lBis = nBis
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' _Schlüssel joins contract and invoice number, e.g. 1234 and 5 give "1234/5", and
        ' identifies a row for reselection and transfer. Due dates match inclusively from lVon to
        ' lBis. The argument order must follow the placeholders: project twice, open flag, from,
        ' to, and the search pattern twice.
        Return Abfrage("SELECT CONCAT(E.ERwvnr, '/', E.ERposnr) AS _Schlüssel, E.ERwvnr AS Werkvertrag, E.ERposnr AS Rechnung, E.ERprojektnr AS Projekt," &
                       " A.ADsube AS Unternehmer, E.ERerechnungsnr AS Rechnungsnr, E.ERdatum AS Datum, E.ERfaellig2 AS FälligSkonto, E.ERfaellig AS Fällig," &
                       " E.ERwcode AS WCD, E.ERbrutto2 + E.ERnavs AS Brutto, E.ERzahlbetrag AS Zahlbetrag, A.ADbankiban AS IBAN, A.ADbankbic AS BIC," &
                       " E.ERebDatum AS Überwiesen, E.ERfbUser AS Freigabe FROM ER E LEFT JOIN ADRESSE A ON A.ADadnr = E.ERadnr" &
                       " WHERE (E.ERloek IS NULL OR E.ERloek <> '*') AND E.ERfbStatus = '2' AND E.ERstoreid > 0 AND (? = 0 OR E.ERprojektnr = ?)" &
                       " AND (? = 0 OR COALESCE(E.ERebStatus, '') <> '1') AND E.ERfaellig >= ? AND E.ERfaellig <= ?" &
                       " AND (COALESCE(A.ADsube, '') LIKE ? OR E.ERerechnungsnr LIKE ?) ORDER BY E.ERfaellig, A.ADsube",
                       lProjektnr, lProjektnr, If(lOffen, 1, 0), lVon, lBis, Muster(nSuche), Muster(nSuche))
    End Function

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        ' If no invoice is read for the row's contract and invoice number, nothing opens.
        Dim oER As ER = New ER().Read_ER(CLng(nRow("Werkvertrag")), CLng(nRow("Rechnung")))
        If oER Is Nothing Then Exit Sub
        Dim frm As New FormWindow
        Dim dtl As New Er_DTL
        dtl.ER_DTL_show("", New ER_Args(oER), oER.ERprojektnr, oER.ERwvnr)
        frm.Controls.Add(dtl)
        ' The title depends on the user's "ER" level, not on gSec.
        frm.Text = If(A_BO.GetSecurity(gWinUser, "ER") = "1", "   Anzeige", "   Ändern")
        frm.ShowDialog()
        frm.Dispose()
        ' After "ok", the list reloads and reselects the same key.
        If gCmdRC = "ok" Then Liste_laden("_Schlüssel", nRow("_Schlüssel"))
    End Sub

    Protected Overrides Sub Werkzeug(ByVal nKey As String)
        If nKey <> "Ausgabe" Then Exit Sub
        ' Only rows the grid filter shows are passed, as their keys, in grid order.
        Dim rechnungen As List(Of String) = UltraGrid1.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow) _
            .Where(Function(r) Not r.IsFilteredOut).Select(Function(r) CStr(r.Cells("_Schlüssel").Value)).ToList
        Using fibu As New FIBU_Detail
            ' The list reloads only when Ausgabe_ELBA returns True.
            If fibu.Ausgabe_ELBA(lProjektnr, rechnungen) Then Liste_laden()
        End Using
    End Sub
End Class
