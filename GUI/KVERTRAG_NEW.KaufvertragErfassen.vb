' Validates the purchase-contract entry form and, when OK is pressed, writes a complete contract
' in a fixed order. It stores the header, one row per selected unit, the payment-plan positions
' and the optional fee positions. It then records unit sale status, securities and assignment
' rows, may send a reservation notice, and finally calls Kaufvertrag_erstellen. The header is
' inserted first and its contract number is copied into the unit and plan rows. The unit stage's
' summed prices feed the payment plan and the fees. Running sums, the selected grid rows in
' colTops and the two unit-type collections carry data between stages; form controls, program
' options, the project record rPJ and code tables supply the inputs.
Option Strict Off
Option Explicit On
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports GBO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class KVERTRAG_NEW

    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' All stages run in one Try block. An exception shows its text and stops, and an insert that
    ''' returns False leaves the handler silently. In either case, rows written before that point
    ''' are kept and the form stays open.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Collects one line per failed check. It starts as Nothing, which Len treats as length 0,
        ' so only the first failing check moves the focus.
        Dim tmpERR As String
        Dim i As Integer
        ' Filled from the form only after validation and inserted as the header; its contract
        ' number, project, rate and tax type are reused by every later stage.
        Dim KV As New KVERTRAG
        Try

            'Wenn keine Vertragsart angegeben >> beenden
            If txtKVKvertragsart.SelectedItem Is Nothing Then
                If Len(tmpERR) = 0 Then txtKVKvertragsart.Focus()
                tmpERR = tmpERR & "- Vertragsart nicht ausgewählt" & vbCrLf
            End If
            If txtKVKvorlagenr.SelectedItem Is Nothing Then
                If Len(tmpERR) = 0 Then txtKVKvorlagenr.Focus()
                tmpERR = tmpERR & "- Vertragsvorlage nicht ausgewählt" & vbCrLf
            Else
                ' The template code decides the tax type before that is validated: a value
                ' beginning KV1, KV2 or KV3 sets the Steuertyp text to 1, 2 or 3. For example,
                ' template KV112 gives tax type 1 whatever was chosen before.
                If txtKVKvorlagenr.SelectedItem.DataValue.startswith("KV1") Then txtKVKsteuertyp.Text = "1"
                If txtKVKvorlagenr.SelectedItem.DataValue.startswith("KV2") Then txtKVKsteuertyp.Text = "2"
                If txtKVKvorlagenr.SelectedItem.DataValue.startswith("KV3") Then txtKVKsteuertyp.Text = "3"
            End If


            If txtKVKsteuertyp.SelectedItem Is Nothing Then
                If Len(tmpERR) = 0 Then txtKVKsteuertyp.Focus()
                tmpERR = tmpERR & "- Steuertyp nicht ausgewählt" & vbCrLf
            End If


            ' Buyer 1 address number 0 counts as missing; buyer 2 and buyer 3 are not checked
            ' here.
            If txtKVKadnr.Value = 0 Then
                If Len(tmpERR) = 0 Then txtKVKadnr.Focus()
                tmpERR = tmpERR & "- Adressnummer Käufer-1 fehlt" & vbCrLf
            End If

            'Auswahl TOP's für OK ausgewählte ermitteln
            colTops.Clear()
            ' Grid rows are read by position 0 to Count_TOPS-1, so the grid must hold at least as
            ' many rows as mTOPListe, in the same order. Ticked rows (Ausw = True) are kept in
            ' colTops for all later stages.
            For i = 1 To mTOPListe.Count_TOPS
                If UltraGrid1.Rows(i - 1).Cells("Ausw").Value = True Then
                    colTops.Add(UltraGrid1.Rows(i - 1))
                End If
            Next

            If colTops.Count > 0 Then
            Else
                If Len(tmpERR) = 0 Then UltraGrid1.Focus()
                tmpERR = tmpERR & "- es wurden keine Einheiten ausgewählt" & vbCrLf
            End If

            If txtKVKzpname.SelectedItem Is Nothing Then
                If Len(tmpERR) = 0 Then txtKVKzpname.Focus()
                tmpERR = tmpERR & "- Zahlplan nicht ausgewählt" & vbCrLf
            End If
            If Länderversion = "IT" Then
                ' Italian version only: the deposit may be given either as a percentage or as an
                ' amount, not both. One of them, or neither, passes.
                If xxxAngeld.Value <> 0 And xxxAngeldProz.Value <> 0 Then
                    If Len(tmpERR) = 0 Then xxxAngeldProz.Focus()
                    tmpERR = tmpERR & "- Bitte entweder %-Satz oder Betrag angeben" & vbCrLf
                End If
            End If

            ' All collected messages are shown at once and the handler stops before anything is
            ' written.
            If Len(tmpERR) > 0 Then
                tmpERR = "Folgende Fehler sind aufgetreten:" & vbCrLf & vbCrLf & tmpERR
                MsgBox(tmpERR, , Me.ParentForm.Text)
                Exit Sub
            End If


            If Länderversion = "IT" Then
                ' Checked only after validation passes. With no deposit and no instalment at all,
                ' the user must confirm, and answering No stops without writes.
                If xxxAngeld.Value = 0 And xxxAngeldProz.Value = 0 _
                    And xxxAnzahlung1.Value = 0 And xxxAnzahlung2.Value = 0 And xxxAnzahlung3.Value = 0 Then
                    If MsgBox("Vertrag ohne Angeld erstellen?", vbYesNo, "Kaufvertrag erstellen") = vbNo Then
                        Exit Sub
                    End If
                End If
            End If

            'Check auf Klärung ob pauschaler RG Betrag gegeben
            If A_BO.LadeCodeNum1("VERKAUFSSTEUERUNG", rPJ.PJland2) > 0 _
                And txtKVKpauschRG.Value > 0 Then
                'Check, ob es sich um einen Verlängerungsvertrag handelt
                Dim KVliste As New KVERTRAGListe
                ' An existing contract for the same project and the same buyer 1 and buyer 2 marks
                ' this one as a follow-up. The question is asked only when the country's
                ' VERKAUFSSTEUERUNG code has a positive number and a flat cost amount was entered.
                KVliste.Load_KVERTRAG_Liste("", String.Format("WHERE KVKprojektnr = {0} and KVKadnr = {1} and KVKadnr2 = {2}", txtprojektnr.Value, txtKVKadnr.Value, txtKVKadnr2.Value))
                If KVliste.Count_KVERTRAG > 0 Then
                    rC = MsgBox("Es handelt sich um einen Folgevertrag: Pauschale Kosten verrechnen?", vbYesNoCancel, "Kaufvertrag erstellen")
                    ' MsgBox results: 2 is Cancel and stops, 7 is No and clears the flat cost
                    ' amount, 6 is Yes and keeps it.
                    Select Case rC
                        Case 2
                            Exit Sub
                        Case 7
                            txtKVKpauschRG.Value = 0
                        Case 6
                    End Select
                End If
            End If

            ' From here on, every exit, including Exit Sub, passes through Finally, which resets
            ' the cursor while the control still exists.
            Me.Cursor = Cursors.WaitCursor


            '------------------Kaufvertrag erfassen----------------------

            ' Interessent
            Dim rADR As New ADRESSE
            ' The contract's debtor account comes from buyer 1's address. When that is empty and a
            ' buyer 2 is set, buyer 2's account is used instead.
            rADR = rADR.Read_ADRESSE(txtKVKadnr.Value, False)
            KV.KVKkonto = rADR.ADkontoDeb
            If KV.KVKkonto = "" And txtKVKadnr2.Value > 0 Then
                rADR = rADR.Read_ADRESSE(txtKVKadnr2.Value, False)
                KV.KVKkonto = rADR.ADkontoDeb
            End If

            ' An empty date or either of the two listed base dates counts as not entered and is
            ' replaced by the current date and time, in the form as well.
            If txtKVKdatum.Value = Nothing Or txtKVKdatum.Value = #12/30/1899# Or txtKVKdatum.Value = #1/1/1900# Then txtKVKdatum.Value = Date.Now
            KV.KVKvertragsnr = txtKVKvertragsnr.Value
            KV.KVKadnr = txtKVKadnr.Value
            KV.KVKadnr2 = txtKVKadnr2.Value
            KV.KVKadnr3 = txtKVKadnr3.Value
            KV.KVKvertragsart = CStr(txtKVKvertragsart.SelectedItem.DataValue)
            KV.KVKdatum = txtKVKdatum.Value
            ' The template number is the template code after its three-character prefix, e.g.
            ' KV112 gives 12; this relies on the prefix form checked above.
            KV.KVKvorlagenr = CLng(txtKVKvorlagenr.SelectedItem.DataValue.substring(3))
            KV.KVKzpname = txtKVKzpname.Value
            KV.KVKsteuertyp = CStr(txtKVKsteuertyp.SelectedItem.DataValue)
            KV.KVKwbf = CStr(txtKVKwbf.SelectedItem.DataValue)
            KV.KVKchkbefr = CStr(txtKVKchkbefr.SelectedItem.DataValue)
            KV.KVKgarantie = CStr(txtKVKgarantie.SelectedItem.DataValue)
            KV.KVKgueterstand = CStr(txtKVKgueterstand.SelectedItem.DataValue)
            KV.KVKfreikonv = CStr(txtKVKfreikonv.SelectedItem.DataValue)

            KV.KVKverkaeufer = CStr(txtKVKverkaeufer.SelectedItem.DataValue)
            KV.KVKpauschRG = CLng(txtKVKpauschRG.Value)
            KV.KVKmwstproz = txtKVKmwstproz.Value
            KV.KVKbesonderes = CStr(txtKVKbesonderes.Value)
            KV.KVKthbankbez = CStr(txtKVKthbankbez.Value)
            KV.KVKthbank = CStr(txtKVKthbank.Value)
            KV.KVKthbic = CStr(txtKVKthbic.Value)
            KV.KVKthiban = CStr(txtKVKthiban.Value)
            KV.KVKthkonto = CStr(txtKVKthkonto.Value)
            KV.KVKthkontobez = CStr(txtKVKthkontobez.Value)

            ' PARS
            KV.KVKprojektnr = CLng(txtprojektnr.Value)
            ' Special terms fall back to the program option text when left empty; the interest
            ' rate always comes from the options, not from the form.
            If Len(KV.KVKbesonderes) = 0 Then KV.KVKbesonderes = Programmoptionen.PARVK5.m1
            KV.KVKzinssatz = Programmoptionen.PARVK5.z1


            '****************************************************************
            Dim myCodeTOPS As CODE_POS
            myCodeTOPS = New CODE_POS
            ' Two-step code lookup: the *STD row 1 names in CTPtxt1 which MWST row to load. That
            ' MWST row's CTPnum1 is the rate used below and in the fee positions.
            myCodeTOPS = myCodeTOPS.Lade_CODE_POS("*STD", "1")
            myCodeTOPS = myCodeTOPS.Lade_CODE_POS("MWST", myCodeTOPS.CTPtxt1)

            '*** zugeordneten 10% Steuersatz Österreich berücksichtigen
            If txtKVKsteuertyp.SelectedItem.DataValue = "2" Then
                ' With tax type 2 in version AT or A, or for a project whose PJland is bt, the
                ' MWST code rate replaces the form rate. It then flows through KVKmwstproz into
                ' the unit and plan rows that copy the contract rate.
                If Länderversion = "AT" Or Länderversion = "A" Or rPJ.PJland = "bt" Then
                    KV.KVKmwstproz = myCodeTOPS.CTPnum1
                End If
            End If
            '******************************************************************
            If KV.Insert_KVERTRAG(KV) = False Then
                ' The header is the first write; if it fails, nothing else is stored.
                Exit Sub
            End If


            '------------------Kaufvertrag TOP erfassen----------------------
            Dim TOP As New TOPS

            ' Kaufvertrag TOP Array initialisieren
            colTopsW.Clear()
            colTopsP.Clear()

            ' Running totals over the inserted unit rows: net, tax and gross of all units, and in
            ' KVnettoSUMMWST the net of units at the contract rate. KVbruttoSUM2 sums the
            ' non-final plan rows, and KVbruttoSUM3 keeps a gross base for the KV-3 fee.
            Dim KVnettoSUM As Double
            Dim KVmwstSUM As Double
            Dim KVbruttoSUM As Double
            Dim KVbruttoSUM2 As Double
            Dim KVbruttoSUM3 As Double
            Dim KVnettoSUMMWST As Double

            Dim top_count As Integer
            top_count = colTops.Count
            ' One contract unit row per selected grid row, priced from the unit record read by
            ' project and the grid's Einheit value.
            For i = 1 To top_count

                'Top's lokal über Array abrufen
                TOP = TOP.Read_TOPS(txtprojektnr.Value, colTops(i - 1).Cells("Einheit").Value, "")


                Dim myTop As New KVERTRAG_TOP
                myTop.KVTvertragsnr = KV.KVKvertragsnr
                myTop.KVTprojektnr = txtprojektnr.Value
                myTop.KVTeinheitennr = TOP.TOPeinheitennr

                ' The unit type copied here is what the Italian plan texts pass to KVPtextIT
                ' later, so the unit need not be read again.
                myTop._TOPparifizierung = TOP.TOPparifizierung
                myTop._TOPeinheitenart = TOP.TOPeinheitenart

                myTop.KVTmwstproz = KV.KVKmwstproz
                ' Italian version: each unit takes the tax rate from its grid row's MWST cell
                ' instead of the contract rate.
                If Länderversion = "IT" Then myTop.KVTmwstproz = CDec(colTops(i - 1).Cells("MWST").Value)
                ' Only tax type 2 splits tax out of the price: net 200,000 at 20 % gives tax
                ' 40,000 and gross 240,000. Any other tax type takes the unit's gross sale price
                ' as both net and gross, with rate and tax 0.
                If txtKVKsteuertyp.SelectedItem.DataValue <> "2" Then
                    myTop.KVTmwstproz = 0
                    myTop.KVTnetto = TOP.TOPvkISTbrutto
                    myTop.KVTmwst = 0
                    myTop.KVTbrutto = TOP.TOPvkISTbrutto
                Else
                    myTop.KVTnetto = TOP.TOPvkISTnetto
                    myTop.KVTmwst = MathRound(myTop.KVTnetto * myTop.KVTmwstproz / 100, 2)
                    myTop.KVTbrutto = myTop.KVTnetto + myTop.KVTmwst
                End If

                '' Verkaufspreis aktualisieren
                TOP.TOPvkISTbrutto = myTop.KVTbrutto
                TOP.TOPvkISTnetto = myTop.KVTnetto
                ' The unit's current sale price is overwritten with the contract price, so unit
                ' and contract agree afterwards.
                TOP.Update_TOPS_VKist(TOP)

                ' WEB verkauft markieren
                TOP.TOPweb = 0
                ' TOPweb 0 is written for each unit put on the contract.
                TOP.Update_TOPS_Web(TOP)

                '******************************************************************
                ' alten TOP status nicht löesen - siehe TOP_STATUS          
                If myTop.Insert_KVERTRAG_TOP(myTop) = False Then Exit Sub
                KVnettoSUM += CDbl(myTop.KVTnetto)
                KVmwstSUM += CDbl(myTop.KVTmwst)
                KVbruttoSUM += CDbl(myTop.KVTbrutto)

                ' Only units at the contract rate feed KVnettoSUMMWST, the base for the Italian
                ' deposit percentage. Units with their own grid rate are left out.
                If myTop.KVTmwstproz = KV.KVKmwstproz Then
                    KVnettoSUMMWST += CDbl(myTop.KVTnetto) 'Summe Nettopreis für weitere Verarbeitung ermitteln = gleicher USt1Satz
                End If

                ' The unit type's code text 5 sorts the units: W or G go into colTopsW, and P or S
                ' go into colTopsP. A unit with any other letter is in neither list, so it gets no
                ' Italian SG or SW position and supplies no &WG text.
                If A_BO.LadeCodebezeichnung_5("EINHEITENART", TOP.TOPeinheitenart) = "W" Or A_BO.LadeCodebezeichnung_5("EINHEITENART", TOP.TOPeinheitenart) = "G" Then
                    colTopsW.Add(myTop)
                End If
                If A_BO.LadeCodebezeichnung_5("EINHEITENART", TOP.TOPeinheitenart) = "P" Or A_BO.LadeCodebezeichnung_5("EINHEITENART", TOP.TOPeinheitenart) = "S" Then
                    colTopsP.Add(myTop)
                End If
                '******************************************************************
            Next


            '------------------Kaufvertrag ZAHLUNGSPLAN erfassen----------------------
            Dim KVP As New KVERTRAG_POS
            Dim ZPPListe As New ZAHLPLAN_POSListe

            gSQLlimit = ""
            ' gSQLlimit and gSQLwhere are shared globals set just before the load. Single quotes
            ' in the plan name are doubled, so a name such as A'B stays one SQL string literal.
            gSQLwhere = "WHERE ZPPzpname = '" & Convert.ToString(txtKVKzpname.SelectedItem.DataValue).Replace("'", "''") & "' ORDER BY ZPPposnr"

            ZPPListe.Load_ZAHLPLAN_POS_Liste(gSQLlimit, gSQLwhere)
            Dim NZeilen As Long = ZPPListe.Count_ZAHLPLAN_POS
            Dim ZPPentry As ZAHLPLAN_POS
            Dim lmwst As Double

            ' KVP is one object reused for every insert of this loop. A field not assigned in an
            ' iteration keeps the value from the previous position; for example, KVPmwstkz stays 1
            ' once set.
            For lZeile = 1 To NZeilen
                ZPPentry = New ZAHLPLAN_POS
                ZPPentry = ZPPListe.Get_ZAHLPLAN_POS(lZeile)
                KVP.KVPvertragsnr = KV.KVKvertragsnr
                KVP.KVPpositionsart = "V" 'Vertrag
                KVP.KVPtext = ZPPentry.ZPPbezeichnung 'ZAHLUNGSPLAN
                KVP.KVPzahlung = ZPPentry.ZPPzahlungstermin 'ZAHLUNGSPLAN
                KVP.KVPanteilproz = 0
                KVP.KVPpreis = 0

                ' The plan's country decides the scheme. Any country other than IT spreads the
                ' gross total by percentage shares, while IT builds positions from deposit,
                ' instalments and unit prices.
                If ZPPentry._ZPKland <> "IT" Then

                    ' Positions are numbered 10, 20, 30 and so on by plan row.
                    KVP.KVPposnr = lZeile * 10
                    KVP.KVPanteilproz = ZPPentry.ZPPanteil 'ZAHLUNGSPLAN
                    KVP.KVPeinbehalt = ZPPentry.ZPPeinbehalt 'ZAHLUNGSPLAN
                    KVP.KVPmwstproz = KV.KVKmwstproz

                    ' Each row but the last takes its share of the gross total and extracts the
                    ' tax from it. For example, gross 300,000 with share 30 % gives 90,000; at 20
                    ' % the tax is 90,000 / 120 * 20 = 15,000 and the net 75,000.
                    If lZeile <> ZPPListe.Count_ZAHLPLAN_POS Then
                        'Bruttobetrag aus Nettobetrag und USt-Satz ermitteln - anteilige Berechnung
                        KVP.KVPbrutto = Math.Round(KVbruttoSUM * CDbl(ZPPentry.ZPPanteil) / 100, 2)
                        KVP.KVPmwst = Math.Round(KVP.KVPbrutto / (100 + KV.KVKmwstproz) * KV.KVKmwstproz, 2)
                        KVP.KVPnetto = Math.Round(KVP.KVPbrutto - KVP.KVPmwst, 2)
                        KVbruttoSUM2 += CDbl(KVP.KVPbrutto)

                        ' Tax flag 1 is set only when tax was extracted; with a zero rate the flag
                        ' keeps its previous value.
                        If KVP.KVPmwst <> 0 Then
                            KVP.KVPmwstkz = 1
                        End If

                    Else
                        'letzte Zeile = je gesamt - check kvbruttoSUM1
                        KVP.KVPbrutto = Math.Round(KVbruttoSUM - KVbruttoSUM2, 2)
                        ' The last row takes the gross that is left instead of its own share, so
                        ' rounding differences end there and the plan adds up to the total. With
                        ' shares 30/30/40 of 300,000, the rows are 90,000, 90,000 and 120,000.
                        KVP.KVPmwst = Math.Round(KVP.KVPbrutto / (100 + KV.KVKmwstproz) * KV.KVKmwstproz, 2)
                        KVP.KVPnetto = Math.Round(KVP.KVPbrutto - KVP.KVPmwst, 2)
                    End If


                    If KVP.Insert_KVERTRAG_POS(KVP) = False Then
                        Exit Sub
                    End If

                Else
                    'Sonderausbau ITALIEN  
                    If lZeile = 1 Then
                        ' In IT mode the number 10 is set only for the first plan row. Later rows
                        ' continue from the number the previous branches left: 20 after an amount
                        ' deposit, 30 after the instalment block, or a number incremented by one.
                        KVP.KVPposnr = 10
                    End If
                    KVP.KVPmwstkz = 1
                    KVP.KVPmwstproz = KV.KVKmwstproz

                    ' Plan row codes handled: AG for the deposit, AZ for up to three instalments,
                    ' SG for one row per P/S unit and SW for one row per W/G unit. Any other code
                    ' inserts nothing.
                    Select Case ZPPentry.ZPPzahlungstermin

                        Case "AG"

                            If colTopsW.Count > 0 Then
                                ' Placeholders in the plan text: &WG becomes the first W/G unit's
                                ' number, and &PB and &PO take rPJ.PJname and rPJ.PJort. KVPtextIT
                                ' receives the text together with that unit's type.
                                KVP.KVPtext = KVP.KVPtext.Replace("&WG", colTopsW.Item(0).KVTeinheitennr)
                                KVP.KVPtext = KVPtextIT(KVP.KVPtext, colTopsW.Item(0)._TOPeinheitenart)
                            End If
                            KVP.KVPtext = KVP.KVPtext.Replace("&PB", rPJ.PJname)
                            KVP.KVPtext = KVP.KVPtext.Replace("&PO", rPJ.PJort)

                            'AG%-Betrag abziehen
                            If xxxAngeldProz.Value > 0 Then
                                KVP.KVPanteilproz = xxxAngeldProz.Value
                                ' The deposit percentage applies to the net of units at the
                                ' contract rate. For example, 5 % of 200,000 gives net 10,000, tax
                                ' at 10 % 1,000 and gross 11,000; the number then moves on by one
                                ' for a following amount position.
                                KVP.KVPnetto = Math.Round((KVnettoSUMMWST) * xxxAngeldProz.Value / 100, 2)
                                KVP.KVPmwst = Math.Round((KVP.KVPnetto * KVP.KVPmwstproz) / 100, 2)
                                KVP.KVPbrutto = KVP.KVPnetto + KVP.KVPmwst

                                If KVP.Insert_KVERTRAG_POS(KVP) = False Then
                                    Exit Sub
                                End If

                                KVP.KVPposnr += 1

                            End If

                            'Angeldbetrag abziehen
                            If xxxAngeld.Value > 0 Then

                                KVP.KVPnetto = xxxAngeld.Value
                                KVP.KVPmwst = Math.Round((KVP.KVPnetto * KVP.KVPmwstproz) / 100, 2)
                                KVP.KVPbrutto = KVP.KVPnetto + KVP.KVPmwst

                                If KVP.Insert_KVERTRAG_POS(KVP) = False Then
                                    Exit Sub
                                End If
                                ' After an amount deposit, the next position starts at 20.
                                KVP.KVPposnr = 20
                            End If
                            ' lmwst collects the net of the deposit and instalment positions, and
                            ' the SW stage subtracts it from a main unit's net.
                            lmwst = lmwst + KVP.KVPnetto

                        Case "AZ"

                            ' Each positive instalment becomes its own position, with &AZ replaced
                            ' by 1, 2 or 3. The text is rebuilt from the plan row each time, so
                            ' earlier replacements do not carry over.
                            If xxxAnzahlung1.Value > 0 Then
                                KVP.KVPtext = ZPPentry.ZPPbezeichnung
                                KVP.KVPtext = KVP.KVPtext.Replace("&AZ", "1")
                                If colTopsW.Count > 0 Then
                                    KVP.KVPtext = KVP.KVPtext.Replace("&WG", colTopsW.Item(0).KVTeinheitennr)
                                    KVP.KVPtext = KVPtextIT(KVP.KVPtext, colTopsW.Item(0)._TOPeinheitenart)
                                End If
                                KVP.KVPtext = KVP.KVPtext.Replace("&PB", rPJ.PJname)
                                KVP.KVPtext = KVP.KVPtext.Replace("&PO", rPJ.PJort)

                                KVP.KVPnetto = xxxAnzahlung1.Value
                                KVP.KVPmwst = Math.Round((KVP.KVPnetto * KVP.KVPmwstproz) / 100, 2)
                                KVP.KVPbrutto = KVP.KVPnetto + KVP.KVPmwst

                                lmwst = lmwst + KVP.KVPnetto

                                If KVP.Insert_KVERTRAG_POS(KVP) = False Then
                                    Exit Sub
                                End If

                                KVP.KVPposnr += 1
                            End If
                            If xxxAnzahlung2.Value > 0 Then
                                KVP.KVPtext = ZPPentry.ZPPbezeichnung
                                KVP.KVPtext = KVP.KVPtext.Replace("&AZ", "2")

                                If colTopsW.Count > 0 Then
                                    KVP.KVPtext = KVP.KVPtext.Replace("&WG", colTopsW.Item(0).KVTeinheitennr)
                                    KVP.KVPtext = KVPtextIT(KVP.KVPtext, colTopsW.Item(0)._TOPeinheitenart)
                                End If
                                KVP.KVPtext = KVP.KVPtext.Replace("&PB", rPJ.PJname)
                                KVP.KVPtext = KVP.KVPtext.Replace("&PO", rPJ.PJort)
                                KVP.KVPnetto = xxxAnzahlung2.Value
                                KVP.KVPmwst = Math.Round((KVP.KVPnetto * KVP.KVPmwstproz) / 100, 2)
                                KVP.KVPbrutto = KVP.KVPnetto + KVP.KVPmwst

                                lmwst = lmwst + KVP.KVPnetto

                                If KVP.Insert_KVERTRAG_POS(KVP) = False Then
                                    Exit Sub
                                End If

                                KVP.KVPposnr += 1
                            End If
                            If xxxAnzahlung3.Value > 0 Then
                                KVP.KVPtext = ZPPentry.ZPPbezeichnung
                                KVP.KVPtext = KVP.KVPtext.Replace("&AZ", "3")
                                If colTopsW.Count > 0 Then
                                    KVP.KVPtext = KVP.KVPtext.Replace("&WG", colTopsW.Item(0).KVTeinheitennr)
                                    KVP.KVPtext = KVPtextIT(KVP.KVPtext, colTopsW.Item(0)._TOPeinheitenart)
                                End If
                                KVP.KVPtext = KVP.KVPtext.Replace("&PB", rPJ.PJname)
                                KVP.KVPtext = KVP.KVPtext.Replace("&PO", rPJ.PJort)
                                KVP.KVPnetto = xxxAnzahlung3.Value
                                KVP.KVPmwst = Math.Round((KVP.KVPnetto * KVP.KVPmwstproz) / 100, 2)
                                KVP.KVPbrutto = KVP.KVPnetto + KVP.KVPmwst

                                lmwst = lmwst + KVP.KVPnetto

                                If KVP.Insert_KVERTRAG_POS(KVP) = False Then
                                    Exit Sub
                                End If

                                KVP.KVPposnr += 1
                            End If

                            ' Unit price positions after the instalment block start at 30.
                            KVP.KVPposnr = 30


                        Case "SG"
                            'einzelne TOPS abfragen und Eintragen
                            For i = 1 To colTopsP.Count
                                If colTopsP.Item(i - 1).KVTnetto > 0 Then

                                    KVP.KVPtext = ZPPentry.ZPPbezeichnung 'ZAHLUNGSPLAN
                                    KVP.KVPtext = KVP.KVPtext.Replace("&TG", colTopsP.Item(i - 1).KVTeinheitennr)
                                    KVP.KVPtext = KVP.KVPtext.Replace("&PB", rPJ.PJname)
                                    KVP.KVPtext = KVP.KVPtext.Replace("&PO", rPJ.PJort)
                                    KVP.KVPpreis = colTopsP.Item(i - 1).KVTnetto
                                    KVP.KVPnetto = colTopsP.Item(i - 1).KVTnetto
                                    KVP.KVPmwstproz = colTopsP.Item(i - 1).KVTmwstproz
                                    KVP.KVPmwst = Math.Round((KVP.KVPnetto * KVP.KVPmwstproz) / 100, 2)
                                    KVP.KVPbrutto = KVP.KVPnetto + KVP.KVPmwst

                                    If KVP.Insert_KVERTRAG_POS(KVP) = False Then
                                        Exit Sub
                                    End If

                                    KVP.KVPposnr += 1
                                End If
                            Next

                        Case "SW" 'TOP GENERISCH
                            ' One position per W/G unit at the unit's own net and rate, including
                            ' units whose net is zero.
                            For i = 1 To colTopsW.Count
                                KVP.KVPtext = ZPPentry.ZPPbezeichnung 'ZAHLUNGSPLAN
                                KVP.KVPtext = KVP.KVPtext.Replace("&WG", colTopsW.Item(i - 1).KVTeinheitennr)
                                KVP.KVPtext = KVPtextIT(KVP.KVPtext, colTopsW.Item(i - 1)._TOPeinheitenart)
                                KVP.KVPtext = KVP.KVPtext.Replace("&PB", rPJ.PJname)
                                KVP.KVPtext = KVP.KVPtext.Replace("&PO", rPJ.PJort)
                                KVP.KVPpreis = colTopsW.Item(i - 1).KVTnetto
                                KVP.KVPnetto = colTopsW.Item(i - 1).KVTnetto
                                KVP.KVPmwstproz = colTopsW.Item(i - 1).KVTmwstproz


                                ' The collected deposit and instalment net is taken off once, from
                                ' the first W/G unit whose rate equals the contract rate, and then
                                ' reset. For example, unit net 250,000 minus deposit 20,000 and
                                ' instalment 30,000 gives 200,000, tax at 10 % 20,000 and gross
                                ' 220,000.
                                If KV.KVKmwstproz = colTopsW.Item(i - 1).KVTmwstproz Then
                                    KVP.KVPnetto = KVP.KVPnetto - lmwst 'korrigieren, da netto in AG abgezogen
                                    lmwst = 0
                                End If

                                KVP.KVPmwst = Math.Round((KVP.KVPnetto * KVP.KVPmwstproz) / 100, 2)
                                KVP.KVPbrutto = KVP.KVPnetto + KVP.KVPmwst

                                If KVP.Insert_KVERTRAG_POS(KVP) = False Then
                                    Exit Sub
                                End If

                                KVP.KVPposnr += 1
                            Next

                    End Select
                End If
            Next

            '------------------Kaufvertrag KOSTEN erfassen

            ' BMD Verkaufssteuerung beachten der Bezeichnung USt
            '                                                  1       2       3       4
            ' österreich                                      "txx|Nur Ust|zzg Ust|Brutto|Bruttoz" 
            ' Schweiz                                         "txx|Nur Ust|Ust1,2|Brutto|Nur Ust1" 
            Dim myCodeMWST As CODE_POS
            myCodeMWST = New CODE_POS
            myCodeMWST = myCodeMWST.Lade_CODE_POS("*STD", "1")
            myCodeMWST = myCodeMWST.Lade_CODE_POS("MWST", myCodeMWST.CTPtxt1)

            ' Flat cost amount from the header, which is zero if the follow-up question was
            ' answered No. It is added to the gross base after KV-1/KV-4 and before KV-2/KV-3.
            PauschaleRG = KV.KVKpauschRG

            Dim Konfiguration As String
            Dim pflichtA As String
            Dim pflichtB As String
            Dim pflichtC As String
            Dim pflichtD As String
            Dim bsp As String
            ' Per-country option string for VERKAUFSSTEUERUNG: character 1 controls KV-2,
            ' character 2 controls KV-3, character 3 controls KV-1/KV-4, and an optional character
            ' 4 switches the base. N skips a fee and R books it as settled. A string shorter than
            ' 3 leaves all flags Nothing, which equals neither N nor R, so these flags then skip
            ' no fee.
            Konfiguration = A_BO.LadeCodebezeichnung_2("VERKAUFSSTEUERUNG", rPJ.PJland2, "A")
            If Len(Konfiguration) >= 3 Then
                pflichtA = Konfiguration.Substring(0, 1)
                pflichtB = Konfiguration.Substring(1, 1)
                pflichtC = Konfiguration.Substring(2, 1)
                Try
                    ' A three-character string has no fourth character; Substring then throws, and
                    ' the empty Catch leaves pflichtD unset.
                    pflichtD = Konfiguration.Substring(3, 1)
                Catch
                End Try
            End If

            ' bsp decides how a KV-1/KV-4 amount is added to the gross base used by KV-2/KV-3; see
            ' the Select Case after each insert.
            bsp = A_BO.LadeCodebezeichnung_4("VERKAUFSSTEUERUNG", rPJ.PJland2, "A")

            ' Fee positions are written only for projects with PJland A or AT, when the flags are
            ' not all N, and when option PARVK1.x3 is J or R.
            If (rPJ.PJland = "A" Or rPJ.PJland = "AT") And Konfiguration <> "NNN" Then
                If Programmoptionen.PARVK1.x3 = "J" Or Programmoptionen.PARVK1.x3 = "R" Then
                    'KV - 1
                    If pflichtC <> "N" Then
                        ' KV-1 runs when option amount PARVK3.z1 is set and rPJ.PJkvkreg is 0,
                        ' while KV-4 below runs when PJkvkreg is not 0. So at most one of them
                        ' writes position -3.
                        If Programmoptionen.PARVK3.z1 <> 0 And rPJ.PJkvkreg = 0 Then
                            KVP.KVPvertragsnr = KV.KVKvertragsnr
                            KVP.KVPposnr = -3 ' Programmoptionen
                            KVP.KVPpositionsart = "V"
                            KVP.KVPtext = Programmoptionen.PARVK3.x1
                            If InStr(KVP.KVPtext, "&B") > 0 Then
                                ' &B becomes "v. " plus the gross total formatted with two
                                ' decimals and group separators, e.g. v. 240,000.00; the
                                ' separators follow the current culture.
                                KVP.KVPtext = KVP.KVPtext.Replace("&B", "v. " & Format(KVbruttoSUM, "#,###,##0.00"))
                            End If

                            KVP.KVPzahlung = Programmoptionen.PARVK3.x2
                            ' Tax flag 0 for tax types other than 2, and -1 for type 2.
                            If KV.KVKsteuertyp <> "2" Then
                                KVP.KVPmwstkz = 0
                            End If
                            If KV.KVKsteuertyp = "2" Then ' ST2
                                KVP.KVPmwstkz = -1
                            End If
                            ' With % the option value is a percentage of the unit net total, or of
                            ' the gross total when flag 4 is x; 1.5 % of 200,000 is 3,000.
                            ' Otherwise it is a fixed net amount.
                            If Programmoptionen.PARVK3.x4 = "%" Then
                                KVP.KVPanteilproz = Programmoptionen.PARVK3.z1
                                KVP.KVPnetto = Math.Round(KVnettoSUM * Programmoptionen.PARVK3.z1 / 100, 2)
                                If pflichtD = "x" Then
                                    KVP.KVPnetto = Math.Round(KVbruttoSUM * Programmoptionen.PARVK3.z1 / 100, 2)
                                End If

                            Else
                                KVP.KVPanteilproz = 0
                                KVP.KVPnetto = Programmoptionen.PARVK3.z1
                            End If

                            KVP.KVPmwst = Math.Round((KVP.KVPnetto * KV.KVKmwstproz) / 100, 2)

                            ' bei pflichtD "x" nur USt Betrag verrechnen
                            If pflichtD = "x" Then
                                ' USt abziehen
                                KVP.KVPmwstkz = -1
                                ' Flag 4 set to x uses the rate from the MWST code row instead of
                                ' the contract rate and marks the position with -1.
                                KVP.KVPmwst = Math.Round((KVP.KVPnetto * myCodeTOPS.CTPnum1) / 100, 2)
                            End If

                            KVP.KVPbrutto = KVP.KVPnetto + KVP.KVPmwst
                            ' Booked as settled when PARVK1.x3 is R, the option payment term is
                            ' empty or flag 3 is R. The payment term becomes 0,
                            ' KVParechnungsnr/-pos and KVPirechnungsnr/-pos get 999999, and
                            ' KVPangefordert gets the current time.
                            If Programmoptionen.PARVK1.x3 = "R" Or Programmoptionen.PARVK3.x2 = "" Or pflichtC = "R" Then
                                KVP.KVPzahlung = "0"
                                KVP.KVParechnungsnr = 999999
                                KVP.KVParechnungspos = 999999
                                KVP.KVPangefordert = Now
                                KVP.KVPirechnungsnr = 999999
                                KVP.KVPirechnungspos = 999999
                            End If
                            'Zahlung fiktiv als erfüllt annehmen
                            If KVP.Insert_KVERTRAG_POS(KVP) = False Then
                                Exit Sub
                            End If
                            ' How the fee enters the gross base: J adds half its gross, rounded to
                            ' 2 places, and 1 adds all of it. 2 first stores the current base in
                            ' KVbruttoSUM3 for KV-3 and then adds all of it, and 0 adds nothing.
                            Select Case bsp
                                Case "J"
                                    KVbruttoSUM = KVbruttoSUM + MathRound(KVP.KVPbrutto / 2, 2)
                                Case "0"
                                Case "1"
                                    KVbruttoSUM = KVbruttoSUM + KVP.KVPbrutto
                                Case "2"
                                    KVbruttoSUM3 = KVbruttoSUM
                                    KVbruttoSUM = KVbruttoSUM + KVP.KVPbrutto
                            End Select
                        End If

                        ' KV-4 nur einmal Reg Personen ausweisen
                        If rPJ.PJkvkreg <> 0 Then
                            KVP.KVPvertragsnr = KV.KVKvertragsnr
                            KVP.KVPposnr = -3 ' Programmoptionen
                            KVP.KVPpositionsart = "V"
                            KVP.KVPtext = Programmoptionen.PARVK3.x1
                            ' The KV-4 text drops the marker (pauschaliert) from the option text.
                            KVP.KVPtext = KVP.KVPtext.Replace("(pauschaliert)", "")
                            If InStr(KVP.KVPtext, "&B") > 0 Then
                                KVP.KVPtext = KVP.KVPtext.Replace("&B", "v. " & Format(KVbruttoSUM, "#,###,##0.00"))
                            End If

                            KVP.KVPzahlung = Programmoptionen.PARVK3.x2
                            If KV.KVKsteuertyp <> "2" Then
                                KVP.KVPmwstkz = 0
                            End If
                            If KV.KVKsteuertyp = "2" Then ' ST2
                                KVP.KVPmwstkz = -1
                            End If
                            ' A PJkvkreg below 100 is a percentage, and 100 or more is a fixed net
                            ' amount. For example, 1.5 on a net total of 200,000 gives 3,000,
                            ' while 500 gives 500.
                            If rPJ.PJkvkreg < 100 Then
                                KVP.KVPanteilproz = rPJ.PJkvkreg
                                KVP.KVPnetto = Math.Round(KVnettoSUM * rPJ.PJkvkreg / 100, 2)
                                If pflichtD = "x" Then
                                    KVP.KVPnetto = Math.Round(KVbruttoSUM * rPJ.PJkvkreg / 100, 2)
                                End If
                            Else
                                KVP.KVPanteilproz = 0
                                KVP.KVPnetto = rPJ.PJkvkreg
                            End If

                            KVP.KVPmwst = Math.Round((KVP.KVPnetto * KV.KVKmwstproz) / 100, 2)

                            ' bei pflichtD "x" nur USt Betrag verrechnen
                            If pflichtD = "x" Then
                                ' USt abziehen
                                KVP.KVPmwstkz = -1
                                KVP.KVPmwst = Math.Round((KVP.KVPnetto * myCodeTOPS.CTPnum1) / 100, 2)
                            End If

                            KVP.KVPbrutto = KVP.KVPnetto + KVP.KVPmwst
                            If Programmoptionen.PARVK1.x3 = "R" Or Programmoptionen.PARVK3.x2 = "" Or pflichtC = "R" Then
                                KVP.KVPzahlung = "0"
                                KVP.KVParechnungsnr = 999999
                                KVP.KVParechnungspos = 999999
                                KVP.KVPangefordert = Now
                                KVP.KVPirechnungsnr = 999999
                                KVP.KVPirechnungspos = 999999
                            End If
                            'Zahlung fiktiv als erfüllt annehmen
                            If KVP.Insert_KVERTRAG_POS(KVP) = False Then
                                Exit Sub
                            End If
                            Select Case bsp
                                Case "J"
                                    KVbruttoSUM = KVbruttoSUM + MathRound(KVP.KVPbrutto / 2, 2)
                                Case "0"
                                Case "1"
                                    KVbruttoSUM = KVbruttoSUM + KVP.KVPbrutto
                                Case "2"
                                    KVbruttoSUM3 = KVbruttoSUM
                                    KVbruttoSUM = KVbruttoSUM + KVP.KVPbrutto

                            End Select
                        End If
                    End If

                    ' pauschal hinzugeben nach MWSt. Berechnung
                    KVbruttoSUM = KVbruttoSUM + PauschaleRG

                    ' KV - 2
                    If pflichtA <> "N" Then
                        If Programmoptionen.PARVK2.z1 <> 0 Then
                            ' New objects for KV-2 and KV-3, so no plan or KV-1 values carry over.
                            ' KV-2 works on the base after the flat cost amount was added.
                            KVP = New KVERTRAG_POS
                            KVP.KVPvertragsnr = KV.KVKvertragsnr
                            KVP.KVPposnr = -2 ' Programmoptionen
                            KVP.KVPpositionsart = "V"
                            KVP.KVPtext = Programmoptionen.PARVK2.x1
                            If InStr(KVP.KVPtext, "&B") > 0 Then
                                KVP.KVPtext = KVP.KVPtext.Replace("&B", "v. " & Format(KVbruttoSUM, "#,###,##0.00"))
                            End If
                            KVP.KVPzahlung = Programmoptionen.PARVK2.x3
                            KVP.KVPanteilproz = Programmoptionen.PARVK2.z1
                            KVP.KVPmwstkz = 0
                            KVP.KVPmwstproz = 0

                            ' Fee without tax: a percentage of the gross base, with net equal to
                            ' gross; 0.5 % of 241,000 is 1,205.
                            KVP.KVPbrutto = Math.Round(KVbruttoSUM * Programmoptionen.PARVK2.z1 / 100, 2)
                            KVP.KVPmwst = 0
                            KVP.KVPnetto = KVP.KVPbrutto
                            If Programmoptionen.PARVK1.x3 = "R" Or Programmoptionen.PARVK2.x3 = "" Or pflichtA = "R" Then
                                KVP.KVPzahlung = "0"
                                KVP.KVParechnungsnr = 999999
                                KVP.KVParechnungspos = 999999
                                KVP.KVPangefordert = Now
                                KVP.KVPirechnungsnr = 999999
                                KVP.KVPirechnungspos = 999999
                            End If
                            'Zahlung fiktiv als erfüllt annehmen
                            If KVP.Insert_KVERTRAG_POS(KVP) = False Then
                                Exit Sub
                            End If
                        End If
                    End If

                    ' KV - 3
                    If pflichtB <> "N" Then
                        If Programmoptionen.PARVK2.z2 <> 0 Then
                            KVP = New KVERTRAG_POS
                            KVP.KVPvertragsnr = KV.KVKvertragsnr
                            KVP.KVPposnr = -1 ' Programmoptionen
                            KVP.KVPpositionsart = "V"
                            KVP.KVPtext = Programmoptionen.PARVK2.x2
                            If InStr(KVP.KVPtext, "&B") > 0 Then
                                ' With bsp 2, text and amount use KVbruttoSUM3, the base before
                                ' the bsp-2 fee and the flat cost amount were added; it stays 0 if
                                ' no KV-1/KV-4 position ran. Otherwise the current base is used.
                                If bsp <> "2" Then
                                    KVP.KVPtext = KVP.KVPtext.Replace("&B", "v. " & Format(KVbruttoSUM, "#,###,##0.00"))
                                End If
                                If bsp = "2" Then
                                    KVP.KVPtext = KVP.KVPtext.Replace("&B", "v. " & Format(KVbruttoSUM3, "#,###,##0.00"))
                                End If
                            End If

                            KVP.KVPzahlung = Programmoptionen.PARVK2.x4
                            KVP.KVPanteilproz = Programmoptionen.PARVK2.z2
                            KVP.KVPmwstkz = 0
                            KVP.KVPmwstproz = 0

                            Dim lKaeufer As Long
                            ' Number of buyers: 2 when buyer 2 is set, otherwise 1.
                            lKaeufer = IIf(KV.KVKadnr2 <> 0, 2, 1)
                            If bsp = "2" Then
                                ' The fee is computed per buyer, raised by 0.49, rounded to a
                                ' whole amount and multiplied back. For example, base 240,002 with
                                ' two buyers and 1.1 % gives 1,320.011 + 0.49 = 1,320.501, which
                                ' rounds to 1,321 for a total of 2,642.
                                KVP.KVPbrutto = Math.Round(KVbruttoSUM3 / lKaeufer * Programmoptionen.PARVK2.z2 / 100 + 0.49, 0) * lKaeufer
                            Else
                                KVP.KVPbrutto = Math.Round(KVbruttoSUM / lKaeufer * Programmoptionen.PARVK2.z2 / 100 + 0.49, 0) * lKaeufer
                            End If

                            KVP.KVPmwst = 0
                            KVP.KVPnetto = KVP.KVPbrutto
                            If Programmoptionen.PARVK1.x3 = "R" Or Programmoptionen.PARVK2.x4 = "" Or pflichtB = "R" Then
                                KVP.KVPzahlung = "0"
                                KVP.KVParechnungsnr = 999999
                                KVP.KVParechnungspos = 999999
                                KVP.KVPangefordert = Now
                                KVP.KVPirechnungsnr = 999999
                                KVP.KVPirechnungspos = 999999
                            End If
                            'Zahlung fiktiv als erfüllt annehmen
                            If KVP.Insert_KVERTRAG_POS(KVP) = False Then
                                Exit Sub
                            End If
                        End If
                    End If

                End If
            End If

            '------------------versendete Nummern speichern
            '*** Vertragsstatus aktualisieren
            A_BO.KVERTRAG_UpdateStatus(CLng(KV.KVKvertragsnr))

            ' alle KV_TOP Sätze suchen
            Dim KVT As New KVERTRAG_TOPListe
            Dim NZeilen3 As Long
            ' All unit rows of this contract, ordered by the unit type code's CTPtxt3 descending
            ' and then by unit number; this order becomes the order of the summary text.
            KVT.Load_KVERTRAG_TOP_Liste("", "WHERE KVTprojektnr = " & KV.KVKprojektnr & " AND KVTvertragsnr = " & KV.KVKvertragsnr & " ORDER BY [Abfrage CODE_POS EINHEITENART].CTPtxt3 DESC, KVTeinheitennr", True)
            NZeilen3 = KVT.Count_KVERTRAG_TOP

            ' Einheiten auf KV TAB übertragen
            For i = 1 To NZeilen3
                ' KVKtops joins the unit numbers with " | ", e.g. 5 | 12.
                If i = 1 Then
                    KV.KVKtops = KVT.Get_KVERTRAG_TOP(i).KVTeinheitennr
                Else
                    KV.KVKtops = KV.KVKtops & " | " & KVT.Get_KVERTRAG_TOP(i).KVTeinheitennr
                End If
            Next

            ' ersten TOP Baulos auf KV TAB übertragen
            KV.KVKbaulos = KVT.Get_KVERTRAG_TOP(1)._TOPbaulos

            ' The unit summary and the first listed unit's building lot are stored on the header
            ' in one update; with no unit rows, Get_KVERTRAG_TOP(1) has nothing to return.
            KV.Update_KVERTRAG_Tops(KV)

            'TopStatus setzen bzw. löschen, wenn verkauft
            Dim TOPSTATUS As New TOP_STATUS
            ' For each selected unit, sale status 4 with this contract number is recorded for
            ' buyer 1, for buyer 2 when set and for every address listed on the contract.
            ' Unit-less status rows of those addresses are then removed, and TOPS_UpdateVKstatus
            ' is called for the unit.
            For i = 1 To colTops.Count
                ' A missing status row is inserted with status 4, this contract in the remark and
                ' TSTvkstatusEH 0; an existing one is updated instead.
                If Not TOP_STATUS.Check_TOP_STATUS(txtprojektnr.Text, colTops(i - 1).Cells("Einheit").Value, txtKVKadnr.Text) Then
                    TOPSTATUS.TSTprojektnr = txtprojektnr.Text
                    TOPSTATUS.TSTeinheitennr = colTops(i - 1).Cells("Einheit").Value
                    TOPSTATUS.TSTadnr = txtKVKadnr.Text
                    TOPSTATUS.TSTvkstatus = "4"
                    TOPSTATUS.TSTvertragsnr = txtKVKvertragsnr.Value
                    TOPSTATUS.TSTbemerkung = "Kaufvertrag " & Trim(CStr(txtKVKvertragsnr.Value))
                    TOPSTATUS.TSTvkstatusEH = "0"
                    TOPSTATUS.Insert_TOP_STATUS(TOPSTATUS)
                Else
                    ' An existing row keeps its remark and gets "Kaufvertrag <number>" on a new
                    ' line, and its TSTvkstatusEH is left as read.
                    TOPSTATUS = TOPSTATUS.Read_TOP_STATUS(txtprojektnr.Text, colTops(i - 1).Cells("Einheit").Value, txtKVKadnr.Text)
                    If Len(TOPSTATUS.TSTbemerkung) > 0 Then
                        TOPSTATUS.TSTbemerkung = TOPSTATUS.TSTbemerkung & vbCrLf & "Kaufvertrag " & Trim(CStr(txtKVKvertragsnr.Value))
                    Else
                        TOPSTATUS.TSTbemerkung = "Kaufvertrag " & Trim(CStr(txtKVKvertragsnr.Value))
                    End If
                    TOPSTATUS.TSTvkstatus = "4"
                    TOPSTATUS.TSTvertragsnr = txtKVKvertragsnr.Value
                    TOPSTATUS.Update_TOP_STATUS(TOPSTATUS, TOPSTATUS.TSTprojektnr, TOPSTATUS.TSTeinheitennr, TOPSTATUS.TSTadnr)
                End If

                ' Buyer 2 gets the same treatment only when its address number is not 0.
                If txtKVKadnr2.Value <> 0 Then
                    If Not TOP_STATUS.Check_TOP_STATUS(txtprojektnr.Text, colTops(i - 1).Cells("Einheit").Value, txtKVKadnr2.Text) Then
                        TOPSTATUS.TSTprojektnr = txtprojektnr.Text
                        TOPSTATUS.TSTeinheitennr = colTops(i - 1).Cells("Einheit").Value
                        TOPSTATUS.TSTadnr = txtKVKadnr2.Text
                        TOPSTATUS.TSTvkstatus = "4"
                        TOPSTATUS.TSTvertragsnr = txtKVKvertragsnr.Value
                        TOPSTATUS.TSTbemerkung = "Kaufvertrag " & Trim(CStr(txtKVKvertragsnr.Value))
                        TOPSTATUS.TSTvkstatusEH = "0"
                        TOPSTATUS.Insert_TOP_STATUS(TOPSTATUS)
                    Else
                        TOPSTATUS = TOPSTATUS.Read_TOP_STATUS(txtprojektnr.Text, colTops(i - 1).Cells("Einheit").Value, txtKVKadnr2.Text)
                        If Len(TOPSTATUS.TSTbemerkung) > 0 Then
                            TOPSTATUS.TSTbemerkung = TOPSTATUS.TSTbemerkung & vbCrLf & "Kaufvertrag " & Trim(CStr(txtKVKvertragsnr.Value))
                        Else
                            TOPSTATUS.TSTbemerkung = "Kaufvertrag " & Trim(CStr(txtKVKvertragsnr.Value))
                        End If
                        TOPSTATUS.TSTadnr = txtKVKadnr2.Text
                        TOPSTATUS.TSTvkstatus = "4"
                        TOPSTATUS.TSTvertragsnr = txtKVKvertragsnr.Value
                        TOPSTATUS.Update_TOP_STATUS(TOPSTATUS, TOPSTATUS.TSTprojektnr, TOPSTATUS.TSTeinheitennr, TOPSTATUS.TSTadnr)
                    End If
                End If

                ' Alle Komparenten eintragen
                Dim NZeilenKVL As Long
                Dim KVL As New KVERTRAG_ADListe
                ' The contract's address list is reloaded for each unit, and every listed address
                ' gets the same unit status row as the buyers.
                KVL.Load_KVERTRAG_AD_Liste("", "WHERE KVAvertragsnr = " & txtKVKvertragsnr.Value)
                NZeilenKVL = KVL.Count_KVERTRAG_AD

                Dim zADNR As Long
                For i2 = 1 To NZeilenKVL
                    zADNR = KVL.Get_KVERTRAG_AD(i2).KVAadnr
                    If Not TOP_STATUS.Check_TOP_STATUS(txtprojektnr.Text, colTops(i - 1).Cells("Einheit").Value, zADNR) Then
                        TOPSTATUS.TSTprojektnr = txtprojektnr.Text
                        TOPSTATUS.TSTeinheitennr = colTops(i - 1).Cells("Einheit").Value
                        TOPSTATUS.TSTadnr = zADNR
                        TOPSTATUS.TSTvkstatus = "4"
                        TOPSTATUS.TSTvertragsnr = txtKVKvertragsnr.Value
                        TOPSTATUS.TSTbemerkung = "Kaufvertrag " & Trim(CStr(txtKVKvertragsnr.Value))
                        TOPSTATUS.TSTvkstatusEH = "0"
                        TOPSTATUS.Insert_TOP_STATUS(TOPSTATUS)
                    Else
                        TOPSTATUS = TOPSTATUS.Read_TOP_STATUS(txtprojektnr.Text, colTops(i - 1).Cells("Einheit").Value, zADNR)
                        If Len(TOPSTATUS.TSTbemerkung) > 0 Then
                            TOPSTATUS.TSTbemerkung = TOPSTATUS.TSTbemerkung & vbCrLf & "Kaufvertrag " & Trim(CStr(txtKVKvertragsnr.Value))
                        Else
                            TOPSTATUS.TSTbemerkung = "Kaufvertrag " & Trim(CStr(txtKVKvertragsnr.Value))
                        End If
                        TOPSTATUS.TSTadnr = zADNR
                        TOPSTATUS.TSTvkstatus = "4"
                        TOPSTATUS.TSTvertragsnr = txtKVKvertragsnr.Value
                        TOPSTATUS.Update_TOP_STATUS(TOPSTATUS, TOPSTATUS.TSTprojektnr, TOPSTATUS.TSTeinheitennr, TOPSTATUS.TSTadnr)
                    End If

                    ' einzelnen Top Status löschen
                    If TOP_STATUS.Check_TOP_STATUS(txtprojektnr.Text, "", zADNR) = True Then
                        ' A status row with an empty unit number for this address is deleted after
                        ' the unit-specific row was written.
                        TOPSTATUS.TSTprojektnr = txtprojektnr.Text
                        TOPSTATUS.TSTeinheitennr = ""
                        TOPSTATUS.TSTadnr = zADNR
                        TOPSTATUS.Delete_TOP_STATUS(TOPSTATUS)
                    End If
                Next


                'TopStatus aktualisieren
                A_BO.TOPS_UpdateVKstatus(TOPSTATUS.TSTprojektnr, colTops(i - 1).Cells("Einheit").Value)

                ' einzelnen Top Status löschen
                If TOP_STATUS.Check_TOP_STATUS(txtprojektnr.Text, "", txtKVKadnr.Text) = True Then
                    ' The same unit-less rows are removed for buyer 1 and, if set, buyer 2, on
                    ' every pass of the unit loop.
                    TOPSTATUS.TSTprojektnr = txtprojektnr.Text
                    TOPSTATUS.TSTeinheitennr = ""
                    TOPSTATUS.TSTadnr = txtKVKadnr.Text
                    TOPSTATUS.Delete_TOP_STATUS(TOPSTATUS)
                End If
                If txtKVKadnr2.Value <> 0 Then
                    If TOP_STATUS.Check_TOP_STATUS(txtprojektnr.Text, "", txtKVKadnr2.Text) = True Then
                        TOPSTATUS.TSTprojektnr = txtprojektnr.Text
                        TOPSTATUS.TSTeinheitennr = ""
                        TOPSTATUS.TSTadnr = txtKVKadnr2.Text
                        TOPSTATUS.Delete_TOP_STATUS(TOPSTATUS)
                    End If
                End If

            Next


            '------------------Kaufvertrag SICHERHEITEN erfassen
            Dim newBG As New KVERTRAG_BG
            ' Security position 1 of the contract is read first; the code treats Nothing as no row
            ' yet.
            newBG = newBG.Read_KVERTRAG_BG(txtKVKvertragsnr.Value, 1)

            ' A nonzero amount or one-time payment keeps a security: a new row is created as
            ' position 1 with type E, or an existing one has its fields overwritten.
            If txtKVBbetrag.Value <> 0 Or txtKVBeinmalerlag.Value <> 0 Then

                If newBG Is Nothing Then

                    newBG = New KVERTRAG_BG
                    newBG.KVBvertragsnr = txtKVKvertragsnr.Value
                    newBG.KVBposnr = 1
                    newBG.KVBgarantieart = "E"  'Einbehalt

                    newBG.KVBadnrbank = txtKVBadnrbank.Value
                    newBG.KVBadnrbankP = txtKVBadnrbankP.Value
                    newBG.KVBbetrag = txtKVBbetrag.Value
                    newBG.KVBeinmalerlag = txtKVBeinmalerlag.Value
                    newBG.KVBdatausgestellt = txtKVBdatausgestellt.Value
                    newBG.KVBnummer = txtKVBnummer.Value
                    newBG.KVBdatablauf = txtKVBdatablauf.Value
                    newBG.KVBdatrueckgabe = txtKVBdatrueckgabe.Value

                    newBG.Insert_KVERTRAG_BG(newBG)
                Else
                    newBG.KVBadnrbank = txtKVBadnrbank.Value
                    newBG.KVBadnrbankP = txtKVBadnrbankP.Value
                    newBG.KVBbetrag = txtKVBbetrag.Value
                    newBG.KVBeinmalerlag = txtKVBeinmalerlag.Value
                    newBG.KVBdatausgestellt = txtKVBdatausgestellt.Value
                    newBG.KVBnummer = txtKVBnummer.Value
                    newBG.KVBdatablauf = txtKVBdatablauf.Value
                    newBG.KVBdatrueckgabe = txtKVBdatrueckgabe.Value
                    newBG.Update_KVERTRAG_BG(newBG)
                End If
            Else
                'BG löschen, wenn keine Betrgaseingaben
                If newBG Is Nothing Then
                Else
                    ' With both amounts zero, an existing security row is deleted and none is
                    ' created.
                    newBG.Delete_KVERTRAG_BG(newBG)
                End If
            End If

            '------------------Kaufvertrag SONDÖK - TABELLE erfassen
            If TOPSNU_LST1.dTz.Rows.Count > 0 Then
                ' Rows of TOPSNU_LST1.dTz are stored for the contract's project, with DBNull cells
                ' read through CheckDBNull as strings.
                For i = 1 To TOPSNU_LST1.dTz.Rows.Count
                    Dim myTOPSNU As New TOPSNU
                    myTOPSNU.TSNprojektnr = KV.KVKprojektnr
                    myTOPSNU.TSNeinheitennr = CheckDBNull(TOPSNU_LST1.dTz.Rows(i - 1)("Einheit"), enumObjectType.StrType)
                    myTOPSNU.TSNzugeordnet = CheckDBNull(TOPSNU_LST1.dTz.Rows(i - 1)("zugeordnet"), enumObjectType.StrType)
                    ' Rows without a zugeordnet value are skipped.
                    If Len(myTOPSNU.TSNzugeordnet) > 0 Then
                        myTOPSNU.Insert_TOPSNU(myTOPSNU)
                    End If
                Next
            End If


            ' TOP reserviert - Meldung
            If Programmoptionen.PARSY9.x3 = "J" Then
                Dim [sTOP] As String
                Dim aRES As String
                Dim aT As String
                Dim aP As String
                Dim sADNR As String
                ' With option PARSY9.x3 set to J, each selected unit is checked through
                ' TOP_reserviert_Check, and units with a non-empty result are gathered into one
                ' notification.
                For i = 1 To colTops.Count
                    [sTOP] = colTops(i - 1).Cells("Einheit").Value
                    aRES = A_BO.TOP_reserviert_Check(txtprojektnr.Value, [sTOP])
                    If aRES <> "" Then
                        If aP = "" Then
                            aT = [sTOP]
                            aP = aRES
                        Else
                            ' Unit numbers are joined with + for the subject (e.g. 5+12), and
                            ' reservation texts one per line for the body.
                            aT = aT & "+" & [sTOP]
                            aP = aP & vbCrLf & aRES
                        End If
                    End If
                Next
                ' mail senden
                If aP <> "" Then
                    If txtSUBE1.Text = Nothing Then
                        txtSUBE1.Text = ""
                    End If
                    Dim bodyReserv As String = "<table border = " & gAZ & "1" & gAZ _
                        & " style=" & gAZ & "MARGIN-TOP: 0px; FONT-SIZE: 10pt; MARGIN-BOTTOM: 0px; COLOR: #000000; FONT-FAMILY:" & gMailFont _
                        & gAZ & ">" _
                        & HtmlTabZeile("Projekt", KV.KVKprojektnr & " - " & txtPJNAME.Text) _
                        & HtmlTabZeile("Reservierung", aP.Replace(vbCrLf, "<br>")) _
                        & HtmlTabZeile("verkauft an", txtSUBE1.Text.Replace(vbCrLf, "<br>")) _
                        & "</table>"
                    'Body zusammensetzen - vorgegebener Body aus SIG-Datei

                    Dim bodyMERGE As String
                    ' When the current user's signature file exists, BodyMerge combines it with
                    ' the table; otherwise a bare HTML page wraps it.
                    If FileExists(A_BO.gUSR.USRmailsig) Then
                        bodyMERGE = Me.BodyMerge(SigFileRead(A_BO.gUSR.USRmailsig, ""), bodyReserv)
                    Else
                        bodyMERGE = "<HTML><BODY>" & bodyReserv & "</BODY></HTML>"
                    End If
                    Dim bs As String
                    ' Subject placeholders: &P becomes the project name and &T the joined unit
                    ' list.
                    bs = "Pelvetor: Bitte Reservierung &P Top &T bearbeiten - wurde(n) verkauft."
                    bs = bs.Replace("&P", txtPJNAME.Text)
                    bs = bs.Replace("&T", aT)
                    SendEmail(sADNR, 0, 0, "", "", "", "", bs, bodyMERGE, New ArrayList, "MG:0", "", "0", True, "", "0", "", "", "", "", Nothing)
                End If
            End If


            ' WORD-KV versenden und speichern
            KVdokument = Kaufvertrag_erstellen(KV.KVKvertragsnr, "")

            ' Reached only after every stage ran; the cursor is reset and gCmdRC is set to ok
            ' before the host is closed.
            Me.Cursor = Cursors.Default
            gCmdRC = "ok"
            ' Disposing the parent also disposes this control, which is why Finally checks
            ' IsDisposed.
            Me.Parent.Dispose()

        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' Shows the exception's full text, including its stack trace; writes done before the
            ' exception are kept.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in KVERTRAG_cmdOK_Click")
        Finally
            ' After a successful run the control is already disposed, so the cursor is set only
            ' while the control still exists.
            If Not Me.IsDisposed Then Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
