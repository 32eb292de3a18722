Imports GBO
Imports VELLENIA.syKonstanten

''' <summary>
''' Mieteingang: die Mietvorschreibungen (MVERTRAG_VS) aller Mietverträge eines Projekts (Projekt 0:
''' aller Projekte) für einen Monat, Suche in Mieter und Einheiten.
''' Neu erstellt Vorschreibungen (MVERTRAG_VS_Gen, alle Verträge), Zahlungseingang und Doppelklick
''' öffnen die Zahlungen der Vorschreibung (Mvertrag_ZA_LST) wie in Mvertrag_VS_LST_MVVvertragsnr.
''' </summary>
Public Class Mvertrag_VS_LST_MVVmonat
    Inherits Liste_Basis

    Private lProjektnr As Long
    ''' <summary>
    ''' Always the first day of the shown month, as set by the show method.
    ''' </summary>
    Private lMonat As Date

    Public Sub New()
        MyBase.New(New String() {"Neu", "Zahlungseingang", "Export", "Spalten", "Filter löschen", "Aktualisieren"})
    End Sub

    Public Sub Mvertrag_VS_LST_MVVmonat_show(ByVal nProjektnr As Long, ByVal nMonat As Date, ByVal nSuche As String)
        gSec = A_BO.GetSecurity(gWinUser, "USRbermietverwaltung")
        ' A security value of "0" returns before the project, month or list changes.
        If gSec = "0" Then Exit Sub
        lProjektnr = nProjektnr
        ' With day 1 the query window runs from this day to the first of the next month, so a date
        ' in the middle of the month still selects the whole month.
        lMonat = New Date(nMonat.Year, nMonat.Month, 1)
        txtSUBE.Text = If(nSuche, "")
        Liste_laden()
    End Sub

    Protected Overrides Function Laden(ByVal nSuche As String) As DataTable
        ' Parameters bind in order: project twice, window start and end, search text, then the
        ' pattern twice. Eingang is the latest payment date for the same contract and month. The
        ' LEFT JOIN keeps rows without an address, but their null Mieter matches a non-empty
        ' search only through the unit text.
        Return Abfrage("SELECT V.MVVvertragsnr AS Mietvertrag, V.MVVmonat AS Monat, A.ADsube AS Mieter, M.MVKtops AS Einheiten," &
                       " V.MVVnetto1 + V.MVVnetto2 AS Netto, V.MVVbrutto1 - V.MVVnetto1 + V.MVVbrutto2 - V.MVVnetto2 AS MwSt, V.MVVbruttoG AS Gesamt," &
                       " V.MVVbezahlt AS bezahlt, (SELECT MAX(Z.MVZdatum) FROM MVERTRAG_ZA Z WHERE Z.MVZvertragsnr = V.MVVvertragsnr AND Z.MVZmonat = V.MVVmonat) AS Eingang," &
                       " V.MVVbruttoG - V.MVVbezahlt AS offen, CASE WHEN V.MVVmahnkz = -1 THEN 'N' WHEN V.MVVmahnkz > 0 THEN V.MVVmahnkz ELSE '' END AS Mahnung," &
                       " V.MVVbemerkung AS Bemerkung FROM MVERTRAG_VS V INNER JOIN MVERTRAG M ON M.MVKvertragsnr = V.MVVvertragsnr" &
                       " LEFT JOIN ADRESSE A ON A.ADadnr = M.MVKadnr WHERE (? = 0 OR M.MVKprojektnr = ?) AND V.MVVmonat >= ? AND V.MVVmonat < ?" &
                       " AND (? = '' OR A.ADsube LIKE ? OR M.MVKtops LIKE ?) ORDER BY A.ADsube, V.MVVvertragsnr",
                       lProjektnr, lProjektnr, lMonat, lMonat.AddMonths(1), nSuche, Muster(nSuche), Muster(nSuche))
    End Function

    ''' <summary>Vorschreibungen für alle Verträge; der Monat wird im Dialog gewählt.</summary>
    Protected Overrides Sub Neu()
        Dim fw As New FormWindow
        Dim dlg As New MVERTRAG_VS_Gen
        ' Contract 0 and no tenant name are passed here, while the per-contract list passes one
        ' contract and its tenant.
        dlg.MVERTRAG_VS_Gen_show(0, "")
        fw.Controls.Add(dlg)
        fw.Text = " Vorschreibung "
        fw.ShowDialog()
        fw.Dispose()
        ' The dialog reports its outcome through the shared gCmdRC; any value other than "ok"
        ' leaves the list as it is.
        If gCmdRC = "ok" Then Liste_laden()
    End Sub

    ''' <summary>Die Zahlungen der Vorschreibung, Fenstergröße wie beim Vertrag ("Mietvertrag_Zahlung").</summary>
    Protected Overrides Sub Ändern(ByVal nRow As DataRow)
        Dim fw As New FormWindow
        Dim dlg As New Mvertrag_ZA_LST
        fw.FormBorderStyle = FormBorderStyle.Sizable
        fw.Controls.Add(dlg)
        dlg.Initialisieren(CLng(nRow("Mietvertrag")), CDate(nRow("Monat")), CDbl(nRow("Gesamt")))
        dlg.Dock = DockStyle.Fill
        ' Val yields 0 for unreadable registry text, so Math.Max falls back to the minimum; for
        ' example, a stored height of 120 opens at 160.
        fw.Height = Math.Max(160, CInt(Val(GetSetting("Pelvetor", "Mietvertrag_Zahlung", "Size.Height", "160"))))
        fw.Width = Math.Max(430, CInt(Val(GetSetting("Pelvetor", "Mietvertrag_Zahlung", "Size.Width", "430"))))
        fw.Text = "  Zahlungseingang"
        fw.ShowDialog()
        fw.Dispose()
        If gCmdRC = "ok" Then Liste_laden("Mietvertrag", nRow("Mietvertrag"))
    End Sub

    Protected Overrides Sub Werkzeug(ByVal nKey As String)
        Select Case nKey
            Case "Zahlungseingang"
                Dim r As DataRow = Aktive_Zeile()
                ' Without an active row the button does nothing; other toolbar keys are not
                ' handled here.
                If r IsNot Nothing Then Ändern(r)
        End Select
    End Sub
End Class
