' Fills this control's grid with invoice records (GBO.ER objects) for one project or for all
' projects, filtered by a status code and optionally by a user. Er_LST_FIBU_show stores its
' arguments in the control fields lERprojektnr, lUSER and lStatus and checks the user's permission
' for that status. It then builds a SQL clause in the shared gSQLwhere and passes it to
' mERListe.Load_ER_Liste. Each loaded record is copied into a row of the DataTable dT, with
' amounts converted into the currency in lWCD when one is set. The table is bound to UltraGrid1,
' and the header fields and the supplier filter are refreshed.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO
Imports GBO.A_BO
Imports System.Windows.Forms
Imports GBO.SYSDUMMY
Imports GBO.Programmoptionen
Imports System.Data.SqlClient
Imports GBO.Bildverarbeitung

Partial Public Class Er_LST_FIBU
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' nStatus chooses the list: "P", "F" or "Z". Any other value leaves gSec unchanged and adds no
    ''' status condition or ORDER BY. An nProjektnr of 0 lists all projects, and an empty nUSER
    ''' skips the user filter.
    ''' </summary>
    Public Sub Er_LST_FIBU_show(ByVal nProjektnr As Long, ByVal nUSER As String, ByVal nStatus As String)
        Dim x As Integer
        Dim xD As String
        ' Both checks compare against the previous project number, so they must run before
        ' lERprojektnr is overwritten. Assigning it earlier would stop txtBereich_ValueChanged and
        ' InitLayout from ever running.
        If nProjektnr <> lERprojektnr Then txtBereich_ValueChanged(Nothing, Nothing)
        If nProjektnr <> lERprojektnr Then InitLayout()
        lERprojektnr = nProjektnr
        lUSER = nUSER
        lStatus = nStatus
        txtStatus.Text = nStatus
        ' xLoaded is set before the permission check, so it is True even when the method exits
        ' early.
        xLoaded = True
        Try
            grpHeader.Appearance = gAppHeader
            ' Each status reads its own permission key. When the result is "0", the method exits
            ' before dT is cleared, so the rows from the previous call stay in the grid.
            If nStatus = "P" Then gSec = GetSecurity(gWinUser, "USRberERctl")
            If nStatus = "F" Then gSec = GetSecurity(gWinUser, "USRberERfrei")
            If nStatus = "Z" Then gSec = GetSecurity(gWinUser, "USRberer")
            If gSec = "0" Then Exit Sub
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' Clear removes only rows, so the schema is built once, on the first call. The column
            ' names are the keys used by the row assignments below and by the "Unternehmer" grid
            ' filter, so any renamed or added column has to match there.
            dT.Clear()
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("ERobjekt", GetType(GBO.ER))
                dT.Columns.Add("Bereich", GetType(String))
                dT.Columns.Add("BereichAnzeige", GetType(String))
                ' The ER and ZF columns hold icons, not data, and stay empty unless the conditions
                ' in the loop set them.
                dT.Columns.Add("ER", GetType(Bitmap))
                dT.Columns.Add("ZF", GetType(Bitmap))
                dT.Columns.Add("Mandant", GetType(String))
                dT.Columns.Add("Projekt", GetType(Long))
                dT.Columns.Add("Projektcode", GetType(String))
                dT.Columns.Add("Projektbezeichnung", GetType(String))
                dT.Columns.Add("Werkvertrag", GetType(Long))
                dT.Columns.Add("Rechnung", GetType(Long))
                dT.Columns.Add("Baulos", GetType(String))
                dT.Columns.Add("Gewerk", GetType(String))
                dT.Columns.Add("Gew.Bezeichnung", GetType(String))
                dT.Columns.Add("Unternehmer", GetType(String))
                dT.Columns.Add("Rechnungsart", GetType(String))
                dT.Columns.Add("Rechnungsnr.", GetType(String))
                dT.Columns.Add("int. Rechnungsnr.", GetType(String))
                dT.Columns.Add("Datum", GetType(Date))
                dT.Columns.Add("WCD", GetType(String))
                dT.Columns.Add("Netto", GetType(Decimal))
                dT.Columns.Add("USt", GetType(Decimal))
                dT.Columns.Add("Brutto", GetType(Decimal))
                dT.Columns.Add("Skontotage-1", GetType(Long))
                dT.Columns.Add("Skonto%-1", GetType(Decimal))
                dT.Columns.Add("Prüffrist", GetType(Date))
                dT.Columns.Add("fällig Skonto", GetType(Date))
                dT.Columns.Add("fällig", GetType(Date))
                dT.Columns.Add("Netto geprüft", GetType(Decimal))
                dT.Columns.Add("USt geprüft", GetType(Decimal))
                dT.Columns.Add("Brutto geprüft", GetType(Decimal))
                dT.Columns.Add("Wert Netto", GetType(Decimal))
                dT.Columns.Add("Wert Brutto", GetType(Decimal))
                dT.Columns.Add("Zahlungsbetrag", GetType(Decimal))
                dT.Columns.Add("WV offen Netto", GetType(Decimal))
                dT.Columns.Add("WV offen Brutto", GetType(Decimal))
                dT.Columns.Add("Datum bezahlt", GetType(Date))
                dT.Columns.Add("überwiesen", GetType(Date))
                dT.Columns.Add("Haftrücklass", GetType(Decimal))
                dT.Columns.Add("Weiterverrechnung", GetType(String))
                dT.Columns.Add("Bemerkungen", GetType(String))
                ' The six adjusted columns are typed String, so the numbers assigned to them are
                ' stored as text.
                dT.Columns.Add("Netto bereinigt", GetType(String))
                dT.Columns.Add("USt bereinigt", GetType(String))
                dT.Columns.Add("Brutto bereinigt", GetType(String))
                dT.Columns.Add("Netto geprüftbereinigt", GetType(String))
                dT.Columns.Add("USt geprüftbereinigt", GetType(String))
                dT.Columns.Add("Brutto geprüftbereinigt", GetType(String))
                dT.Columns.Add("Auswahl", GetType(Boolean))
                dT.Columns.Add("gesperrt", GetType(Boolean))
                dT.Columns.Add("FBstatus", GetType(String))
                dT.Columns.Add("Geprüft", GetType(String))
                dT.Columns.Add("Geprüft am", GetType(Date))
                dT.Columns.Add("Freigabe", GetType(String))
                dT.Columns.Add("Freigabe am", GetType(Date))
                dT.Columns.Add("geändert am", GetType(Date))
                dT.Columns.Add("geändert von", GetType(String))
            End If

            ' With 0, the condition becomes "ERprojektnr > 0", which selects every project with a
            ' positive number.
            If nProjektnr = 0 Then
                gSQLwhere = "WHERE ERprojektnr > " & nProjektnr
            Else
                gSQLwhere = "WHERE ERprojektnr = " & nProjektnr
            End If

            ' Single quotes are doubled so the user name stays inside the SQL literal. The user
            ' column depends on the status: ERfbUser2 for P, ERfbUser for F and EReruser for Z.
            If Len(nUSER) > 0 Then
                If nStatus = "P" Then gSQLwhere = gSQLwhere & " AND ERfbUser2 = '" & Replace(nUSER, "'", "''") & "'"
                If nStatus = "F" Then gSQLwhere = gSQLwhere & " AND ERfbUser = '" & Replace(nUSER, "'", "''") & "'"
                If nStatus = "Z" Then gSQLwhere = gSQLwhere & " AND EReruser = '" & Replace(nUSER, "'", "''") & "'"
            End If

            ' ORDER BY is appended as part of each status condition, so it must stay last; any
            ' further condition must be added before these blocks. Unless PARKM1.x5 is "N", the P
            ' and F lists also require ERgfnummer > 0.
            If nStatus = "P" Then
                If Programmoptionen.PARKM1.x5 <> "N" Then
                    gSQLwhere = gSQLwhere & " AND ERfbstatus = '0' AND ERgfnummer > 0 ORDER BY ERdatum"
                Else
                    gSQLwhere = gSQLwhere & " AND ERfbstatus = '0' ORDER BY ERdatum"
                End If
            End If
            If nStatus = "F" Then
                If Programmoptionen.PARKM1.x5 <> "N" Then
                    gSQLwhere = gSQLwhere & " AND ERfbstatus = '1' AND ERgfnummer > 0 ORDER BY ERdatum"
                Else
                    gSQLwhere = gSQLwhere & " AND ERfbstatus = '1' ORDER BY ERdatum"
                End If
            End If
            If nStatus = "Z" Then
                gSQLwhere = gSQLwhere & " AND ERzavis = '1' ORDER BY ERdatum"
            End If

            ' The finished clause is logged under "ERFREI" before loading, so the exact query can
            ' be traced.
            PelvetorLog(gSQLwhere, "ERFREI")
            ' The last argument is False only when the filtered user equals the current Windows
            ' user gWinUser.
            If nUSER = gWinUser Then
                mERListe.Load_ER_Liste(gSQLlimit, gSQLwhere, False)
            Else
                mERListe.Load_ER_Liste(gSQLlimit, gSQLwhere, True)
            End If
            ' Records are indexed from 1 to Count_ER. An empty result skips the loop and binds an
            ' empty table.
            For x = 1 To mERListe.Count_ER
                Dim tER As GBO.ER
                tER = New GBO.ER
                tER = mERListe.Get_ER(x)
                Dim NR As DataRow
                NR = dT.NewRow
                NR("Bereich") = tER._PJbereich
                NR("BereichAnzeige") = A_BO.LadeCodebezeichnung("BEREICH", tER._PJbereich, "A")
                If tER.ERgfnummer2 <> 0 Then NR("ER") = gIconER
                ' This runs after the gIconER assignment, so a non-empty _ELOid overrides it with
                ' gIconERelo.
                If tER._ELOid <> "" Then NR("ER") = gIconERelo
                If tER.ERgfnummer <> 0 Then NR("ZF") = gIconZF
                NR("Mandant") = tER._PJmandant
                NR("Projekt") = tER.ERprojektnr
                NR("Projektcode") = tER._PJkurzzeichen
                NR("Projektbezeichnung") = tER._PJname
                NR("Werkvertrag") = tER.ERwvnr
                NR("Rechnung") = tER.ERposnr
                NR("Baulos") = tER.ERbaulos
                NR("Gewerk") = tER._GEWnummer
                NR("Gew.Bezeichnung") = tER._GEWbezeichnung
                NR("Unternehmer") = tER._ADsube
                NR("Rechnungsart") = LadeCodebezeichnung("RECHNUNGSART", tER.ERrechnungsart, "A")
                ' A non-zero ERarknr replaces the code description. Type "GS" shows
                ' "Ausgangsrechnung", and every other type shows "Gutschrift Kunde".
                If tER.ERarknr <> 0 Then NR("Rechnungsart") = IIf(tER.ERrechnungsart = "GS", "Ausgangsrechnung", "Gutschrift Kunde")
                NR("Rechnungsnr.") = tER.ERerechnungsnr
                ' With this option set, the internal number is grouped, for example 1234567 gives
                ' "123-4567" and 42 gives "000-0042". Otherwise the plain number is shown. Zero or
                ' negative values leave the cell empty.
                If gELO = False And PARKM8.x6 = "J" Then
                    If tER.ERprojektlfd > 0 Then NR("int. Rechnungsnr.") = Format(tER.ERprojektlfd, "000-0000")
                Else
                    If tER.ERprojektlfd > 0 Then NR("int. Rechnungsnr.") = tER.ERprojektlfd
                End If
                ' Dates on or before 31.12.1899 count as unset and leave the cell DBNull. The
                ' short-date string is converted back into the Date column.
                If tER.ERdatum > #12/31/1899# Then NR("Datum") = Format(tER.ERdatum, "d")
                NR("Skontotage-1") = tER.ERskontotage1
                NR("Skonto%-1") = tER.ERskonto1
                ' The review deadline is EReindat plus ERprfrist days, for example 10 March plus
                ' 14 gives 24 March. It is set for every row, with no unset-date check.
                NR("Prüffrist") = Format(DateAdd(DateInterval.Day, tER.ERprfrist, tER.EReindat), "d")
                If tER.ERfaellig2 > #12/31/1899# Then NR("fällig Skonto") = Format(tER.ERfaellig2, "d")
                If tER.ERfaellig > #12/31/1899# Then NR("fällig") = Format(tER.ERfaellig, "d")
                If tER.ERdatbezahlt > #12/31/1899# Then NR("Datum bezahlt") = Format(tER.ERdatbezahlt, "d")
                If tER.ERebDatum > #12/31/1899# Then NR("überwiesen") = Format(tER.ERebDatum, "d")
                NR("geändert von") = tER.ERaeuser
                If tER.ERaeda > #12/31/1899# Then NR("geändert am") = Format(tER.ERaeda, "d")
                ' When no target currency is set, or it already matches the invoice, amounts are
                ' copied unchanged. ERnavs is added to tax and gross but not to net, for example
                ' ERust 200, ERnavs 50 and ERbrutto 1200 give USt 250 and Brutto 1250.
                If lWCD = "" Or tER.ERwcode = lWCD Then
                    NR("WCD") = tER.ERwcode
                    NR("Netto") = tER.ERnetto
                    NR("USt") = tER.ERust + tER.ERnavs
                    NR("Brutto") = tER.ERbrutto + tER.ERnavs
                    NR("Netto geprüft") = tER.ERnetto2
                    NR("USt geprüft") = tER.ERust2 + tER.ERnavs
                    NR("Brutto geprüft") = tER.ERbrutto2 + tER.ERnavs
                    ' Invoices of type "HR" leave both value columns empty.
                    If tER.ERrechnungsart <> "HR" Then
                        NR("Wert Netto") = tER.ERnetto4
                        NR("Wert Brutto") = tER.ERbrutto4
                    End If
                    If tER.ERzahlbetrag <> 0 Then NR("Zahlungsbetrag") = tER.ERzahlbetrag
                    NR("Netto bereinigt") = tER.ERnetto5
                    NR("USt bereinigt") = tER.ERust5
                    NR("Brutto bereinigt") = tER.ERbrutto5
                    NR("Netto geprüftbereinigt") = tER.ERnetto7
                    NR("USt geprüftbereinigt") = tER.ERust7
                    NR("Brutto geprüftbereinigt") = tER.ERbrutto7
                    ' When ERnavs is positive, ERust4 is added to each of the four adjusted tax
                    ' and gross columns.
                    If tER.ERnavs > 0 Then
                        NR("USt bereinigt") = NR("USt bereinigt") + tER.ERust4
                        NR("Brutto bereinigt") = NR("Brutto bereinigt") + tER.ERust4
                        NR("USt geprüftbereinigt") = NR("USt geprüftbereinigt") + tER.ERust4
                        NR("Brutto geprüftbereinigt") = NR("Brutto geprüftbereinigt") + tER.ERust4
                    End If
                    ' Retention is shown only for type "SR" with a retention or deduction amount,
                    ' and only while _WVhaftrlbez is not "J". The cell holds the sum of both
                    ' amounts.
                    If tER.ERrechnungsart = "SR" And (tER._WVhaftrl <> 0 Or tER._WVeinbehalte <> 0) And tER._WVhaftrlbez <> "J" Then NR("Haftrücklass") = tER._WVhaftrl + tER._WVeinbehalte
                Else
                    Dim dKurs As Double
                    ' The rate is fetched for the invoice currency into lWCD on the receipt date.
                    ' Every amount is divided by it and rounded to 2 places, for example 1000 /
                    ' 1.08 gives 925.93, and WCD then shows lWCD.
                    dKurs = GetWährungskurs(tER.ERwcode, lWCD, tER.EReindat)
                    NR("WCD") = lWCD
                    NR("Netto") = MathRound(tER.ERnetto / dKurs, 2)
                    NR("USt") = MathRound((tER.ERust + tER.ERnavs) / dKurs, 2)
                    NR("Brutto") = MathRound((tER.ERbrutto + tER.ERnavs) / dKurs, 2)
                    NR("Netto geprüft") = MathRound(tER.ERnetto2 / dKurs, 2)
                    NR("USt geprüft") = MathRound((tER.ERust2 + tER.ERnavs) / dKurs, 2)
                    NR("Brutto geprüft") = MathRound((tER.ERbrutto2 + tER.ERnavs) / dKurs, 2)
                    If tER.ERrechnungsart <> "HR" Then
                        NR("Wert Netto") = MathRound(tER.ERnetto4 / dKurs, 2)
                        NR("Wert Brutto") = MathRound(tER.ERbrutto4 / dKurs, 2)
                        ' Unlike the same-currency branch, a positive ERnavs here recomputes the
                        ' gross value from ERnetto4 plus ERnavs instead of using ERbrutto4.
                        If tER.ERnavs > 0 Then
                            NR("Wert Brutto") = MathRound((tER.ERnetto4 + tER.ERnavs) / dKurs, 2)
                        End If
                    End If
                    If tER.ERzahlbetrag <> 0 Then NR("Zahlungsbetrag") = MathRound(tER.ERzahlbetrag / dKurs, 2)
                    NR("Netto bereinigt") = MathRound(tER.ERnetto5 / dKurs, 2)
                    NR("USt bereinigt") = MathRound(tER.ERust5 / dKurs, 2)
                    NR("Brutto bereinigt") = MathRound(tER.ERbrutto5 / dKurs, 2)
                    NR("Netto geprüftbereinigt") = MathRound(tER.ERnetto7 / dKurs, 2)
                    NR("USt geprüftbereinigt") = MathRound(tER.ERust7 / dKurs, 2)
                    NR("Brutto geprüftbereinigt") = MathRound(tER.ERbrutto7 / dKurs, 2)
                    ' Each added ERust4 share is converted and rounded separately before it is
                    ' summed.
                    If tER.ERnavs > 0 Then
                        NR("USt bereinigt") = NR("USt bereinigt") + MathRound(tER.ERust4 / dKurs, 2)
                        NR("Brutto bereinigt") = NR("Brutto bereinigt") + MathRound(tER.ERust4 / dKurs, 2)
                        NR("USt geprüftbereinigt") = NR("USt geprüftbereinigt") + MathRound(tER.ERust4 / dKurs, 2)
                        NR("Brutto geprüftbereinigt") = NR("Brutto geprüftbereinigt") + MathRound(tER.ERust4 / dKurs, 2)
                    End If
                    If tER.ERrechnungsart = "SR" And (tER._WVhaftrl <> 0 Or tER._WVeinbehalte <> 0) And tER._WVhaftrlbez <> "J" Then NR("Haftrücklass") = MathRound((tER._WVhaftrl + tER._WVeinbehalte) / dKurs, 2)
                End If
                ' The open contract amounts are copied unconverted in both branches, so they stay
                ' in the invoice's own currency.
                If tER._WVoffennetto <> 0 Then NR("WV offen Netto") = tER._WVoffennetto
                If tER._WVoffenbrutto <> 0 Then NR("WV offen Brutto") = tER._WVoffenbrutto
                NR("Weiterverrechnung") = tER.ERverrechnBem
                NR("Bemerkungen") = tER.ERbemerkung
                NR("Auswahl") = False
                NR("FBstatus") = tER.ERfbStatus
                ' Rows start locked, and only the following conditions unlock them. If PARFB1.x1
                ' is not "N", unlocking needs ERgfnummer > 0 plus either ERgfnummer2 > 0 or an ELO
                ' id. Otherwise, a PARKM1.x5 of "N" unlocks every row, and any other value needs
                ' ERgfnummer > 0.
                NR("gesperrt") = True
                If PARFB1.x1 <> "N" Then
                    If tER.ERgfnummer > 0 And (tER.ERgfnummer2 > 0 Or tER._ELOid <> "") Then NR("gesperrt") = False
                Else
                    If Programmoptionen.PARKM1.x5 <> "N" And tER.ERgfnummer > 0 Then
                        NR("gesperrt") = False
                    End If
                    If Programmoptionen.PARKM1.x5 = "N" Then
                        NR("gesperrt") = False
                    End If
                End If
                ' In the Z list, every row is unlocked regardless of the options above.
                If nStatus = "Z" Then
                    NR("gesperrt") = False
                End If
                NR("Geprüft") = tER.ERfbUser2
                If tER.ERfbDatum2 > #12/31/1899# Then NR("Geprüft am") = Format(tER.ERfbDatum2, "d")
                NR("Freigabe") = tER.ERfbUser
                If tER.ERfbDatum > #12/31/1899# Then NR("Freigabe am") = Format(tER.ERfbDatum, "d")
                ' The record object itself is stored in the row, so grid actions can reach it
                ' without reloading.
                NR("ERobjekt") = tER
                dT.Rows.Add(NR)
            Next

            ' Clearing ActiveRow after binding leaves no row preselected.
            UltraGrid1.DataSource = dT
            UltraGrid1.ActiveRow = Nothing
            txtPROJEKTNR.Value = lERprojektnr
            ' Project 0 shows "(alle)" and exposes the area field. Both branches reset that field
            ' to "0".
            If txtPROJEKTNR.Value = 0 Then
                txtPJNAME.Text = "(alle)"
                txtPROJEKTNR.Focus()
                txtBereich.Visible = True
                lblBereich.Visible = True
                txtBereich.Text = "0"

            Else
                txtPJNAME.Text = PROJEKT.GetF_PJname(txtPROJEKTNR.Value)
                txtBereich.Visible = False
                lblBereich.Visible = False
                txtBereich.Text = "0"

            End If
            txtUSER.Value = lUSER
            ' Focus is moved to txtPROJEKTNR first and then here, so txtUSER ends up with the
            ' focus.
            txtUSER.Focus()
            ' The supplier filter is cleared and re-added on every call. It uses a Contains match
            ' against the "Unternehmer" column, which holds _ADsube.
            If txtLIEF.Value <> Nothing Then
                'Automatische Filterung auf Lieferant
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").ClearFilterConditions()
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(FilterComparisionOperator.Contains, txtLIEF.Value)

            End If
            Me.Cursor = System.Windows.Forms.Cursors.Default
        Catch ex As Exception
            ' On any exception, the cursor is restored and the full exception text is shown. Rows
            ' added before the failure stay in dT.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Er_LST_FIBU_show")
        End Try

    End Sub

End Class
