Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Die elektronisch eingegangenen Rechnungen (ER_ELO) eines Status ("": aller) ab einem Datum;
''' die Rechte sind die des Benutzers nBenutzer am Eingangsbuch. Suche in Lieferant, Rechnungsnummer,
''' Kurzbezeichnung und Barcode. Ändern (auch Doppelklick) öffnet die Rechnung zur Prüfung und Übernahme.
''' </summary>
Public Class ER_ELO_LST_ELOdatum
    Inherits Liste_Basis

    Private lStatus As String = ""
    Private lDatum As Date

    Public Sub New()
        MyBase.New(New String() {"Ändern", "Export", "Spalten", "Filter löschen", "Aktualisieren"})
    End Sub

    Public Sub ER_ELO_LST_ELOdatum_show(ByVal nBenutzer As String, ByVal nStatus As String, ByVal nDatum As Date)
        gSec = A_BO.GetSecurity(nBenutzer, "USRbererbuch")
        If gSec = "0" Then Exit Sub
        lStatus = If(nStatus, "")
        lDatum = nDatum
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        Return Abfrage("SELECT ELOid AS Nr, ELObarcode AS Barcode, ELOdatum AS Datum, ELOsube AS Lieferant, ELOkurzbezeichnung AS Kurzbezeichnung," &
                       " ELOrenr AS Rechnungsnr, ELOredat AS Rechnungsdatum, ELOfällig AS Fällig, ELOnetto AS Netto, ELOwcd AS WCD," &
                       " ELOprojektnr AS Projekt, ELOwvnr AS Werkvertrag, CASE ELOstatus WHEN '0' THEN 'neu' WHEN '1' THEN 'ER erfasst'" &
                       " WHEN '2' THEN 'abgeschlossen' WHEN '9' THEN 'storniert' ELSE ELOstatus END AS Status FROM ER_ELO" &
                       " WHERE ELOdatum >= ? AND (? = '' OR ELOstatus = ?) AND (ELOsube LIKE ? OR ELOrenr LIKE ? OR ELOkurzbezeichnung LIKE ? OR CAST(ELObarcode AS CHAR) LIKE ?)" &
                       " ORDER BY ELOdatum DESC, ELOid DESC",
                       lDatum, lStatus, lStatus, Muster(nSuche), Muster(nSuche), Muster(nSuche), Muster(nSuche))
    End Function

    ''' <summary>ER_ELO_DTL schreibt beim Anzeigen in den Titel des Fensters; es steht daher vorher darin.</summary>
    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        Dim oELO As ER_ELO = New ER_ELO().Read_ER_ELO(CLng(nRow("Nr")))
        If oELO Is Nothing Then Exit Sub
        Dim frm As New FormWindow
        Dim dtl As New ER_ELO_DTL
        frm.Controls.Add(dtl)
        frm.Text = If(gSec = "1", "   Anzeige", "   Ändern")
        dtl.ER_ELO_DTL_show("", New ER_ELO_Args(oELO))
        frm.ShowDialog()
        frm.Dispose()
        If gCmdRC = "ok" Then Liste_laden("Nr", oELO.ELOid)
    End Sub
End Class
