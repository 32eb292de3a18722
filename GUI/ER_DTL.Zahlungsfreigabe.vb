' Computes the payment release for an incoming invoice and lays it out as two row tables: dT holds
' the detailed breakdown and sT a condensed summary column, and every row carries preformatted
' text for area, format, label, date, percentage, base, net, VAT and gross. Data comes from the
' form fields and from the project, trade, contract and supplier records, then passes through the
' deduction and retention lists loaded by type. Each block adjusts shared running totals (TL,
' TL_Brutto, AB1, tleb and others) that later blocks read, so the order of the blocks is part of
' the calculation. Results are also written back to numbered amount fields of the form, to
' variables declared outside this method such as Zahlungsvorschlag, Haftungsbetrag, DrDiff and
' TextSwieBuha, and, as rounded amounts, to the retention records. With nCheckVergabe set, a
' contract-sum check and a payout-limit check can block the release through the Boolean result.
Imports GBO
Imports VELLENIA

Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Rebuilds both tables and the derived amount fields from the current form values on every
    ''' call. The result is True unless one of the limit checks blocks the release, and those checks
    ''' run only with nCheckVergabe set. Retention records are rewritten with their rounded amounts
    ''' while the breakdown is built, so a call with nCheckVergabe False still writes to the
    ''' database.
    ''' </summary>
    Private Function Zahlungsfreigabe_berechnen(ByVal nCheckVergabe As Boolean) As Boolean
        ' Despite its name, True means "no blocking problem". It starts True and is returned
        ' unchanged on the early supplier exit. It is set to False solely by the contract-sum
        ' check or by cancelling the payout-limit dialog.
        Dim fehler As Boolean = True
        Dim EIN As GBO.ER_EINBEHALTE
        Dim aa As GBO.ER
        Dim x, y As DataRow
        Dim d As GBO.WVERTRAG_NACHTRAG
        Dim i, k As Long
        ' EB1, EB2 and EB3 hold the net, VAT and gross of whichever row is being built, and every
        ' block reuses them. TL_EB holds the base amount printed in that row's Basis column. Later
        ' blocks read EB1 after earlier ones set it (the payment after discount adds the last
        ' EB1), so reordering blocks changes the results.
        Dim TL_EB, EB1, EB2, EB3 As Double

        '--------------------------------------------------------------------------------------
        ' Tabellen initialisieren
        '--------------------------------------------------------------------------------------
        EIN = New GBO.ER_EINBEHALTE
        aa = New GBO.ER
        ' Clearing removes the rows but keeps the schema, so the nine columns are added only on
        ' the first call. Every column is a string because each amount is stored already formatted
        ' with Format rather than as a number; a consumer cannot re-sum these values without
        ' parsing them.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Bereich", GetType(String))
            dT.Columns.Add("Format", GetType(String))
            dT.Columns.Add("Text", GetType(String))
            dT.Columns.Add("Datum", GetType(String))
            dT.Columns.Add("Prozent", GetType(String))
            dT.Columns.Add("Basis", GetType(String))
            dT.Columns.Add("Netto", GetType(String))
            dT.Columns.Add("Mwst", GetType(String))
            dT.Columns.Add("Brutto", GetType(String))
        End If

        ' sT receives the condensed summary column with the same nine-column layout and, like dT,
        ' is rebuilt from scratch on every call.
        sT.Clear()
        If sT.Columns.Count = 0 Then
            sT.Columns.Add("Bereich", GetType(String))
            sT.Columns.Add("Format", GetType(String))
            sT.Columns.Add("Text", GetType(String))
            sT.Columns.Add("Datum", GetType(String))
            sT.Columns.Add("Prozent", GetType(String))
            sT.Columns.Add("Basis", GetType(String))
            sT.Columns.Add("Netto", GetType(String))
            sT.Columns.Add("Mwst", GetType(String))
            sT.Columns.Add("Brutto", GetType(String))
        End If

        ' Emptied before the list loads below, which pass it through as their first argument; the
        ' contract-side loads empty it again before they reuse it.
        gSQLlimit = ""
        ' The invoice-type code drives most branches below. 'HR' zeroes the carried amounts, 'SR'
        ' and 'TR' switch on the handling of earlier invoices, and 'ER' and 'GS' are excluded from
        ' some steps.
        Dim nErrechnungsart As String = CStr(txtERrechnungsart.SelectedItem.DataValue)

        Dim nSplitkz As Boolean = False
        ' Split mode means the invoice carries two VAT-rate parts. For example, 1000 net at one
        ' rate and 500 at another gives two 'Rechnungsbetrag' rows plus a 'Rechnungssumme' row
        ' instead of a single sum row, and it also suppresses the 'Geprüfte Rechnungssumme' row.
        If txtER1net.Value <> 0 And txtER2net.Value <> 0 Then nSplitkz = True

        '--------------------------------------------------------------------------------------
        ' Daten laden
        '--------------------------------------------------------------------------------------
        rPJ = rPJ.Read_PROJEKT(txtERprojektnr.Value)
        ' The lot (Baulos) is optional. With none selected, Nothing is passed, so the trade budget
        ' is read for project, trade group and trade only. The result feeds only the single 'K'
        ' row below.
        Dim Gewerkebetrag As New GBO.GEWERKE
        If Not txtERbaulos.SelectedItem Is Nothing Then
            Gewerkebetrag = Gewerkebetrag.Read_GEWERKE(txtERprojektnr.Value, txtERbaulos.Value, txtERgewgruppe.SelectedItem.DataValue, txtERgewerknr.SelectedItem.DataValue)
        Else
            Gewerkebetrag = Gewerkebetrag.Read_GEWERKE(txtERprojektnr.Value, Nothing, txtERgewgruppe.SelectedItem.DataValue, txtERgewerknr.SelectedItem.DataValue)
        End If
        Dim WV As New GBO.WVERTRAG
        ' A missing contract is replaced by an empty object so that later field reads still work,
        ' and WVNaenderungHR turns False. That flag then gates the contract sum, the supplements,
        ' the earlier-invoice handling and the contract-side discount and deduction totals.
        WV = WV.Read_WVERTRAG(txtERwvnr.Value)
        Dim WVNaenderungHR As Boolean = True
        If WV Is Nothing Then
            WV = New GBO.WVERTRAG
            WVNaenderungHR = False
        End If

        Dim AD As New GBO.ADRESSE
        ' Without a valid supplier the function stops after the message and returns True. dT and
        ' sT stay empty because they were cleared above.
        AD = AD.Read_ADRESSE(txtERadnr.Value, False)
        If AD Is Nothing Then
            MsgBox("Lieferant ist ungültig", MsgBoxStyle.Critical, "Eingangsrechnung")
            Return fehler
        End If

        '--------------------------------------------------------------------------------------
        ' Bankgarantie prüfen
        '--------------------------------------------------------------------------------------
        Dim WVB As New GBO.WVERTRAG_BG
        ' HaftbriefVorhanden turns the guarantee record, entry date and release date into text,
        ' and the exact text 'vorhanden' is tested throughout. When it is present, the 'E'
        ' retention blocks are skipped, the planned contract retention WVB_HR becomes zero, and
        ' 'H' records alone no longer trigger the second-stage block.
        WVB = WVB.Read_WVERTRAG_BG(txtERwvnr.Value, 1)
        txtBankgarantie.Text = HaftbriefVorhanden(WVB, txtEReindat.Value, txtERfreidat.Value)
        Faelligkeit_berechnen(Nothing, Nothing)

        ' Each list holds one category of entries for this contract and position, selected by
        ' EREabzugsart: '1' (printed as Leistungskorrekturen), 'R' (deductions on the checked
        ' sum), 'E' split into ERBzvs for basis '7' and ERZB for all other bases, 'A' (contract
        ' deductions), 'H', 'Z' and 'ZS'. The lists are loaded once and read by several blocks;
        ' ERZB is iterated twice, once in the ELO or non-ELO pass and once for the summary column.
        Dim ERDR As New GBO.ER_EINBEHALTEListe
        Dim ERRA As New GBO.ER_EINBEHALTEListe
        Dim ERZB As New GBO.ER_EINBEHALTEListe
        Dim ERAB As New GBO.ER_EINBEHALTEListe
        Dim ERBzvs As New GBO.ER_EINBEHALTEListe
        Dim ERWM As New GBO.ER_EINBEHALTEListe
        Dim ERHR As New GBO.ER_EINBEHALTEListe
        Dim ERQU As New GBO.ER_EINBEHALTEListe
        Dim NT As New GBO.WVERTRAG_NACHTRAGListe

        ' Every category query filters on contract and position and sorts by EREeanr. Rows
        ' therefore print in entry order, and cascading percentages apply in that order too.
        gSQLwhere = "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value & " AND EREabzugsart = '1' ORDER BY EREeanr"
        ERDR.Load_ER_EINBEHALTE_Liste(gSQLlimit, gSQLwhere)

        gSQLwhere = "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value & " AND EREabzugsart = 'R' ORDER BY EREeanr"
        ERRA.Load_ER_EINBEHALTE_Liste(gSQLlimit, gSQLwhere)

        gSQLwhere = "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value & " AND EREabzugsart = 'E' AND EREberbas <> '7' ORDER BY EREeanr"
        ERZB.Load_ER_EINBEHALTE_Liste(gSQLlimit, gSQLwhere)

        gSQLwhere = "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value & " AND EREabzugsart = 'A' ORDER BY EREeanr"
        ERAB.Load_ER_EINBEHALTE_Liste(gSQLlimit, gSQLwhere)

        gSQLwhere = "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value & " AND EREabzugsart = 'E' AND EREberbas = '7' ORDER BY EREeanr"
        ERBzvs.Load_ER_EINBEHALTE_Liste(gSQLlimit, gSQLwhere)

        gSQLwhere = "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value & " AND EREabzugsart = 'H' ORDER BY EREeanr"
        ERWM.Load_ER_EINBEHALTE_Liste(gSQLlimit, gSQLwhere)

        gSQLwhere = "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value & " AND EREabzugsart = 'Z' ORDER BY EREeanr"
        ERHR.Load_ER_EINBEHALTE_Liste(gSQLlimit, gSQLwhere)

        gSQLwhere = "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value & " AND EREabzugsart = 'ZS' ORDER BY EREeanr"
        ERQU.Load_ER_EINBEHALTE_Liste(gSQLlimit, gSQLwhere)

        ' Nachträge lesen
        If GBO.Programmoptionen.PARKM3.x6 = "J" And txtERwvnr.Value <> 0 Then
            ' Supplements are read only when PARKM3.x6 is 'J' and a contract number exists, sorted
            ' by offer date and then position. Otherwise NT stays empty and the supplement rows
            ' under the contract sum are skipped.
            gSQLwhere = "WHERE WVNwvnr = " & txtERwvnr.Value & " ORDER BY WVNangebotdat, WVNposnr"
            NT.Load_WVERTRAG_NACHTRAG_Liste(gSQLlimit, gSQLwhere, False)
        End If

        ' Berechnung Rechnungsbetrag
        Haftungsbetrag = 0
        Dim Haftungszinsen As Double = 0
        ' A liability percentage is read only while chkERdgnrchk is enabled and unchecked, and it
        ' comes from the first 'HB' record of this position. Any value above zero later adds the
        ' 'abzgl. Haftungsbetrag' rows and changes the transfer label to 'Überweisungsbetrag'.
        ' Haftungsbetrag is reset to zero just before this, so an earlier call cannot carry over
        ' into this one.
        If chkERdgnrchk.Enabled And Not chkERdgnrchk.Checked Then
            Dim ThERHB As New GBO.ER_EINBEHALTEListe
            ThERHB.Load_ER_EINBEHALTE_Liste("", "WHERE EREwvnr = " & txtERwvnr.Value & " AND EREposnr = " & txtERposnr.Value & " AND EREabzugsart = 'HB'")
            If ThERHB.Count_ER_EINBEHALTE > 0 Then
                Haftungszinsen = CDbl(ThERHB.Get_ER_EINBEHALTE(1).EREproz)
            End If
        End If

        ' Skonto aus WV
        Dim WV_VpNetto As Double
        Dim WVB_EA, WVB_AB, WVB_HR As Double
        ' Contract-side totals are computed only when a real contract exists. WVB_EA sums the
        ' discount entries ('R'), WVB_AB the deductions ('A') and WVB_HR the planned retention
        ' ('H'). WV_VpNetto starts as base sum plus supplements and ends as the contract amount
        ' after discount, deductions and cash discount; that final value serves as the payment
        ' forecast and as the base for both limit checks.
        If WVNaenderungHR Then
            Dim WVEA As New GBO.WVERTRAG_EAListe
            Dim WV_EA As New GBO.WVERTRAG_EA
            WV_VpNetto = CDbl(WV.WVvs_netto + WV.WVnt_netto)
            gSQLlimit = ""
            gSQLwhere = "WHERE WVEwvnr = " & txtERwvnr.Value & " AND WVEabzugsart = 'R' AND WVEbezugsgroesse > '1' ORDER BY WVEeanr"
            WVEA.Load_WVERTRAG_EA_Liste(gSQLlimit, gSQLwhere)
            ' Discount entries cascade in WVEeanr order. Basis '1' applies to the full contract
            ' net; any other basis applies to the net less the discounts summed so far. Example:
            ' net 100000, a first 3% on basis '1' gives 3000, a second 2% on another basis gives
            ' (100000 − 3000) × 2% = 1940, so WVB_EA = 4940. A zero percentage takes the fixed
            ' WVEbetrag instead.
            For i = 1 To WVEA.Count_WVERTRAG_EA
                WV_EA = WVEA.Get_WVERTRAG_EA(i)
                If WV_EA.WVEprozent <> 0 Then
                    If WV_EA.WVEberbassr = "1" Then
                        WVB_EA += Runden(WV_VpNetto * CDbl(WV_EA.WVEprozent) / 100)
                    Else
                        WVB_EA += Runden((WV_VpNetto - WVB_EA) * CDbl(WV_EA.WVEprozent) / 100)
                    End If
                Else
                    WVB_EA += CDbl(WV_EA.WVEbetrag)

                End If
            Next

            gSQLlimit = ""
            gSQLwhere = "WHERE WVEwvnr= " & txtERwvnr.Value & " AND WVEabzugsart = 'A' AND WVEbezugsgroesse > '1' ORDER BY WVEeanr"
            WVEA.Load_WVERTRAG_EA_Liste(gSQLlimit, gSQLwhere)
            For i = 1 To WVEA.Count_WVERTRAG_EA
                WV_EA = WVEA.Get_WVERTRAG_EA(i)
                ' Each deduction uses its fixed WVEbetrag when that is non-zero and otherwise a
                ' percentage of a basis chosen by WVEberbassr; codes not listed add nothing. '1'
                ' uses the full net and '3' the net after discount. '3a' additionally subtracts a
                ' cash discount at WVskonto1 on that amount, and '7' also subtracts the deductions
                ' already summed.
                Select Case WV_EA.WVEberbassr
                    Case "1" ' Betrag ohne Skonto
                        If WV_EA.WVEbetrag = 0 Then
                            WVB_AB += Runden(WV_VpNetto * CDbl(WV_EA.WVEprozent) / 100)
                        End If
                        If WV_EA.WVEbetrag <> 0 Then
                            WVB_AB += CDbl(WV_EA.WVEbetrag)
                        End If
                    Case "3" ' Zahlbetrag Netto vor Einbehalten
                        If WV_EA.WVEbetrag = 0 Then
                            WVB_AB += Runden((WV_VpNetto - WVB_EA) * CDbl(WV_EA.WVEprozent) / 100)
                        End If
                        If WV_EA.WVEbetrag <> 0 Then
                            WVB_AB += CDbl(WV_EA.WVEbetrag)
                        End If
                    Case "3a" ' Zahlbetrag Netto vor Einbehalten
                        ' Worked example for '3a': net 100000, WVB_EA 3000 and WVskonto1 2% give
                        ' WVB_ASk = 1940. A 1% deduction is then (100000 − 3000 − 1940) × 1% =
                        ' 950.60.
                        Dim WVB_ASk As Double = Runden((WV_VpNetto - WVB_EA) * CDbl(WV.WVskonto1) / 100)
                        If WV_EA.WVEbetrag = 0 Then
                            WVB_AB += Runden((WV_VpNetto - WVB_EA - WVB_ASk) * CDbl(WV_EA.WVEprozent) / 100)
                        End If
                        If WV_EA.WVEbetrag <> 0 Then
                            WVB_AB += CDbl(WV_EA.WVEbetrag)
                        End If
                    Case "7" ' Rechnungsbetrag Brutto
                        If WV_EA.WVEbetrag = 0 Then
                            WVB_AB += Runden((WV_VpNetto - WVB_EA - WVB_AB) * CDbl(WV_EA.WVEprozent) / 100)
                        End If
                        If WV_EA.WVEbetrag <> 0 Then
                            WVB_AB += CDbl(WV_EA.WVEbetrag)
                        End If
                End Select
            Next
            ' The order of cash discount and deductions depends on the discount basis. For any
            ' basis but '3', discount and deductions come off first and the cash discount is taken
            ' on the rest. For basis '3', the cash discount is taken after the discount only, and
            ' deductions come off afterwards. Example with net 100000, WVB_EA 3000, WVB_AB 1000
            ' and 2%: other bases give 96000 − 1920 = 94080; basis '3' gives 97000 − 1940 − 1000 =
            ' 94060.
            If xxxSkontobasis.Text <> "3" Then
                WV_VpNetto = WV_VpNetto - WVB_EA - WVB_AB
                WV_VpNetto = WV_VpNetto - Runden(MathRound(WV_VpNetto * CDbl(WV.WVskonto1) / 100, 2))
            Else
                WV_VpNetto = WV_VpNetto - WVB_EA
                WV_VpNetto = WV_VpNetto - Runden(MathRound(WV_VpNetto * CDbl(WV.WVskonto1) / 100, 2))
                WV_VpNetto = WV_VpNetto - WVB_AB
            End If

            ' The planned retention is computed only when WVhaftrlbez is not 'J', and only the
            ' first 'H' entry is used. The freshly created WV_EA stands in when no 'H' entry
            ' exists. Its bases read WV_VpNetto after the reduction above. WVB_HR is used only by
            ' the contract-sum check for invoice types other than 'SR' and 'HR'.
            If WV.WVhaftrlbez <> "J" Then
                WV_EA = New GBO.WVERTRAG_EA
                gSQLlimit = ""
                gSQLwhere = "WHERE WVEwvnr = " & txtERwvnr.Value & " AND WVEabzugsart = 'H'"
                WVEA.Load_WVERTRAG_EA_Liste(gSQLlimit, gSQLwhere)
                If WVEA.Count_WVERTRAG_EA > 0 Then WV_EA = WVEA.Get_WVERTRAG_EA(1)

                If WV_EA.WVEprozent <> 0 Then
                    If WV_EA.WVEberbassr = "1" Then
                        WVB_HR = Runden(WV_VpNetto * CDbl(WV_EA.WVEprozent) / 100)
                    End If
                    If WV_EA.WVEberbassr = "3" Then
                        WVB_HR = Runden((WV_VpNetto - WVB_EA) * CDbl(WV_EA.WVEprozent) / 100)
                    End If
                    If WV_EA.WVEberbassr = "7" Then
                        WVB_HR = Runden((WV_VpNetto - WVB_EA - WVB_AB) * CDbl(WV_EA.WVEprozent) / 100)
                    End If
                Else
                    WVB_HR = CDbl(WV_EA.WVEbetrag)
                End If

                If txtBankgarantie.Text = "vorhanden" Then
                    WVB_HR = 0
                End If

            End If
        End If

        ' Three working copies of the invoice amounts start here: set 5 from the entered amounts,
        ' and sets 6 and 7 from the checked amounts. Earlier invoices are subtracted from all
        ' three below. Set 6 later takes in the 'R' and 'A' deductions, and sets 5 and 6 serve as
        ' the no-discount bases for the AB1 chain.
        txtERnetto5.Value = txtERnetto.Value
        txtERust5.Value = txtERust.Value
        txtERbrutto5.Value = txtERbrutto.Value
        txtERnetto6.Value = txtERnetto2.Value
        txtERust6.Value = txtERust2.Value
        txtERbrutto6.Value = txtERbrutto2.Value
        txtERnetto7.Value = txtERnetto2.Value
        txtERust7.Value = txtERust2.Value
        txtERbrutto7.Value = txtERbrutto2.Value

        ' Wenn Haftrücklass springt Netto auf 0
        If nErrechnungsart = "HR" Then
            ' All nine fields are zeroed. The earlier-invoice subtraction below excludes this type
            ' anyway, and the basis-'1' steps of the AB1 chain then read zero.
            txtERnetto5.Value = 0
            txtERust5.Value = 0
            txtERbrutto5.Value = 0
            txtERnetto6.Value = 0
            txtERust6.Value = 0
            txtERbrutto6.Value = 0
            txtERnetto7.Value = 0
            txtERust7.Value = 0
            txtERbrutto7.Value = 0
        End If

        '--------------------------------------------------------------------------------------
        ' Berechnung Abzug Vorauszahlungen und Teilrechnungen
        '--------------------------------------------------------------------------------------
        If WVNaenderungHR And (lERr.Count_ER) > 0 And (nErrechnungsart <> "HR") Then

            ' Earlier invoices of lERr are subtracted from all three sets in two mutually
            ' exclusive cases: WVreermittlung 'A' for every type except 'ER', and 'E' for 'SR'
            ' outside Italy. Example: a checked net of 50000 with earlier set-6 nets of 20000 and
            ' 15000 leaves txtERnetto6 at 15000.
            If WV.WVreermittlung = "A" And nErrechnungsart <> "ER" Then
                For i = 1 To lERr.Count_ER
                    aa = lERr.Get_ER(i)
                    txtERnetto5.Value = txtERnetto5.Value - aa.ERnetto5
                    txtERust5.Value = txtERust5.Value - aa.ERust5
                    txtERbrutto5.Value = txtERbrutto5.Value - aa.ERbrutto5
                    txtERnetto6.Value = txtERnetto6.Value - aa.ERnetto6
                    txtERust6.Value = txtERust6.Value - aa.ERust6
                    txtERbrutto6.Value = txtERbrutto6.Value - aa.ERbrutto6
                    txtERnetto7.Value = txtERnetto7.Value - aa.ERnetto7
                    txtERust7.Value = txtERust7.Value - aa.ERust7
                    txtERbrutto7.Value = txtERbrutto7.Value - aa.ERbrutto7
                Next i
            End If

            ' Italian projects skip this subtraction; for them, the earlier checked amounts are
            ' instead added into TL further down.
            If WV.WVreermittlung = "E" And nErrechnungsart = "SR" And rPJ.PJland <> "IT" Then
                For i = 1 To lERr.Count_ER
                    aa = lERr.Get_ER(i)

                    txtERnetto5.Value = txtERnetto5.Value - aa.ERnetto5
                    txtERust5.Value = txtERust5.Value - aa.ERust5
                    txtERbrutto5.Value = txtERbrutto5.Value - aa.ERbrutto5
                    txtERnetto6.Value = txtERnetto6.Value - aa.ERnetto6
                    txtERust6.Value = txtERust6.Value - aa.ERust6
                    txtERbrutto6.Value = txtERbrutto6.Value - aa.ERbrutto6
                    txtERnetto7.Value = txtERnetto7.Value - aa.ERnetto7
                    txtERust7.Value = txtERust7.Value - aa.ERust7
                    txtERbrutto7.Value = txtERbrutto7.Value - aa.ERbrutto7

                Next i
            End If
        End If

        Dim ErRelativ As Decimal
        ' ErRelativ is the VAT percentage applied to every net amount below. It is derived from
        ' the checked amounts, for example 1220 / 1000 × 100 − 100 = 22. Split invoices use the
        ' combined ratio of both parts, and a positive entered rate overrides both. With zero net
        ' and zero rate it stays 0, so all derived VAT is zero.
        If txtERnetto2.Value <> 0 Then ErRelativ = txtERbrutto2.Value / txtERnetto2.Value * 100 - 100
        If txtER1net.Value <> 0 And txtER2net.Value <> 0 Then ErRelativ = (txtER1bru.Value + txtER2bru.Value) / (txtER1net.Value + txtER2net.Value) * 100 - 100
        If txtERustproz.Value > 0 Then ErRelativ = txtERustproz.Value

        ' The first row of dT is the column caption row (area 'T', format '1'). The reverse-charge
        ' pass at the end skips it by starting at the second row.
        x = dT.NewRow
        x("Bereich") = "T"
        x("Format") = "1"
        x("Text") = " "
        x("Datum") = " "
        x("Basis") = "Basis"
        x("Prozent") = " "
        x("Netto") = "Netto " & xxxWcode1.Text
        x("Mwst") = "Ust"
        ' Ust gesondert ausweisen
        If gCustOpt42 = "J" Then
            x("Mwst") = String.Format("{0}% USt", Format(txtERustproz.Value, "#0.00"))
            If txtERnetto.Value <> txtERbrutto.Value And txtERustproz.Value = 0 Then
                x("Mwst") = "USt"
            End If
            ' Reverse-Charge
            If ReverseCharge Then
                x("Mwst") = String.Format("{0}% USt", Format(0, "#0.00"))
            End If
        End If
        x("Brutto") = "Brutto " & xxxWcode1.Text
        dT.Rows.Add(x)

        '--------------------------------------------------------------------------------------
        ' Gewerkebetrag
        '-------------------------------------------------------------------------------------
        x = dT.NewRow
        ' Trade budget row, labelled with the text configured in PARKM9.x3 and filled from the
        ' budget read above.
        x("Bereich") = "K"
        x("Format") = "OR"
        x("Datum") = " "
        x("Basis") = " "
        x("Prozent") = " "
        x("Text") = PARKM9.x3
        x("Netto") = Format(Gewerkebetrag.GEWks_netto, "##,###,##0.00")
        x("Mwst") = Format(Gewerkebetrag.GEWks_ust, "##,###,##0.00")
        x("Brutto") = Format(Gewerkebetrag.GEWks_brutto, "##,###,##0.00")
        dT.Rows.Add(x)

        '--------------------------------------------------------------------------------------
        ' Auftragssumme
        '--------------------------------------------------------------------------------------
        If WVNaenderungHR Then
            x = dT.NewRow
            x("Bereich") = "V"
            x("Format") = "WB"
            x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "

            ' PARKM4.x1 picks the contract-sum layout. 'J' shows the amount after discount and 'N'
            ' the base plus supplements. Any other value gives three rows for 'SR' (before
            ' discount, discount, after discount) or the after-discount amount otherwise. In every
            ' branch the last row prepared in x is added once after the If.
            If PARKM4.x1 = "J" Then
                x("Text") = "Auftragssumme (inkl. Nachträge, nach Rabatt)"
                x("Netto") = Format(WV.WVvp_netto, "##,###,##0.00")
                x("Mwst") = Format(WV.WVvp_brutto - WV.WVvp_netto, "##,###,##0.00")
                x("Brutto") = Format(WV.WVvp_brutto, "##,###,##0.00")
            Else
                If PARKM4.x1 = "N" Then
                    x("Text") = "Auftragssumme (inkl. Nachträge)"
                    x("Netto") = Format(WV.WVvs_netto + WV.WVnt_netto, "##,###,##0.00")
                    x("Brutto") = Format(WV.WVvs_brutto + WV.WVnt_brutto, "##,###,##0.00")
                    x("Mwst") = Format((WV.WVvs_brutto + WV.WVnt_brutto) - (WV.WVvs_netto + WV.WVnt_netto), "##,###,##0.00")
                Else
                    If nErrechnungsart = "SR" Then
                        x("Format") = "WB"
                        x("Text") = "Auftragssumme (inkl. Nachträge)"
                        x("Netto") = Format(WV.WVvs_netto + WV.WVnt_netto, "##,###,##0.00")
                        x("Brutto") = Format(WV.WVvs_brutto + WV.WVnt_brutto, "##,###,##0.00")
                        x("Mwst") = Format((WV.WVvs_brutto + WV.WVnt_brutto) - (WV.WVvs_netto + WV.WVnt_netto), "##,###,##0.00")
                        dT.Rows.Add(x)

                        x = dT.NewRow
                        x("Bereich") = "V"
                        x("Format") = "WB"
                        x("Datum") = " "
                        x("Basis") = " "
                        x("Prozent") = " "
                        x("Text") = "Rabatt"
                        x("Netto") = Format(WVB_EA * -1, "##,###,##0.00")
                        ' The discount row negates WVB_EA and derives VAT at the contract rate
                        ' WVustproz, not at ErRelativ. Example: 4940 at 20% gives net −4940.00,
                        ' VAT −988.00 and gross −5928.00.
                        x("Mwst") = Format(Runden(MathRound(WVB_EA * CDbl(WV.WVustproz) / -100, 2)), "##,###,##0.00")
                        x("Brutto") = Format(((WVB_EA + Runden(MathRound(WVB_EA * CDbl(WV.WVustproz) / 100, 2))) * -1), "##,###,##0.00")
                        dT.Rows.Add(x)

                        x = dT.NewRow
                        x("Bereich") = "V"
                        x("Format") = "WB"
                        x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
                        x("Text") = "Auftragssumme"
                        x("Netto") = Format(WV.WVvp_netto, "##,###,##0.00")
                        x("Mwst") = Format(WV.WVvp_brutto - WV.WVvp_netto, "##,###,##0.00")
                        x("Brutto") = Format(WV.WVvp_brutto, "##,###,##0.00")
                    Else
                        x("Text") = "Auftragssumme (inkl. Nachträge, nach Rabatt)"
                        x("Netto") = Format(WV.WVvp_netto, "##,###,##0.00")
                        x("Mwst") = Format(WV.WVvp_brutto - WV.WVvp_netto, "##,###,##0.00")
                        x("Brutto") = Format(WV.WVvp_brutto, "##,###,##0.00")
                    End If

                End If
            End If
            dT.Rows.Add(x)

            '--------------------------------------------------------------------------------------
            ' Nachträge
            '--------------------------------------------------------------------------------------
            If GBO.Programmoptionen.PARKM3.x6 = "J" And NT.Count_WVERTRAG_NACHTRAG > 0 Then
                ' One row per supplement, with area 'V' and format 'NT'. The text is three spaces
                ' of indentation, the code description of the supplement type and the offer
                ' number. The date is set only when it lies after the cutoff the code tests;
                ' otherwise the cell stays empty.
                For i = 1 To NT.Count_WVERTRAG_NACHTRAG
                    d = New GBO.WVERTRAG_NACHTRAG
                    d = NT.Get_WVERTRAG_NACHTRAG(i)
                    x = dT.NewRow
                    x("Bereich") = "V"
                    x("Format") = "NT"
                    If d.WVNangebotdat > #1/1/1900# Then x("Datum") = d.WVNangebotdat.ToShortDateString
                    x("Basis") = " "
                    x("Prozent") = " "
                    x("Text") = "   " & A_BO.LadeCodebezeichnung("NACHTRAGSART", d.WVNnachtragsart, "A") & " " & d.WVNangebotnr
                    x("Netto") = Format(d.WVNnetto, "##,###,##0.00")
                    x("Mwst") = Format(d.WVNbrutto - d.WVNnetto, "##,###,##0.00")
                    x("Brutto") = Format(d.WVNbrutto, "##,###,##0.00")
                    dT.Rows.Add(x)
                Next i
            End If
        End If

        '--------------------------------------------------------------------------------------
        ' Blanks
        '--------------------------------------------------------------------------------------
        x = dT.NewRow
        ' Format 'BLANK' rows are spacer lines: only Basis is filled, and the reverse-charge pass
        ' at the end skips them.
        x("Bereich") = "V"
        x("Format") = "BLANK"
        x("Basis") = " "
        dT.Rows.Add(x)

        '--------------------------------------------------------------------------------------
        ' Rechnungssumme
        '--------------------------------------------------------------------------------------
        If Not nSplitkz Then
            ' A non-split invoice gets one 'SH' row with the entered totals. A split invoice lists
            ' each rate part, with VAT taken as gross minus net, and then the total with format
            ' 'UL'.
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "SH"
            x("Text") = "Rechnungssumme"
            x("Datum") = " "
            x("Basis") = " "
            x("Prozent") = " "
            x("Netto") = Format(txtERnetto.Value, "##,###,##0.00")
            x("Mwst") = Format(txtERust.Value, "##,###,##0.00")
            x("Brutto") = Format(txtERbrutto.Value, "##,###,##0.00")
            dT.Rows.Add(x)
        Else
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "N"
            x("Text") = "Rechnungsbetrag " & Format(txtER1ust.Value, "##0.0") & " %"
            x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
            x("Netto") = Format(txtER1net.Value, "##,###,##0.00")
            x("Mwst") = Format(txtER1bru.Value - txtER1net.Value, "##,###,##0.00")
            x("Brutto") = Format(txtER1bru.Value, "##,###,##0.00")
            dT.Rows.Add(x)
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "N"
            x("Text") = "Rechnungsbetrag " & Format(txtER2ust.Value, "##0.0") & " %"
            x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
            x("Netto") = Format(txtER2net.Value, "##,###,##0.00")
            x("Mwst") = Format(txtER2bru.Value - txtER2net.Value, "##,###,##0.00")
            x("Brutto") = Format(txtER2bru.Value, "##,###,##0.00")
            dT.Rows.Add(x)
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "UL"
            x("Text") = "Rechnungssumme"
            x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
            x("Netto") = Format(txtERnetto.Value, "##,###,##0.00")
            x("Mwst") = Format(txtERust.Value, "##,###,##0.00")
            x("Brutto") = Format(txtERbrutto.Value, "##,###,##0.00")
            dT.Rows.Add(x)
        End If

        '--------------------------------------------------------------------------------------
        ' Vorauszahlungen und Teilrechnungen
        '--------------------------------------------------------------------------------------
        If WVNaenderungHR And (lERr.Count_ER > 0) Then
            ' For part invoices not calculated on contract basis ('A'), each earlier invoice is
            ' listed with its checked amounts and added into WG, WU and WB, which start at the
            ' current checked amounts. Example: current 10000 with earlier 8000 and 12000 gives a
            ' 'Gesamt Rechnungsbetrag' of 30000. These totals are only printed; TL does not
            ' change.
            If WV.WVreermittlung <> "A" And nErrechnungsart = "TR" Then
                Dim WG, WU, WB As Double
                WG = txtERnetto2.Value
                WU = txtERust2.Value
                WB = txtERbrutto2.Value
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "BLANK"
                x("Basis") = " "
                dT.Rows.Add(x)
                For i = 1 To lERr.Count_ER
                    aa = lERr.Get_ER(i)
                    x = dT.NewRow
                    x("Bereich") = "R"
                    x("Format") = "N"
                    x("Text") = CStr(i) & ". Teilrechnung"
                    If aa.ERdatum > #1/1/1900# Then x("Datum") = aa.ERdatum.ToShortDateString Else x("Datum") = " "
                    x("Basis") = " " : x("Prozent") = " "
                    x("Netto") = Format(aa.ERnetto2, "##,###,##0.00")
                    x("Mwst") = Format(aa.ERust2, "##,###,##0.00")
                    x("Brutto") = Format(aa.ERbrutto2, "##,###,##0.00")
                    dT.Rows.Add(x)
                    WG = WG + CDbl(aa.ERnetto2)
                    WU = WU + CDbl(aa.ERust2)
                    WB = WB + CDbl(aa.ERbrutto2)
                Next
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "KU"
                x("Datum") = " "
                x("Basis") = " " : x("Prozent") = " "
                x("Text") = "Gesamt Rechnungsbetrag"
                x("Netto") = Format(WG, "##,###,##0.00")
                x("Mwst") = Format(WU, "##,###,##0.00")
                x("Brutto") = Format(WB, "##,###,##0.00")
                dT.Rows.Add(x)

                ' The trailing spacer is added only when no performance corrections follow,
                ' because that block opens with its own spacer.
                If ERDR.Count_ER_EINBEHALTE = 0 Then
                    x = dT.NewRow
                    x("Bereich") = "R"
                    x("Format") = "BLANK"
                    x("Basis") = " "
                    dT.Rows.Add(x)
                End If
            End If
        End If

        '--------------------------------------------------------------------------------------
        ' Leistungskorrektur
        '--------------------------------------------------------------------------------------
        If ERDR.Count_ER_EINBEHALTE > 0 Then
            ' Performance corrections ('1' records) are display-only. Each stored amount is
            ' negated, and VAT uses the entered rate txtERustproz rather than ErRelativ. Example:
            ' 500 at 20% prints −500.00, −100.00 and −600.00. TL and the payment amounts are
            ' unaffected. A PARKM2.x2 other than 'N' adds the block heading, the same switch the
            ' other blocks use.
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "BLANK"
            x("Basis") = " "
            dT.Rows.Add(x)
            If PARKM2.x2 <> "N" Then
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "KU"
                x("Text") = "Leistungskorrekturen"
                x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
                x("Netto") = " "
                x("Mwst") = " "
                x("Brutto") = " "
                dT.Rows.Add(x)
            End If
            For i = 1 To ERDR.Count_ER_EINBEHALTE
                EIN = ERDR.Get_ER_EINBEHALTE(i)
                EB1 = CDbl(EIN.EREbetrag * -1)
                EB2 = Runden(MathRound(EB1 * txtERustproz.Value / 100, 2))
                EB3 = EB1 + EB2
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "N"
                x("Text") = EIN.EREbezeichnung
                x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
                x("Netto") = Format(EB1, "##,###,##0.00")
                x("Mwst") = Format(EB2, "##,###,##0.00")
                x("Brutto") = Format(EB3, "##,###,##0.00")
                dT.Rows.Add(x)
            Next

            ' Block Blank
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "BLANK"
            x("Basis") = " "
            dT.Rows.Add(x)
        End If

        If Not nSplitkz Then
            '--------------------------------------------------------------------------------------
            ' Rechnungspreis lt. Prüfung
            '--------------------------------------------------------------------------------------
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "N"
            ' An empty PARKM8.x1 falls back to the default label, and PARKM8.x2 and x3 work the
            ' same way for later sum rows. The row is omitted for split invoices, which already
            ' showed both parts.
            If Len(Trim(PARKM8.x1)) = 0 Then
                x("Text") = "Geprüfte Rechnungssumme"
            Else
                x("Text") = Trim(PARKM8.x1)
            End If
            x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
            x("Netto") = Format(txtERnetto2.Value, "##,###,##0.00")
            x("Mwst") = Format(txtERust2.Value, "##,###,##0.00")
            x("Brutto") = Format(txtERbrutto2.Value, "##,###,##0.00")
            dT.Rows.Add(x)
        End If

        ' TL, TLUST and TLBRU are the running checked amount. The 'R' deductions below reduce
        ' them, and the 'E' retentions, discount and 'A' deductions later use TL as a basis.
        Dim TL As Double = txtERnetto2.Value
        Dim TLUST As Double = txtERust2.Value
        Dim TLBRU As Double = txtERbrutto2.Value

        ' Teilrechnungen addieren wenn E nicht springt - sonst steht Teilrechnung immer 0
        If WVNaenderungHR And rPJ.PJland = "IT" And WV.WVreermittlung = "E" And nErrechnungsart = "SR" Then
            ' Italian final invoices with method 'E' add the earlier checked amounts into TL,
            ' because the subtraction above was skipped for them. The 'Rechnungssumme Gesamt' row
            ' appears only when 'R' deductions follow and need a visible base.
            For i = 1 To lERr.Count_ER
                aa = lERr.Get_ER(i)
                TL = TL + CDbl(aa.ERnetto2)
                TLUST = TLUST + CDbl(aa.ERust2)
                TLBRU = TLBRU + CDbl(aa.ERbrutto2)
            Next i
            If ERRA.Count_ER_EINBEHALTE > 0 Then
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "N"
                x("Text") = "Rechnungssumme Gesamt"
                x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
                x("Netto") = Format(TL, "##,###,##0.00")
                x("Mwst") = Format(TLUST, "##,###,##0.00")
                x("Brutto") = Format(TLBRU, "##,###,##0.00")
                dT.Rows.Add(x)
            End If
        End If

        '--------------------------------------------------------------------------------------
        ' Abzüge
        '--------------------------------------------------------------------------------------
        Dim AB1, AB2, AB3 As Double

        ' 'R' deductions cascade. Basis '1' always uses the checked net; any other basis uses TL,
        ' which already includes the deductions of earlier records in this loop. Example: TL 10000
        ' with 5% gives −500 and leaves TL at 9500; a following 2% then gives −190. Percentages
        ' print as absolute values, with four decimals when gCustOpt30 is 'J'.
        If ERRA.Count_ER_EINBEHALTE > 0 Then
            For i = 1 To ERRA.Count_ER_EINBEHALTE
                EIN = ERRA.Get_ER_EINBEHALTE(i)
                If EIN.EREproz <> 0 Then
                    If EIN.EREberbas = "1" Then ' auf Netto nach Prozentabzügen A und R
                        EB1 = Runden(MathRound(txtERnetto2.Value * EIN.EREproz / -100, 2))
                    Else
                        EB1 = Runden(MathRound(TL * CDbl(EIN.EREproz) / -100, 2))
                    End If
                    EB2 = Runden((MathRound(EB1 * ErRelativ / 100, 2)))
                    EB3 = EB1 + EB2
                Else
                    EB1 = CDbl(EIN.EREbetrag * -1)
                    EB2 = Runden((MathRound(EB1 * ErRelativ / 100, 2)))
                    EB3 = EB1 + EB2
                End If
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "N"
                x("Text") = EIN.EREbezeichnung
                x("Datum") = " "
                x("Basis") = " "
                If EIN.EREproz <> 0 Then
                    If gCustOpt30 = "J" Then
                        x("Prozent") = Format(Math.Abs(EIN.EREproz), "#0.0000") & "%"
                    Else
                        x("Prozent") = Format(Math.Abs(EIN.EREproz), "#0.00") & "%"
                    End If
                Else
                    x("Prozent") = " "
                End If
                x("Netto") = Format(EB1, "##,###,##0.00")
                x("Mwst") = Format(EB2, "##,###,##0.00")
                x("Brutto") = Format(EB3, "##,###,##0.00")
                dT.Rows.Add(x)
                TL = TL + EB1
                TLUST = TLUST + EB2
                TLBRU = TLBRU + EB3
                ' Alle Abzüge runden ohne Skonto
                txtERnetto6.Value = txtERnetto6.Value + EB1
                txtERust6.Value = txtERust6.Value + EB2
                txtERbrutto6.Value = txtERbrutto6.Value + EB3
                ' AB1 begins here as the set-6 net after the 'R' deductions. From then on it
                ' tracks the amount payable without cash discount: every later retention and
                ' deduction adds its no-discount variant to it, and the 'Überweisung Netto bis'
                ' rows print it.
                AB1 = txtERnetto6.Value
                AB2 = txtERust.Value
                AB3 = txtERbrutto.Value
            Next i
        End If

        '--------------------------------------------------------------------------------------
        ' Summe Auftragswert
        '--------------------------------------------------------------------------------------
        If TL <> txtERnetto2.Value Then

            ' The recognised-sum row appears only when TL moved away from the checked net, that
            ' is, when 'R' deductions or the Italian addition changed it. When PARKM4.x1 is 'B',
            ' format 'RD' flags that TL exceeds the contract amount after discount.
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "UL"
            If WVNaenderungHR Then
                If WV.WVvp_netto < TL And PARKM4.x1 = "B" Then
                    x("Format") = "RD"
                End If
            End If
            If Len(Trim(PARKM8.x2)) = 0 Then
                x("Text") = "Anerkannte Rechnungssumme"
            Else
                x("Text") = Trim(PARKM8.x2)
            End If
            x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
            x("Netto") = Format(TL, "##,###,##0.00")
            x("Mwst") = Format(TLUST, "##,###,##0.00")
            x("Brutto") = Format(TLBRU, "##,###,##0.00")
            dT.Rows.Add(x)
        End If

        '--------------------------------------------------------------------------------------
        ' Einbehalte
        '--------------------------------------------------------------------------------------
        Dim TL_Brutto As Double = TL
        ' Despite its name, TL_Brutto is a net figure: it starts at TL and takes every retention,
        ' discount, deduction and earlier payment in turn. tlERneto2, tlERust and tlERbru collect
        ' only the 'E' retentions from both lists. They later go to the txtERrl fields and are
        ' added back into the summary and into the 'SR' and 'ER' payment proposals.
        Dim tlERneto2, tlERust, tlERbru As Double
        ' These hold the figures of the last discount row produced. Since several discount blocks
        ' exist, whichever ran last fills the txtERsk fields, and Skbru also decides whether the
        ' label reads 'Überweisung Skonto bis'.
        Dim Skbas, Skont, Skmwst, Skbru As Double

        x = dT.NewRow
        x("Bereich") = "R"
        x("Format") = "BLANK"
        x("Basis") = " "
        dT.Rows.Add(x)

        '------------------------------------------------------------------------------------------------------------------------------------------------
        ' Einbehalte WENN KEIN ELO - DANN NACH SKONTO
        '------------------------------------------------------------------------------------------------------------------------------------------------
        If Not gELO Then
            ' Without gELO, the 'E' retentions other than basis '7' print here, before the
            ' discount and the 'A' deductions; with gELO the same rows print after the deductions
            ' instead. An existing bank guarantee suppresses them in both places.
            If ERZB.Count_ER_EINBEHALTE > 0 And txtBankgarantie.Text <> "vorhanden" Then
                If PARKM2.x2 <> "N" Then
                    x = dT.NewRow
                    x("Bereich") = "R"
                    x("Format") = "KU"
                    If WVNaenderungHR Then
                        x("Text") = "Einbehalte lt. Werkvertrag"
                    Else
                        x("Text") = "Einbehalte"
                    End If
                    x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
                    x("Netto") = " "
                    x("Mwst") = " "
                    x("Brutto") = " "
                    dT.Rows.Add(x)
                End If
                For i = 1 To ERZB.Count_ER_EINBEHALTE
                    EIN = ERZB.Get_ER_EINBEHALTE(i)
                    If EIN.EREproz <> 0 Then
                        ' Basis '1' takes the percentage of the checked net, and basis '3' takes
                        ' it of TL after the 'R' deductions. Example: TL 9500 with 5% on basis '3'
                        ' gives −475 and shows 9500 in the Basis column.
                        Select Case EIN.EREberbas
                            Case "1" ' auf Rechnungsnetto ohne Skonto und vor Einbehalt
                                EB1 = Runden(MathRound(txtERnetto2.Value * EIN.EREproz / -100, 2))
                                TL_EB = txtERnetto2.Value
                            Case "3" ' auf Rechnungsnetto nach Skonto vor Einbehalt
                                EB1 = Runden(MathRound(TL * CDbl(EIN.EREproz) / -100, 2))
                                TL_EB = TL
                        End Select


                    Else
                        ' Fixed amounts are made negative whatever sign they were stored with, so
                        ' 300 and −300 both become −300. This matters because each run writes the
                        ' negative rounded amount back, and a rerun must read it unchanged.
                        If EIN.EREbetrag > 0 Then
                            EB1 = CDbl(EIN.EREbetrag * -1)
                        End If
                        If EIN.EREbetrag <= 0 Then
                            EB1 = CDbl(EIN.EREbetrag)
                        End If
                    End If
                    EB2 = Runden(MathRound(EB1 * ErRelativ / 100, 2))
                    EB3 = EB1 + EB2
                    x = dT.NewRow
                    x("Bereich") = "R"
                    x("Format") = "N"
                    x("Text") = EIN.EREbezeichnung
                    x("Datum") = " "
                    If EIN.EREproz <> 0 Then
                        x("Basis") = Format(TL_EB, "##,###,##0.00")
                        x("Prozent") = Format(EIN.EREproz, "#0.00") & "%"
                    Else
                        x("Basis") = " " : x("Prozent") = " "
                    End If
                    x("Netto") = Format(EB1, "##,###,##0.00")
                    x("Mwst") = Format(EB2, "##,###,##0.00")
                    x("Brutto") = Format(EB3, "##,###,##0.00")
                    dT.Rows.Add(x)
                    ' Each retention lowers TL_Brutto and is also collected separately, so that
                    ' the summary column and the proposal can add it back.
                    TL_Brutto = TL_Brutto + EB1

                    ' Einbehalt runden -> Überweisungsbetrag
                    tlERneto2 = tlERneto2 + EB1
                    tlERust = tlERust + EB2
                    tlERbru = tlERbru + EB3

                    ' The rounded negative amount is saved back into the record. Percentage
                    ' records keep their percentage and are recomputed next time, and fixed
                    ' records stay as saved because of the sign handling above.
                    EIN.EREbetrag = CDec(EB1)
                    EIN.Update_ER_EINBEHALTE(EIN) ' Runden in 2 Nachkommastellen

                    ' For part invoices from the second position on, a retention whose name begins
                    ' with 'Deckungs' is compared with the same-named retention of the previous
                    ' position. DrDiff is the change, positive when the retention grows: current
                    ' −600 against previous −500 gives DrDiff = 100, and DrDiffTR records the
                    ' previous position number.
                    If nErrechnungsart = "TR" And EIN.EREposnr > 1 And EIN.EREbezeichnung.StartsWith("Deckungs") Then
                        Dim QER As New GBO.ER_EINBEHALTE
                        QER = QER.Read_ER_EINBEHALTE_DR(EIN.EREwvnr, EIN.EREposnr - 1, EIN.EREbezeichnung)
                        If Not QER Is Nothing Then
                            DrDiff = CDec((EB1 - CDbl(QER.EREbetrag)) * -1)
                            DrDiffTR = QER.EREposnr
                        End If
                    End If
                    ' aktueller Skontoabzug
                    If EIN.EREproz <> 0 Then
                        ' The same retention is recomputed on the no-discount chain: basis '1'
                        ' uses the set-5 net and basis '3' the current AB1. The fixed-amount
                        ' branch repeats the sign rule, and AB2 and AB3 then follow from the
                        ' updated AB1.
                        Select Case EIN.EREberbas
                            Case "1" ' auf Rechnungsnetto nach Prozentabzügen ohne Skonto und vor Einbehalt
                                EB1 = Runden(MathRound(txtERnetto5.Value * EIN.EREproz / -100, 2))
                            Case "3" ' auf Rechnungsnetto nach Prozentabzügen
                                EB1 = Runden(MathRound(AB1 * CDbl(EIN.EREproz) / -100, 2))
                        End Select
                    Else
                        If EIN.EREbetrag > 0 Then
                            EB1 = CDbl(EIN.EREbetrag * -1)
                        End If
                        If EIN.EREbetrag <= 0 Then
                            EB1 = CDbl(EIN.EREbetrag)
                        End If
                    End If
                    AB1 = AB1 + EB1
                    AB2 = Runden(MathRound(AB1 * ErRelativ / 100, 2))
                    AB3 = AB1 + AB2
                Next i

                ' A closing spacer follows when more than one retention printed or PARKM2.x2 is
                ' 'J'. The discount-basis-'7' block relies on this when it decides whether to add
                ' its own filler row.
                If ERZB.Count_ER_EINBEHALTE > 1 Or PARKM2.x2 = "J" Then
                    x = dT.NewRow
                    x("Bereich") = "R"
                    x("Format") = "BLANK"
                    x("Basis") = " "
                    dT.Rows.Add(x)
                End If
            End If
        End If
        ' Discount basis '3' takes the cash discount on TL, after the 'R' deductions; the
        ' retentions have already printed but do not lower this base. A non-zero txtERskontobetrag
        ' replaces the base. Example: TL 9500 at 2% gives −190, VAT at 20% gives −38 and gross
        ' −228, and TL_Brutto is then reduced by 190.
        If xxxSkontobasis.Text = "3" Then
            If txtERskontobetrag.Value = 0 Then
                EB1 = Runden(MathRound(TL * txtERskonto1.Value / -100, 2))
            Else
                EB1 = Runden(MathRound(txtERskontobetrag.Value * txtERskonto1.Value / -100, 2))
                TL_EB = txtERskontobetrag.Value
            End If

            If txtERskontobetrag.Value = 0 Then TL_EB = TL
            EB2 = Runden(MathRound(EB1 * ErRelativ / 100, 2))
            EB3 = EB1 + EB2
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "N"
            x("Text") = "Skonto"
            x("Datum") = " "
            x("Prozent") = Format(txtERskonto1.Value, "#0.00") & "%"
            x("Basis") = Format(TL_EB, "##,###,##0.00")
            x("Netto") = Format(EB1, "##,###,##0.00")
            x("Mwst") = Format(EB2, "##,###,##0.00")
            x("Brutto") = Format(EB3, "##,###,##0.00")
            dT.Rows.Add(x)
            Skbas = TL_EB : Skont = EB1 : Skmwst = EB2 : Skbru = EB3
            TL_Brutto = TL_Brutto + EB1

            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "BLANK"
            x("Basis") = " "
            dT.Rows.Add(x)

        End If

        '------------------------------------------------------------------------------------------------------------------------------------------------
        ' Abzüge
        '------------------------------------------------------------------------------------------------------------------------------------------------
        Dim AB_Netto, AB_Ust, AB_Brutto As Double
        ' 'A' deductions print after the retentions without ELO and before them with ELO. A zero
        ' stored amount means a percentage of a basis chosen by EREberbas. A non-zero amount is
        ' either a fixed deduction or, with basis 'X', the base for the percentage.
        If ERAB.Count_ER_EINBEHALTE > 0 Then
            If PARKM2.x2 <> "N" Then
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "KU"
                If WVNaenderungHR Then
                    x("Text") = "Abzüge lt. Werkvertrag"
                Else
                    x("Text") = "Abzüge"
                End If
                x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
                x("Netto") = " "
                x("Mwst") = " "
                x("Brutto") = " "
                dT.Rows.Add(x)
            End If
            For i = 1 To ERAB.Count_ER_EINBEHALTE
                EIN = ERAB.Get_ER_EINBEHALTE(i)

                ' Abzug ist Prozentsatz der STEUERBARE LEISTUNG
                If EIN.EREbetrag = 0 Then

                    ' Bases: '1' is the checked net, '2' is TL_Brutto after the retentions and
                    ' discount so far, '3' is TL, '3a' is TL plus the negative discount, and '7'
                    ' is TL plus the deductions already taken in this loop. Example: TL 10000 with
                    ' Skont −200 and 1% on '3a' gives −98.
                    Select Case EIN.EREberbas
                        Case "1" ' auf Rechnungsnetto ohne Skonto und vor Abzügen
                            TL_EB = txtERnetto2.Value
                        Case "2" ' auf Rechnungsnetto ohne Skonto und nach Abzügen
                            TL_EB = TL_Brutto
                        Case "3" ' auf Rechnungsnetto nach Abzügen
                            TL_EB = TL
                        Case "3a" ' auf Rechnungsnetto nach Abzügen und Skonto
                            TL_EB = TL + Skont
                        Case "7" ' auf Rechnungsnetto nach Abzügen und Skonto
                            TL_EB = TL + AB_Netto

                    End Select
                    EB1 = Runden(MathRound(TL_EB * CDbl(EIN.EREproz) / -100, 2))
                Else
                    'Abzug ist der absolute BETRAG - Soll so funktionieren!
                    If EIN.EREberbas = "X" Then
                        ' With basis 'X', the stored amount is the base and EREproz the
                        ' percentage, so 20000 at 0.5% gives −100. The label gets the formatted
                        ' base appended in memory only, since this loop saves nothing back.
                        EB1 = Runden(CDbl(MathRound((EIN.EREbetrag * EIN.EREproz) / -100, 2)))
                        TL_EB = CDbl(EIN.EREbetrag)
                        EIN.EREbezeichnung = EIN.EREbezeichnung & " auf " & Format(EIN.EREbetrag, "##,###,##0.00")
                    Else
                        EB1 = CDbl(EIN.EREbetrag * -1)
                    End If
                End If
                EB2 = Runden(MathRound(EB1 * ErRelativ / 100, 2))
                EB3 = EB1 + EB2

                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "N"
                ' In ELO mode the last deduction row gets format 'U' instead of 'N', because the
                ' subtotal row after the deductions follows it.
                If gELO And i = ERAB.Count_ER_EINBEHALTE Then
                    x("Format") = "U"
                End If
                x("Text") = EIN.EREbezeichnung
                x("Datum") = " "
                If EIN.EREbetrag = 0 Then
                    x("Basis") = Format(TL_EB, "##,###,##0.00")
                    x("Prozent") = Format(Math.Abs(EIN.EREproz), "#0.00") & "%"
                Else
                    If EIN.EREberbas = "X" Then
                        x("Basis") = Format(TL_EB, "##,###,##0.00")
                        x("Prozent") = Format(Math.Abs(EIN.EREproz), "#0.00") & "%"
                    Else
                        x("Basis") = " " : x("Prozent") = " "
                    End If
                End If
                x("Netto") = Format(EB1, "##,###,##0.00")
                x("Mwst") = Format(EB2, "##,###,##0.00")
                x("Brutto") = Format(EB3, "##,###,##0.00")
                dT.Rows.Add(x)
                ' Each deduction lowers TL_Brutto and is summed into AB_Netto, AB_Ust and
                ' AB_Brutto. The ELO subtotal prints those sums, and they are afterwards added to
                ' set 6.
                TL_Brutto = TL_Brutto + EB1
                AB_Netto = AB_Netto + EB1
                AB_Ust = AB_Ust + EB2
                AB_Brutto = AB_Brutto + EB3

                ' Second pass for the no-discount chain AB1: basis '1' switches to the set-5 net
                ' and basis '3' to the set-6 net, while other bases reuse the base from the
                ' printed row. 'X' and fixed amounts repeat the calculation of the first pass.
                If EIN.EREbetrag = 0 Then
                    Select Case EIN.EREberbas
                        Case "1" 'auf Rechnungsnetto ohne Skonto und vor Einbehalt und  Abzügen
                            TL_EB = txtERnetto5.Value
                        Case "3"
                            TL_EB = txtERnetto6.Value
                    End Select
                    EB1 = Runden(MathRound(TL_EB * CDbl(EIN.EREproz) / -100, 2))
                Else
                    'Abzug ist auf BASIS Prozent der STEUERBARE LEISTUNG
                    If EIN.EREberbas = "X" Then
                        EB1 = Runden(CDbl(MathRound(EIN.EREbetrag * EIN.EREproz / -100, 2)))
                    Else
                        EB1 = CDbl(EIN.EREbetrag * -1)
                    End If
                End If
                AB1 = AB1 + EB1
                AB2 = Runden(MathRound(AB1 * ErRelativ / 100, 2))
                AB3 = AB1 + AB2
            Next i

            If ERAB.Count_ER_EINBEHALTE > 1 Or PARKM2.x2 = "J" Then
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "BLANK"
                x("Basis") = " "
                dT.Rows.Add(x)
            End If
        End If

        '------------------------------------------------------------------------------------------------------------------------------------------------
        ' Einbehalte WENN ELO -> hier ausgeben
        '------------------------------------------------------------------------------------------------------------------------------------------------
        If gELO Then
            ' In ELO mode the deductions are closed by a subtotal of TL plus the summed
            ' deductions, labelled differently for final invoices, and the retentions follow it.
            If ERAB.Count_ER_EINBEHALTE > 0 Then
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "N"
                If nErrechnungsart = "SR" Then
                    x("Text") = "Schlussrechnungssumme n. Abzügen"
                Else
                    x("Text") = "Rechnungssumme nach Abzügen"
                End If
                x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
                x("Netto") = Format(TL + AB_Netto, "##,###,##0.00")
                x("Mwst") = Format(TLUST + AB_Ust, "##,###,##0.00")
                x("Brutto") = Format(TLBRU + AB_Brutto, "##,###,##0.00")
                dT.Rows.Add(x)
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "BLANK"
                x("Basis") = " "
                dT.Rows.Add(x)
            End If
            ' This uses the same retention calculation, write-back and DrDiff tracking as the
            ' non-ELO pass. The differences are that the last row is formatted 'U' and the
            ' no-discount chain AB1 is not adjusted here.
            If ERZB.Count_ER_EINBEHALTE > 0 And txtBankgarantie.Text <> "vorhanden" Then
                For i = 1 To ERZB.Count_ER_EINBEHALTE
                    EIN = ERZB.Get_ER_EINBEHALTE(i)
                    If EIN.EREproz <> 0 Then
                        Select Case EIN.EREberbas
                            Case "1" ' auf Rechnungsnetto ohne Skonto und vor Einbehalt
                                EB1 = Runden(MathRound(txtERnetto2.Value * EIN.EREproz / -100, 2))
                                TL_EB = txtERnetto2.Value
                            Case "3" ' auf Rechnungsnetto nach Skonto vor Einbehalt
                                EB1 = Runden(MathRound(TL * CDbl(EIN.EREproz) / -100, 2))
                                TL_EB = TL
                        End Select
                    Else
                        If EIN.EREbetrag > 0 Then
                            EB1 = CDbl(EIN.EREbetrag * -1)
                        End If
                        If EIN.EREbetrag <= 0 Then
                            EB1 = CDbl(EIN.EREbetrag)
                        End If
                    End If
                    EB2 = Runden(MathRound(EB1 * ErRelativ / 100, 2))
                    EB3 = EB1 + EB2
                    x = dT.NewRow
                    x("Bereich") = "R"
                    If i < ERZB.Count_ER_EINBEHALTE Then
                        x("Format") = "N"
                    Else

                        x("Format") = "U"
                    End If

                    x("Text") = EIN.EREbezeichnung
                    x("Datum") = " "
                    If EIN.EREproz <> 0 Then
                        x("Basis") = Format(TL_EB, "##,###,##0.00")
                        x("Prozent") = Format(EIN.EREproz, "#0.00") & "%"
                    Else
                        x("Basis") = " " : x("Prozent") = " "
                    End If
                    x("Netto") = Format(EB1, "##,###,##0.00")
                    x("Mwst") = Format(EB2, "##,###,##0.00")
                    x("Brutto") = Format(EB3, "##,###,##0.00")
                    dT.Rows.Add(x)
                    TL_Brutto = TL_Brutto + EB1

                    ' Einbehalt runden -> Überweisungsbetrag
                    tlERneto2 = tlERneto2 + EB1
                    tlERust = tlERust + EB2
                    tlERbru = tlERbru + EB3

                    EIN.EREbetrag = CDec(EB1)
                    EIN.Update_ER_EINBEHALTE(EIN) ' Runden in 2 Nachkommastellen

                    If nErrechnungsart = "TR" And EIN.EREposnr > 1 And EIN.EREbezeichnung.StartsWith("Deckungs") Then
                        Dim QER As New GBO.ER_EINBEHALTE
                        QER = QER.Read_ER_EINBEHALTE_DR(EIN.EREwvnr, EIN.EREposnr - 1, EIN.EREbezeichnung)
                        If Not QER Is Nothing Then
                            DrDiff = CDec((EB1 - CDbl(QER.EREbetrag)) * -1)
                            DrDiffTR = QER.EREposnr
                        End If
                    End If
                Next i
                If ERZB.Count_ER_EINBEHALTE > 1 Or PARKM2.x2 = "J" Then
                    x = dT.NewRow
                    x("Bereich") = "R"
                    x("Format") = "BLANK"
                    x("Basis") = " "
                    dT.Rows.Add(x)
                End If
            End If
        End If

        '--------------------------------------------------------------------------------------
        ' Rechnungsbetrag inkl. Abzügen
        '--------------------------------------------------------------------------------------
        txtERnetto6.Value = txtERnetto6.Value + AB_Netto
        txtERust6.Value = txtERust6.Value + AB_Ust
        txtERbrutto6.Value = txtERbrutto6.Value + AB_Brutto

        '--------------------------------------------------------------------------------------
        ' Einbehalte auf Basis Netto vor Einbehalte
        '---------------------------------------------------------------------------------------
        If ERBzvs.Count_ER_EINBEHALTE > 0 And txtBankgarantie.Text <> "vorhanden" Then
            ' Basis-'7' retentions always take their percentage of TL_Brutto as it stands at this
            ' point, after the earlier retentions, discount basis '3' and the deductions. Example:
            ' TL_Brutto 9000 at 5% gives −450. Like the other retentions they are collected in
            ' tlERneto2, saved back rounded and checked for DrDiff.
            For i = 1 To ERBzvs.Count_ER_EINBEHALTE
                EIN = ERBzvs.Get_ER_EINBEHALTE(i)
                If EIN.EREproz <> 0 Then
                    EB1 = Runden(MathRound(TL_Brutto * CDbl(EIN.EREproz) / -100, 2))
                    TL_EB = TL_Brutto
                Else
                    If EIN.EREbetrag > 0 Then
                        EB1 = CDbl(EIN.EREbetrag * -1)
                    End If
                    If EIN.EREbetrag <= 0 Then
                        EB1 = CDbl(EIN.EREbetrag)
                    End If
                End If
                EB2 = Runden(MathRound(EB1 * ErRelativ / 100, 2))
                EB3 = EB1 + EB2
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "N"
                x("Text") = EIN.EREbezeichnung
                x("Datum") = " "
                If EIN.EREproz <> 0 Then
                    x("Basis") = Format(TL_EB, "##,###,##0.00")
                    x("Prozent") = Format(EIN.EREproz, "#0.00") & "%"
                Else
                    x("Basis") = " " : x("Prozent") = " "
                End If
                x("Netto") = Format(EB1, "##,###,##0.00")
                x("Mwst") = Format(EB2, "##,###,##0.00")
                x("Brutto") = Format(EB3, "##,###,##0.00")
                dT.Rows.Add(x)
                TL_Brutto = TL_Brutto + EB1

                ' Einbehalt runden -> Überweisungsbetrag
                tlERneto2 = tlERneto2 + EB1
                tlERust = tlERust + EB2
                tlERbru = tlERbru + EB3

                EIN.EREbetrag = CDec(EB1)
                EIN.Update_ER_EINBEHALTE(EIN) ' Runden in 2 Nachkommastellen

                If nErrechnungsart = "TR" And EIN.EREposnr > 1 And EIN.EREbezeichnung.StartsWith("Deckungs") Then
                    Dim QER As New GBO.ER_EINBEHALTE
                    QER = QER.Read_ER_EINBEHALTE_DR(EIN.EREwvnr, EIN.EREposnr - 1, EIN.EREbezeichnung)
                    If Not QER Is Nothing Then
                        DrDiff = CDec((EB1 - CDbl(QER.EREbetrag)) * -1)
                        DrDiffTR = QER.EREposnr
                    End If
                End If

                ' aktueller Skontoabzug
                EB1 = 0
                ' EB1 is reset so that an unlisted basis adds nothing to AB1. For the chain, basis
                ' '1' uses the set-5 net, and '3' and '7' use AB1.
                If EIN.EREproz <> 0 Then
                    Select Case EIN.EREberbas
                        Case "1" ' auf Rechnungsnetto nach Prozentabzügen ohne Skonto und vor Einbehalt
                            EB1 = Runden(MathRound(txtERnetto5.Value * EIN.EREproz / -100, 2))
                        Case "3" ' auf Rechnungsnetto nach Prozentabzügen mit Skonto
                            EB1 = Runden(MathRound(AB1 * CDbl(EIN.EREproz) / -100, 2))
                        Case "7"
                            EB1 = Runden(MathRound(AB1 * CDbl(EIN.EREproz) / -100, 2))
                    End Select

                Else
                    If EIN.EREbetrag > 0 Then
                        EB1 = CDbl(EIN.EREbetrag * -1)
                    End If
                    If EIN.EREbetrag <= 0 Then
                        EB1 = CDbl(EIN.EREbetrag)
                    End If
                End If
                AB1 = AB1 + EB1
                AB2 = Runden(MathRound(AB1 * ErRelativ / 100, 2))
                AB3 = AB1 + AB2
            Next i
        End If

        '--------------------------------------------------------------------------------------
        ' Skonto auf Rechnungssumme nach Einbehalten
        '--------------------------------------------------------------------------------------
        Dim TL_Ust, TL_BRU As Double
        ' Discount basis '7' takes the cash discount on TL_Brutto after all retentions and
        ' deductions. With gCustOpt34 'J', a 'Rechnungssumme vor Skonto' row comes before it,
        ' except for final invoices in ELO mode; the And/Or reads as (Not gELO) Or (gELO And type
        ' not 'SR').
        If xxxSkontobasis.Text = "7" Then
            If gCustOpt34 = "J" Then
                TL_Ust = Runden(MathRound(TL_Brutto * ErRelativ / 100, 2))
                TL_BRU = TL_Brutto + TL_Ust
                If Not gELO Or gELO And nErrechnungsart <> "SR" Then
                    ' The filler row of non-breaking spaces appears only when at most one
                    ' retention printed; with more, the retention block has already added a
                    ' closing spacer. Because it has format 'N' and non-blank cells, later spacer
                    ' checks do not treat it as a spacer.
                    If Not (ERZB.Count_ER_EINBEHALTE > 1) Then
                        x = dT.NewRow
                        x("Bereich") = "R"
                        x("Format") = "N"
                        x("Basis") = ChrW(160)
                        x("Text") = ChrW(160)
                        x("Datum") = ChrW(160)
                        x("Prozent") = ChrW(160)
                        x("Netto") = ChrW(160)
                        x("Mwst") = ChrW(160)
                        x("Brutto") = ChrW(160)
                        dT.Rows.Add(x)
                    End If
                    x = dT.NewRow
                    x("Bereich") = "R"
                    x("Format") = "N"
                    x("Text") = "Rechnungssumme vor Skonto"
                    x("Datum") = " "
                    x("Prozent") = " "
                    x("Basis") = " "
                    x("Netto") = Format(TL_Brutto, "##,###,##0.00")
                    x("Mwst") = Format(TL_Ust, "##,###,##0.00")
                    x("Brutto") = Format(TL_BRU, "##,###,##0.00")
                    dT.Rows.Add(x)
                    x = dT.NewRow
                    x("Bereich") = "R"
                    x("Format") = "BLANK"
                    x("Basis") = " "
                    dT.Rows.Add(x)
                End If
            End If
            ' A fixed discount base from txtERskontobetrag overrides TL_Brutto; the percentage
            ' always comes from txtERskonto1.
            If txtERskontobetrag.Value = 0 Then
                EB1 = Runden(MathRound(TL_Brutto * txtERskonto1.Value / -100, 2))
            Else
                EB1 = Runden(MathRound(txtERskontobetrag.Value * txtERskonto1.Value / -100, 2))
                TL_EB = txtERskontobetrag.Value
            End If
            If txtERskontobetrag.Value = 0 Then TL_EB = TL_Brutto
            EB2 = Runden(MathRound(EB1 * ErRelativ / 100, 2))
            EB3 = EB1 + EB2
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "N"
            x("Text") = "Skonto"
            x("Datum") = " "
            x("Prozent") = Format(txtERskonto1.Value, "#0.00") & "%"
            x("Basis") = Format(TL_EB, "##,###,##0.00")
            x("Netto") = Format(EB1, "##,###,##0.00")
            x("Mwst") = Format(EB2, "##,###,##0.00")
            x("Brutto") = Format(EB3, "##,###,##0.00")
            dT.Rows.Add(x)
            Skbas = TL_EB : Skont = EB1 : Skmwst = EB2 : Skbru = EB3
            TL_Brutto = TL_Brutto + EB1
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "BLANK"
            x("Basis") = " "
            dT.Rows.Add(x)
        End If

        '--------------------------------------------------------------------------------------
        ' Reduzierte Rechnungssumme nach Abzügen
        '--------------------------------------------------------------------------------------
        Dim TLred, TLredUst, TLredBru As Double
        ' The reduced sum takes its VAT from the rounded net total rather than summing the row
        ' VATs, so it can differ from that sum by a cent. TLred and its VAT and gross are
        ' snapshots taken before earlier payments are subtracted. The summary column, discount
        ' bases '4' and '6' and the 'H' bases '4' and '7' read them.
        TL_Ust = Runden(MathRound(TL_Brutto * ErRelativ / 100, 2))
        TL_BRU = TL_Brutto + TL_Ust
        TLred = TL_Brutto
        TLredUst = TL_Ust
        TLredBru = TL_BRU

        'Für Merker Sicherheitseinbehalt
        txtERnetto3.Value = TL_Brutto
        ' Set 3 stores the remaining net, VAT and gross; if earlier payments are subtracted below,
        ' it is overwritten with the result.
        txtERust3.Value = TL_Ust
        txtERbrutto3.Value = TL_BRU

        '--------------------------------------------------------------------------------------
        ' Summenbalken anzeigen bei Teilzahlungen auf Vertragsbasis
        '--------------------------------------------------------------------------------------
        If (ERAB.Count_ER_EINBEHALTE > 0 Or ERZB.Count_ER_EINBEHALTE > 0 And txtBankgarantie.Text <> "vorhanden" Or xxxSkontobasis.Value = "3") And WVNaenderungHR And lERz.Count_ER > 0 And
            (WV.WVreermittlung = "A" And nErrechnungsart = "TR" And Not gELO Or nErrechnungsart = "SR" And Not gELO) Then
            ' In VB, And binds tighter than Or. The row shows when there are 'A' deductions, or
            ' 'E' retentions without a bank guarantee, or discount basis '3'. In addition, a
            ' contract and paid earlier invoices (lERz) must exist, and the invoice must be either
            ' a contract-basis part invoice or a final invoice, in both cases outside ELO mode.
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "UL"
            If Len(Trim(PARKM8.x3)) = 0 Then
                x("Text") = "Reduzierte Rechnungssumme"
            Else
                x("Text") = Trim(PARKM8.x3)
            End If
            x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
            x("Netto") = Format(TL_Brutto, "##,###,##0.00")
            x("Mwst") = Format(TL_Ust, "##,###,##0.00")
            x("Brutto") = Format(TL_BRU, "##,###,##0.00")
            dT.Rows.Add(x)
        End If

        Dim SickonErr As Boolean = False

        '--------------------------------------------------------------------------------------
        ' bisher angewiesen Teilrechnungen
        '--------------------------------------------------------------------------------------
        Dim ab0, aby, aber As Double   'ABZUEGE
        ' DR_RL_* collect the earlier payments when gCustOpt44 is 'S', which prints one 'bisher
        ' angewiesen' row instead of one row per invoice. ab0 and aby sum the gap between what was
        ' paid and the stored proposal (set 4) of earlier paid invoices; that gap is added to the
        ' proposal when PARKM1.x3 is 'J'. aber sums their set-4 VAT for group orders.
        Dim DR_RL_Netto, DR_RL_USt, DR_RL_Brutto As Double
        If WVNaenderungHR And (lERz.Count_ER > 0) Then
            If (WV.WVreermittlung = "A" And nErrechnungsart = "TR") Or nErrechnungsart = "SR" Then
                ' x still refers to the last row added, so a spacer is inserted only when the
                ' table does not already end in one.
                If x("Format") <> "BLANK" Then
                    x = dT.NewRow
                    x("Bereich") = "R"
                    x("Format") = "BLANK"
                    x("Basis") = " "
                    dT.Rows.Add(x)
                End If
                ' Each earlier invoice is subtracted as a negative row. Part invoices with
                ' PARKM1.x3 not 'J' use the stored set-3 amounts. Otherwise the net is backed out
                ' of the paid gross, for example 12000 at 20% gives 12000 / 120 × 100 = 10000 net
                ' and 2000 VAT, with 'HR' payments using the contract rate. Reverse charge treats
                ' the whole payment as net. Unpaid invoices fall back to set 4, and final invoices
                ' with discount basis '8' or '9' use set 3.
                For i = 1 To lERz.Count_ER
                    aa = lERz.Get_ER(i)
                    If nErrechnungsart = "TR" And PARKM1.x3 <> "J" Then
                        EB1 = CDbl(aa.ERnetto3 * -1)
                        EB2 = CDbl(aa.ERust3 * -1)
                        EB3 = CDbl(aa.ERbrutto3 * -1)
                    Else
                        If Not ReverseCharge Then
                            EB1 = Runden(CDbl(MathRound((aa.ERzahlbetrag / (aa.ERustproz + 100)) * -100, 2)))
                            If aa.ERrechnungsart = "HR" Then EB1 = Runden(CDbl(MathRound((aa.ERzahlbetrag / (WV.WVustproz + 100)) * -100, 2)))

                            EB2 = CDbl(aa.ERzahlbetrag * -1) - EB1
                            EB3 = CDbl(aa.ERzahlbetrag * -1)
                        Else
                            EB1 = CDbl(aa.ERzahlbetrag * -1)
                            EB2 = Nothing
                            EB3 = EB1
                        End If

                        If aa.ERdatbezahlt <= #1/1/1900# And aa.Erbezahlt = 0 Then
                            EB1 = CDbl(aa.ERnetto4 * -1)
                            EB2 = CDbl(aa.ERust4 * -1)
                            EB3 = CDbl(aa.ERbrutto4 * -1)
                        End If
                        If nErrechnungsart = "SR" And (xxxSkontobasis.Text = "9" Or xxxSkontobasis.Text = "8") Then
                            EB1 = CDbl(aa.ERnetto3 * -1)
                            EB2 = CDbl(aa.ERust3 * -1)
                            EB3 = CDbl(aa.ERbrutto3 * -1)
                        End If
                    End If

                    '---------------------------------------------------------------------------------------------------------------
                    'Konzernauftrag nach ERzahlbetrag
                    If Konzernauftrag = "J" Then
                        ' Group orders take the paid gross and the stored set-4 VAT and derive the
                        ' net as the rest, overriding the choices above.
                        EB3 = CDbl(aa.ERzahlbetrag * -1)
                        EB2 = CDbl(aa.ERust4 * -1)
                        EB1 = EB3 - EB2
                        aber = aber + CDbl(aa.ERust4)
                    End If
                    '--------------------------------------------------------------------------------------------------------------

                    'für Vergabeprüfung 
                    If aa.ERdatbezahlt > #1/1/1901# Then
                        Dim anetto4, aust4, abru4 As Double
                        anetto4 = CDbl(aa.ERnetto4)
                        aust4 = CDbl(aa.ERust4)
                        abru4 = CDbl(aa.ERbrutto4)
                        If aa.ERrechnungsart = "HR" Then
                            anetto4 = 0
                            aust4 = 0
                            abru4 = 0
                        End If
                        ' Reverse-Charge
                        If Not ReverseCharge Then
                            If Konzernauftrag = "J" Then
                                ab0 = ab0 + (Runden(CDbl(MathRound((aa.ERzahlbetrag / (aa.ERustproz + 100)) * 100, 2))) - (anetto4 + aust4))
                                aby = aby + (CDbl(aa.ERzahlbetrag) - abru4)
                            Else
                                ab0 = ab0 + (Runden(CDbl(MathRound((aa.ERzahlbetrag / (aa.ERustproz + 100)) * 100, 2))) - anetto4)
                                aby = aby + (CDbl(aa.ERzahlbetrag) - abru4)
                            End If
                        Else
                            If Konzernauftrag = "J" Then
                                ab0 = ab0 + (CDbl(aa.ERzahlbetrag) - (anetto4 + aust4))
                                aby = aby + (CDbl(aa.ERzahlbetrag) - abru4)
                            Else
                                ab0 = ab0 + (CDbl(aa.ERzahlbetrag) - anetto4)
                                aby = aby + (CDbl(aa.ERzahlbetrag) - abru4)
                            End If
                        End If
                    End If

                    ' The label reads 'Teilrechnung', or 'Teilzahlung' for final invoices unless
                    ' the discount basis is '8' or '9'. Earlier 'SR' and 'HR' invoices get their
                    ' own labels, and the date shown is the payment date.
                    If gCustOpt44 <> "S" Then
                        x = dT.NewRow
                        x("Bereich") = "R"
                        x("Format") = "N"
                        x("Text") = CStr(i) & ". Teilrechnung"
                        If nErrechnungsart = "SR" And xxxSkontobasis.Text <> "8" And xxxSkontobasis.Text <> "9" Then
                            x("Text") = CStr(i) & ". Teilzahlung"
                        End If
                        If aa.ERrechnungsart = "SR" Then
                            x("Text") = "Schlussrechnung"
                        End If
                        If aa.ERrechnungsart = "HR" Then
                            x("Text") = "Auszahlung Haftrücklass"
                        End If
                        If aa.ERdatbezahlt > #1/1/1900# Then x("Datum") = aa.ERdatbezahlt.ToShortDateString Else x("Datum") = " "
                        x("Basis") = " " : x("Prozent") = " "
                        x("Netto") = Format(EB1, "##,###,##0.00")
                        x("Mwst") = Format(EB2, "##,###,##0.00")
                        x("Brutto") = Format(EB3, "##,###,##0.00")
                        dT.Rows.Add(x)
                    Else
                        DR_RL_Netto = DR_RL_Netto + EB1
                        DR_RL_USt = DR_RL_USt + EB2
                        DR_RL_Brutto = DR_RL_Brutto + EB3

                    End If
                    ' Subtracting each earlier net turns TL_Brutto into what remains to be paid
                    ' before the cash discount.
                    TL_Brutto = TL_Brutto + EB1
                    If nErrechnungsart = "SR" And SickonErr Then
                        TL_Ust = TL_Ust + EB2
                        TL_BRU = TL_BRU + EB3
                    End If
                Next
                If gCustOpt44 = "S" Then
                    x = dT.NewRow
                    x("Bereich") = "R"
                    x("Format") = "N"
                    x("Text") = "bisher angewiesen"
                    x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
                    x("Netto") = Format(DR_RL_Netto, "##,###,##0.00")
                    x("Mwst") = Format(DR_RL_USt, "##,###,##0.00")
                    x("Brutto") = Format(DR_RL_Brutto, "##,###,##0.00")
                    dT.Rows.Add(x)
                End If

                ' After the loop, VAT and gross are recomputed from the new net, and set 3
                ' receives the remainder.
                If Not SickonErr Then
                    TL_Ust = Runden(MathRound(TL_Brutto * ErRelativ / 100, 2))
                    TL_BRU = TL_Brutto + TL_Ust
                End If

                txtERnetto3.Value = TL_Brutto
                txtERust3.Value = TL_Ust
                txtERbrutto3.Value = TL_BRU
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "BLANK"
                x("Basis") = " "
                dT.Rows.Add(x)
            End If
        End If

        '--------------------------------------------------------------------------------------
        ' Skonto
        '--------------------------------------------------------------------------------------
        TL_EB = 0
        ' This reset matters because the payment after discount adds EB1 unconditionally; when
        ' none of the discount blocks below runs, it must add zero.
        EB1 = 0
        EB3 = 0
        EB2 = 0
        ' And binds tighter than Or, so basis '8' is handled here only when there are no 'H'
        ' records; with 'H' records, its discount comes after them. For final invoices, bases '4'
        ' and '8' use TLred minus the negative retentions, i.e. the reduced sum with retentions
        ' added back (TLred 9000 and retentions −500 give 9500). Otherwise they use TL_Brutto,
        ' like '9'. Basis '5' adds the retentions back to TL_Brutto, and '6' uses TLred.
        If xxxSkontobasis.Text = "4" Or xxxSkontobasis.Text = "5" Or xxxSkontobasis.Text = "6" Or xxxSkontobasis.Text = "8" And ERWM.Count_ER_EINBEHALTE = 0 Or xxxSkontobasis.Text = "9" Then
            Select Case xxxSkontobasis.Text
                Case "4", "8"
                    If nErrechnungsart = "SR" Then
                        If txtERskontobetrag.Value = 0 Then
                            EB1 = Runden(MathRound((TLred - tlERneto2) * txtERskonto1.Value / -100, 2))
                        End If
                        TL_EB = TLred - tlERneto2
                    Else
                        If txtERskontobetrag.Value = 0 Then
                            EB1 = Runden(MathRound(TL_Brutto * txtERskonto1.Value / -100, 2))
                        End If
                        TL_EB = TL_Brutto
                    End If
                Case "5"
                    If txtERskontobetrag.Value = 0 Then
                        EB1 = Runden(MathRound((TL_Brutto - tlERneto2) * txtERskonto1.Value / -100, 2))
                    End If
                    TL_EB = TL_Brutto - tlERneto2
                Case "6"
                    If txtERskontobetrag.Value = 0 Then
                        EB1 = Runden(MathRound(TLred * txtERskonto1.Value / -100, 2))
                    End If
                    TL_EB = TLred
                Case "9"
                    If txtERskontobetrag.Value = 0 Then
                        EB1 = Runden(MathRound(TL_Brutto * txtERskonto1.Value / -100, 2))
                    End If
                    TL_EB = TL_Brutto
            End Select

            ' A fixed discount base overrides every basis case; the percentage still comes from
            ' txtERskonto1.
            If txtERskontobetrag.Value <> 0 Then
                EB1 = Runden(MathRound(txtERskontobetrag.Value * txtERskonto1.Value / -100, 2))
                TL_EB = txtERskontobetrag.Value
            End If
            EB2 = Runden(MathRound(EB1 * ErRelativ / 100, 2))
            EB3 = EB1 + EB2
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "N"
            x("Text") = "Skonto"
            x("Datum") = " "
            x("Prozent") = Format(txtERskonto1.Value, "#0.00") & "%"
            x("Basis") = Format(TL_EB, "##,###,##0.00")
            x("Netto") = Format(EB1, "##,###,##0.00")
            x("Mwst") = Format(EB2, "##,###,##0.00")
            x("Brutto") = Format(EB3, "##,###,##0.00")
            dT.Rows.Add(x)
            Skbas = TL_EB : Skont = EB1 : Skmwst = EB2 : Skbru = EB3
        End If

        '--------------------------------------------------------------------------------------
        'Konzernauftrag Nicht abzugsfähige Vorsteuer
        '--------------------------------------------------------------------------------------

        If Konzernauftrag = "J" Then
            ' Group orders show the non-deductible input VAT as a VAT-only row with zero net and
            ' gross.
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "N"
            x("Text") = "Nicht abzugsfähige Vorsteuer"
            x("Datum") = " " : x("Prozent") = " " : x("Basis") = " "
            x("Netto") = Format(0, "##,###,##0.00")
            x("Mwst") = Format(txtERnavs.Value, "##,###,##0.00")
            x("Brutto") = Format(0, "##,###,##0.00")
            dT.Rows.Add(x)
        End If

        '--------------------------------------------------------------------------------------
        ' Zahlbetrag nach Skonto
        '--------------------------------------------------------------------------------------
        Dim tleb, tlebUst, tlebBru As Double
        ' tleb is the net transfer amount, the remainder plus the negative discount; for example
        ' 9000 − 180 = 8820. For group orders its VAT is the non-deductible VAT less what earlier
        ' payments already covered.
        tleb = TL_Brutto + EB1
        If Not SickonErr Then
            tlebUst = Runden(MathRound(tleb * ErRelativ / 100, 2))
            If Konzernauftrag = "J" Then tlebUst = txtERnavs.Value - aber

        Else
            tlebUst = TL_Ust + EB2
        End If

        tlebBru = tleb + tlebUst

        x = dT.NewRow
        x("Bereich") = "R"
        x("Format") = "UL"

        x("Datum") = " "
        ' And binds tighter than Or. 'H' records without a bank guarantee, or any 'Z' records,
        ' make this row a 'Zwischensumme' because a second stage follows. Otherwise it is the
        ' final transfer row dated Skontodatum, or 'Überweisungsbetrag' when a liability amount
        ' still follows.
        If ERWM.Count_ER_EINBEHALTE > 0 And txtBankgarantie.Text <> "vorhanden" Or ERHR.Count_ER_EINBEHALTE > 0 Then
            x("Text") = "Zwischensumme"
            If (gELO) Then
                x("Format") = "UL"
            End If
        Else
            'ABZUG
            If Haftungszinsen = 0 Then
                x("Format") = "U2"
                x("Text") = "Überweisung bis "
                If PARKM5.x2 = "J" And Skbru <> 0 Then
                    x("Text") = "Überweisung Skonto bis "
                End If
                x("Datum") = Skontodatum.ToShortDateString
            Else
                x("Text") = "Überweisungsbetrag"
            End If
        End If
        x("Basis") = " " : x("Prozent") = " "
        x("Netto") = Format(tleb, "##,###,##0.00")
        x("Mwst") = Format(tlebUst, "##,###,##0.00")
        x("Brutto") = Format(tlebBru, "##,###,##0.00")
        dT.Rows.Add(x)
        ' Zahlungsvorschlag receives the net after discount, before any second-stage amounts or
        ' liability amount.
        Zahlungsvorschlag = CDec(tleb)

        '--------------------------------------------------------------------------------------
        ' Summe netto bis
        '--------------------------------------------------------------------------------------
        If x("Text").ToString.StartsWith("Überweisung") Then
            If PARKM5.x2 = "J" And Skontodatum <> Nettodatum Then
                EB1 = AB1 : EB2 = Runden(MathRound(EB1 * ErRelativ / 100, 2)) : EB3 = EB1 + EB2
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "N" : x("Text") = "Überweisung Netto bis " : x("Datum") = Nettodatum.ToShortDateString
                x("Basis") = " " : x("Prozent") = " "
                x("Netto") = Format(EB1, "##,###,##0.00")
                x("Mwst") = Format(EB2, "##,###,##0.00")
                x("Brutto") = Format(EB3, "##,###,##0.00")
                dT.Rows.Add(x)
            End If
        End If

        '--------------------------------------------------------------------------------------
        ' SUMMENSPALTE anzeigen bei Teilzahlungen auf Vertragsbasis
        '--------------------------------------------------------------------------------------
        y = sT.NewRow
        ' The summary table starts with its own caption row; unlike in dT, its VAT caption always
        ' shows the entered rate.
        y("Bereich") = "T"
        y("Format") = "1"
        y("Text") = " "
        y("Datum") = " "
        y("Basis") = "Basis"
        y("Prozent") = " "

        y("Netto") = "Netto " & xxxWcode1.Text
        y("Mwst") = Format(txtERustproz.Value, "#0.00") & "%"
        y("Brutto") = "Brutto " & xxxWcode1.Text
        sT.Rows.Add(y)
        y = sT.NewRow
        y("Bereich") = "R"
        y("Format") = "BLANK"
        y("Basis") = " "
        sT.Rows.Add(y)

        ' The earlier invoices' set-6 amounts give the recognised sum up to the last part invoice.
        ' Their set-3 amounts, negated, give the part payments that the summary subtracts later.
        Dim SIEr_R, SIEr_M, SIEr_B, SIEr_N, SIEr_U, SIEr_BR As Double
        For i = 1 To lERr.Count_ER
            SIEr_R = SIEr_R + CDbl(lERr.Get_ER(i).ERnetto6)
            SIEr_M = SIEr_M + CDbl(lERr.Get_ER(i).ERust6)
            SIEr_B = SIEr_B + CDbl(lERr.Get_ER(i).ERbrutto6)
            SIEr_N = SIEr_N + CDbl(lERr.Get_ER(i).ERnetto3 * -1)
            SIEr_U = SIEr_U + CDbl(lERr.Get_ER(i).ERust3 * -1)
            SIEr_BR = SIEr_BR + CDbl(lERr.Get_ER(i).ERbrutto3 * -1)
        Next
        ' This line appears only for part and final invoices, and only when earlier recognised
        ' amounts exist.
        If nErrechnungsart = "TR" Or nErrechnungsart = "SR" Then
            If SIEr_R <> 0 Then
                y = sT.NewRow
                y("Bereich") = "R" : y("Format") = "UO"
                y("Text") = CStr(lERr.Count_ER) & ".Teilrechnung - " & vbCrLf & "anerkannte Rechnungssumme"
                y("Datum") = " " : y("Basis") = " " : y("Prozent") = " "
                y("Netto") = Format(SIEr_R, "##,###,##0.00")
                y("Mwst") = Format(SIEr_M, "##,###,##0.00")
                y("Brutto") = Format(SIEr_B, "##,###,##0.00")
                sT.Rows.Add(y)
            End If
        End If

        y = sT.NewRow
        y("Bereich") = "R"
        y("Format") = "UO"
        If nErrechnungsart = "SR" OrElse nErrechnungsart = "TR" Then
            ' The label combines the invoice-type description from the code table with 'ssumme'
            ' and the discount due date. Its amounts are the reduced sum with the 'E' retentions
            ' added back.
            y("Text") = "Anerkannte " & A_BO.LadeCodebezeichnung("RECHNUNGSART", CStr(txtERrechnungsart.SelectedItem.DataValue), "A") & "ssumme" & vbCrLf &
                        "zahlbar bis " & Skontodatum.ToShortDateString
        Else
            y("Text") = "Anerkannte Rechnungssumme" & vbCrLf &
                        "zahlbar bis " & Skontodatum.ToShortDateString
        End If
        y("Datum") = " " : y("Basis") = " " : y("Prozent") = " "
        y("Netto") = Format(TLred - tlERneto2, "##,###,##0.00")
        y("Mwst") = Format(TLredUst - tlERust, "##,###,##0.00")
        y("Brutto") = Format(TLredBru - tlERbru, "##,###,##0.00")
        sT.Rows.Add(y)

        '--------------------------------------------------------------------------------------
        ' Einbehalte Summenspalte
        '--------------------------------------------------------------------------------------
        Dim ZB_Netto, ZB_Ust, ZB_Brutto As Double
        ' Retentions are recomputed for the summary without saving them, with VAT at the entered
        ' rate txtERustproz, and ZB_* collect them for the Zwischensumme. Only ERZB records count
        ' here, not the basis-'7' retentions.
        If ERZB.Count_ER_EINBEHALTE > 0 And txtBankgarantie.Text <> "vorhanden" Then
            For i = 1 To ERZB.Count_ER_EINBEHALTE
                EIN = ERZB.Get_ER_EINBEHALTE(i)
                If EIN.EREproz <> 0 Then
                    Select Case EIN.EREberbas
                        Case "1" ' auf Rechnungsnetto ohne Skonto und vor Einbehalt
                            EB1 = Runden(MathRound(txtERnetto2.Value * EIN.EREproz / -100, 2))
                            TL_EB = txtERnetto2.Value
                        Case "3" ' auf Rechnungsnetto nach Skonto vor Einbehalt
                            EB1 = Runden(MathRound(TL * CDbl(EIN.EREproz) / -100, 2))
                            TL_EB = TL
                    End Select
                Else
                    If EIN.EREbetrag > 0 Then
                        EB1 = CDbl(EIN.EREbetrag * -1)
                    End If
                    If EIN.EREbetrag <= 0 Then
                        EB1 = CDbl(EIN.EREbetrag)
                    End If
                End If
                EB2 = Runden(MathRound(EB1 * txtERustproz.Value / 100, 2))
                EB3 = EB1 + EB2
                y = sT.NewRow
                y("Bereich") = "R"
                y("Format") = "N"
                y("Text") = EIN.EREbezeichnung
                y("Datum") = " "
                If EIN.EREproz <> 0 Then
                    y("Basis") = Format(TL_EB, "##,###,##0.00")
                    y("Prozent") = Format(EIN.EREproz, "#0.00") & "%"
                Else
                    y("Basis") = " " : y("Prozent") = " "
                End If
                y("Netto") = Format(EB1, "##,###,##0.00")
                y("Mwst") = Format(EB2, "##,###,##0.00")
                y("Brutto") = Format(EB3, "##,###,##0.00")
                sT.Rows.Add(y)
                ZB_Netto = ZB_Netto + EB1
                ZB_Ust = ZB_Ust + EB2
                ZB_Brutto = ZB_Brutto + EB3
            Next i
        End If

        '--------------------------------------------------------------------------------------
        ' Abzüge nach Skonto und Haftrücklass
        '--------------------------------------------------------------------------------------
        Dim Abz_Netto, Abz_Ust, Abz_Brutto, AbzS_Netto, AbzS_Ust, AbzS_Brutto, QU_Brutto As Double
        Dim TLhrb, tlERhr, tlERbhr As Double
        Dim TLsum3, TLsum3Ust, TLsum3Bru As Double
        ' The second stage runs when 'H' records exist without a bank guarantee, or when 'Z' or
        ' 'ZS' records exist. Its totals Abz_*, TLhrb and QU_Brutto feed the final transfer row,
        ' the proposal and the liability base.
        If ERWM.Count_ER_EINBEHALTE > 0 And txtBankgarantie.Text <> "vorhanden" Or ERHR.Count_ER_EINBEHALTE > 0 Or ERQU.Count_ER_EINBEHALTE > 0 Then
            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "BLANK"
            x("Basis") = " "
            dT.Rows.Add(x)

            ' 'Z' records are fixed amounts, negated and taken after the discount. They enter
            ' Abz_* (proposal), AbzS_* (summary) and the no-discount chain AB1.
            If ERHR.Count_ER_EINBEHALTE > 0 Then
                For i = 1 To ERHR.Count_ER_EINBEHALTE
                    EIN = ERHR.Get_ER_EINBEHALTE(i)
                    EB1 = CDbl(EIN.EREbetrag * -1)
                    EB2 = Runden(MathRound(EB1 * ErRelativ / 100, 2))
                    EB3 = EB1 + EB2
                    x = dT.NewRow
                    x("Bereich") = "R"
                    x("Format") = "N"
                    x("Text") = EIN.EREbezeichnung
                    x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
                    x("Netto") = Format(EB1, "##,###,##0.00")
                    x("Mwst") = Format(EB2, "##,###,##0.00")
                    x("Brutto") = Format(EB3, "##,###,##0.00")
                    dT.Rows.Add(x)
                    Abz_Netto = Abz_Netto + EB1
                    Abz_Ust = Abz_Ust + EB2
                    Abz_Brutto = Abz_Brutto + EB3
                    AbzS_Netto = AbzS_Netto + EB1
                    AbzS_Ust = AbzS_Ust + EB2
                    AbzS_Brutto = AbzS_Brutto + EB3
                    AB1 = AB1 + EB1
                    AB2 = Runden(MathRound(AB1 * ErRelativ / 100, 2))
                    AB3 = AB1 + AB2
                Next i
            End If

            ' 'ZS' records carry gross only: there is no VAT, the net and VAT cells are blank, and
            ' only QU_Brutto rises. The transfer row's gross therefore includes them while its net
            ' does not.
            If ERQU.Count_ER_EINBEHALTE > 0 Then
                For i = 1 To ERQU.Count_ER_EINBEHALTE
                    EIN = ERQU.Get_ER_EINBEHALTE(i)
                    EB1 = CDbl(EIN.EREbetrag * -1)
                    EB2 = 0
                    EB3 = CDbl(EIN.EREbetrag * -1)
                    x = dT.NewRow
                    x("Bereich") = "R"
                    x("Format") = "N"
                    x("Text") = EIN.EREbezeichnung
                    x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
                    x("Netto") = " "
                    x("Mwst") = " "
                    x("Brutto") = Format(EB3, "##,###,##0.00")
                    dT.Rows.Add(x)
                    QU_Brutto = QU_Brutto + EB3
                Next i
            End If

            ' 'H' bases: '1' is the checked net, '3' is TL, and '4' and '7' are the reduced sum
            ' TLred. Fixed amounts follow the sign rule, with zero kept as zero. Each row is saved
            ' back rounded, printed in both tables and summed in TLhrb, tlERhr and tlERbhr.
            For i = 1 To ERWM.Count_ER_EINBEHALTE
                EIN = ERWM.Get_ER_EINBEHALTE(i)
                If EIN.EREproz <> 0 Then
                    If EIN.EREberbas = "1" Then 'Ware netto
                        EB1 = Runden(MathRound(txtERnetto2.Value * EIN.EREproz / -100, 2))
                        TL_EB = txtERnetto2.Value
                    End If
                    If EIN.EREberbas = "3" Then ' auf Rechnungsnetto nach Abzügen netto
                        EB1 = Runden(MathRound(TL * CDbl(EIN.EREproz) / -100, 2))
                        TL_EB = TL
                    End If
                    If EIN.EREberbas = "4" Then ' auf reduzierte Rechnungssumme (z.B. Haftrücklass)
                        EB1 = Runden(MathRound(TLred * CDbl(EIN.EREproz) / -100, 2))
                        TL_EB = TLred
                    End If
                    If EIN.EREberbas = "7" Then
                        EB1 = Runden(MathRound(TLred * CDbl(EIN.EREproz) / -100, 2))
                        TL_EB = TLred
                    End If
                Else
                    If EIN.EREbetrag > 0 Then
                        EB1 = CDbl(EIN.EREbetrag * -1)
                    End If
                    If EIN.EREbetrag < 0 Then
                        EB1 = CDbl(EIN.EREbetrag)
                    End If
                    If EIN.EREbetrag = 0 Then
                        EB1 = 0
                    End If
                End If

                EB2 = Runden(MathRound(EB1 * ErRelativ / 100, 2))
                EB3 = EB1 + EB2
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "N"
                x("Text") = EIN.EREbezeichnung & " bis"
                ' The 'bis' date falls back step by step while it is still earlier than the
                ' threshold the code tests. The order is the project date, the contract retention
                ' date, the contract guarantee date, then the month end a number of months after
                ' txtERfbDatum2, then the same after the release date. The months come from
                ' PJlaufzeitHbMon when positive and from PARKM2.z1 otherwise; for example,
                ' acceptance in mid-March plus 24 months gives the last day of March two years
                ' later.
                Dim dth As Date = rPJ.PJlaufzeitHb
                If Not WV Is Nothing Then
                    If dth < #1/1/2000# Then dth = WV.WVhaftrldat
                    If dth < #1/1/2000# Then dth = WV.WVgarantie
                End If
                If dth < #1/1/2000# Then
                    If rPJ.PJlaufzeitHbMon > 0 Then
                        If dth < #1/1/2000# Then dth = LastDay(DateAdd(DateInterval.Month, rPJ.PJlaufzeitHbMon, txtERfbDatum2.Value))
                    Else
                        If dth < #1/1/2000# Then dth = LastDay(DateAdd(DateInterval.Month, PARKM2.z1, txtERfbDatum2.Value))
                    End If
                End If
                If dth < #1/1/2000# Then
                    If rPJ.PJlaufzeitHbMon > 0 Then
                        If dth < #1/1/2000# Then dth = LastDay(DateAdd(DateInterval.Month, rPJ.PJlaufzeitHbMon, txtERfreidat.Value))
                    Else
                        If dth < #1/1/2000# Then dth = LastDay(DateAdd(DateInterval.Month, PARKM2.z1, txtERfreidat.Value))
                    End If
                End If
                ' If every fallback failed, the date cell is blank.
                x("Datum") = IIf(dth > #1/1/2000#, Format(dth, gDatfmt), " ")

                If EIN.EREproz <> 0 Then
                    x("Basis") = Format(TL_EB, "##,###,##0.00")
                    x("Prozent") = Format(EIN.EREproz, "##0.00") & "%"
                Else
                    x("Basis") = " " : x("Prozent") = " "
                End If
                x("Netto") = Format(EB1, "##,###,##0.00")
                x("Mwst") = Format(EB2, "##,###,##0.00")
                x("Brutto") = Format(EB3, "##,###,##0.00")
                dT.Rows.Add(x)
                TLhrb = TLhrb + EB1
                tlERhr = tlERhr + EB2
                tlERbhr = tlERbhr + EB3

                'Für Ermittlung Bank Garantie
                EIN.EREbetrag = CDec(EB1)
                EIN.Update_ER_EINBEHALTE(EIN) ' Runden in 2 Nachkommastellen

                y = sT.NewRow
                y("Bereich") = "R"
                y("Format") = "N"
                ' The summary text differs from the detail row. Non-final invoices show only the
                ' name. Final invoices add the project date if set, else the acceptance date plus
                ' PARKM2.z1 months without month-end rounding, else a dotted placeholder.
                If nErrechnungsart <> "SR" Then
                    y("Text") = EIN.EREbezeichnung
                Else
                    y("Text") = EIN.EREbezeichnung & " bis ......"
                    If rPJ.PJlaufzeitHb = Date.MinValue Or rPJ.PJlaufzeitHb < #1/2/1900# Then
                        If txtERfbDatum2.Value > #1/1/1901# Then
                            y("Text") = EIN.EREbezeichnung & " bis " & Format(DateAdd(DateInterval.Month, PARKM2.z1, txtERfbDatum2.Value), gDatfmt)
                        End If
                    Else
                        y("Text") = EIN.EREbezeichnung & " bis " & Format(rPJ.PJlaufzeitHb, gDatfmt)
                    End If
                End If
                y("Datum") = " "
                If EIN.EREproz <> 0 Then
                    y("Basis") = Format(TL_EB, "##,###,##0.00")
                    y("Prozent") = Format(EIN.EREproz, "##0.00") & "%"
                Else
                    y("Basis") = " " : y("Prozent") = " "
                End If
                y("Netto") = Format(EB1, "##,###,##0.00")
                y("Mwst") = Format(EB2, "##,###,##0.00")
                y("Brutto") = Format(EB3, "##,###,##0.00")
                sT.Rows.Add(y)
            Next i


            ' Skonto nach Haftrücklass
            If xxxSkontobasis.Text = "8" Then
                ' Discount basis '8' with a second stage takes the discount on TL_Brutto plus the
                ' negative 'H' retentions. The result is added to tleb and to its VAT and gross,
                ' so the transfer row includes it.
                TL_EB = TL_Brutto + TLhrb
                If txtERskontobetrag.Value = 0 Then
                    EB1 = Runden(MathRound((TL_EB) * txtERskonto1.Value / -100, 2))
                Else
                    EB1 = Runden(MathRound(txtERskontobetrag.Value * txtERskonto1.Value / -100, 2))
                    TL_EB = txtERskontobetrag.Value
                End If

                EB2 = Runden(MathRound(EB1 * ErRelativ / 100, 2))
                EB3 = EB1 + EB2
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "N"
                x("Text") = "Skonto"
                x("Datum") = " "
                x("Prozent") = Format(txtERskonto1.Value, "#0.00") & "%"
                x("Basis") = Format(TL_EB, "##,###,##0.00")
                x("Netto") = Format(EB1, "##,###,##0.00")
                x("Mwst") = Format(EB2, "##,###,##0.00")
                x("Brutto") = Format(EB3, "##,###,##0.00")
                dT.Rows.Add(x)
                Skbas = TL_EB : Skont = EB1 : Skmwst = EB2 : Skbru = EB3

                tleb = tleb + EB1
                tlebUst = tlebUst + EB2
                tlebBru = tlebBru + EB3
            End If

            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "BLANK"
            x("Basis") = " "
            dT.Rows.Add(x)

            ' The second-stage transfer adds the 'H' retentions and 'Z' amounts to tleb, while the
            ' 'ZS' amounts enter only the gross. TLsum3 stays zero when this block does not run,
            ' which the liability block and the current-payment row both test.
            TLsum3 = tleb + TLhrb + Abz_Netto
            TLsum3Ust = tlebUst + tlERhr + Abz_Ust
            TLsum3Bru = tlebBru + tlERbhr + Abz_Brutto + QU_Brutto

            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "UL"
            ' Labelling mirrors the first transfer row. For final invoices with 'H' records and
            ' PARKM5.x2 'N', the text says the transfer is made without a guarantee letter.
            If Haftungszinsen = 0 Then
                x("Format") = "U2"
                x("Text") = "Überweisung bis "
                If PARKM5.x2 = "J" And Skbru <> 0 Then
                    x("Text") = "Überweisung Skonto bis "
                End If
                x("Datum") = Skontodatum.ToShortDateString
            Else
                x("Text") = "Überweisungsbetrag"
                x("Datum") = " "
            End If
            If PARKM5.x2 = "N" And nErrechnungsart = "SR" And ERWM.Count_ER_EINBEHALTE > 0 Then
                x("Format") = "U2"
                x("Text") = "Überweisung ohne Haftbrief bis"
                x("Datum") = Skontodatum.ToShortDateString
            End If
            x("Basis") = " " : x("Prozent") = " "
            x("Netto") = Format(TLsum3, "##,###,##0.00")
            x("Mwst") = Format(TLsum3Ust, "##,###,##0.00")
            x("Brutto") = Format(TLsum3Bru, "##,###,##0.00")
            dT.Rows.Add(x)

            ' This is the same net-due row as after the first transfer, again taken from AB1,
            ' which now also contains the 'Z' amounts.
            If x("Text").ToString.StartsWith("Überweisung") Then
                If PARKM5.x2 = "J" And Skontodatum <> Nettodatum Then
                    EB1 = AB1 : EB2 = Runden(MathRound(EB1 * ErRelativ / 100, 2)) : EB3 = EB1 + EB2
                    x = dT.NewRow
                    x("Bereich") = "R"
                    x("Format") = "N" : x("Text") = "Überweisung Netto bis " : x("Datum") = Nettodatum.ToShortDateString
                    x("Basis") = " " : x("Prozent") = " "
                    x("Netto") = Format(EB1, "##,###,##0.00")
                    x("Mwst") = Format(EB2, "##,###,##0.00")
                    x("Brutto") = Format(EB3, "##,###,##0.00")
                    dT.Rows.Add(x)
                End If
            End If
        End If

        '--------------------------------------------------------------------------------------
        ' Zwischensumme und Skonto Summenspalte
        '--------------------------------------------------------------------------------------
        Dim ZwSumNetto, ZwSumUst, ZwSumBru As Double
        Dim SkAbzNetto, SkAbzUst, SkAbzBru As Double
        ' Part and final invoices get a worked subtotal: the reduced sum with retentions added
        ' back, then the recomputed retentions, the 'H' retentions and the earlier part payments
        ' subtracted. Other types take TL_Brutto plus the 'H' retentions.
        If nErrechnungsart = "TR" Or nErrechnungsart = "SR" Then
            If SIEr_N <> 0 Then
                y = sT.NewRow
                y("Bereich") = "R"
                y("Format") = "N"
                y("Text") = "abzgl. Teilzahlungen (vor Skonto)"
                y("Datum") = " " : y("Basis") = " " : y("Prozent") = " "
                y("Netto") = Format(SIEr_N, "##,###,##0.00")
                y("Mwst") = Format(SIEr_U, "##,###,##0.00")
                y("Brutto") = Format(SIEr_BR, "##,###,##0.00")
                sT.Rows.Add(y)
            End If
            ZwSumNetto = TLred - tlERneto2 + ZB_Netto + TLhrb + SIEr_N
            ZwSumUst = TLredUst - tlERust + ZB_Ust + tlERhr + SIEr_U
            ZwSumBru = TLredBru - tlERbru + ZB_Brutto + tlERbhr + SIEr_BR
            y = sT.NewRow
            y("Bereich") = "R"
            y("Format") = "UO"
            y("Text") = "Zwischensumme"
            y("Datum") = " " : y("Basis") = " " : y("Prozent") = " "
            y("Netto") = Format(ZwSumNetto, "##,###,##0.00")
            y("Mwst") = Format(ZwSumUst, "##,###,##0.00")
            y("Brutto") = Format(ZwSumBru, "##,###,##0.00")
            sT.Rows.Add(y)
        Else
            ZwSumNetto = TL_Brutto + TLhrb
            ZwSumUst = TL_Ust + tlERhr
            ZwSumBru = TL_BRU + tlERbhr
        End If

        ' The summary's discount uses the subtotal or the fixed base and always prints, even at
        ' zero; its percentage cell is blank only for a negative rate.
        If txtERskontobetrag.Value = 0 Then
            SkAbzNetto = Runden(MathRound(ZwSumNetto * txtERskonto1.Value / -100, 2))
        Else
            SkAbzNetto = Runden(MathRound(txtERskontobetrag.Value * txtERskonto1.Value / -100, 2))
        End If
        SkAbzUst = Runden(MathRound(SkAbzNetto * ErRelativ / 100, 2))
        SkAbzBru = SkAbzNetto + SkAbzUst
        y = sT.NewRow
        y("Bereich") = "R"
        y("Format") = "N"
        y("Text") = "Skonto abziehbar bis " & Skontodatum.ToShortDateString
        y("Datum") = " "
        y("Basis") = " "
        If txtERskonto1.Value >= 0 Then
            y("Prozent") = Format(txtERskonto1.Value, "#0.00") & "%"
        Else
            y("Prozent") = " "
        End If
        y("Netto") = Format(SkAbzNetto, "##,###,##0.00")
        y("Mwst") = Format(SkAbzUst, "##,###,##0.00")
        y("Brutto") = Format(SkAbzBru, "##,###,##0.00")
        sT.Rows.Add(y)

        If AbzS_Netto <> 0 Then
            y = sT.NewRow
            y("Bereich") = "R"
            y("Format") = "N"
            y("Text") = "abzgl. Abzüge (nach Skonto)"
            y("Datum") = " " : y("Basis") = " " : y("Prozent") = " "
            y("Netto") = Format(AbzS_Netto, "##,###,##0.00")
            y("Mwst") = Format(AbzS_Ust, "##,###,##0.00")
            y("Brutto") = Format(AbzS_Brutto, "##,###,##0.00")
            sT.Rows.Add(y)
        End If

        y = sT.NewRow
        y("Bereich") = "R"
        y("Format") = "UO"
        ' The summary transfer is subtotal + discount + 'Z' amounts, followed by an empty closing
        ' row with format 'UO'.
        y("Text") = "Überweisungsbetrag bis " & Skontodatum.ToShortDateString
        y("Datum") = " " : y("Basis") = " " : y("Prozent") = " "
        y("Netto") = Format(ZwSumNetto + SkAbzNetto + AbzS_Netto, "##,###,##0.00")
        y("Mwst") = Format(ZwSumUst + SkAbzUst + AbzS_Ust, "##,###,##0.00")
        y("Brutto") = Format(ZwSumBru + SkAbzBru + AbzS_Brutto, "##,###,##0.00")
        sT.Rows.Add(y)
        y = sT.NewRow
        y("Bereich") = "R"
        y("Format") = "UO"
        y("Text") = " "
        y("Datum") = " " : y("Basis") = " " : y("Prozent") = " "
        y("Netto") = " "
        y("Mwst") = " "
        y("Brutto") = " "
        sT.Rows.Add(y)

        '--------------------------------------------------------------------------------------
        ' Teilrechnungen
        '--------------------------------------------------------------------------------------
        Dim LabERzCount As Long = lERr.Count_ER
        ' When earlier invoices exist, part invoices with paid predecessors and final invoices get
        ' a sentence naming the last earlier invoice's number and date. Other types clear the
        ' text, and without earlier invoices it is left as it was.
        If LabERzCount > 0 Then
            If (nErrechnungsart = "TR" And lERz.Count_ER > 0) Or nErrechnungsart = "SR" Then
                TextSwieBuha = "Diese " & A_BO.LadeCodebezeichnung("RECHNUNGSART", CStr(txtERrechnungsart.SelectedItem.DataValue), "A") &
                " ersetzt die Teilrechnung " & CStr(LabERzCount) & " Nr. " & lERr.Get_ER(LabERzCount).ERerechnungsnr &
                " vom " & Format(lERr.Get_ER(LabERzCount).ERdatum, gDatfmt)
            Else
                TextSwieBuha = ""
            End If
        End If
        '--------------------------------------------------------------------------------------
        ' Haftungsbetrag
        '--------------------------------------------------------------------------------------
        Dim HAFTBETRAG, HaftMwst, HaftBrutto As Double
        ' The liability amount is the percentage of the second-stage transfer when one exists, and
        ' of tleb otherwise. Example: tleb 8820 at 3% gives −264.60, VAT at 20% gives −52.92 and
        ' gross −317.52. Haftungsbetrag holds the positive gross of 317.52, and a final transfer
        ' row adds the negative amounts to the base.
        If Haftungszinsen > 0 Then
            If TLsum3 <> 0 Then
                EB1 = TLsum3 : EB2 = TLsum3Ust : EB3 = TLsum3Bru
                HAFTBETRAG = Runden(MathRound(TLsum3 * Haftungszinsen * -1 / 100, 2))

            Else
                EB1 = tleb : EB2 = tlebUst : EB3 = tlebBru
                HAFTBETRAG = Runden(MathRound(tleb * Haftungszinsen * -1 / 100, 2))
            End If
            HaftMwst = Runden(MathRound(HAFTBETRAG * ErRelativ / 100, 2))
            HaftBrutto = HAFTBETRAG + HaftMwst
            Haftungsbetrag = CDec(HaftBrutto * -1)

            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "UL"
            x("Text") = "abzgl. Haftungsbetrag"
            x("Datum") = " "
            x("Basis") = Format(EB1, "##,###,##0.00")
            x("Prozent") = CStr(Haftungszinsen) & "%"
            x("Netto") = Format(HAFTBETRAG, "##,###,##0.00")
            x("Mwst") = Format(HaftMwst, "##,###,##0.00")
            x("Brutto") = Format(HaftBrutto, "##,###,##0.00")
            dT.Rows.Add(x)

            x = dT.NewRow
            x("Bereich") = "R"
            x("Format") = "U2"

            x("Text") = "Überweisung bis "
            If PARKM5.x2 = "J" And Skbru <> 0 Then
                x("Text") = "Überweisung Skonto bis "
            End If
            x("Datum") = Skontodatum.ToShortDateString
            x("Basis") = " " : x("Prozent") = " "
            x("Netto") = Format(EB1 + HAFTBETRAG, "##,###,##0.00")
            x("Mwst") = Format(EB2 + HaftMwst, "##,###,##0.00")
            x("Brutto") = Format(EB3 + HaftBrutto, "##,###,##0.00")
            dT.Rows.Add(x)

            '--------------------------------------------------------------------------------------
            ' Summe netto bis - nur bei Haftungsbetrag 
            '--------------------------------------------------------------------------------------
            If PARKM5.x2 = "J" And Skontodatum <> Nettodatum Then
                ' The net-due row again prints AB1, without subtracting the liability amount.
                EB1 = AB1 : EB2 = Runden(MathRound(EB1 * ErRelativ / 100, 2)) : EB3 = EB1 + EB2
                x = dT.NewRow
                x("Bereich") = "R"
                x("Format") = "N" : x("Text") = "Überweisung Netto bis " : x("Datum") = Nettodatum.ToShortDateString
                x("Basis") = " " : x("Prozent") = " "
                x("Netto") = Format(EB1, "##,###,##0.00")
                x("Mwst") = Format(EB2, "##,###,##0.00")
                x("Brutto") = Format(EB3, "##,###,##0.00")
                dT.Rows.Add(x)
            End If
        End If
        '--------------------------------------------------------------------------------------
        ' Zahlungsvorschlag
        '-------------------------------------------------------------------------------------- 
        txtERnetto4.Value = tleb
        ' Set 4 is the payment proposal: tleb plus the 'Z' amounts. For 'SR' and 'ER' the negative
        ' retentions are subtracted, i.e. added back, and with PARKM1.x3 'J' the gaps ab0 and aby
        ' are added. Without 'ZS' records the VAT is recomputed from the net (for group orders,
        ' the non-deductible VAT less earlier payments); otherwise it is taken as gross minus net.
        txtERbrutto4.Value = tlebBru
        txtERnetto4.Value = txtERnetto4.Value + Abz_Netto
        txtERbrutto4.Value = txtERbrutto4.Value + Abz_Brutto
        If nErrechnungsart = "SR" Or nErrechnungsart = "ER" Then
            txtERnetto4.Value = txtERnetto4.Value - tlERneto2
            txtERbrutto4.Value = txtERbrutto4.Value - tlERbru

        End If
        If PARKM1.x3 = "J" Then
            txtERnetto4.Value = txtERnetto4.Value + ab0
            txtERbrutto4.Value = txtERbrutto4.Value + aby
        End If
        ' wenn keine Einbehalte -> Summe = Netto * Ustsatz / 100 
        If ERQU.Count_ER_EINBEHALTE = 0 And Not SickonErr Then
            txtERust4.Value = Runden(MathRound(txtERnetto4.Value * ErRelativ / 100, 2))
            If Konzernauftrag = "J" Then txtERust4.Value = txtERnavs.Value - aber
            txtERbrutto4.Value = txtERnetto4.Value + txtERust4.Value
        Else
            txtERust4.Value = txtERbrutto4.Value - txtERnetto4.Value
        End If

        '--------------------------------------------------------------------------------------
        ' TRÜGERISCH - Weitere Tabelle für Vorauszahlungen
        '--------------------------------------------------------------------------------------
        Dim TLERarb, Tlerbetrag, Tltmpbrutto As Double
        ' With a contract number, a payment-history section follows in area 'W', introduced by 'T'
        ' spacer and 'SD' rows. It lists every invoice in lERza, the current payment and their
        ' total, and then, as area 'X', the forecast and the difference.
        If txtERwvnr.Value > 0 Then
            x = dT.NewRow
            x("Bereich") = "T"
            x("Format") = "BLANK"
            x("Basis") = " "
            dT.Rows.Add(x)

            x = dT.NewRow
            x("Bereich") = "T"
            x("Format") = "SD"
            x("Text") = " "
            x("Datum") = " "
            x("Basis") = " "
            x("Prozent") = " "
            x("Netto") = " "
            x("Mwst") = " "
            x("Brutto") = " "
            dT.Rows.Add(x)

            x = dT.NewRow
            x("Bereich") = "T"
            x("Format") = "BLANK"
            x("Basis") = " "
            dT.Rows.Add(x)

            k = 0

            Dim HaftbriefGezogen As Boolean = False
            ' Amounts are derived from the paid gross. Normal invoices back out the net (12000 at
            ' 20% → 10000 + 2000), while reverse-charge invoices treat the payment as net and add
            ' VAT on top (10000 at 20% → 2000 VAT, 12000 gross). Later rules override earlier
            ' ones: non-deductible VAT uses the stored set-4 VAT, unpaid invoices use set 4, paid
            ' credits with zero payment and negative set-4 net use set 4, and a zero set-4 net
            ' with a payment uses the stored VAT.
            For i = 1 To lERza.Count_ER
                aa = lERza.Get_ER(i)

                If aa.ERrevCharge <> "J" Then ' Normale RCH
                    EB1 = Runden(CDbl(MathRound((aa.ERzahlbetrag / (aa.ERustproz + 100)) * 100, 2)))
                    EB2 = CDbl(aa.ERzahlbetrag) - EB1
                    EB3 = CDbl(aa.ERzahlbetrag)
                Else ' Reverse-Charge
                    ' Ermittlung Reverse-Charge
                    EB1 = CDbl(aa.ERzahlbetrag)
                    EB2 = Runden(CDbl(MathRound((aa.ERzahlbetrag * aa.ERustproz) / 100, 2)))
                    EB3 = EB1 + EB2
                End If

                If aa.ERnavs <> 0 Then
                    EB3 = CDbl(aa.ERzahlbetrag)
                    EB2 = CDbl(aa.ERust4)
                    EB1 = EB3 - EB2
                End If
                If aa.ERdatbezahlt <= #1/1/1900# And aa.Erbezahlt = 0 Then
                    EB1 = CDbl(aa.ERnetto4)
                    EB2 = CDbl(aa.ERust4)
                    EB3 = CDbl(aa.ERbrutto4)
                End If

                'Für Name ist entscheidend was in RCH steht
                If aa.ERdatbezahlt > #1/1/1900# And aa.ERzahlbetrag = 0 And aa.ERnetto4 < 0 Then
                    EB1 = CDbl(aa.ERnetto4)
                    EB2 = CDbl(aa.ERust4)
                    EB3 = CDbl(aa.ERbrutto4)
                End If
                If aa.ERnetto4 = 0 And aa.ERzahlbetrag > 0 Then
                    EB3 = CDbl(aa.ERzahlbetrag)
                    EB2 = CDbl(aa.ERust4)
                    EB1 = EB3 - EB2
                End If

                x = dT.NewRow
                x("Bereich") = "W"
                x("Format") = "N"
                ' Only types other than 'ER', 'RR' and 'HR' are numbered as part payments. 'HR'
                ' marks that the retention was paid out, which changes the final difference row,
                ' and unpaid invoices show 'offen'.
                If aa.ERrechnungsart <> "ER" And aa.ERrechnungsart <> "RR" Then
                    If aa.ERrechnungsart <> "HR" Then
                        k = k + 1
                        x("Text") = CStr(k) & ". Teilzahlung"
                        If aa.ERrechnungsart = "SR" Then
                            x("Text") = "Schlussrechnung"
                        End If
                    Else
                        x("Text") = "Auszahlung Haftrücklass"
                        HaftbriefGezogen = True
                    End If
                Else
                    x("Text") = "Einzelrechnung"
                End If

                If aa.ERdatbezahlt > #1/1/1900# Then x("Datum") = aa.ERdatbezahlt.ToShortDateString Else x("Datum") = "offen"
                x("Basis") = " " : x("Prozent") = " "
                x("Netto") = Format(EB1, "##,###,##0.00")
                x("Mwst") = Format(EB2, "##,###,##0.00")
                x("Brutto") = Format(EB3, "##,###,##0.00")
                dT.Rows.Add(x)
                TLERarb = TLERarb + EB1
                Tlerbetrag = Tlerbetrag + EB2
                Tltmpbrutto = Tltmpbrutto + EB3
            Next

            '-------------------------------------------------------------------------------------------------------------------


            If txtERzahlbetrag.Value = 0 And (txtERdatbezahlt.Value = Nothing Or txtERdatbezahlt.Value < #1/2/1900#) Then
                ' An unpaid current invoice shows its computed transfer: the second-stage total
                ' for final invoices when there is one, and tleb otherwise. A paid invoice derives
                ' net and VAT from the entered payment at the entered rate; at zero rate it takes
                ' the VAT from set 2 or set 4, depending on non-deductible VAT.
                If nErrechnungsart = "SR" And TLsum3 <> 0 Then
                    EB1 = TLsum3
                    EB2 = TLsum3Ust
                    EB3 = TLsum3Bru
                Else
                    EB1 = tleb
                    EB2 = tlebUst
                    EB3 = tlebBru
                End If
            Else
                If txtERustproz.Value > 0 Then
                    ' Reverse-Charge
                    If Not ReverseCharge Then
                        EB1 = Runden(MathRound((txtERzahlbetrag.Value / (txtERustproz.Value + 100)) * 100, 2))
                        EB2 = txtERzahlbetrag.Value - EB1
                        EB3 = txtERzahlbetrag.Value
                        If nErrechnungsart = "SR" And SickonErr Then
                            EB2 = Runden(MathRound(((txtERzahlbetrag.Value + Tltmpbrutto) / (txtERustproz.Value + 100)) * txtERustproz.Value, 2)) - Tlerbetrag
                            EB1 = EB3 - EB2
                        End If
                        ' Reverse-Charge
                    Else
                        EB1 = CDbl(txtERzahlbetrag.Value)
                        EB2 = Nothing
                        EB3 = EB1
                    End If
                Else
                    If txtERnavs.Value = 0 Then
                        EB3 = CDbl(txtERzahlbetrag.Value)
                        EB2 = CDbl(txtERust2.Value)
                        EB1 = EB3 - EB2
                    Else
                        EB3 = CDbl(txtERzahlbetrag.Value)
                        EB2 = CDbl(txtERust4.Value)
                        EB1 = EB3 - EB2
                    End If


                End If
            End If

            x = dT.NewRow
            x("Bereich") = "W"
            x("Format") = "N"
            x("Text") = "Aktuelle Zahlung"
            x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
            x("Netto") = Format(EB1, "##,###,##0.00")
            x("Mwst") = Format(EB2, "##,###,##0.00")
            x("Brutto") = Format(EB3, "##,###,##0.00")
            dT.Rows.Add(x)
            'Wenn es eine augelöste EE ist müssen die vergangenen Zahlunge dazugezählt werden
            If txtERzahlbetrag.Value = 0 And (txtERdatbezahlt.Value = Nothing Or txtERdatbezahlt.Value < #1/2/1900#) Then
                ' The paid totals include the current payment, which for an unpaid invoice is tleb
                ' plus the 'H' retentions. Gross is rebuilt as net plus VAT rather than summed.
                TLERarb = TLERarb + tleb + TLhrb
                Tlerbetrag = Tlerbetrag + tlebUst + tlERhr
                Tltmpbrutto = TLERarb + Tlerbetrag
            Else
                TLERarb = TLERarb + EB1
                Tlerbetrag = Tlerbetrag + EB2
                Tltmpbrutto = TLERarb + Tlerbetrag
            End If

            x = dT.NewRow
            x("Bereich") = "W"
            x("Format") = "KU"
            x("Text") = "Geleistete Zahlungen"
            x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
            x("Netto") = Format(TLERarb, "##,###,##0.00")
            x("Mwst") = Format(Tlerbetrag, "##,###,##0.00")
            x("Brutto") = Format(Tltmpbrutto, "##,###,##0.00")
            dT.Rows.Add(x)

            ' EB1 to EB3 now hold the forecast: the reduced contract amount WV_VpNetto at the
            ' contract rate. The difference is forecast minus paid, for example 94080 − 60000 =
            ' 34080 net. The limit checks below read these EB values, so nothing may overwrite
            ' them in between.
            EB1 = WV_VpNetto : EB2 = Runden(MathRound(EB1 * CDbl(WV.WVustproz) / 100, 2))
            EB3 = EB1 + EB2

            If WV.WVstatus <> "*" Or PARKM6.x3 = "J" Then
                x = dT.NewRow
                x("Bereich") = "X"
                x("Format") = "N"
                x("Text") = "Voraussichtl. Zahlungen (Prognose)"
                x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
                x("Netto") = Format(EB1, "##,###,##0.00")
                x("Mwst") = Format(EB2, "##,###,##0.00")
                x("Brutto") = Format(EB3, "##,###,##0.00")
                dT.Rows.Add(x)
                x = dT.NewRow
                x("Bereich") = "X"
                x("Format") = "B"
                x("Text") = "Differenz"
                x("Datum") = " " : x("Basis") = " " : x("Prozent") = " "
                x("Netto") = Format(EB1 - TLERarb, "##,###,##0.00")
                x("Mwst") = Format(EB2 - Tlerbetrag, "##,###,##0.00")
                x("Brutto") = Format(EB3 - Tltmpbrutto, "##,###,##0.00")
                ' For final invoices with an 'H' retention that has not been paid out and a
                ' discount basis other than '8', the negative retention is added to the
                ' difference.
                If nErrechnungsart = "SR" And TLhrb <> 0 And Not HaftbriefGezogen And xxxSkontobasis.Text <> "8" Then
                    x("Text") = "Differenz (Haftrücklass berücksichtigt)"
                    x("Netto") = Format(Runden(MathRound(EB1 - TLERarb + TLhrb, 2)), "##,###,##0.00")
                    x("Mwst") = Format(Runden(MathRound(EB2 - Tlerbetrag + tlERhr, 2)), "##,###,##0.00")
                    x("Brutto") = Format(Runden(MathRound(EB3 - Tltmpbrutto + tlERbhr, 2)), "##,###,##0.00")
                End If
                dT.Rows.Add(x)
            End If

            If nCheckVergabe Then
                Dim qVergCheck As String
                Try
                    ' The flag is the second '|'-separated field of the area's code entry. If the
                    ' text has no separator or cannot be loaded, the exception is caught and the
                    ' flag becomes 'N'.
                    qVergCheck = A_BO.LadeCodebezeichnung_4("BEREICH", rPJ.PJbereich, "A").Split("|"c)(1)
                Catch
                    qVergCheck = "N"
                End Try
                ' And binds tighter than Or: the check runs when PARKM2.x5 is 'J', or when it is
                ' 'B' and the area flag is 'J'. 'GS' is exempt, and 'HR' leaves GrenzwertDiff at
                ' zero and so passes. Final invoices add the 'H' retention, while others subtract
                ' the planned WVB_HR. Example: forecast 94080, paid 95000 and no retention give
                ' −920; the message reports 920 and the result turns False.
                If PARKM2.x5 = "J" Or PARKM2.x5 = "B" And qVergCheck = "J" Then
                    If nErrechnungsart <> "GS" Then
                        Dim GrenzwertDiff As Double
                        If nErrechnungsart = "SR" Then GrenzwertDiff = Runden(MathRound((EB1 - TLERarb + TLhrb), 2))
                        If nErrechnungsart <> "SR" And nErrechnungsart <> "HR" Then GrenzwertDiff = Runden(MathRound((EB1 - TLERarb - WVB_HR), 2))

                        If GrenzwertDiff < 0 Then
                            MsgBox("Vergabesumme wird um " & Format(GrenzwertDiff * -1, "###,###.##") & " überschritten." & vbCrLf &
                                   "Freigabebeleg kann nicht erstellt werden.", MsgBoxStyle.Critical, "Prüfung Vergabesumme")
                            fehler = False
                        End If
                    End If
                End If
                ' gCustOpt29 is a percentage kept back from the contract amount, checked only for
                ' non-final, non-'HR' invoices that passed the first check. Example: net 100000,
                ' 5% and 20% VAT give a limit of 95000 × 1.2 = 114000 and a reserve of 6000. A
                ' forecast gross of 120000 with 115000 paid gives 5000 − 6000 = −1000, so the
                ' dialog offers 1000 less than the entered payment, and Cancel sets the result to
                ' False.
                If nErrechnungsart <> "SR" And nErrechnungsart <> "HR" And gCustOpt29 > "0" And fehler Then
                    Dim qGrenzP As Double = gCustOpt29
                    Dim qAuszGrenze As Double = Runden(WV_VpNetto * (100 - qGrenzP) / 100) * (100 + WV.WVustproz) / 100
                    Dim qAuszGrenzeDiff As Double = Runden(MathRound((EB3 - Tltmpbrutto - Runden(WV_VpNetto * qGrenzP / 100 * (100 + WV.WVustproz) / 100)), 2))
                    If qAuszGrenzeDiff < 0 Then
                        If MsgBox("Auszahlungsgrenze " & Format(qAuszGrenze, "##,###,##0.00") & " wird um " & Format(qAuszGrenzeDiff * -1, "###,##0.00") & " überschritten." & vbCrLf &
                                  "Maximaler Auszahlungsbetrag: " & Format(txtERzahlbetrag.Value + qAuszGrenzeDiff, "##,###,##0.00"),
                                  MsgBoxStyle.Information + MsgBoxStyle.OkCancel, "Prüfung Auszahlungsgrenze") = MsgBoxResult.Cancel Then fehler = False
                    End If
                End If
            End If

        End If

        '--------------------------------------------------------------------------------------
        ' Bei Reverse Charge keine Mwst ausweisen
        '--------------------------------------------------------------------------------------
        If ReverseCharge Then
            ' Reverse charge is applied afterwards to dT only. From the second row on, every
            ' non-spacer row with a VAT cell gets 0.00, and its gross is replaced by the net text;
            ' sT is left as it is.
            For i = 2 To dT.Rows.Count
                If dT.Rows(i - 1).Item("Format") <> "BLANK" Then
                    If CheckDBNull(dT.Rows(i - 1).Item("Mwst"), enumObjectType.Text) > " " Then
                        dT.Rows(i - 1).Item("Mwst") = Format(0, "0.00")
                    End If
                    If CheckDBNull(dT.Rows(i - 1).Item("Brutto"), enumObjectType.Text) > " " Then
                        dT.Rows(i - 1).Item("Brutto") = dT.Rows(i - 1).Item("Netto")
                    End If
                End If
            Next
        End If

        ' The retention-return field gets the negated reduced gross with the retentions added
        ' back; unless the discount basis is '7', the last discount gross is added as well. The
        ' remaining fields publish the retention total, the last discount and the 'H' total.
        If xxxSkontobasis.Text = "7" Then
            txtERrrBrutto.Value = (TLredBru - tlERbru) * -1
        Else
            txtERrrBrutto.Value = (TLredBru - tlERbru + Skbru) * -1
        End If
        txtERrlnetto.Value = tlERneto2
        txtERrlUst.Value = tlERust
        txtERrlBrutto.Value = tlERbru

        txtERskNetto.Value = Skont
        txtERskUst.Value = Skmwst
        txtERskBrutto.Value = Skbru

        txtERhrBrutto.Value = tlERbhr

        Return fehler
    End Function

End Class
