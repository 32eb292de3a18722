Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Zahlungseingänge eines Projekts (Projekt 0: aller Projekte) nach Empfängerkonto: Zahlungen auf
''' Rechnungen und Verträge (ZAHLUNG; Konto PJbankiban, Treuhänder PJbankibanTH) und Mieteingänge
''' (MVERTRAG_ZA; Konto PJbankibanMV). nIBAN (leer oder Nothing: alle) wählt ein Konto, die Suche
''' geht über Text und Konto. Doppelklick und Ändern öffnen eine Zahlung in Zahlung_DTL.
''' </summary>
Public Class Zahlung_KTA_KTAibanCrd
    Inherits Liste_Basis

    Private lProjektnr As Long
    Private lIBAN As String = ""

    Public Sub New()
        MyBase.New(New String() {"Ändern", "Export", "Spalten", "Filter löschen", "Aktualisieren"})
    End Sub

    Public Sub Zahlung_KTA_KTAibanCrd_show(ByVal nProjektnr As Long, ByVal nIBAN As String)
        ' Verkauf (KTA) und Miete (KTB) zeigen dieselbe Liste
        gSec = A_BO.GetSecurity(gWinUser, "ZAHLUNG")
        If gSec = "0" And A_BO.GetSecurity(gWinUser, "USRbermietverwaltung") = "0" Then Exit Sub
        lProjektnr = nProjektnr
        lIBAN = If(nIBAN, "")
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        Return Abfrage("SELECT * FROM (SELECT CASE WHEN Z.ZLGart = 'T' THEN P.PJbankibanTH ELSE P.PJbankiban END AS Konto, Z.ZLGdatum AS Datum," &
                       " Z.ZLGbetrag AS Betrag, CASE WHEN Z.ZLGart = 'T' THEN 'Treuhänder' ELSE 'Kunde' END AS Art, Z.ZLGprojektnr AS Projekt," &
                       " Z.ZLGvertragsnr AS Vertrag, Z.ZLGarechnungsnr AS Rechnung, Z.ZLGtext AS Text, Z.ZLGeruser AS Benutzer, Z.ZLGzahlungsnr AS _Zahlungsnr" &
                       " FROM ZAHLUNG Z LEFT JOIN PROJEKT P ON P.PJprojektnr = Z.ZLGprojektnr WHERE (Z.ZLGloek IS NULL OR Z.ZLGloek <> '*')" &
                       " UNION ALL SELECT P.PJbankibanMV, A.MVZdatum, A.MVZbetrag, 'Miete', M.MVKprojektnr, A.MVZvertragsnr, 0, A.MVZbemerkungen, '', 0" &
                       " FROM MVERTRAG_ZA A INNER JOIN MVERTRAG M ON M.MVKvertragsnr = A.MVZvertragsnr LEFT JOIN PROJEKT P ON P.PJprojektnr = M.MVKprojektnr) X" &
                       " WHERE (? = 0 OR X.Projekt = ?) AND (? = '' OR X.Konto = ?) AND (? = '' OR X.Text LIKE ? OR X.Konto LIKE ?) ORDER BY X.Datum DESC",
                       lProjektnr, lProjektnr, lIBAN, lIBAN, nSuche, Muster(nSuche), Muster(nSuche))
    End Function

    ''' <summary>Nur Zahlungen aus ZAHLUNG; importierte ("*Auto") sind nur zur Anzeige.</summary>
    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        If CLng(nRow("_Zahlungsnr")) = 0 Then Exit Sub
        Dim oZLG As ZAHLUNG = New ZAHLUNG().Read_ZAHLUNG(CLng(nRow("_Zahlungsnr")))
        If oZLG Is Nothing Then Exit Sub
        Dim frm As New FormWindow
        Dim dtl As New Zahlung_DTL
        dtl.ZAHLUNG_DTL_show("", New ZAHLUNG_Args(oZLG), oZLG.ZLGarechnungsnr, oZLG.ZLGart)
        frm.Controls.Add(dtl)
        frm.Text = If(gSec = "1", "   Anzeige", "   Ändern")
        If oZLG.ZLGeruser = "*Auto" Then frm.Text = "   Anzeige (Kontoauszug importiert)"
        frm.ShowDialog()
        frm.Dispose()
        If gCmdRC = "ok" Then Liste_laden("_Zahlungsnr", oZLG.ZLGzahlungsnr)
    End Sub
End Class
