' Builds one outgoing invoice from a contract's positions and the options chosen on the form, and
' returns the new invoice number or 0. The contract and its positions are loaded, filtered by the
' selected payment dates, the call mode (Abrufart) and the invoice type (Abruftyp), and the
' matching amounts are summed into the invoice header. After the header is stored, the same filter
' runs again to write one invoice position per match and to stamp each contract position with the
' invoice it went into. Proforma runs still write the header and positions, but leave contract
' positions, down-payment records and contract status unchanged.
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports GBO.BibAllg
Imports GBO.Programmoptionen

Partial Public Class AR_NEW
    Inherits System.Windows.Forms.UserControl

    '2006-12-08
    '2006-12-12 Teilabruf mit MP bzw. ZA
    '20071212 MP,IR Standard
    Private Function Rechnung_erstellen(ByVal nARKvertragsnr As Long) As Long
        ' 20090610 Vertragsnr wird in "long" Datentyp hineingecastet. Datensätze mit bestehenden großen Nummern werden
        ' so nicht erkannt und es wird keine Rechnung erstellt werden
        Dim dEinbehalt As Double
        ' Retention values are overwritten, not summed, so the header keeps the figures of the
        ' last qualifying position that has a retention.
        Dim dEinbehaltProz As Double
        Dim lARPrechnungsnr As Long
        Dim cPos As New GBO.CODE_POS
        Dim cAR As New GBO.AR
        Dim cAR_POS As GBO.AR_POS
        Dim cVERTRAG As New GBO.KVERTRAG
        Dim cVERTRAG_POS As New GBO.KVERTRAG_POS
        Dim cVERTRAG_POels As New GBO.KVERTRAG_POSListe
        ' Manually agreed down payment, read only for "ZA…" types; it is subtracted from the
        ' totals and written as a negative first position.
        Dim nAnzahlungNetto As Double

        ' The contract header supplies the tax type, addresses, project and VAT rate copied onto
        ' the invoice below.
        cVERTRAG = cVERTRAG.Read_KVERTRAG(nARKvertragsnr)

        'Übernahme der Einzelpositionen
        gSQLlimit = ""
        ' The shared globals gSQLlimit and gSQLwhere must be set before the list is loaded.
        ' Ordering by KVPposnr makes the invoice positions follow the contract order.
        gSQLwhere = "WHERE KVPvertragsnr = " & nARKvertragsnr & " ORDER BY KVPposnr"
        cVERTRAG_POels.Load_KVERTRAG_POS_Liste(gSQLlimit, gSQLwhere)
        ' The list is indexed from 1 to Count, inclusive.
        For ivTmp As Integer = 1 To cVERTRAG_POels.Count_KVERTRAG_POS
            cVERTRAG_POS = cVERTRAG_POels.Get_KVERTRAG_POS(ivTmp)

            'Zahlungstermin nicht gewählt, => Position nicht ausgeben
            If colZt.BinarySearch(cVERTRAG_POS.KVPzahlung) < 0 Then
                Continue For
            End If

            'Bei Voll- und Teilabrufen nur Vollauftragspositionen ausgeben
            If Abrufart = "V" And cVERTRAG_POS.KVPpositionsart = "V" Or Abrufart = "N" And cVERTRAG_POS.KVPpositionsart <> "V" Or Abrufart = "B" Then
                'Ist Position schon verrechnet, oder (Positionsart oder Mwst nicht auf die Rechnung passen)
                Select Case Abruftyp
                    Case "ZA", "ZAn", "ZAb"
                        ' A position that already carries an invoice number is skipped, so
                        ' repeated runs do not bill it twice.
                        If cVERTRAG_POS.KVParechnungsnr = 0 Then
                            ' Full positions ("V") always qualify. Other positions qualify only
                            ' when the contract's tax type is not "2" and KVPmwstkz is 0.
                            If cVERTRAG.KVKsteuertyp <> "2" And cVERTRAG_POS.KVPpositionsart <> "V" And cVERTRAG_POS.KVPmwstkz = 0 _
                            Or cVERTRAG_POS.KVPpositionsart = "V" Then      'Im IAZ ohne MwST und nur Voll

                                cAR.ARKnetto += cVERTRAG_POS.KVPnetto
                                cAR.ARKmwst += cVERTRAG_POS.KVPmwst
                                cAR.ARKbrutto += cVERTRAG_POS.KVPbrutto

                                If cVERTRAG_POS.KVPeinbehalt > 0 Then
                                    ' The retention is scaled from the position's share back to
                                    ' the full amount. For example, brutto 500, KVPanteilproz 50
                                    ' and KVPeinbehalt 5 give 500 / 50 × 5 = 50.00.
                                    dEinbehalt = MathRound((cVERTRAG_POS.KVPbrutto / CDec(cVERTRAG_POS.KVPanteilproz)) * cVERTRAG_POS.KVPeinbehalt, 2)
                                    dEinbehaltProz = cVERTRAG_POS.KVPeinbehalt
                                End If
                            End If
                        End If

                    Case "IR"
                        ' Invoices of type "IR" use their own marker, KVPirechnungsnr, so they are
                        ' independent of "ZA" and "MP" billing.
                        If cVERTRAG_POS.KVPirechnungsnr = 0 Then
                            cAR.ARKnetto += cVERTRAG_POS.KVPnetto
                            cAR.ARKmwst += cVERTRAG_POS.KVPmwst
                            cAR.ARKbrutto += cVERTRAG_POS.KVPbrutto
                        End If

                    Case "MP"
                        If cVERTRAG_POS.KVParechnungsnr = 0 Then
                            ' For "MP", contracts with tax type "2" take every unbilled position.
                            ' Otherwise only non-full positions with KVPmwstkz = -1 qualify.
                            If cVERTRAG.KVKsteuertyp <> "2" And cVERTRAG_POS.KVPpositionsart <> "V" And cVERTRAG_POS.KVPmwstkz = -1 _
                            Or cVERTRAG.KVKsteuertyp = "2" Then

                                cAR.ARKnetto += cVERTRAG_POS.KVPnetto
                                cAR.ARKmwst += cVERTRAG_POS.KVPmwst
                                cAR.ARKbrutto += cVERTRAG_POS.KVPbrutto
                            End If
                        End If

                    Case Else

                End Select

            End If
        Next
        ' For a down payment the typed gross amount becomes both net and gross, with no VAT, and
        ' replaces whatever the loop summed.
        If txtXXXabruftyp.SelectedItem.DataValue = "AZ" Then
            cAR.ARKnetto = txtARKbrutto.Value
            cAR.ARKmwst = 0
            cAR.ARKbrutto = txtARKbrutto.Value
        End If


        ' A zero gross total means nothing matched. When no contract number is set, execution
        ' falls through and the Long function returns its default of 0.
        If cAR.ARKbrutto = 0 Then
            If txtARKvertragsnr.Value <> 0 Then
                MessageBox.Show("Es sind keine Positionen für ausgewählte Zahlungstermine" & vbCrLf &
                                " vorhanden oder sie wurden bereits verrechnet.", "Rechnungsabruf",
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return 0
            End If
        Else

            ' The new invoice ID is taken before the header is filled, because every position
            ' below references it.
            cAR.ARKarechnungsnr = GBO.A_BO.GetNewRecordID("AR")

            'Keine manuelle Belegnummer => Belegnummer holen
            '2008-08-18 Manuelle Vergabe von Belegnummern ohne manuelle Eingabe
            '2009-12-16 Bereich hinzugefügt
            If PARVK1.x1 <> "M" And Len(txtARKbelegnummer.Value) = 0 Then
                'Wenn Proforma, so keine Nummernvergabe
                If FlagProforma = False Then
                    ' A document number is generated only when numbering is not manual ("M"), the
                    ' field is empty and the run is not proforma. A proforma invoice therefore
                    ' gets no document number here.
                    cAR.ARKbelegnummer = GBO.A_BO.GetARBelegnummer(PARVK1.x1, PARVK1.x4, cVERTRAG.KVKprojektnr, Abruftyp, lARPrechnungsnr, rPJ.PJrekreis, txtARKdatum.DateTime.Year.ToString)
                End If


            Else
                'manuelle Belegnummer
                cAR.ARKbelegnummer = txtARKbelegnummer.Value
            End If
            'manuellen Anzahlungsabzug eintragen
            If Abruftyp.StartsWith("ZA") Then
                ' The deduction lowers gross and net by the same amount and leaves VAT untouched.
                ' For example, 1190/1000 with 200 deducted becomes 990/800.
                nAnzahlungNetto = GBO.A_BO.Anzahlung_Check(cVERTRAG.KVKvertragsnr, "Read")
                cAR.ARKbrutto = cAR.ARKbrutto - nAnzahlungNetto
                cAR.ARKnetto = cAR.ARKnetto - nAnzahlungNetto
                If nAnzahlungNetto > 0 Then cAR.ARKazok = "J"
            End If


            cAR.ARKvertragsnr = nARKvertragsnr
            cAR.ARKadnr = cVERTRAG.KVKadnr
            cAR.ARKadnr2 = cVERTRAG.KVKadnr2
            cAR.ARKprojektnr = cVERTRAG.KVKprojektnr
            '2009-12-16 Bereich hinzugefügt
            cAR.ARKrekreis = rPJ.PJrekreis
            cAR.ARKmandant = rPJ.PJmandant
            cAR.ARKvertragsart = cVERTRAG.KVKvertragsart
            cAR.ARKsteuertyp = cVERTRAG.KVKsteuertyp
            cAR.ARKmwstproz = cVERTRAG.KVKmwstproz
            ' Round-tripping through the short date string drops the time part.
            cAR.ARKdatum = CDate(txtARKdatum.DateTime.ToShortDateString)
            cAR.ARKfaellig = txtARKfaellig.Value

            ' The open amount defaults to gross. "ZAn" overrides it with net below, and "IR" sets
            ' it to 0.
            cAR.ARKoffen = cAR.ARKbrutto
            cAR.ARKeinbehalt = dEinbehalt
            cAR.ARKeinbehaltproz = dEinbehaltProz

            If Abruftyp = "ZAn" Then cAR.ARKoffen = cAR.ARKnetto

            ' Maps the invoice type to the stored invoice kind. "IR" also clears the due date, and
            ' "ZAn" sets status "1".
            Select Case Abruftyp
                Case "AZ"
                    cAR.ARKrechart = "A"
                    cAR.ARKazok = "*"
                Case "IR"
                    cAR.ARKfaellig = Nothing
                    cAR.ARKoffen = 0
                    cAR.ARKrechart = "I"
                Case "MP"
                    cAR.ARKrechart = "N"
                Case "ZA", "ZAb"
                    cAR.ARKrechart = "V"
                Case "ZAn"
                    cAR.ARKrechart = "V"
                    cAR.ARKstatus = "1"

            End Select
            cAR.ARKbereich = rPJ.PJbereich
            cAR.ARKuser = gWinUser
            ' The header is stored before any position, and the positions are written only if this
            ' insert succeeds.
            If cAR.Insert_AR(cAR) = True Then

                If Abruftyp <> "AZ" Then
                    ' Position numbers run consecutively from 1, with the down-payment deduction
                    ' taking number 1 when present.
                    Dim iARPpos As Integer = 0
                    Dim newaninsert As Boolean
                    'Manuell eigetragener Anzahlungsabzug
                    If nAnzahlungNetto > 0 Then
                        cAR_POS = New GBO.AR_POS
                        cAR_POS.ARParechnungsnr = cAR.ARKarechnungsnr
                        iARPpos = iARPpos + 1
                        cAR_POS.ARParechnungspos = iARPpos
                        cAR_POS.ARPpositionsart = "8"
                        cAR_POS.ARPtext = "Anzahlung lt. Vereinbarung"
                        ' Net is negated and VAT is 0, so gross equals net, which mirrors the
                        ' deduction already applied to the header totals.
                        cAR_POS.ARPnetto = nAnzahlungNetto * (-1)
                        cAR_POS.ARPmwst = 0
                        cAR_POS.ARPbrutto = cAR_POS.ARPnetto
                        If cAR_POS.Insert_AR_POS(cAR_POS) = False Then
                            Exit Function
                        End If
                        ' Recording the down payment as used happens only after its position is
                        ' stored, and never for proforma.
                        If FlagProforma = False Then GBO.A_BO.Anzahlung_Check(cVERTRAG.KVKvertragsnr, "Write")
                    End If
                    ' This loop must apply exactly the same filters as the summing loop above.
                    ' Otherwise the header totals and the stored positions drift apart.
                    For ivTmp As Integer = 1 To cVERTRAG_POels.Count_KVERTRAG_POS
                        cVERTRAG_POS = cVERTRAG_POels.Get_KVERTRAG_POS(ivTmp)
                        newaninsert = False

                        'Zahlungstermin nicht gewählt, => Position nicht ausgeben
                        If colZt.BinarySearch(cVERTRAG_POS.KVPzahlung) < 0 Then
                            Continue For
                        End If

                        'Bei Voll- und Teilabrufen nur Vollauftragspositionen ausgeben
                        If Abrufart = "V" And cVERTRAG_POS.KVPpositionsart = "V" Or Abrufart = "N" And cVERTRAG_POS.KVPpositionsart <> "V" Or Abrufart = "B" Then
                            'Ist Position schon verrechnet, oder (Positionsart oder Mwst nicht auf die Rechnung passen)
                            Select Case Abruftyp
                                Case "ZA", "ZAn", "ZAb"
                                    If cVERTRAG_POS.KVParechnungsnr = 0 Then
                                        If cVERTRAG.KVKsteuertyp <> "2" And cVERTRAG_POS.KVPpositionsart <> "V" And cVERTRAG_POS.KVPmwstkz = 0 _
                                        Or cVERTRAG_POS.KVPpositionsart = "V" Then      'Im IAZ ohne MwST und nur Voll
                                            newaninsert = True
                                        End If
                                    End If

                                Case "IR"
                                    If cVERTRAG_POS.KVPirechnungsnr = 0 Then
                                        newaninsert = True
                                    End If

                                Case "MP"
                                    If cVERTRAG_POS.KVParechnungsnr = 0 Then
                                        If cVERTRAG.KVKsteuertyp <> "2" And cVERTRAG_POS.KVPpositionsart <> "V" And cVERTRAG_POS.KVPmwstkz = -1 _
                                        Or cVERTRAG.KVKsteuertyp = "2" Then
                                            newaninsert = True
                                        End If
                                    End If

                                Case Else

                            End Select

                        End If

                        If newaninsert = True Then


                            cAR_POS = New GBO.AR_POS

                            cAR_POS.ARParechnungsnr = cAR.ARKarechnungsnr
                            iARPpos = iARPpos + 1
                            cAR_POS.ARParechnungspos = iARPpos
                            cAR_POS.ARPpositionsart = cVERTRAG_POS.KVPpositionsart
                            cAR_POS.ARPtext = cVERTRAG_POS.KVPtext

                            cAR_POS.ARPmwstkz = cVERTRAG_POS.KVPmwstkz
                            cAR_POS.ARPnetto = cVERTRAG_POS.KVPnetto
                            cAR_POS.ARPmwst = cVERTRAG_POS.KVPmwst
                            cAR_POS.ARPbrutto = cVERTRAG_POS.KVPbrutto
                            cAR_POS.ARPanteilproz = cVERTRAG_POS.KVPanteilproz

                            If cAR_POS.Insert_AR_POS(cAR_POS) = True Then
                                ' Regular invoices stamp the billing fields, the request time and
                                ' the due date. "IR" stamps only its own fields, so the two kinds
                                ' of billing do not block each other.
                                If Abruftyp <> "IR" Then
                                    cVERTRAG_POS.KVParechnungsnr = cAR_POS.ARParechnungsnr
                                    cVERTRAG_POS.KVParechnungspos = cAR_POS.ARParechnungspos
                                    cVERTRAG_POS.KVPangefordert = Now()
                                    cVERTRAG_POS.KVPfaellig = cAR.ARKfaellig
                                End If

                                If Abruftyp = "IR" Then
                                    cVERTRAG_POS.KVPirechnungsnr = cAR_POS.ARParechnungsnr
                                    cVERTRAG_POS.KVPirechnungspos = cAR_POS.ARParechnungspos
                                End If
                                If FlagProforma = False Then
                                    ' Without this update the contract position stays unbilled and
                                    ' would be picked up again by the next run.
                                    If cVERTRAG_POS.Update_KVERTRAG_POS(cVERTRAG_POS) = False Then
                                        ' Leaving here returns 0, although the header and earlier
                                        ' positions are already stored.
                                        Exit Function
                                    End If
                                End If
                            Else
                                Exit Function
                            End If
                        End If
                    Next
                End If

                'Bei der Anzahlung den Betrag als eine Position anlegen
                If Abruftyp = "AZ" Then
                    ' A down payment becomes a single position, number 1 and type "5", copying the
                    ' header amounts.
                    cAR_POS = New GBO.AR_POS
                    cAR_POS.ARParechnungsnr = cAR.ARKarechnungsnr
                    cAR_POS.ARParechnungspos = 1
                    cAR_POS.ARPpositionsart = "5"
                    cAR_POS.ARPtext = "Anzahlung lt. Vereinbarung"
                    cAR_POS.ARPnetto = cAR.ARKnetto
                    cAR_POS.ARPmwst = cAR.ARKmwst
                    cAR_POS.ARPbrutto = cAR.ARKbrutto

                    If Not cAR_POS.Insert_AR_POS(cAR_POS) Then
                        Exit Function
                    End If
                End If

                ' The contract status is recalculated only after all positions were written, and
                ' only for real invoices.
                If FlagProforma = False Then GBO.A_BO.KVERTRAG_UpdateStatus(nARKvertragsnr)
                Return cAR.ARKarechnungsnr
            End If
        End If

    End Function


End Class
