' Builds a receivable invoice for one purchase contract from the payment stages the user selected,
' reading the same contract positions and unbilled special-request positions twice. The first pass
' only adds up amounts and checks whether the batch may be billed at all. The header is then
' inserted, and the second pass writes one invoice position per qualifying row and stamps the
' invoice number back on the contract row, so later runs skip that row. The sorted stage list
' colZt, Abrufart, Abruftyp, FlagProforma and several form fields steer the run. Shared fields
' such as xLeistungVon, xLeistungBis, xHaftrücklass and xAnzSonderwunsch carry the service period
' and the totals back to the caller.
Imports GBO
Imports VELLENIA
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class AR_NEW
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Returns the new ARKarechnungsnr, or 0. The result is only assigned on the last line, so
    ''' every Exit Function on a failed insert or update also yields 0, even after the header or
    ''' some positions have been written. The run reads the shared selection state (colZt, Abrufart,
    ''' Abruftyp, FlagProforma, rPJ), so that state must be set for this contract before the call.
    ''' </summary>
    Private Function Rechnung_erstellen_2(ByVal nARKvertragsnr As Long) As Long
        ' #########################################################################
        ' neue Rechnungserstellung 2019
        ' gefordert werden können nur Positionen aus dem Kaufvertrag
        ' #########################################################################
        Dim Anzahlung As Double
        ' Starts at -2 so the mixed-account test below, which only fires once the value is -1 or
        ' more, lets the first qualifying position through. After that it holds the KVPthz of the
        ' previous qualifying position.
        Dim laufend_Kto_Code As Long
        Dim rCP As New GBO.CODE_POS
        Dim arKopf As New GBO.AR
        Dim rKV As New GBO.KVERTRAG
        Dim rKP As New GBO.KVERTRAG_POS
        Dim rKPL As New GBO.KVERTRAG_POSListe
        Dim rHK As New GBO.KVERTRAG_SWP
        Dim rHKL As New GBO.KVERTRAG_SWPListe
        Dim I As Integer
        Dim FlagTH As Boolean
        Dim kostenPerHK As Boolean
        ' Together with MWstZusatz, remembers the AR position number and payment stage of the last
        ' written position other than 99. A value of 0 means none has been written yet, and
        ' position 99 then gets a VAT-only row of its own.
        Dim bxArch As Long
        Dim MWstZusatz As Long
        Dim zinstage As Long
        Dim zinsbetrag As Double
        Dim Topliste As GBO.Kaufvertrag_aufbereitet
        Dim blInternalEigenmittel As Boolean
        ' Remaining own funds: KVKTHeigenmittel minus the part already invoiced in
        ' KVKTHeigenmittelRE. It is only consumed for EBG financing, and it is refilled before the
        ' second pass so both passes split the same amounts.
        Dim eigenmittel_rest As Double
        ' Retention interest and its percentage come from the last qualifying position whose
        ' KVPeinbehalt is above zero; both values go into the header.
        Dim zinseinbehalt As Double
        Dim einbehaltsproz As Double
        Dim xRechnungsnr As Long
        ' Holds the KVPmmxls of the last qualifying MP position, or of the last ZA position of
        ' kind M. A nonzero value triggers the PDF attachment step at the end.
        Dim gemerkt_mmxls As Long

        laufend_Kto_Code = -2

        ' Supplies the lot (kaBaulos) used for the lot filter and for the milestone dates, and the
        ' gross price kaTopbrutto on which advance interest is computed.
        Topliste = New Kaufvertrag_aufbereitet(nARKvertragsnr, "TH")

        rKV = rKV.Read_KVERTRAG(nARKvertragsnr)
        gSQLlimit = ""
        ' The Load_ methods read gSQLlimit and gSQLwhere as shared fields, so both are set right
        ' before each load. Sorting by payment stage and then position number fixes the order in
        ' which positions are summed, checked for mixed accounts and charged against own funds.
        gSQLwhere = "WHERE KVPvertragsnr = " & nARKvertragsnr & " ORDER BY KVPzahlung, KVPposnr"
        rKPL.Load_KVERTRAG_POS_Liste(gSQLlimit, gSQLwhere)
        ' Own-funds tracking (the kzEM flags and the EM amounts) is switched on only for this
        ' financing code.
        If rKV.KVKTHfinanzierung = "EBG" Then
            blInternalEigenmittel = True
        End If

        ' Loads only special-request positions that are not yet on an invoice. The date literal
        ' depends on the database: "S" gets a quoted string, any other value gets a #...# literal.
        ' Ordering by request and position keeps the positions of one request together.
        If gDBsql = "S" Then
            gSQLwhere = "WHERE KSPvertragsnr = " & nARKvertragsnr & " AND KSParechnungsnr = 0 AND KSKdatum > '01.01.2000' ORDER BY KSPswnr, KSPposnr"
        Else
            gSQLwhere = "WHERE KSPvertragsnr = " & nARKvertragsnr & " AND KSParechnungsnr = 0 AND KSKdatum > #01/01/2000# ORDER BY KSPswnr, KSPposnr"
        End If
        rHKL.Load_KVERTRAG_SWP_Liste(gSQLlimit, gSQLwhere)

        ' When a lot is chosen in the selection box, a contract of any other lot returns 0 before
        ' anything is summed or written. With no lot chosen, every contract passes.
        If Not txtSELbaulos.SelectedItem Is Nothing Then
            If Topliste.kaBaulos <> txtSELbaulos.SelectedItem.DataValue Then
                Rechnung_erstellen_2 = 0
                Exit Function
            End If
        End If

        Dim rKP99 As New GBO.KVERTRAG_POS
        rKP99 = rKP99.Read_KVERTRAG_POS(rKV.KVKvertragsnr, 99)
        FlagTH = False
        If rKP99 IsNot Nothing Then
            FlagTH = True
        End If
        FlagTH = False

        ' First pass: totals only, nothing is written. The sums decide whether an invoice is built
        ' at all and become the header amounts.
        eigenmittel_rest = rKV.KVKTHeigenmittel - rKV.KVKTHeigenmittelRE
        ' #####################################################################################
        ' ===================================== Durchlauf Positionen =================================
        ' #####################################################################################
        For I = 1 To rKPL.Count_KVERTRAG_POS
            ' colZt must be kept sorted because BinarySearch is used on it. A result of 0 or more
            ' means this position's payment stage is one of the selected ones.
            rKP = rKPL.Get_KVERTRAG_POS(I)

            ' 1: Kontrolle der Abrufart (V,N,B), des Abruftyps (ZA, ZAs, SRV, IR, MP) und der Positionsart (V)
            If colZt.BinarySearch(rKP.KVPzahlung) >= 0 Then
                ' Abrufart picks the position kinds: "V" takes only V positions, "N" only the
                ' others, "B" both.
                If (Abrufart = "V" And rKP.KVPpositionsart = "V") Or
                    (Abrufart = "N" And rKP.KVPpositionsart <> "V") Or
                    Abrufart = "B" Then
                    ' Each Abruftyp has its own rule for which positions are still open. The
                    ' second pass repeats these rules and must stay identical to them, or the
                    ' header totals will not match the inserted positions.
                    Select Case Abruftyp
                        Case "ZA", "ZAb", "ZAs", "TRV", "SRV"
                            ' nur normale und Treuhand-Zahlungen in Rechnungen zusammenfassen
                            If rKP.KVParechnungsnr = 0 Then

                                ' ZAHLUNGSFREIGABE nur V und Vnormal
                                If rKP.KVPpositionsart = "V" Or (rKP.KVPpositionsart <> "V" And rKP.KVPaufZA = True) Then

                                    ' Example: qualifying positions carry KVPthz 0, 0 and 5. The
                                    ' first moves laufend_Kto_Code from -2 to 0, the second
                                    ' matches, and the third differs and sets kostenPerHK. That
                                    ' flag later aborts the run with the 'cannot be billed
                                    ' together' message. Only consecutive values are compared,
                                    ' which is why the load order matters.
                                    If laufend_Kto_Code >= -1 And Not rKP.KVPthz = laufend_Kto_Code Then
                                        kostenPerHK = True
                                    End If

                                    laufend_Kto_Code = rKP.KVPthz

                                    If rKV.KVKsteuertyp = "2" And FlagTH Then
                                        If rKP.KVPposnr <> 99 Then
                                            arKopf.ARKnetto += rKP.KVPnetto
                                            arKopf.ARKbrutto += rKP.KVPnetto
                                        Else
                                            arKopf.ARKmwst += rKP.KVPmwst
                                            arKopf.ARKbrutto += rKP.KVPmwst
                                        End If
                                    Else
                                        arKopf.ARKnetto += rKP.KVPnetto
                                        arKopf.ARKmwst += rKP.KVPmwst
                                        arKopf.ARKbrutto += rKP.KVPbrutto

                                        ' Example with 1000 own funds left and positions of 600
                                        ' and 500 gross. The first fits, sets kzEM "1" and leaves
                                        ' 400. The second does not fit, so it sets "3" and empties
                                        ' the rest. If the rest was already 0 at the start, "2" is
                                        ' set, but only while the flag is still empty, so an
                                        ' earlier "1" or "3" is kept.
                                        If blInternalEigenmittel = True Then
                                            If eigenmittel_rest > 0 Then
                                                If rKP.KVPbrutto <= eigenmittel_rest Then
                                                    arKopf.ARKkzEM = "1"
                                                    eigenmittel_rest -= CDbl(rKP.KVPbrutto)
                                                Else
                                                    arKopf.ARKkzEM = "3"
                                                    eigenmittel_rest = 0
                                                End If
                                            Else
                                                If arKopf.ARKkzEM = vbNullString Then
                                                    arKopf.ARKkzEM = "2"
                                                End If
                                            End If
                                        End If
                                    End If


                                    If rKP.KVPeinbehalt > 0 Then
                                        ' Scales the position's gross from its share to the
                                        ' retention share. Example: 30000 gross at a 15 share with
                                        ' retention 3 gives 30000 / 15 * 3 = 6000. A later
                                        ' position with retention overwrites both values.
                                        zinseinbehalt = MathRound(rKP.KVPbrutto / rKP.KVPanteilproz * rKP.KVPeinbehalt, 2) 'Zinsen für Einbehalt
                                        einbehaltsproz = rKP.KVPeinbehalt
                                    End If

                                    ' The header keeps the last nonzero KVPthz; a zero leaves an
                                    ' earlier value in place.
                                    If rKP.KVPthz <> 0 Then
                                        arKopf.ARKthz = rKP.KVPthz
                                    End If
                                End If
                            End If
                        Case "IR"
                            ' Interim invoices use their own link field, KVPirechnungsnr. A
                            ' position can therefore appear on an IR invoice and still be open for
                            ' a regular invoice, and the reverse.
                            If rKP.KVPirechnungsnr = 0 Then
                                arKopf.ARKnetto += rKP.KVPnetto
                                arKopf.ARKmwst += rKP.KVPmwst
                                arKopf.ARKbrutto += rKP.KVPbrutto
                            End If
                        Case "MP"
                            If rKP.KVParechnungsnr = 0 Then
                                ' MP takes only non-V positions that are not released for ZA. This
                                ' is the complement of the ZA rule for non-V positions.
                                If (rKP.KVPpositionsart <> "V" And rKP.KVPaufZA = False) Then
                                    arKopf.ARKnetto += rKP.KVPnetto
                                    arKopf.ARKmwst += rKP.KVPmwst
                                    arKopf.ARKbrutto += rKP.KVPbrutto

                                    If laufend_Kto_Code >= -1 And Not rKP.KVPthz = laufend_Kto_Code Then
                                        kostenPerHK = True
                                    End If

                                    laufend_Kto_Code = rKP.KVPthz

                                    If rKP.KVPthz <> 0 Then
                                        arKopf.ARKthz = rKP.KVPthz
                                    End If
                                End If
                            End If
                        Case "GR"
                            If rKP.KVParechnungsnr = 0 Then
                                ' GR takes only V positions whose position number is negative.
                                If rKP.KVPpositionsart = "V" And rKP.KVPposnr < 0 Then
                                    arKopf.ARKnetto += rKP.KVPnetto
                                    arKopf.ARKmwst += rKP.KVPmwst
                                    arKopf.ARKbrutto += rKP.KVPbrutto

                                    If laufend_Kto_Code >= -1 And Not rKP.KVPthz = laufend_Kto_Code Then
                                        kostenPerHK = True
                                    End If

                                    laufend_Kto_Code = rKP.KVPthz

                                    If rKP.KVPthz <> 0 Then
                                        arKopf.ARKthz = rKP.KVPthz
                                    End If
                                End If
                            End If
                    End Select
                End If
                ' #################################################################
                ' Vormerkung Gruppe zwecks Mahnung (Rechnungsstellung oder bereits Rechnung))
                ' #################################################################
                If rKP.KVPpositionsart <> "V" And Abrufart <> "N" Then
                    ' Sets the shared FlagMPreminder for any non-V position of a selected stage
                    ' that has no invoice yet, unless Abrufart is "N". This happens whether or not
                    ' the position was included above.
                    If rKP.KVParechnungsnr = 0 Then
                        FlagMPreminder = True
                    End If
                End If
            End If
        Next


        ' #####################################################################################
        ' ===================================== Durchlauf Sonderwunsch =================================
        ' #####################################################################################
        If colZt.Count > 0 Then
            ' The colZt.Count guard is needed because Item(0) is read below. A special request
            ' counts when its stage is selected, or when its code sorts at or before the first
            ' selected stage. Requests of earlier stages that were never billed are therefore
            ' picked up as well.
            For I = 1 To rHKL.Count_KVERTRAG_SWP
                rHK = rHKL.Get_KVERTRAG_SWP(I)
                ' Positionen der laufenden Zahlung aufaddieren
                If colZt.BinarySearch(rHK.KSPzahlung) >= 0 Or rHK.KSPzahlung <= colZt.Item(0) Then

                    arKopf.ARKnetto += rHK.KSPnetto
                    arKopf.ARKmwst += rHK.KSPmwst
                    arKopf.ARKbrutto += rHK.KSPbrutto

                    ' ############################################################################
                    ' #### Eigenmittel Rest vorhanden
                    ' ############################################################################
                    If blInternalEigenmittel = True And Not rHK._KSKkzth = "J" Then
                        ' Applies the same own-funds consumption as for contract positions,
                        ' continuing from what the positions left. Requests marked "J" in _KSKkzth
                        ' neither consume own funds nor get a flag.
                        If eigenmittel_rest > 0 Then
                            If rHK.KSPbrutto <= eigenmittel_rest Then
                                arKopf.ARKkzEM = "1"
                                eigenmittel_rest -= CDbl(rHK.KSPbrutto)
                            Else
                                arKopf.ARKkzEM = "3"
                                eigenmittel_rest = 0
                            End If
                        Else
                            If arKopf.ARKkzEM = vbNullString Then
                                arKopf.ARKkzEM = "2"
                            End If
                        End If
                    End If
                End If
            Next
        End If

        If Abruftyp = "AZ" Then
            ' An AZ invoice ignores the totals from the pass. Net and gross both take the amount
            ' typed into txtARKbrutto, and VAT is 0.
            arKopf.ARKnetto = txtARKbrutto.Value
            arKopf.ARKmwst = 0
            arKopf.ARKbrutto = txtARKbrutto.Value
        End If

        ' A zero gross total means nothing qualified. Without customer option 28 the result is 0,
        ' with a message when a contract number is on the form. With option 28, SRV may go ahead
        ' after a Yes answer, and other types stop with the message. A run without a contract
        ' number carries on with a zero invoice.
        If arKopf.ARKbrutto = 0 Then
            ' Keine Positionen zu verrechnen.
            If gCustOpt28 <> "J" Then

                If txtARKvertragsnr.Value <> 0 Then
                    MessageBox.Show("Es sind keine Positionen für diese Auswahl " + ControlChars.CrLf + " vorhanden oder sie wurden bereits verrechnet.", "Rechnungsabruf", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Rechnung_erstellen_2 = 0
                    Exit Function
                End If
                Exit Function
            Else
                If txtARKvertragsnr.Value <> 0 Then
                    If Abruftyp = "SRV" Then
                        If MessageBox.Show("Keine Positionen zu verrechnen." + ControlChars.CrLf + "Schlussrechnung trotzdem erstellen?", "Rechnungsabruf", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.No Then
                            Rechnung_erstellen_2 = 0
                            Exit Function
                        End If
                    Else
                        MessageBox.Show("Es sind keine Positionen für diese Auswahl " + ControlChars.CrLf + " vorhanden oder sie wurden bereits verrechnet.", "Rechnungsabruf", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Rechnung_erstellen_2 = 0
                        Exit Function
                    End If
                Else
                    ' Draufdrücken ohne Abrufart auszuwählen - einfach so weitermachen
                End If
            End If
        End If

        ' Checked after the zero test, so an empty selection gets the 'no positions' message
        ' first. A batch whose positions carry different KVPthz values is refused before anything
        ' is written.
        If kostenPerHK Then
            MessageBox.Show("Normale Positionen und Treuhandzahlung " + ControlChars.CrLf + "können nicht gemeinsam abgerechnet werden.", "Rechnungsabruf", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Rechnung_erstellen_2 = 0
            Exit Function
        End If


        ' The record id is drawn only after all checks have passed, so an aborted run uses up no
        ' invoice number.
        arKopf.ARKarechnungsnr = GBO.A_BO.GetNewRecordID("AR")

        ' ##  Rechnungsbeleg aufbauen ##################################################################################################
        If Programmoptionen.PARVK1.x1 <> "M" And Len(CType(txtARKbelegnummer, UltraTextEditor).Value) = 0 Then
            ' An automatic document number is built only when PARVK1.x1 is not "M" and the number
            ' field is empty. Customer option 05 leaves the number empty for tax types other than
            ' "2", and for AZ under type "2". Otherwise GetARBelegnummer builds it from the
            ' numbering settings, project, call type, billing circle and invoice year. Pro-forma
            ' runs get no number.
            If (gCustOpt05 = "J" And rKV.KVKsteuertyp <> "2") Or
                    (gCustOpt05 = "J" And rKV.KVKsteuertyp = "2" And Abruftyp = "AZ") Then
                arKopf.ARKbelegnummer = ""
            Else
                If FlagProforma = False Then
                    arKopf.ARKbelegnummer = A_BO.GetARBelegnummer(Programmoptionen.PARVK1.x1, Programmoptionen.PARVK1.x4, rKV.KVKprojektnr, Abruftyp, xRechnungsnr, rPJ.PJrekreis, txtARKdatum.DateTime.Year.ToString)
                End If
            End If
        Else
            '####################################################################################################
            ' Suche nach dem letzten Beleg

            If Len(CType(txtARKbelegnummer, UltraTextEditor).Text) > 0 Then
                ' In manual mode, or when a number was typed, the typed number is used as it
                ' stands.
                arKopf.ARKbelegnummer = txtARKbelegnummer.Text

                ' Without a contract number, the field is advanced for the next invoice. The
                ' digits after the first "-", or failing that the first "/", are incremented and
                ' keep their width. Example: "RE-000123" gives xref 3, suffix "000123", then 124,
                ' and the text "RE-000124". "0042" without a separator becomes "0043". A
                ' non-numeric suffix throws before the assignment, so the text stays unchanged.
                If txtARKvertragsnr.Value = 0 Then
                    Try
                        Dim x1new As Long
                        Dim xstringnummer As String
                        Dim xref As Long
                        xref = InStr(txtARKbelegnummer.Text, "-", Microsoft.VisualBasic.CompareMethod.Binary)
                        If xref = 0 Then
                            xref = InStr(txtARKbelegnummer.Text, "/", Microsoft.VisualBasic.CompareMethod.Binary)
                        End If
                        If xref > 0 Then
                            xstringnummer = txtARKbelegnummer.Text.Substring(xref)
                            x1new = xstringnummer + 1
                            txtARKbelegnummer.Text = txtARKbelegnummer.Text.Substring(0, xref) + Format(x1new, "000000000".Substring(0, Len(xstringnummer)))
                        Else
                            xstringnummer = txtARKbelegnummer.Text
                            x1new = xstringnummer + 1
                            txtARKbelegnummer.Text = Format(x1new, "000000000".Substring(0, Len(xstringnummer)))
                        End If
                    Catch

                    End Try
                End If
            End If
        End If


        ' #######################################################################################################################
        ' ## Anzahlungs-Check, sonst aus dem KV in den AR übertragen
        ' ## nur bei Anzahlungs-, Aufmaß- und Schlussrechnung
        ' ## im Schlussabruf bereits verrechnete Anzahlungen nicht abziehen
        ' #######################################################################################################################
        If Abruftyp.StartsWith("ZA") Or Abruftyp = "TRV" Or Abruftyp = "SRV" Then

            ' The agreed down payment is read once and taken off gross and net only; VAT stays.
            ' Example: gross 12000, net 10000 and VAT 2000 with 3000 paid become 9000, 7000 and
            ' 2000. ARKazok "J" records the deduction, and the matching negative position is added
            ' once the header exists.
            Anzahlung = A_BO.Anzahlung_Check(rKV.KVKvertragsnr, "Read")
            arKopf.ARKbrutto -= Anzahlung
            arKopf.ARKnetto -= Anzahlung
            ' speichern einer kennzeichnung
            If Anzahlung > 0 Then
                arKopf.ARKazok = "J"
            End If
        End If

        ' #########################################################################################################################################

        If Abruftyp <> "MP" Then
            ' Reset so the interest position further down is written only when interest is
            ' computed in this run.
            zinsbetrag = 0
            ' #########################################################################################################################################
            ' Kaufpreis-Vorschusszinsen (nur Anzahlungs-, Schlussrechnugn und Treuhandzahlung) 
            If Programmoptionen.PARVK5.x4 = "J" And rKV.KVKzinssatz > 0 Then
                ' Interest is offered only when the configured stage PARVK5.z2 is among the
                ' selected stages and the contract has no position 100 yet. Position 100 is
                ' created below once interest is billed, so the question is not asked again for
                ' the same contract.
                If Not colZt.BinarySearch(Programmoptionen.PARVK5.z2.ToString) < 0 Then

                    ' = ermittlung ob der Posten schon drinnen steht 
                    rKP99 = New GBO.KVERTRAG_POS()
                    rKP99 = rKP99.Read_KVERTRAG_POS(nARKvertragsnr, 100)

                    If rKP99 Is Nothing Then
                        If MsgBox("Vorschusszinsen für Kaufpreis berechnen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Zahlungsanforderung") = MsgBoxResult.Yes Then
                            ' Days from signing to the interest date are rounded up, then simple
                            ' interest on a 365-day year is applied. Example: 45 days at 4 % on
                            ' 300000 gives 45 * 12000 / 365 = 1479.45. The amount is added to
                            ' gross and net without VAT.
                            zinstage = Math.Ceiling(rKV.KVKzinsdatum.Subtract(rKV.KVKunterschrift).TotalDays)
                            zinsbetrag = MathRound(zinstage * (CDbl(rKV.KVKzinssatz) * Topliste.kaTopbrutto / 100) / 365, 2)
                            arKopf.ARKbrutto += zinsbetrag
                            arKopf.ARKnetto += zinsbetrag
                        End If
                    End If
                End If
            End If
            ' #########################################################################################################################################

        End If

        ' Header master data comes from the contract and from the shared project record rPJ.
        arKopf.ARKvertragsnr = nARKvertragsnr
        arKopf.ARKadnr = rKV.KVKadnr
        arKopf.ARKadnr2 = rKV.KVKadnr2
        arKopf.ARKprojektnr = rKV.KVKprojektnr
        arKopf.ARKrekreis = rPJ.PJrekreis
        arKopf.ARKmandant = rPJ.PJmandant
        arKopf.ARKvertragsart = rKV.KVKvertragsart
        arKopf.ARKsteuertyp = rKV.KVKsteuertyp
        arKopf.ARKmwstproz = rKV.KVKmwstproz
        arKopf.ARKdatum = txtARKdatum.DateTime.ToShortDateString
        arKopf.ARKfaellig = CType(txtARKfaellig, UltraDateTimeEditor).Value
        ' The open amount starts at the full gross, after the down payment and interest
        ' adjustments.
        arKopf.ARKoffen = arKopf.ARKbrutto
        arKopf.ARKeinbehalt = zinseinbehalt 'Zinsen für Einbehalt
        arKopf.ARKeinbehaltproz = einbehaltsproz 'Einbehalt Prozent

        ' Maps the call type to the invoice kind stored in ARKrechart. IR invoices get no due date
        ' and no open amount. GR is stored with a 0 % VAT rate.
        Select Case Abruftyp
            Case "AZ"
                arKopf.ARKrechart = "A"
                arKopf.ARKazok = "*"
            Case "ZA", "ZAb", "ZAs"
                arKopf.ARKrechart = "V"
            Case "IR"
                arKopf.ARKfaellig = Nothing
                arKopf.ARKoffen = Nothing
                arKopf.ARKrechart = "I"
            Case "MP"
                arKopf.ARKrechart = "N"
            Case "GR"
                arKopf.ARKrechart = "GR"
                arKopf.ARKmwstproz = 0 'Ausgleich ohne MwSt.
            Case "TRV"
                arKopf.ARKrechart = "TR"
            Case "SRV"
                arKopf.ARKrechart = "SR"
        End Select

        arKopf.ARKbereich = rPJ.PJbereich

        arKopf.ARKuser = gWinUser

        ' The header must exist before any position can refer to its number. If the insert fails,
        ' nothing else is written and 0 is returned.
        If arKopf.Insert_AR(arKopf) Then

        Else
            Exit Function
        End If

        ' ###################################################################################################################
        ' ### ANZAHLUNGS- oder SCHLUSSRECHNUNG ##############################################################################
        ' ###################################################################################################################
        If Abruftyp <> "AZ" Then

            ' #########################################################################################################
            ' ANZAHLUNGSCHECK in Schlussrechnung = auf Einzelpositionen verteilen
            ' #########################################################################################################
            Dim replace As Integer = 0
            ' The down payment goes to fixed position 9000 as a negative net and gross with no
            ' VAT, matching the deduction already made on the header.
            If Anzahlung > 0 Then
                Dim rAP = New GBO.AR_POS
                rAP.ARParechnungsnr = arKopf.ARKarechnungsnr
                rAP.ARParechnungspos = 9000
                rAP.ARPpositionsart = "8"
                rAP.ARPtext = "Anzahlung lt. Vereinbarung"
                rAP.ARPnetto = Anzahlung * -1
                rAP.ARPmwst = 0
                rAP.ARPbrutto = rAP.ARPnetto

                ' The down payment is marked as settled only after its position is stored, and
                ' only on real runs. A pro-forma invoice therefore leaves it available for a later
                ' invoice.
                If rAP.Insert_AR_POS(rAP) Then
                Else
                    Exit Function
                End If

                'Anzahlung als verrechnet speichern
                If FlagProforma = False Then A_BO.Anzahlung_Check(rKV.KVKvertragsnr, "Write")

            End If

            ' #########################################################################################################
            ' KAUFPREIS-VORSCHUSSZINSEN
            ' nur falls sie noch nicht in den Kontokorrent geschrieben wurden
            ' #########################################################################################################
            If zinsbetrag <> 0 Then
                ' Interest goes to fixed position 9100. Its text shows period, days, rate and
                ' base, using the same values as the calculation above.
                Dim rAP = New GBO.AR_POS

                rAP.ARParechnungsnr = arKopf.ARKarechnungsnr
                rAP.ARParechnungspos = 9100
                rAP.ARPpositionsart = "9"
                rAP.ARPtext = "Zeitraum: " & rKV.KVKunterschrift.ToShortDateString & " bis " & rKV.KVKzinsdatum.ToShortDateString & " (" & zinstage & " Tage)" & vbLf & Format(rKV.KVKzinssatz, "##0.00") & " % p.a. von EUR " & Format(Topliste.kaTopbrutto, "##,###,##0.00")
                rAP.ARPnetto = zinsbetrag
                rAP.ARPmwst = 0
                rAP.ARPbrutto = zinsbetrag

                If rAP.Insert_AR_POS(rAP) Then
                Else
                    Exit Function
                End If
                ' #######################################################################################
                ' Hinzufügen des Vorschusszinsen-Posten im Vertrag
                ' #######################################################################################
                rKP = rKP.Read_KVERTRAG_POS(nARKvertragsnr, 100)
                ' Contract position 100 records the billed interest together with the invoice link
                ' and due date, so the check above finds it on later runs. If it already exists,
                ' only its amounts are updated.
                If rKP Is Nothing Then
                    rKP = New KVERTRAG_POS
                    rKP.KVPvertragsnr = nARKvertragsnr
                    rKP.KVPposnr = 100
                    rKP.KVPpositionsart = "V"
                    rKP.KVPzahlung = Programmoptionen.PARVK5.z2
                    rKP.KVPtext = A_BO.LadeCodebezeichnung("POSITIONSART", "9", "A")
                    rKP.KVPanteilproz = 0
                    rKP.KVPbrutto = zinsbetrag
                    rKP.KVPmwst = 0
                    rKP.KVPnetto = zinsbetrag

                    rKP.KVParechnungsnr = rAP.ARParechnungsnr
                    rKP.KVParechnungspos = rAP.ARParechnungspos
                    rKP.KVPangefordert = Now
                    rKP.KVPfaellig = arKopf.ARKfaellig

                    If rKP.Insert_KVERTRAG_POS(rKP) Then
                    Else
                        Exit Function
                    End If

                Else
                    rKP.KVPbrutto = zinsbetrag
                    rKP.KVPnetto = zinsbetrag
                    If rKP.Update_KVERTRAG_POS(rKP) Then

                    Else
                        Exit Function
                    End If
                End If


            End If

            ' #########################################################################################################
            ' ### Baulos #############################################################################################
            ' #########################################################################################################
            Dim baulos As New GBO.BAULOS
            ' Without a lot record, kaBaulos is cleared so all period logic below uses the project
            ' dates.
            baulos = baulos.Read_BAULOS(rKV.KVKprojektnr, Topliste.kaBaulos)
            If baulos Is Nothing Then
                Topliste.kaBaulos = ""
            Else
                ' Any lot milestone not later than the 1900 floor counts as unset and takes the
                ' project's date. The period logic therefore never compares against an empty lot
                ' date.
                If Not baulos.BLbaubeginn > #1/1/1900# Then baulos.BLbaubeginn = rPJ.PJbaubeginn
                If Not baulos.BLrohbau > #1/1/1900# Then baulos.BLrohbau = rPJ.PJrohbau
                If Not baulos.BLdach > #1/1/1900# Then baulos.BLdach = rPJ.PJdach
                If Not baulos.BLfenster > #1/1/1900# Then baulos.BLfenster = rPJ.PJfenster
                If Not baulos.BLinstall > #1/1/1900# Then baulos.BLinstall = rPJ.PJinstall
                If Not baulos.BLfliesen > #1/1/1900# Then baulos.BLfliesen = rPJ.PJfliesen
                If Not baulos.BLfertigdat > #1/1/1900# Then baulos.BLfertigdat = rPJ.PJfertigdat
            End If

            ' #########################################################################################################
            ' ### Einträge in AR_POS Durchlauf  1  Rechnungsposten verdichten ##############################################################
            ' #########################################################################################################
            eigenmittel_rest = rKV.KVKTHeigenmittel - rKV.KVKTHeigenmittelRE ' Basis Treuhandrechnungen
            ' Second pass: the own-funds rest is refilled to the same start value, so this pass
            ' splits exactly as the first did. positionseintrag repeats the first pass's selection
            ' rules and must stay in line with them.
            For I = 1 To rKPL.Count_KVERTRAG_POS
                rKP = rKPL.Get_KVERTRAG_POS(I)
                Dim positionseintrag As Boolean = False
                If colZt.BinarySearch(rKP.KVPzahlung) >= 0 Then
                    If (Abrufart = "V" And rKP.KVPpositionsart = "V") Or
                        (Abrufart = "N" And rKP.KVPpositionsart <> "V") Or
                        Abrufart = "B" Then
                        Select Case Abruftyp
                            Case "ZA", "ZAb", "ZAs", "TRV", "SRV"
                                ' nur normale und Treuhand-Zahlungen in Rechnungen zusammenfassen
                                If rKP.KVParechnungsnr = 0 Then
                                    If rKP.KVPpositionsart = "V" Or (rKP.KVPpositionsart <> "V" And rKP.KVPaufZA = True) Then
                                        positionseintrag = True
                                    End If
                                End If
                            Case "IR"
                                If rKP.KVPirechnungsnr = 0 Then
                                    positionseintrag = True
                                End If
                            Case "MP"
                                If rKP.KVParechnungsnr = 0 Then
                                    If rKP.KVPpositionsart <> "V" And rKP.KVPaufZA = False Then
                                        positionseintrag = True
                                    End If
                                End If
                            Case "GR"
                                If rKP.KVParechnungsnr = 0 Then
                                    If rKP.KVPpositionsart = "V" And rKP.KVPposnr < 0 Then
                                        positionseintrag = True
                                    End If
                                End If
                        End Select
                    End If
                End If


                '/////////////////////////////////
                '// Eintrag erstellen
                '/////////////////////////////////
                If positionseintrag = True Then

                    ' Sets the shared xBTVGrate to the position number divided by ten, so position
                    ' 30 gives 3.
                    xBTVGrate = rKP.KVPposnr / 10
                    Dim neuePos As New GBO.AR_POS
                    Dim mwstZugeordnet As Boolean = False

                    neuePos.ARParechnungsnr = arKopf.ARKarechnungsnr

                    ' Invoice positions keep the contract position number, which is also written
                    ' back to the contract row as KVParechnungspos.
                    neuePos.ARParechnungspos = rKP.KVPposnr

                    neuePos.ARPpositionsart = rKP.KVPpositionsart
                    neuePos.ARPtext = rKP.KVPtext
                    neuePos.ARPmwstkz = rKP.KVPmwstkz

                    If rKV.KVKsteuertyp = "2" And FlagTH Then
                        If rKP.KVPposnr <> 99 Then
                            If rKP.KVPpositionsart = "V" Then
                                neuePos.ARPnetto = rKP.KVPnetto
                                neuePos.ARPmwst = 0
                                neuePos.ARPbrutto = rKP.KVPnetto
                            Else
                                ' Treuhändervergütung zu Normalpositionen
                                neuePos.ARPnetto = rKP.KVPnetto
                                neuePos.ARPmwst = rKP.KVPmwst
                                neuePos.ARPbrutto = rKP.KVPbrutto
                            End If
                        Else
                            ' Treuhändervergütung
                            If gMwStPosAnleger = False And bxArch <> 0 Then
                                If MWstZusatz = rKP.KVPzahlung Then
                                    neuePos = neuePos.Read_AR_POS(arKopf.ARKarechnungsnr, bxArch)
                                    neuePos.ARPmwst += rKP.KVPmwst
                                    neuePos.ARPbrutto += rKP.KVPmwst
                                    neuePos.ARPtext = neuePos.ARPtext + vbLf + "sowie die gesamte " + gMwStText

                                    If neuePos.Update_AR_POS(neuePos) Then
                                    Else
                                        Exit Function
                                    End If
                                    mwstZugeordnet = True
                                Else
                                    neuePos.ARPnetto = 0
                                    neuePos.ARPmwst = rKP.KVPmwst
                                    neuePos.ARPbrutto = rKP.KVPmwst

                                End If
                            Else
                                neuePos.ARPnetto = 0
                                neuePos.ARPmwst = rKP.KVPmwst
                                neuePos.ARPbrutto = rKP.KVPmwst
                            End If
                        End If
                    Else
                        neuePos.ARPnetto = rKP.KVPnetto
                        neuePos.ARPmwst = rKP.KVPmwst
                        neuePos.ARPbrutto = rKP.KVPbrutto

                        ' Per-position own-funds split. A position that fits is covered in full.
                        ' Otherwise the rest is taken as gross, and net is backed out at the
                        ' header VAT rate. Example: a rest of 400 at 20 % gives net 400 / 120 *
                        ' 100 = 333.33 and VAT 66.67. The rest then drops by the full gross and is
                        ' clamped at 0, so later positions get "2".
                        If blInternalEigenmittel = True Then
                            If eigenmittel_rest > 0 Then
                                If rKP.KVPbrutto <= eigenmittel_rest Then
                                    neuePos.ARPbruttoEM = rKP.KVPbrutto
                                    neuePos.ARPmwstEM = rKP.KVPmwst
                                    neuePos.ARPnettoEM = rKP.KVPnetto
                                    neuePos.ARPkzEM = "1"
                                Else
                                    neuePos.ARPbruttoEM = eigenmittel_rest
                                    neuePos.ARPnettoEM = MathRound(eigenmittel_rest / (100 + arKopf.ARKmwstproz) * 100, 2)
                                    neuePos.ARPmwstEM = neuePos.ARPbruttoEM - neuePos.ARPnettoEM
                                    neuePos.ARPkzEM = "3"
                                End If
                                eigenmittel_rest -= CDbl(rKP.KVPbrutto)
                                If eigenmittel_rest < 0 Then eigenmittel_rest = 0
                            Else
                                neuePos.ARPkzEM = "2"
                                eigenmittel_rest = 0
                            End If
                        End If

                    End If

                    ' When the VAT of position 99 was folded into an earlier position, that row
                    ' has already been updated and no new row is written.
                    If Not mwstZugeordnet Then
                        neuePos.ARPanteilproz = rKP.KVPanteilproz

                        If rKP.KVPeinbehalt <> 0 Then 'Keine neue Position
                        End If

                        If neuePos.Insert_AR_POS(neuePos) Then

                        Else
                            Exit Function
                        End If
                    End If

                    ' Linking the contract row to the invoice is what makes the 'invoice number =
                    ' 0' filters skip it next time. IR writes the separate interim fields instead,
                    ' leaving the position open for its regular invoice.
                    If Abruftyp <> "IR" Then
                        '//// Aktualisieren VTKopf EINSCHLEIFEN
                        rKP.KVParechnungsnr = neuePos.ARParechnungsnr
                        rKP.KVParechnungspos = neuePos.ARParechnungspos
                        rKP.KVPangefordert = Now
                        rKP.KVPfaellig = arKopf.ARKfaellig
                    End If

                    ' -------------------- Zuschreiben auf IR-Position
                    If Abruftyp = "IR" Then
                        rKP.KVPirechnungsnr = neuePos.ARParechnungsnr
                        rKP.KVPirechnungspos = neuePos.ARParechnungspos
                    End If

                    ' Pro-forma runs write invoice rows but never update contract rows, so the
                    ' same positions stay open for the real invoice.
                    If FlagProforma = False Then
                        If rKP.Update_KVERTRAG_POS(rKP) Then

                        Else
                            Exit Function
                        End If
                    End If

                    ' ########## Positionen merken zur Zuordnung der MwSt-Position (nur wenn die Steuer nicht jeweils einzeln ausgewiesen wird)
                    If gMwStPosAnleger = False And rKP.KVPposnr <> 99 Then
                        ' Remembers the last written position other than 99 and its payment stage.
                        ' The position-99 branch above folds its VAT into that row when both
                        ' belong to the same stage.
                        bxArch = neuePos.ARParechnungspos
                        MWstZusatz = rKP.KVPzahlung
                    End If


                    ' ##########################################################
                    ' HAFTRÜCKLASS verdichten für Zahlungsbedingungen
                    ' ##########################################################
                    Dim zahlungstermin As String = A_BO.LadeCodebezeichnung_2("ZAHLUNGSTERMIN", rKP.KVPzahlung, rKV._PJland)
                    ' The stage code, looked up for the project's country, widens the shared
                    ' service period. xLeistungVon only moves earlier and xLeistungBis only moves
                    ' later, to the stage's start and end milestones. These come from the lot when
                    ' one is set, otherwise from the project. Example for DA: shell on day 10,
                    ' roof on day 40, and a current period of days 20 to 25 give days 10 to 40.
                    Select Case zahlungstermin
                        ' MK-0055 - neue Felder
                        ' MK-0056 - neue Felder
                        Case "BE"
                            ' Vertragsunterschrift
                            If Topliste.kaBaulos = "" Then
                                ' BE starts the period at contract signing. The end moves to
                                ' construction start only when signing comes before it; otherwise
                                ' the end is left as it is.
                                If rKV.KVKunterschrift < rPJ.PJbaubeginn Then
                                    xLeistungVon = rKV.KVKunterschrift ' Vertragsunterschrift von 
                                    xLeistungBis = rPJ.PJbaubeginn ' Baubeginn
                                Else
                                    xLeistungVon = rKV.KVKunterschrift ' Vertragsunterschrift von 
                                End If
                            Else
                                If rKV.KVKunterschrift < baulos.BLbaubeginn Then
                                    xLeistungVon = rKV.KVKunterschrift ' Vertragsunterschrift von 
                                    xLeistungBis = baulos.BLbaubeginn ' Baubeginn
                                Else
                                    xLeistungVon = rKV.KVKunterschrift ' Vertragsunterschrift von 
                                End If

                            End If
                        ' BB: for country version DE or D, the period is construction start alone.
                        ' Elsewhere a land-register date past the code's cut-off is used, and only
                        ' without one does construction start apply.
                        Case "BB"
                            ' Anpassung für DE vom 4. 12. 2020
                            If Länderversion = "DE" Or Länderversion = "D" Then
                                If Topliste.kaBaulos = "" Then
                                    xLeistungVon = rPJ.PJbaubeginn ' Baubeginn
                                    xLeistungBis = rPJ.PJbaubeginn ' Baubeginn
                                Else
                                    xLeistungVon = baulos.BLbaubeginn ' Baubeginn
                                    xLeistungBis = baulos.BLbaubeginn ' Baubeginn
                                End If
                            Else
                                If rKV.KVKgrundbuch > #1/1/1910# Then
                                    xLeistungVon = rKV.KVKgrundbuch ' Versand GB-Auszug
                                    xLeistungBis = rKV.KVKgrundbuch ' Versand GB-Auszug
                                Else
                                    If Topliste.kaBaulos = "" Then
                                        xLeistungVon = rPJ.PJbaubeginn ' Baubeginn
                                        xLeistungBis = rPJ.PJbaubeginn ' Baubeginn
                                    Else
                                        xLeistungVon = baulos.BLbaubeginn ' Baubeginn
                                        xLeistungBis = baulos.BLbaubeginn ' Baubeginn
                                    End If
                                End If
                            End If
                        Case "RD"
                            ' Baubeginn - Richtfest
                            If Topliste.kaBaulos = "" Then
                                ' RD sets the start only while it still holds the far-future
                                ' 'unset' value the code tests for, and extends the end to shell
                                ' completion.
                                If xLeistungVon = #1/1/2050# Then xLeistungVon = rPJ.PJbaubeginn
                                If rPJ.PJrohbau > xLeistungBis Then xLeistungBis = rPJ.PJrohbau
                            Else
                                If xLeistungVon = #1/1/2050# Then xLeistungVon = baulos.BLbaubeginn
                                If baulos.BLrohbau > xLeistungBis Then xLeistungBis = baulos.BLrohbau
                            End If
                        Case "DA"
                            'ROHBAU - DACHBODEN
                            If Topliste.kaBaulos = "" Then
                                If (rPJ.PJrohbau) < xLeistungVon Then xLeistungVon = rPJ.PJrohbau
                                If (rPJ.PJdach) > xLeistungBis Then xLeistungBis = rPJ.PJdach
                            Else
                                If (baulos.BLrohbau) < xLeistungVon Then xLeistungVon = baulos.BLrohbau
                                If (baulos.BLdach) > xLeistungBis Then xLeistungBis = baulos.BLdach
                            End If
                        Case "RI"
                            ' DACHBODEN - INSTALLATION
                            If Topliste.kaBaulos = "" Then
                                ' RI moves the start to the roof date only when that date is
                                ' earlier and not the unset placeholder, then extends the end to
                                ' installation.
                                If rPJ.PJdach < xLeistungVon And rPJ.PJdach <> #1/1/1900# Then xLeistungVon = rPJ.PJdach
                            Else
                                If baulos.BLdach < xLeistungVon And baulos.BLdach <> #1/1/1900# Then xLeistungVon = baulos.BLdach
                            End If

                            If Topliste.kaBaulos = "" Then
                                If (rPJ.PJinstall) > xLeistungBis Then xLeistungBis = rPJ.PJinstall
                            Else
                                If (baulos.BLinstall) > xLeistungBis Then xLeistungBis = baulos.BLinstall
                            End If
                        Case "FF"
                            'INSTALLATION - FENSTER
                            If Topliste.kaBaulos = "" Then
                                If (rPJ.PJinstall) < xLeistungVon Then xLeistungVon = rPJ.PJinstall
                                If (rPJ.PJfenster) > xLeistungBis Then xLeistungBis = rPJ.PJfenster
                            Else
                                If (baulos.BLinstall) < xLeistungVon Then xLeistungVon = baulos.BLinstall
                                If (baulos.BLfenster) > xLeistungBis Then xLeistungBis = baulos.BLfenster
                            End If
                        Case "EF"
                            'FENSTER  - FLIESENLEGUNG 
                            If Topliste.kaBaulos = "" Then
                                If (rPJ.PJfenster) < xLeistungVon Then xLeistungVon = rPJ.PJfenster
                                If (rPJ.PJfliesen) > xLeistungBis Then xLeistungBis = rPJ.PJfliesen
                            Else
                                If (baulos.BLfenster) < xLeistungVon Then xLeistungVon = baulos.BLfenster
                                If (baulos.BLfliesen) > xLeistungBis Then xLeistungBis = baulos.BLfliesen
                            End If
                        Case "BF"
                            'FLIESENLEGUNG - FERTIGSTELLUNG
                            If Topliste.kaBaulos = "" Then
                                If (rPJ.PJfliesen) < xLeistungVon Then xLeistungVon = rPJ.PJfliesen
                                If (rKV.KVKuebergabe) > xLeistungBis Then xLeistungBis = rKV.KVKuebergabe
                            Else
                                If (baulos.BLfliesen) < xLeistungVon Then xLeistungVon = baulos.BLfliesen
                                If (rKV.KVKuebergabe) > xLeistungBis Then xLeistungBis = rKV.KVKuebergabe
                            End If
                    End Select
                    ' Gross amounts of stage HR add to the shared retention total used for the
                    ' payment terms.
                    If zahlungstermin = "HR" Then
                        ' Beim Anlaufen ist noch keine Position automatisch aus HR aufgebaut.
                        xHaftrücklass += rKP.KVPbrutto
                    End If

                    '####################################################
                    ' Zuweisen der Mm-Positionsnummer
                    If Abruftyp = "MP" Or (Abruftyp.StartsWith("ZA") And rKP.KVPpositionsart = "M") Then
                        ' The last MP position, or the last ZA position of kind M, decides which
                        ' stored cost sheet is attached at the end.
                        gemerkt_mmxls = rKP.KVPmmxls
                    End If


                    '####################################################
                End If
                '#####################################################################
                '#####################################################################

            Next

            ' #########################################################################################################
            ' ### Einträge in AR_POS Durchlauf 1.5 Sonderwünsche einfügen #############################################
            ' #########################################################################################################
            For I = 1 To rHKL.Count_KVERTRAG_SWP
                rHK = rHKL.Get_KVERTRAG_SWP(I)
                ' Positionen der laufenden Zahlung aufaddieren
                If colZt.BinarySearch(rHK.KSPzahlung) >= 0 Or rHK.KSPzahlung <= colZt.Item(0) Then

                    ' Counts the special-request positions billed, in a shared field.
                    xAnzSonderwunsch += 1
                    Dim swPos = New GBO.AR_POS

                    swPos.ARParechnungsnr = arKopf.ARKarechnungsnr ' = Bezug auf AR_KOPF

                    ' Special-request positions are numbered request * 10000 + position. Example:
                    ' request 3, position 12 gives 30012, so each request's positions form their
                    ' own block of 10000.
                    swPos.ARParechnungspos = rHK.KSPswnr * 10000 + rHK.KSPposnr

                    swPos.ARPpositionsart = "V"
                    swPos.ARPtext = rHK.KSPtext
                    swPos.ARPmwstkz = rKP.KVPmwstkz

                    swPos.ARPnetto = rHK.KSPnetto
                    swPos.ARPmwst = rHK.KSPmwst
                    swPos.ARPbrutto = rHK.KSPbrutto
                    swPos.ARPanteilproz = rHK.KSPanteilproz

                    ' Carries the request's trust marker over to the invoice row. Marked rows are
                    ' left out of the own-funds split below.
                    swPos.ARPkzth = rHK._KSKkzth

                    If blInternalEigenmittel = True And Not rHK._KSKkzth = "J" Then
                        If eigenmittel_rest > 0 Then
                            If rHK.KSPbrutto <= eigenmittel_rest Then
                                swPos.ARPbruttoEM = rHK.KSPbrutto
                                swPos.ARPmwstEM = rHK.KSPmwst
                                swPos.ARPnettoEM = rHK.KSPnetto
                                swPos.ARPkzEM = "1"
                            Else
                                swPos.ARPbruttoEM = eigenmittel_rest
                                swPos.ARPnettoEM = MathRound(eigenmittel_rest / (100 + arKopf.ARKmwstproz) * 100, 2)
                                swPos.ARPmwstEM = swPos.ARPbruttoEM - swPos.ARPnettoEM
                                swPos.ARPkzEM = "3"
                            End If
                            eigenmittel_rest -= CDbl(rHK.KSPbrutto)
                            If eigenmittel_rest < 0 Then eigenmittel_rest = 0
                        Else
                            swPos.ARPkzEM = "2"
                            eigenmittel_rest = 0
                        End If
                    End If


                    If swPos.Insert_AR_POS(swPos) Then

                    Else
                        Exit Function
                    End If

                    ' Links the request to the invoice. On real runs this update makes the
                    ' KSParechnungsnr = 0 filter skip the request next time.
                    rHK.KSParechnungsnr = swPos.ARParechnungsnr
                    rHK.KSParechnungspos = swPos.ARParechnungspos
                    rHK.KSPangefordert = Now

                    If FlagProforma = False Then
                        If rHK.Update_KVERTRAG_SWP(rHK) Then

                        Else
                            Exit Function
                        End If
                    End If
                    ' Widens the service period the same way as for contract positions, using the
                    ' request's own payment stage.
                    Dim zahlungstermin As String = A_BO.LadeCodebezeichnung_2("ZAHLUNGSTERMIN", rHK.KSPzahlung, rKV._PJland)
                    Select Case zahlungstermin
                        ' MK-0055 - neue Felder
                        ' MK-0056 - neue Felder
                        Case "BE"
                            ' Vertragsunterschrift
                            If Topliste.kaBaulos = "" Then
                                If rKV.KVKunterschrift < rPJ.PJbaubeginn Then
                                    xLeistungVon = rKV.KVKunterschrift ' Vertragsunterschrift von 
                                    xLeistungBis = rPJ.PJbaubeginn ' Baubeginn
                                Else
                                    xLeistungVon = rKV.KVKunterschrift ' Vertragsunterschrift von 
                                End If
                            Else
                                If rKV.KVKunterschrift < baulos.BLbaubeginn Then
                                    xLeistungVon = rKV.KVKunterschrift ' Vertragsunterschrift von 
                                    xLeistungBis = baulos.BLbaubeginn ' Baubeginn
                                Else
                                    xLeistungVon = rKV.KVKunterschrift ' Vertragsunterschrift von 
                                End If

                            End If
                        Case "BB"
                            ' Baubeginn
                            ' Anpassung für DE vom 4. 12. 2020
                            If Länderversion = "DE" Or Länderversion = "D" Then
                                If Topliste.kaBaulos = "" Then
                                    xLeistungVon = rPJ.PJbaubeginn ' Baubeginn
                                    xLeistungBis = rPJ.PJbaubeginn ' Baubeginn
                                Else
                                    xLeistungVon = baulos.BLbaubeginn ' Baubeginn
                                    xLeistungBis = baulos.BLbaubeginn ' Baubeginn
                                End If
                            Else
                                If rKV.KVKgrundbuch > #1/1/1910# Then
                                    xLeistungVon = rKV.KVKgrundbuch ' Versand GB-Auszug
                                    xLeistungBis = rKV.KVKgrundbuch ' Versand GB-Auszug
                                Else
                                    If Topliste.kaBaulos = "" Then
                                        xLeistungVon = rPJ.PJbaubeginn ' Baubeginn
                                        xLeistungBis = rPJ.PJbaubeginn ' Baubeginn
                                    Else
                                        xLeistungVon = baulos.BLbaubeginn ' Baubeginn
                                        xLeistungBis = baulos.BLbaubeginn ' Baubeginn
                                    End If
                                End If
                            End If
                        Case "RD"
                            ' Baubeginn - Richtfest
                            If Topliste.kaBaulos = "" Then
                                If xLeistungVon = #1/1/2050# Then xLeistungVon = rPJ.PJbaubeginn
                                If rPJ.PJrohbau > xLeistungBis Then xLeistungBis = rPJ.PJrohbau
                            Else
                                If xLeistungVon = #1/1/2050# Then xLeistungVon = baulos.BLbaubeginn
                                If baulos.BLrohbau > xLeistungBis Then xLeistungBis = baulos.BLrohbau
                            End If
                        Case "DA"
                            'ROHBAU - DACHBODEN
                            If Topliste.kaBaulos = "" Then
                                If (rPJ.PJrohbau) < xLeistungVon Then xLeistungVon = rPJ.PJrohbau
                                If (rPJ.PJdach) > xLeistungBis Then xLeistungBis = rPJ.PJdach
                            Else
                                If (baulos.BLrohbau) < xLeistungVon Then xLeistungVon = baulos.BLrohbau
                                If (baulos.BLdach) > xLeistungBis Then xLeistungBis = baulos.BLdach
                            End If
                        Case "RI"
                            ' DACHBODEN - INSTALLATION
                            If Topliste.kaBaulos = "" Then
                                If rPJ.PJdach < xLeistungVon Then xLeistungVon = rPJ.PJdach
                                If (rPJ.PJinstall) > xLeistungBis Then xLeistungBis = rPJ.PJinstall
                            Else
                                If baulos.BLdach < xLeistungVon Then xLeistungVon = baulos.BLdach
                                If (baulos.BLinstall) > xLeistungBis Then xLeistungBis = baulos.BLinstall
                            End If
                        Case "FF"
                            'INSTALLATION - FENSTER
                            If Topliste.kaBaulos = "" Then
                                If (rPJ.PJinstall) < xLeistungVon Then xLeistungVon = rPJ.PJinstall
                                If (rPJ.PJfenster) > xLeistungBis Then xLeistungBis = rPJ.PJfenster
                            Else
                                If (baulos.BLinstall) < xLeistungVon Then xLeistungVon = baulos.BLinstall
                                If (baulos.BLfenster) > xLeistungBis Then xLeistungBis = baulos.BLfenster
                            End If
                        Case "EF"
                            'FENSTER  - FLIESENLEGUNG 
                            If Topliste.kaBaulos = "" Then
                                If (rPJ.PJfenster) < xLeistungVon Then xLeistungVon = rPJ.PJfenster
                                If (rPJ.PJfliesen) > xLeistungBis Then xLeistungBis = rPJ.PJfliesen
                            Else
                                If (baulos.BLfenster) < xLeistungVon Then xLeistungVon = baulos.BLfenster
                                If (baulos.BLfliesen) > xLeistungBis Then xLeistungBis = baulos.BLfliesen
                            End If
                        Case "BF"
                            'FLIESENLEGUNG - FERTIGSTELLUNG
                            If Topliste.kaBaulos = "" Then
                                If (rPJ.PJfliesen) < xLeistungVon Then xLeistungVon = rPJ.PJfliesen
                                If rKV.KVKuebergabe > xLeistungBis Then xLeistungBis = rKV.KVKuebergabe
                            Else
                                If (baulos.BLfliesen) < xLeistungVon Then xLeistungVon = baulos.BLfliesen
                                If (rKV.KVKuebergabe) > xLeistungBis Then xLeistungBis = rKV.KVKuebergabe
                            End If
                    End Select
                    If zahlungstermin = "HR" Then
                        ' Beim Anlaufen ist noch keine Position automatisch aus HR aufgebaut.
                        xHaftrücklass += rHK.KSPbrutto
                    End If
                End If

                '###############################################################
                '###############################################################

            Next

            If blInternalEigenmittel And FlagProforma = False Then
                ' Stores how much of the own funds has now been invoiced. Example: 5000 in total
                ' with 1000 left after this run gives KVKTHeigenmittelRE 4000. Skipped on
                ' pro-forma runs, so the next real run starts from the same rest.
                rKV.KVKTHeigenmittelRE = rKV.KVKTHeigenmittel - eigenmittel_rest
                rKV.Update_KVERTRAG_THfelder(rKV)
            End If

            ' ########
            ' Leistungszeitraum
            ' ###
            If xLeistungVon = #1/1/2050# Then xLeistungVon = Date.MinValue
            ' Turns the unset markers into usable values: an unset start becomes Date.MinValue on
            ' the line before, and an unset end copies the start.
            If xLeistungBis = #1/1/1900# Then xLeistungBis = xLeistungVon

            ' The start is then raised to the land-register date when PARVK4.z1 is 0, otherwise to
            ' the signing date, whenever that date is later.
            If Programmoptionen.PARVK4.z1 = 0 Then ' bei Grundbucheinheiten bleibt es beim Vertragsdatum
                If rKV.KVKgrundbuch > xLeistungVon Then xLeistungVon = rKV.KVKgrundbuch
            Else
                If rKV.KVKunterschrift > xLeistungVon Then xLeistungVon = rKV.KVKunterschrift
            End If

            ' nur variabel bei Mehr-Minderkosten
            If Abruftyp = "MP" Then
                ' MP invoices use a fixed period from signing to handover, or to today while no
                ' handover date is set. An unset signing date collapses the period to its end.
                xLeistungVon = rKV.KVKunterschrift
                If rKV.KVKuebergabe > #1/1/1900# Then
                    xLeistungBis = rKV.KVKuebergabe
                Else
                    xLeistungBis = Now.Date
                End If
                If xLeistungVon = #1/1/1900# Then xLeistungVon = xLeistungBis
            End If

            ' 15. 7.2021: Zusammenfassen der Datümer als Strings
            ' Bei Bautenstand gilt das letzte Bautenstandsdatum als Leistungszeitraum.
            If xLeistungVon = xLeistungBis Then
                ' A single date is printed with gDatfmt when it lies strictly between the code's
                ' lower and upper bounds. A date at or below the lower bound prints today's date
                ' instead. Example: start and end both Date.MinValue after defaulting are equal
                ' and below the bound, so today's date is printed. A date at or past the upper
                ' bound leaves xLeistungszeitraum unchanged.
                If xLeistungVon > #1/1/1900# Then
                    If xLeistungVon < #1/1/2100# Then xLeistungszeitraum = Format(xLeistungVon, gDatfmt) ' Vermeidung der Ausgabe des Grundbuchdatums bei Abgeltungen
                Else
                    xLeistungszeitraum = Format(Date.Now, gDatfmt)
                End If
            Else
                ' Two different dates are printed as 'start bis end'. When the end is still unset,
                ' the text notes that the milestone is missing in the master data.
                If xLeistungBis > #1/1/1900# Then
                    xLeistungszeitraum = Format(xLeistungVon, gDatfmt) + " bis " + Format(xLeistungBis, gDatfmt)
                Else
                    xLeistungszeitraum = Format(xLeistungVon, gDatfmt) + " bis *Termin in Stammdaten fehlt*"
                End If
            End If

            ' ==================================================================================================================================
            ' ######################################################################################
            ' ### ANZAHLUNGSRECHNUNG in Tabelle AR_POS ###########################################################################
            ' ######################################################################################
        End If

        If Abruftyp = "AZ" Then
            Dim rAP As New GBO.AR_POS
            rAP.ARParechnungsnr = arKopf.ARKarechnungsnr
            ' An AZ invoice carries exactly one position, number 1 of kind "5", which copies the
            ' header amounts.
            rAP.ARParechnungspos = 1
            rAP.ARPpositionsart = "5"
            rAP.ARPtext = "Anzahlung lt. Vereinbarung"
            rAP.ARPnetto = arKopf.ARKnetto
            rAP.ARPmwst = arKopf.ARKmwst
            rAP.ARPbrutto = arKopf.ARKbrutto
            If rAP.Insert_AR_POS(rAP) Then

            Else
                Exit Function
            End If
        End If


        If FlagProforma = False Then
            ' The contract status is refreshed only on real runs, after all links have been
            ' written.
            Call A_BO.KVERTRAG_UpdateStatus(nARKvertragsnr)
        End If
        If gemerkt_mmxls <> 0 Then
            ' GFdok2Mail returns the stored cost sheet as a list of PDF entries. The file of the
            ' first entry is copied into gFilePath under a name built from the project and a new
            ' store id.
            Try
                Dim tmpAttachment As New ArrayList
                tmpAttachment = A_BO.GFdok2Mail(gemerkt_mmxls, "PDF", tmpAttachment, False, "")
                Dim sourcefilename As String = tmpAttachment(0).STfilename
                Dim targetstoreid As Long = A_BO.GetNewRecordID("ST")
                Dim targetfilename As String = CreateFileName(arKopf.ARKprojektnr, 0, targetstoreid, "AR", "Mehr-Minderkosten")
                ' The copy is named after the new store id, so the MIVILOR and DOK_AR records
                ' below point to it.
                FileCopy(sourcefilename, gFilePath & targetfilename + ".pdf")

                ' MIVILOR aufbauen
                Dim newstore As New GBO.MIVILOR
                ' The store record points at the copied file, with its size left at 0. A failed
                ' insert here returns 0 although the invoice is already stored.
                With newstore
                    .STstoreid = targetstoreid
                    .STtitel = "Mehr-/Minderkostenaufstellung"
                    .STklasse = "0"
                    .STprev = 0
                    .STnext = 0
                    .STrevision = 0
                    .STdatum = Now
                    .STfilesize = 0
                    .STfilename = targetfilename + ".pdf"
                    .STfiletype = "pdf"
                    If newstore.Insert_MIVILOR(newstore) Then
                    Else
                        Exit Function
                    End If
                End With

                ' DOK_AR aufbauen
                Dim neueEinstellung = New GBO.DOK_AR
                ' Links the stored file to the new invoice.
                With neueEinstellung
                    .DARrechnungsnr = arKopf.ARKarechnungsnr
                    .DARstoreid = targetstoreid
                    If neueEinstellung.Insert_DOK_AR(neueEinstellung) Then

                    Else
                        Exit Function
                    End If

                End With
            Catch ex As Exception
                ' Any error in the attachment step, including an empty PDF list, is only reported.
                ' The invoice number is still returned below.
                MsgBox("Fehler beim Erstellen der Mehr-Minderkostenaufstellung" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Rechnung erstellen")
            End Try
        End If

        '###################################################################################################################################
        ' Ende des Ablaufes
        '###################################################################################################################################
        Rechnung_erstellen_2 = arKopf.ARKarechnungsnr ' Rückgabe der neuen Rechnungsnummer
    End Function

End Class
