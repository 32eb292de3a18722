Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die Bankgarantien (Haftbriefe, KVERTRAG_BG) zu den Kaufverträgen eines Projekts (Projekt 0:
''' aller Projekte) einer Vertragsart, auf Wunsch ab einem Ausstellungsdatum: Suche in Käufer,
''' Bank und Garantienummer. Neu fordert Garantien an (Haftbriefe_GEN), Ändern öffnet die Garantie.
''' </summary>
Public Class Haftbriefe_LST
    Inherits Liste_Basis

    ''' <summary>
    ''' A value of 0 matches every project, because the query tests "? = 0 OR K.KVKprojektnr = ?".
    ''' </summary>
    Private lProjektnr As Long
    ''' <summary>
    ''' An empty string matches every contract type through the "? = ''" test in Laden.
    ''' </summary>
    Private lVertragsart As String = ""
    ''' <summary>
    ''' Only a date after 1 Jan 1900 adds the issue-date filter. Nothing and DateTime.MinValue both
    ''' fall below that, so they list all guarantees.
    ''' </summary>
    Private lDatum As Date

    Public Sub New()
        MyBase.New(New String() {"Neu", "Ändern", "Export", "Spalten", "Filter löschen", "Aktualisieren"})
    End Sub

    ''' <summary>
    ''' The permission comes from the "KVERTRAG_BG" right. On "0" the method returns before any
    ''' filter is stored or the list is loaded. Ändern reads the same gSec later to choose its
    ''' window title.
    ''' </summary>
    Public Sub Haftbriefe_LST_show(ByVal nProjektnr As Long, ByVal nVertragsart As String, ByVal nSuche As String, ByVal nDatum As Date)
        gSec = A_BO.GetSecurity(gWinUser, "KVERTRAG_BG")
        If gSec = "0" Then Exit Sub
        lProjektnr = nProjektnr
        ' Nothing becomes "", so the SQL test "? = ''" sees an empty string and does not get a
        ' null parameter.
        lVertragsart = If(nVertragsart, "")
        lDatum = nDatum
        txtSUBE.Text = If(nSuche, "")
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' Ohne Datum (Nothing, DateTime.MinValue) alle Garantien.
        Dim w As New List(Of Object) From {lProjektnr, lProjektnr, lVertragsart, lVertragsart}
        Dim ab As String = ""
        ' .Date strips the time. A date of 15.03.2023 14:30 becomes midnight, so guarantees issued
        ' earlier that day are included. The date parameter is added after both contract-type
        ' values, matching where ab sits in the SQL.
        If lDatum > #1/1/1900# Then ab = " AND B.KVBdatausgestellt >= ?" : w.Add(lDatum.Date)
        ' The OleDb "?" placeholders are positional, so the order in w must match the SQL. The
        ' order is project twice, contract type twice, the optional date, then the raw search text
        ' for the empty test and one pattern for each of the three LIKE columns.
        w.AddRange({nSuche, Muster(nSuche), Muster(nSuche), Muster(nSuche)})
        ' Rows whose guarantee or contract carries '*' in the loek column are skipped. LEFT JOINs
        ' keep guarantees that have no buyer or bank address.
        Return Abfrage("SELECT B.KVBvertragsnr AS Vertrag, B.KVBposnr AS Pos, K.KVKprojektnr AS Projekt, K.KVKtops AS Einheiten, AK.ADsube AS Käufer," &
                       " B.KVBgarantieart AS Art, AB.ADsube AS Bank, B.KVBnummer AS Nummer, B.KVBbetrag AS Betrag, B.KVBdatausgestellt AS Ausgestellt," &
                       " B.KVBdatablauf AS Ablauf, B.KVBdatrueckgabe AS Rückgabe" &
                       " FROM KVERTRAG_BG B INNER JOIN KVERTRAG K ON K.KVKvertragsnr = B.KVBvertragsnr" &
                       " LEFT JOIN ADRESSE AK ON AK.ADadnr = K.KVKadnr LEFT JOIN ADRESSE AB ON AB.ADadnr = B.KVBadnrbank" &
                       " WHERE COALESCE(B.KVBloek, '') <> '*' AND COALESCE(K.KVKloek, '') <> '*' AND (? = 0 OR K.KVKprojektnr = ?)" &
                       " AND (? = '' OR K.KVKvertragsart = ?)" & ab &
                       " AND (? = '' OR AK.ADsube LIKE ? OR AB.ADsube LIKE ? OR B.KVBnummer LIKE ?) ORDER BY K.KVKtops, B.KVBvertragsnr, B.KVBposnr",
                       w.ToArray())
    End Function

    Protected Overrides Sub Neu()
        Dim frm As New FormWindow
        Dim gen As New Haftbriefe_GEN
        gen.Haftbriefe_GEN_show(Me, EventArgs.Empty, lProjektnr)
        frm.Controls.Add(gen)
        frm.Text = "   Garantien anfordern"
        frm.ShowDialog()
        frm.Dispose()
        ' The list reloads only when gCmdRC reads "ok" after the modal dialog closes.
        If gCmdRC = "ok" Then Liste_laden()
    End Sub

    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        ' The guarantee is looked up by the row's "Vertrag" and "Pos" columns. If the read returns
        ' Nothing, no window opens.
        Dim rBG As KVERTRAG_BG = New KVERTRAG_BG().Read_KVERTRAG_BG(CLng(nRow("Vertrag")), CLng(nRow("Pos")))
        If rBG Is Nothing Then Exit Sub
        Dim frm As New FormWindow
        Dim dtl As New KVERTRAG_BG_DTL
        dtl.KVERTRAG_BG_DTL_show("", New KVERTRAG_BG_Args(rBG), CLng(nRow("Projekt")), "")
        frm.Controls.Add(dtl)
        ' With gSec "1" the window is titled as a display. Any other value that got past the check
        ' in Haftbriefe_LST_show is titled as an edit.
        frm.Text = If(gSec = "1", "   Anzeige", "   Ändern")
        frm.ShowDialog()
        frm.Dispose()
        If gCmdRC = "ok" Then Liste_laden("Vertrag", nRow("Vertrag"))
    End Sub
End Class
