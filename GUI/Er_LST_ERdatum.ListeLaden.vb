' Loads incoming invoices into a grid for a project, a supplier and a start date, and converts
' their amounts into a chosen currency. The caller passes project number, start date and supplier
' number; the partial class's fields keep them, and the shared project number in syKonstanten is
' updated. The method builds a WHERE clause in syKonstanten.gSQLwhere, loads the list through
' mERListe, copies each ER into a row of the DataTable dT, and binds dT to UltraGrid1. The header
' controls, the Bereich field and the supplier column filter are then set from the loaded state.
Imports GBO
Imports VELLENIA

Partial Public Class Er_LST_ERdatum
    Inherits System.Windows.Forms.UserControl

    Public Sub Er_LST_ERdatum_show(ByVal nProjektnr As Long, ByVal nAnfang As Date, ByVal nAdnr As Long)

        Dim i As Int32              '06.07.2006
        'Anzahl Rechnungen im Zeitraum

        Dim aERDate As String

        ' The parameters are stored in the class fields first so that the project-change check and
        ' the header fields below work from the same values the query uses.
        lERprojektnr = nProjektnr
        lERdatum = nAnfang
        lERadnr = nAdnr

        ' With nParm "Hide" the header group is hidden and the grid is moved up and enlarged by 56
        ' pixels. The grpHeader.Visible guard means repeat calls never move or grow the grid a
        ' second time.
        If nParm = "Hide" Then
            If grpHeader.Visible Then
                grpHeader.Visible = False
                UltraGrid1.Location = New Point(0, 0)
                UltraGrid1.Height += 56
            End If
        End If

        ' This comparison must run before the shared project number is overwritten. Otherwise a
        ' project change would never be seen, and the Bereich handler and InitLayout would not
        ' reload the settings.
        If VELLENIA.syKonstanten.mProjektnr <> lERprojektnr Then
            txtBereich_ValueChanged(Nothing, Nothing)
            'Der Benutzer hat das Projekt auf jeden Fall gewechselt, die Settings müssen neu geladen werden
            Me.InitLayout()
        End If

        VELLENIA.syKonstanten.mProjektnr = lERprojektnr

        ' With no project and an unset or placeholder start date, the list defaults to the last
        ' month. nAnfang is rewritten too, but only lERdatum is used afterwards.
        If lERprojektnr = 0 And lERdatum < #1/1/1901# Then '05.07.2006
            'Datum auf 1 Monat vor Heute setzen
            nAnfang = DateAdd(DateInterval.Month, -1, Now)
            lERdatum = nAnfang
        End If

        ' The currency selector is shown only when program option PARKM5.x1 is "J". When it is
        ' hidden, lWCD still decides the conversion further down.
        If GBO.Programmoptionen.PARKM5.x1 <> "J" Then
            lblWCD.Visible = False
            txtWCD.Visible = False
        Else
            lblWCD.Visible = True
            txtWCD.Visible = True
        End If

        Try
            grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader

            ' A security level of "0" for module "ER" leaves the method before the cursor changes
            ' or dT is touched, so the grid keeps whatever it showed before.
            gSec = A_BO.GetSecurity(syKonstanten.gWinUser, "ER")
            If gSec = "0" Then Exit Sub
            ' Ressourcen laden
            Me.Cursor = Cursors.WaitCursor
            ' Clear removes only the rows. The column schema is kept, so the Columns.Count check
            ' adds the columns once, on the first call. Column names are the keys used by
            ' nRow(...) and by the grid filters below.
            dT.Clear()
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("Bereich", GetType(String))
                dT.Columns.Add("BereichAnzeige", GetType(String))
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
                dT.Columns.Add("Eingangsdatum", GetType(Date))
                dT.Columns.Add("Buchungsmonat", GetType(String))
                dT.Columns.Add("WCD", GetType(String))
                dT.Columns.Add("Netto", GetType(Decimal))
                dT.Columns.Add("USt", GetType(Decimal))
                dT.Columns.Add("Brutto", GetType(Decimal))
                dT.Columns.Add("Skontotage-1", GetType(Long))
                dT.Columns.Add("Skonto%-1", GetType(Decimal))
                dT.Columns.Add("Prüffrist", GetType(Date))             '12.10.2015
                dT.Columns.Add("fällig Skonto", GetType(Date))
                dT.Columns.Add("fällig", GetType(Date))
                dT.Columns.Add("Netto geprüft", GetType(Decimal))
                dT.Columns.Add("USt geprüft", GetType(Decimal))
                dT.Columns.Add("Brutto geprüft", GetType(Decimal))
                dT.Columns.Add("geprüft durch", GetType(String))
                dT.Columns.Add("geprüft am", GetType(Date))
                dT.Columns.Add("Freigabe", GetType(String))
                dT.Columns.Add("Freigabe am", GetType(Date))
                dT.Columns.Add("Wert Netto", GetType(Decimal))
                dT.Columns.Add("Wert Brutto", GetType(Decimal))
                dT.Columns.Add("Zahlungsbetrag", GetType(Decimal))
                dT.Columns.Add("Datum bezahlt", GetType(Date))
                dT.Columns.Add("bezahlt", GetType(Boolean))
                dT.Columns.Add("überwiesen", GetType(Date))
                dT.Columns.Add("Haftrücklass", GetType(Decimal))
                dT.Columns.Add("Weiterverrechnung", GetType(String))
                dT.Columns.Add("Bemerkungen", GetType(String))
                dT.Columns.Add("geändert am", GetType(Date))
                dT.Columns.Add("geändert von", GetType(String))
                ' The six "bereinigt" columns are typed String, even though they receive amounts
                ' and sums.
                dT.Columns.Add("Netto bereinigt", GetType(String))
                dT.Columns.Add("USt bereinigt", GetType(String))
                dT.Columns.Add("Brutto bereinigt", GetType(String))
                dT.Columns.Add("Netto geprüftbereinigt", GetType(String))
                dT.Columns.Add("USt geprüftbereinigt", GetType(String))
                dT.Columns.Add("Brutto geprüftbereinigt", GetType(String))
                dT.Columns.Add("intern offen", GetType(Boolean))
            End If
            'Die Liste wird ab einem bestimmten Jahr geladen
            If lERdatum.Date <> CDate(Nothing) And lERdatum > #1/1/1900# Then
                ' gDBsql "S" gets a quoted short date in the current culture. Any other value gets
                ' a hash-delimited month/day/year literal built with the invariant culture, so the
                ' format does not depend on regional settings.
                If (syKonstanten.gDBsql = "S") Then
                    aERDate = "'" & lERdatum.ToShortDateString & "'"
                Else
                    aERDate = lERdatum.ToString("#MM/dd/yyyy#", System.Globalization.DateTimeFormatInfo.InvariantInfo) '<-- US-Ausgabe
                End If
            Else
                'Alle Rechnungen
                If (syKonstanten.gDBsql = "S") Then
                    aERDate = "'01.01.1900'"
                Else
                    aERDate = "#01/01/1900#"
                End If
            End If

            'Die Projektliste muss nach Nummer generiert werden
            VELLENIA.syKonstanten.gSQLlimit = ""
            ' There are four filter cases. With no project and no supplier, the query filters by
            ' date only. A supplier without a project filters by supplier only, and the date is
            ' ignored. A project without a supplier filters by project and date. Project and
            ' supplier together filter by both, with no date. Every case sorts newest first.
            If nProjektnr = 0 Then
                If nAdnr = 0 Then
                    VELLENIA.syKonstanten.gSQLwhere = "WHERE ERdatum >= " & aERDate & " ORDER BY ERdatum DESC"    ' 13.04.2006
                Else
                    VELLENIA.syKonstanten.gSQLwhere = "WHERE ERadnr = " & nAdnr & " ORDER BY ERdatum DESC"    ' 13.04.2006
                End If
            Else
                If nAdnr = 0 Then
                    VELLENIA.syKonstanten.gSQLwhere = "WHERE ERprojektnr = " & nProjektnr & " AND ERdatum >= " & aERDate & " ORDER BY ERdatum DESC"  ' 13.04.2006
                Else
                    VELLENIA.syKonstanten.gSQLwhere = "WHERE ERprojektnr = " & nProjektnr & " AND ERadnr = " & nAdnr & " ORDER BY ERdatum DESC"  ' 13.04.2006
                End If

            End If

            mERListe.Load_ER_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere, True)
            ' mERListe is indexed from 1 to Count_ER. When the list is empty the loop does not run
            ' and the grid is bound to an empty table.
            For i = 1 To mERListe.Count_ER
                Dim lER As New ER
                lER = mERListe.Get_ER(i)
                Dim nRow As DataRow = dT.NewRow
                nRow("Bereich") = lER._PJbereich
                nRow("BereichAnzeige") = A_BO.LadeCodebezeichnung("BEREICH", lER._PJbereich, "A")
                ' When both conditions hold, the ELO icon overrides the plain ER icon, because it
                ' is assigned second.
                If lER.ERgfnummer2 <> 0 Then
                    nRow("ER") = VELLENIA.syKonstanten.gIconER
                End If
                If lER._ELOid <> "" Then
                    nRow("ER") = VELLENIA.syKonstanten.gIconERelo
                End If
                '29.11.2011 Zuordnung RE-Zahlungsavis (ZF)
                If lER.ERgfnummer <> 0 Then
                    nRow("ZF") = VELLENIA.syKonstanten.gIconZF
                End If
                nRow("Mandant") = lER._PJmandant
                nRow("Projekt") = lER.ERprojektnr
                nRow("Projektcode") = lER._PJkurzzeichen
                nRow("Projektbezeichnung") = lER._PJname
                nRow("Werkvertrag") = lER.ERwvnr
                nRow("Rechnung") = lER.ERposnr
                nRow("Baulos") = lER.ERbaulos
                nRow("Gewerk") = lER._GEWnummer
                nRow("Gew.Bezeichnung") = lER._GEWbezeichnung
                nRow("Unternehmer") = lER._ADsube  'Firma
                nRow("Rechnungsart") = A_BO.LadeCodebezeichnung("RECHNUNGSART", lER.ERrechnungsart, "A")
                ' A nonzero ERarknr replaces the code-table description: type "GS" shows as
                ' Ausgangsrechnung, and every other type shows as Gutschrift Kunde.
                If lER.ERarknr <> 0 Then
                    nRow("Rechnungsart") = IIf(lER.ERrechnungsart = "GS", "Ausgangsrechnung", "Gutschrift Kunde")
                End If
                nRow("Rechnungsnr.") = lER.ERerechnungsnr
                ' Without ELO and with option PARKM8.x6 "J", the internal number is formatted with
                ' the mask "000-0000", where the hyphen is literal. For example, 1230045 becomes
                ' "123-0045" and 45 becomes "000-0045". Otherwise the raw number is stored.
                If syKonstanten.gELO = False And Programmoptionen.PARKM8.x6 = "J" Then
                    If lER.ERprojektlfd > 0 Then 'Lfd. Nr. des Rechnungseinganges (Projektabhängig)
                        nRow("int. Rechnungsnr.") = Format(lER.ERprojektlfd, "000-0000")
                    End If
                Else
                    If lER.ERprojektlfd > 0 Then 'Lfd. Nr. des Rechnungseinganges (Projektabhängig)
                        nRow("int. Rechnungsnr.") = lER.ERprojektlfd
                    End If
                End If

                ' Each date column is filled only when its value is later than the sentinel, so
                ' unset dates leave the cell as DBNull instead of showing a placeholder date.
                If lER.ERdatum > #1/1/1900# Then nRow("Datum") = Format(lER.ERdatum, "d")
                If lER.EReindat > #1/1/1900# Then nRow("Eingangsdatum") = Format(lER.EReindat, "d")

                If lER.ERbuchmon > #1/1/1900# Then nRow("Buchungsmonat") = Format(lER.ERbuchmon, "yyyy.MM")

                nRow("Skontotage-1") = lER.ERskontotage1
                nRow("Skonto%-1") = lER.ERskonto1

                ' The review deadline is the receipt date plus ERprfrist days. For example, a
                ' receipt on the 3rd with 14 days gives the 17th. Unlike the other dates, it is
                ' written even when the receipt date is unset.
                nRow("Prüffrist") = Format(DateAdd("d", lER.ERprfrist, lER.EReindat), "d")              '12.10.2015, 20.10.2015
                If lER.ERfaellig2 > #1/1/1900# Then nRow("fällig Skonto") = Format(lER.ERfaellig2, "d")
                If lER.ERfaellig > #1/1/1900# Then nRow("fällig") = Format(lER.ERfaellig, "d")

                nRow("geprüft durch") = lER.ERgeprueft
                If lER.ERgeprueftam > #1/1/1900# Then nRow("geprüft am") = Format(lER.ERgeprueftam, "d")
                nRow("Freigabe") = lER.ERfbUser

                If lER.ERfbDatum > #1/1/1900# Then nRow("Freigabe am") = Format(lER.ERfbDatum, "d")    '05.03.2018

                If lER.ERdatbezahlt > #1/1/1900# Then nRow("Datum bezahlt") = Format(lER.ERdatbezahlt, "d")

                If lER.ERebDatum > #1/1/1900# Then nRow("überwiesen") = Format(lER.ERebDatum, "d")

                nRow("bezahlt") = lER.Erbezahlt

                ' The amounts are used as stored when no target currency is chosen or the invoice
                ' is already in it. In that case ERnavs is added to USt and Brutto, both as
                ' entered and as checked.
                If lWCD = "" Or lER.ERwcode = lWCD Then
                    nRow("WCD") = lER.ERwcode
                    nRow("Netto") = lER.ERnetto
                    nRow("USt") = lER.ERust + lER.ERnavs
                    nRow("Brutto") = lER.ERbrutto + lER.ERnavs
                    nRow("Netto geprüft") = lER.ERnetto2
                    nRow("USt geprüft") = lER.ERust2 + lER.ERnavs
                    nRow("Brutto geprüft") = lER.ERbrutto2 + lER.ERnavs
                    If lER.ERrechnungsart <> "HR" Then
                        nRow("Wert Netto") = lER.ERnetto4
                        nRow("Wert Brutto") = lER.ERbrutto4
                    End If
                    If lER.ERdatbezahlt > #1/1/1900# Then nRow("Zahlungsbetrag") = lER.ERzahlbetrag

                    ' 16.02.2012
                    nRow("Netto bereinigt") = lER.ERnetto5
                    nRow("USt bereinigt") = lER.ERust5
                    nRow("Brutto bereinigt") = lER.ERbrutto5
                    nRow("Netto geprüftbereinigt") = lER.ERnetto7
                    nRow("USt geprüftbereinigt") = lER.ERust7
                    nRow("Brutto geprüftbereinigt") = lER.ERbrutto7
                    ' When ERnavs is positive, ERust4 is added on top of the adjusted tax and
                    ' gross figures, both as entered and as checked.
                    If lER.ERnavs > 0 Then
                        nRow("USt bereinigt") = nRow("USt bereinigt") + lER.ERust4
                        nRow("Brutto bereinigt") = nRow("Brutto bereinigt") + lER.ERust4
                        nRow("USt geprüftbereinigt") = nRow("USt geprüftbereinigt") + lER.ERust4
                        nRow("Brutto geprüftbereinigt") = nRow("Brutto geprüftbereinigt") + lER.ERust4
                    End If
                    ' Retention is shown only for type "SR" with a nonzero retention or deduction,
                    ' and only when _WVhaftrlbez is not "J". The value shown is the sum of the
                    ' two.
                    If lER.ERrechnungsart = "SR" And (lER._WVhaftrl <> 0 Or lER._WVeinbehalte <> 0) And lER._WVhaftrlbez <> "J" Then nRow("Haftrücklass") = lER._WVhaftrl + lER._WVeinbehalte
                Else
                    ' Otherwise each amount is divided by the rate for the invoice currency into
                    ' lWCD on the receipt date, then rounded to 2 places. For example, 1000 at a
                    ' rate of 1.25 gives 800.00. In this branch ERnavs is not added to USt or
                    ' Brutto; it enters only Wert Brutto, as ERnetto4 plus ERnavs.
                    Dim nKurs As Double = A_BO.GetWährungskurs(lER.ERwcode, lWCD, lER.EReindat)
                    nRow("WCD") = lWCD
                    nRow("Netto") = syFunktionen.MathRound(CDbl(lER.ERnetto) / nKurs, 2)
                    nRow("USt") = syFunktionen.MathRound(CDbl(lER.ERust) / nKurs, 2)
                    nRow("Brutto") = syFunktionen.MathRound(CDbl(lER.ERbrutto) / nKurs, 2)
                    nRow("Netto geprüft") = syFunktionen.MathRound(CDbl(lER.ERnetto2) / nKurs, 2)
                    nRow("USt geprüft") = syFunktionen.MathRound(CDbl(lER.ERust2) / nKurs, 2)
                    nRow("Brutto geprüft") = syFunktionen.MathRound(CDbl(lER.ERbrutto2) / nKurs, 2)
                    If lER.ERrechnungsart <> "HR" Then
                        nRow("Wert Netto") = syFunktionen.MathRound(CDbl(lER.ERnetto4) / nKurs, 2)
                        nRow("Wert Brutto") = syFunktionen.MathRound(CDbl(lER.ERbrutto4) / nKurs, 2)
                        If lER.ERnavs > 0 Then nRow("Wert Brutto") = syFunktionen.MathRound(CDbl(lER.ERnetto4 + lER.ERnavs) / nKurs, 2)
                    End If
                    If lER.ERdatbezahlt > #1/1/1900# Then nRow("Zahlungsbetrag") = syFunktionen.MathRound(CDbl(lER.ERzahlbetrag) / nKurs, 2)
                    nRow("Netto bereinigt") = syFunktionen.MathRound(CDbl(lER.ERnetto5) / nKurs, 2)
                    nRow("USt bereinigt") = syFunktionen.MathRound(CDbl(lER.ERust5) / nKurs, 2)
                    nRow("Brutto bereinigt") = syFunktionen.MathRound(CDbl(lER.ERbrutto5) / nKurs, 2)
                    nRow("Netto geprüftbereinigt") = syFunktionen.MathRound(CDbl(lER.ERnetto7) / nKurs, 2)
                    nRow("USt geprüftbereinigt") = syFunktionen.MathRound(CDbl(lER.ERust7) / nKurs, 2)
                    nRow("Brutto geprüftbereinigt") = syFunktionen.MathRound(CDbl(lER.ERbrutto7) / nKurs, 2)
                    If lER.ERnavs > 0 Then
                        ' Each ERust4 addition is converted and rounded on its own before it is
                        ' added to the already rounded column value.
                        nRow("USt bereinigt") = nRow("USt bereinigt") + syFunktionen.MathRound(CDbl(lER.ERust4) / nKurs, 2)
                        nRow("Brutto bereinigt") = nRow("Brutto bereinigt") + syFunktionen.MathRound(CDbl(lER.ERust4) / nKurs, 2)
                        nRow("USt geprüftbereinigt") = nRow("USt geprüftbereinigt") + syFunktionen.MathRound(CDbl(lER.ERust4) / nKurs, 2)
                        nRow("Brutto geprüftbereinigt") = nRow("Brutto geprüftbereinigt") + syFunktionen.MathRound(CDbl(lER.ERust4) / nKurs, 2)
                    End If
                    If lER.ERrechnungsart = "SR" And (lER._WVhaftrl <> 0 Or lER._WVeinbehalte <> 0) And lER._WVhaftrlbez <> "J" Then nRow("Haftrücklass") = syFunktionen.MathRound(CDbl(lER._WVhaftrl + lER._WVeinbehalte) / nKurs, 2)
                End If

                nRow("Weiterverrechnung") = lER.ERverrechnBem
                nRow("Bemerkungen") = lER.ERbemerkung

                If lER.ERaeda > #1/1/1900# Then nRow("geändert am") = Format(lER.ERaeda, "d")
                nRow("geändert von") = lER.ERaeuser
                ' An invoice counts as internally open by default. It counts as settled once it
                ' has a payment date that is not in the future. When PARKM2.x4 is "4", the bezahlt
                ' flag must also be set; -1 is the value of True in VB.
                nRow("intern offen") = True
                '16.11.2015
                If lER.ERdatbezahlt > #1/1/1900# And lER.ERdatbezahlt <= Now.Date Then
                    If Programmoptionen.PARKM2.x4 = "4" Then
                        If lER.Erbezahlt = -1 Then nRow("intern offen") = False
                    Else
                        nRow("intern offen") = False
                    End If
                End If

                dT.Rows.Add(nRow)
            Next i
            ' Clearing ActiveRow after binding leaves no row selected, so row-activation logic
            ' does not start on the first record.
            UltraGrid1.DataSource = dT
            UltraGrid1.ActiveRow = Nothing

            txtPROJEKTNR.Value = lERprojektnr ' 21.02.2012
            If lERdatum > #1/1/1900# Then txtREDAT.Value = lERdatum

            ' The currency list is reloaded from the WÄHRUNG code table, and the current lWCD is
            ' written back into the box.
            txtWCD.DataSource = A_BO.LadeCodetabelle("WÄHRUNG", "A")
            txtWCD.Text = lWCD    ' 21.02.2012

            ' For project 0 the name shows "(alle)" and the Bereich filter is offered, filled from
            ' the user's standard Bereich when empty. For a specific project, Bereich is hidden
            ' and set to "0", and focus moves to the supplier field.
            If txtPROJEKTNR.Value = 0 Then
                txtPJNAME.Text = "(alle)"
                txtPROJEKTNR.Focus()
                txtBereich.Visible = True
                lblBereich.Visible = True
                'Travel-Bereich
                If txtBereich.Text = "" Then txtBereich.Text = A_BO.gUSR.USRbereichStd
            Else
                txtPJNAME.Text = PROJEKT.GetF_PJname(txtPROJEKTNR.Value)
                txtLIEF.Focus()
                txtBereich.Visible = False
                lblBereich.Visible = False
                txtBereich.Text = "0"
            End If

            'Unternehmer wählen. 10.07.2019
            If txtLIEF.Value <> Nothing Then UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").ClearFilterConditions()
            If txtLIEF.Value <> Nothing Then UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Contains, txtLIEF.Value)

            ' A filter already on "Datum bezahlt", for example one loaded with the saved layout,
            ' is shown by ticking the open-items checkbox.
            If UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Datum bezahlt").FilterConditions.Count > 0 Then CHKoffene.Checked = True

            Me.Cursor = Cursors.Default
            ' Ressourcen freigeben
        Catch ex As Exception
            ' Any exception resets the cursor and shows the full exception text. The rows added
            ' before the failure stay in dT.
            Me.Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ER_LST_ERdatum_show")
        End Try
    End Sub

End Class
