' Builds report tables for the project chosen in txtSelProjektnr from its sales contracts,
' invoices, payments and units. Zahlungsbilanz empties ZREPORT8, ZREPORT8a and ZREPORT8b. For each
' selected contract it then writes one ZREPORT8 row per down-payment invoice payment, with late
' interest and a running balance, one ZREPORT8A row per contract unit, and ZREPORT8B rows for the
' purchase price and the contract positions. The paid and interest totals are added up in the
' invoice loop before the unit and position rows that repeat them are written. Preisliste empties
' ZREPORT11 and writes one row per non-deleted unit with buyer, price and sold/investor shares;
' Zahlungsbilanz also sets xTitel, and both clear xWhere.
Imports OutlookDataObject
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinListView
Imports System.ComponentModel
Imports Infragistics.Win
Imports VELLENIA.syFunktionen
Imports GCON.EH

Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

#End Region

#Region "zReportVintasoft"
    ''' <summary>
    ''' Passing nVersion "IT" adds ZREPORT8 rows for the off-invoice amounts of each contract; any
    ''' other value, including the default empty string, skips them.
    ''' </summary>
    Sub Zahlungsbilanz(Optional ByVal nVersion As String = "")
        Dim Art As String
        '----------------------------------------------------------------------
        '-- TRUNCATE
        GBO.A_BO.Delete_ALL("ZREPORT8", "1=1")
        GBO.A_BO.Delete_ALL("ZREPORT8a", "1=1")
        GBO.A_BO.Delete_ALL("ZREPORT8b", "1=1")
        '----------------------------------------------------------------------
        '-- Vertrag aufbereiten
        Dim i As Long
        Dim j As Long
        Dim a As Long
        Dim aa As Long

        Dim kVliste As New GBO.KVERTRAGListe
        ' A contract number of 0 selects every contract of the project, and a positive number
        ' selects that single contract; a negative value runs neither load, so the contract loop
        ' does nothing and only the title is set.
        If txtSelKvertragsnr.Value = 0 Then
            kVliste.Load_KVERTRAG_Liste("", "WHERE KVKprojektnr = " & txtSelProjektnr.Value)
        End If
        If txtSelKvertragsnr.Value > 0 Then
            kVliste.Load_KVERTRAG_Liste("", "WHERE KVKprojektnr = " & txtSelProjektnr.Value & " AND KVKvertragsnr = " & txtSelKvertragsnr.Value)
        End If

        Dim anzV As Long = kVliste.Count_KVERTRAG
        For i = 1 To anzV
            ' These accumulators are reset for each contract but not for each invoice. saldo_min_1
            ' therefore carries the running balance across all invoices of one contract, and
            ' festBetrag keeps its last value from one invoice to the next.
            Dim gesamtZinsen As Double = 0
            Dim Bezahltges As Double = 0
            Dim saldo_min_1 As Double = 0
            Dim festBetrag As Double = 0
            Dim alist As New GBO.ARListe
            Dim kposListe As New GBO.KVERTRAG_POSListe
            Dim kav As New GBO.Kaufvertrag_aufbereitet(kVliste.Get_KVERTRAG(i).KVKvertragsnr, "TH") : With kav
                .ExtrasIT(.kaVertragsnr)

                '----------------------------------------------------------------------
                '-- Alle Anzahlungsrechnungen durchlaufen
                alist.Load_AR_Liste("", "WHERE ARKvertragsnr = " & kav.kaVertragsnr & " AND ARKrechart <> 'I' AND ARKstatus <> '4' ORDER BY ARKarechnungsnr")
                Dim rep As GBO.ZREPORT8B
                '----------------------------------------------------------------------
                '-- Alle Anzahlungsrechnungen durchlaufen
                Dim anzR As Long = alist.Count_AR
                ' Invoices are filtered to exclude type 'I' and status '4' and are sorted by
                ' invoice number, which fixes the order in which the running balance builds up.
                For j = 1 To anzR
                    Dim ge As New GBO.AR
                    ge = alist.Get_AR(j)

                    ' Loads only the contract positions booked against this invoice; the first of
                    ' them supplies the payment code mapped to Art below.
                    kposListe.Load_KVERTRAG_POS_Liste("", "WHERE KVPvertragsnr = " & kav.kaVertragsnr & " AND KVParechnungsnr = " & ge.ARKarechnungsnr)
                    Try
                        ' The invoice type comes from the first contract position linked to the
                        ' invoice; codes not listed pass through unchanged. Art is declared
                        ' outside both loops, so if this lookup throws, it is cleared in the
                        ' Catch below.
                        Art = kposListe.Get_KVERTRAG_POS(1).KVPzahlung
                        Select Case Art
                            Case "AG", "AZ", "SW"
                                Art = "1"
                            Case "SG"
                                Art = "2"
                            Case "EX"
                                Art = "3"
                            Case Else
                        End Select
                    Catch ex As Exception
                        Art = ""
                        xTitel = ""
                    End Try
                    '----------------------------------------------------------------------
                    '-- Eintrag in in Tabelle
                    Dim zlList As New GBO.ZAHLUNGListe
                    ' Only payments of type 'K' count, sorted by date, because festBetrag and
                    ' saldo_min_1 depend on the payments arriving in the order they were made.
                    zlList.Load_ZAHLUNG_Liste("", "WHERE ZLGarechnungsnr = " & ge.ARKarechnungsnr & " AND ZLGart = 'K' ORDER BY ZLGarechnungsnr, ZLGdatum")
                    If zlList.Count_ZAHLUNG > 0 Then
                        aa = zlList.Count_ZAHLUNG
                        For a = 1 To aa
                            Dim z1 As New GBO.ZREPORT8
                            '-- aus Vertrag 
                            z1.PJprojektnr = .raProjektnr
                            z1.KVKvertragsnr = .kaVertragsnr
                            z1.KVKsteuertyp = .kaSteuertyp
                            z1.Rechnungsart = Art
                            '-- aus AR
                            z1.ARKbelegnummer = ge.ARKbelegnummer
                            ' Only the first payment row carries the invoice number, date and
                            ' amounts. Later rows leave ARKbrutto unset, so the invoice gross is
                            ' shown once and is not added to the balance again.
                            If a = 1 Then
                                z1.ARKarechnungsnr = ge.ARKarechnungsnr
                                z1.ARKdatum = ge.ARKdatum
                                '-- Wert aus aktueller Anzahlung 
                                z1.ARKnetto = ge.ARKnetto
                                z1.ARKmwst = ge.ARKmwst
                                z1.ARKmwstproz = ge.ARKmwstproz
                                z1.ARKbrutto = ge.ARKbrutto
                            End If
                            z1.ARKfaellig = ge.ARKfaellig
                            '-- aufbereitete Werte aktuelle Zahlung
                            z1.ZLGbetrag = zlList.Get_ZAHLUNG(a).ZLGbetrag
                            z1.ZLGdatum = zlList.Get_ZAHLUNG(a).ZLGdatum

                            ' Interest days run from the due date to the payment date. A payment
                            ' on or before the due date gives zero or negative days, and the Else
                            ' branch then stores no interest.
                            z1.Zinstage = z1.ZLGdatum.Date.Subtract(z1.ARKfaellig.Date).TotalDays
                            If z1.Zinstage > 0 Then
                                If z1.ARKbrutto <> 0 Then
                                    ' Interest uses a 360-day year at the percentage in PARSTD.z2,
                                    ' rounded to 2 places: gross 10,000 at rate 4 paid 30 days
                                    ' late gives 10000 * 4 / 100 / 360 * 30 = 33.33.
                                    z1.Zinsen = VELLENIA.syFunktionen.MathRound(CDbl(z1.ARKbrutto) * GBO.Programmoptionen.PARSTD.z2 / 100 / 360 * z1.Zinstage, 2)
                                Else
                                    ' Later payment rows carry no invoice gross, so interest is
                                    ' charged on festBetrag instead. festBetrag is the invoice
                                    ' gross less all preceding payments. Example:
                                    ' gross 10,000, previous payment 6,000, rate 4, 45 days gives
                                    ' 4000 * 4 / 100 / 360 * 45 = 20.00.
                                    z1.Zinsen = VELLENIA.syFunktionen.MathRound(festBetrag * GBO.Programmoptionen.PARSTD.z2 / 100 / 360 * z1.Zinstage, 2)
                                End If
                            Else
                                z1.Zinstage = 0
                                z1.Zinsen = 0
                            End If

                            ' Tracing gross 10,000 with an on-time payment of 6,000 and then 4,000
                            ' paid 45 days late at rate 4: row 1 gives 10000 - 6000 + 0 + 0 =
                            ' 4000, and row 2 gives 0 - 4000 + 20 + 4000 = 20.
                            z1.Saldo = z1.ARKbrutto - z1.ZLGbetrag + z1.Zinsen + saldo_min_1
                            ' On the first payment of an invoice the open amount restarts from the
                            ' invoice gross; each later payment is subtracted from the remaining
                            ' amount.
                            festBetrag = If(a = 1, ge.ARKbrutto, festBetrag) - z1.ZLGbetrag
                            saldo_min_1 = z1.Saldo
                            ' The running balance is still carried in saldo_min_1, but only the
                            ' invoice's last payment row keeps it in its stored Saldo. Earlier
                            ' rows are written with 0.
                            If a <> zlList.Count_ZAHLUNG Then z1.Saldo = 0
                            z1.Insert_ZREPORT8(z1)

                            ' These totals cover every payment of every invoice of the contract
                            ' and are copied into all ZREPORT8A and ZREPORT8B rows written after
                            ' the invoice loop.
                            Bezahltges += z1.ZLGbetrag
                            gesamtZinsen += z1.Zinsen

                        Next
                    Else
                        ' An invoice without payments yields a single row carrying all invoice
                        ' fields, with interest counted up to today's date.
                        Dim z1 As New GBO.ZREPORT8
                        '-- aus Vertrag 
                        z1.PJprojektnr = .raProjektnr
                        z1.KVKvertragsnr = .kaVertragsnr
                        z1.KVKsteuertyp = .kaSteuertyp
                        z1.Rechnungsart = Art
                        '-- aus AR
                        z1.ARKarechnungsnr = ge.ARKarechnungsnr
                        z1.ARKbelegnummer = ge.ARKbelegnummer
                        z1.ARKdatum = ge.ARKdatum
                        z1.ARKfaellig = ge.ARKfaellig
                        '-- Wert aus aktueller Anzahlung 
                        z1.ARKnetto = ge.ARKnetto
                        z1.ARKmwst = ge.ARKmwst
                        z1.ARKmwstproz = ge.ARKmwstproz
                        z1.ARKbrutto = ge.ARKbrutto
                        '-- aufbereitete Werte aktuelle Zahlung

                        z1.Zinstage = Now.Date.Subtract(z1.ARKfaellig.Date).TotalDays

                        If z1.Zinstage > 0 Then
                            If z1.ARKbrutto <> 0 Then
                                z1.Zinsen = VELLENIA.syFunktionen.MathRound(CDbl(z1.ARKbrutto) * GBO.Programmoptionen.PARSTD.z2 / 100 / 360 * z1.Zinstage, 2)
                            Else
                                ' With no payment rows to update it, festBetrag here holds the
                                ' value left by an earlier invoice of the same contract, or 0 if
                                ' there was none.
                                z1.Zinsen = VELLENIA.syFunktionen.MathRound(festBetrag * GBO.Programmoptionen.PARSTD.z2 / 100 / 360 * z1.Zinstage, 2)
                            End If
                        Else
                            z1.Zinstage = 0
                            z1.Zinsen = 0
                        End If
                        ' With nothing paid, the balance is the full gross plus interest plus the
                        ' balance carried from earlier invoices of this contract.
                        z1.Saldo = z1.ARKbrutto + z1.Zinsen + saldo_min_1
                        saldo_min_1 = z1.Saldo
                        z1.Insert_ZREPORT8(z1)


                    End If
                Next j
                '----------------------------------------------------------------------
                '-- Ohne Rechnung blaufer
                If nVersion = "IT" Then
                    ' For the "IT" version, each non-zero off-invoice net amount becomes a row
                    ' with no invoice number. Its Rechnungsart code of 1, 2 or 3 matches the codes
                    ' assigned to Art above.
                    With kav
                        If Not .OWNetto = 0 Then
                            Dim z8 As New GBO.ZREPORT8
                            z8.PJprojektnr = kav.raProjektnr
                            z8.KVKvertragsnr = kav.kaVertragsnr
                            z8.KVKsteuertyp = kav.kaSteuertyp
                            z8.Rechnungsart = "1"
                            z8.ARKnetto = CDec(.OWNetto)
                            z8.ARKmwst = CDec(.OWMwst)
                            z8.ARKmwstproz = CDec(.OWMwstproz)
                            z8.ARKbrutto = CDec(.OWBrutto)
                            z8.Insert_ZREPORT8(z8)
                        End If
                        If Not .OGNetto = 0 Then
                            Dim z8 As New GBO.ZREPORT8
                            z8.PJprojektnr = kav.raProjektnr
                            z8.KVKvertragsnr = kav.kaVertragsnr
                            z8.KVKsteuertyp = kav.kaSteuertyp
                            z8.Rechnungsart = "2"
                            z8.ARKnetto = CDec(.OGNetto)
                            z8.ARKmwst = CDec(.OGMwst)
                            z8.ARKmwstproz = CDec(.OGMwstproz)
                            z8.ARKbrutto = CDec(.OGBrutto)
                            z8.Insert_ZREPORT8(z8)
                        End If
                        If Not .OENetto = 0 Then
                            Dim z8 As New GBO.ZREPORT8
                            z8.PJprojektnr = kav.raProjektnr
                            z8.KVKvertragsnr = kav.kaVertragsnr
                            z8.KVKsteuertyp = kav.kaSteuertyp
                            z8.Rechnungsart = "3"
                            z8.ARKnetto = CDec(.OENetto)
                            z8.ARKmwst = CDec(.OEMwst)
                            z8.ARKmwstproz = CDec(.OEMwstproz)
                            z8.ARKbrutto = CDec(.OEBrutto)
                            z8.Insert_ZREPORT8(z8)
                        End If
                    End With
                End If
                '----------------------------------------------------------------------
                aa = kav.kaTops.Count
                ' kaTops is indexed from zero, hence j - 1. Each unit row repeats the same
                ' contract-wide purchase price, extras, paid amount and interest.
                For j = 1 To aa
                    Dim kvt As New GBO.KVERTRAG_TOP
                    kvt = kav.kaTops(j - 1)
                    Dim top As New GBO.TOPS
                    ' The unit master record is looked up by project and unit number; its unit
                    ' type also selects the description text read for KVTtext.
                    top = top.Read_TOPS(kav.raProjektnr, kvt.KVTeinheitennr, "")
                    Dim r8 As New GBO.ZREPORT8A
                    r8.PJprojektnr = kav.raProjektnr
                    r8.KVKvertragsnr = kav.kaVertragsnr
                    ' Both buyer names share one field, separated by a line break, even when the
                    ' second name is empty.
                    r8.Kaeufer = kav.kaKäufer1 & vbNewLine & kav.kaKäufer2
                    r8.Tops = kav.kaTopsListe
                    r8.TopsPar = kav.kaTopsListeP
                    '-- aus KVERTRAG_TOP
                    r8.KVTnetto = kvt.KVTnetto
                    r8.KVTmwst = kvt.KVTmwst
                    r8.KVTmwstproz = kvt.KVTmwstproz
                    r8.KVTbrutto = kvt.KVTbrutto
                    '-- aus TOP
                    r8.KVTeinheitennr = top.TOPeinheitennr
                    r8.KVTeinheitenart = top.TOPeinheitenart
                    r8.TOPparifizierung = top.TOPparifizierung
                    r8.KVTtext = GBO.A_BO.LadeCodebezeichnung_2("EINHEITENART", top.TOPeinheitenart, "A")
                    '-- aus Kaufvertrag
                    r8.KaufpreisNetto = CDec(kav.kaTopnetto)
                    r8.KaufpreisMwst = CDec(kav.kaTopmwst)
                    r8.Kaufpreis = CDec(kav.kaTopbrutto)

                    r8.MPnetto = CDec(kav.ExtrasNetto)
                    r8.MPmwstproz = CDec(kav.ExtrasMwstproz)
                    r8.MPmwst = CDec(kav.ExtrasMwst)
                    r8.MPbrutto = CDec(kav.ExtrasBrutto)

                    ' Bezahltges and gesamtZinsen are complete at this point because the invoice
                    ' loop for this contract has already finished.
                    r8.Bezahlt = CDec(Bezahltges)
                    r8.Zinsen = VELLENIA.syFunktionen.MathRound(gesamtZinsen, 2)
                    r8.Insert_ZREPORT8A(r8)
                Next j
                '----------------------------------------------------------------------
                '-- Kaufpreis mit USt brutto         
                rep = New GBO.ZREPORT8B
                rep.PJprojektnr = kav.raProjektnr
                rep.KVKvertragsnr = kav.kaVertragsnr
                ' The purchase-price row gets the fixed position number -10000 instead of a number
                ' taken from a contract position.
                rep.KVPposnr = -10000
                rep.KVPbrutto = CDec(kav.kaTopbrutto)
                rep.KVPtext = "Kaufpreis"
                rep.Kaufpreis = CDec(kav.kaTopbrutto)
                rep.Bezahlt = CDec(Bezahltges)
                rep.Zinsen = VELLENIA.syFunktionen.MathRound(gesamtZinsen, 2)
                rep.Insert_ZREPORT8B(rep)
                '----------------------------------------------------------------------
                '-- Sonderpositionen    
                kposListe.Load_KVERTRAG_POS_Liste("", "WHERE KVPvertragsnr = " & kav.kaVertragsnr & " AND KVPpositionsart = 'V' AND KVPposnr < 0")
                ' Special positions are type 'V' with a negative number, and the next list takes
                ' all types other than 'V'. A type 'V' position numbered zero or higher therefore
                ' appears in neither list.
                anzR = kposListe.Count_KVERTRAG_POS
                For j = 1 To anzR
                    rep = New GBO.ZREPORT8B
                    rep.PJprojektnr = kav.raProjektnr
                    rep.KVKvertragsnr = kav.kaVertragsnr
                    rep.KVPposnr = kposListe.Get_KVERTRAG_POS(j).KVPposnr
                    rep.KVPbrutto = kposListe.Get_KVERTRAG_POS(j).KVPbrutto
                    rep.KVPtext = kposListe.Get_KVERTRAG_POS(j).KVPtext
                    rep.Kaufpreis = CDec(kav.kaTopbrutto)
                    rep.Bezahlt = CDec(Bezahltges)
                    rep.Zinsen = VELLENIA.syFunktionen.MathRound(gesamtZinsen, 2)
                    rep.Insert_ZREPORT8B(rep)
                Next j
                '----------------------------------------------------------------------
                '-- Übrige Positionen 
                kposListe.Load_KVERTRAG_POS_Liste("", "WHERE KVPvertragsnr = " & kav.kaVertragsnr & " AND KVPpositionsart <> 'V'")
                ' Every position that is not of type 'V' is included here, whatever its number and
                ' whether or not it is linked to an invoice.
                anzR = kposListe.Count_KVERTRAG_POS
                For j = 1 To anzR
                    rep = New GBO.ZREPORT8B
                    rep.PJprojektnr = kav.raProjektnr
                    rep.KVKvertragsnr = kav.kaVertragsnr
                    rep.KVPposnr = kposListe.Get_KVERTRAG_POS(j).KVPposnr
                    rep.KVPbrutto = kposListe.Get_KVERTRAG_POS(j).KVPbrutto
                    rep.KVPtext = kposListe.Get_KVERTRAG_POS(j).KVPtext
                    rep.Kaufpreis = CDec(kav.kaTopbrutto)
                    rep.Bezahlt = CDec(Bezahltges)
                    rep.Zinsen = VELLENIA.syFunktionen.MathRound(gesamtZinsen, 2)
                    rep.Insert_ZREPORT8B(rep)
                Next j
                '----------------------------------------------------------------------
                '-- END
                '----------------------------------------------------------------------
            End With
        Next i

        ' The title is set once after all contracts, from the project number and the name looked
        ' up for it.
        xTitel = txtSelProjektnr.Value & "  |  " & GBO.PROJEKT.GetF_PJname(txtSelProjektnr.Value)
        xWhere = ""

    End Sub
    ''' <summary>
    ''' Delegates unchanged to Preisliste.
    ''' </summary>
    Sub Preisliste2()
        Preisliste()
    End Sub
    ''' <summary>
    ''' Writes one ZREPORT11 row per unit of the selected project. Buyer and price come from the
    ''' sales contract when one is linked to the unit, and otherwise from the unit's sales status
    ''' records.
    ''' </summary>
    Sub Preisliste()
        ' Unlike Zahlungsbilanz, this uses Delete_ALL_user to empty the table before the rows are
        ' written.
        GBO.A_BO.Delete_ALL_user("ZREPORT11", "1=1")

        Dim i As Long
        Dim a As Long

        Dim tliste As New GBO.TOPSListe
        ' Units marked '*' in TOPloek are left out.
        tliste.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & txtSelProjektnr.Value & " AND TOPloek <> '*'", False)
        Dim anz As Long = tliste.Count_TOPS
        For i = 1 To anz
            Dim t As New GBO.TOPS
            t = tliste.Get_TOPS(i)

            Dim r11 As New GBO.ZREPORT11
            r11.Verkauft = 0
            ' Status "4" marks the unit as sold to start with; the unsigned-contract branch below
            ' can reset this to 0.
            If t.TOPehstatus = "4" Then
                r11.Verkauft = 1
            End If

            '----------------------------------------------------------------------
            '-- Einheit verkauft 
            Dim kvt As New GBO.KVERTRAG_TOP
            Dim uan As String = ""
            ' If a contract links this unit, buyer and price come from that contract; otherwise
            ' the code falls back to the unit's status records.
            kvt = kvt.Read_KVERTRAG_TOP(t.TOPprojektnr, t.TOPeinheitennr)
            If Not kvt Is Nothing Then

                Dim ka As New GBO.Kaufvertrag_aufbereitet(kvt.KVTvertragsnr, "TH")
                ' The contract counts only when it has a signature date after 1 January 1900, or
                ' when option PARSY7.x3 is not "U". An unsigned contract under option "U" is
                ' treated as unsold.
                If ka.kaUnterschrift > #1/1/1900# Or GBO.Programmoptionen.PARSY7.x3 <> "U" Then

                    r11.Käufer = ka.kaKäufer1
                    ' A second buyer name is appended after " + " only when it is not empty.
                    If Len(ka.kaKäufer2) > 0 Then r11.Käufer = ka.kaKäufer1 & " + " & ka.kaKäufer2
                    r11.Investor = ka.kaInvestor

                    r11.TOPvkISTbrutto = kvt.KVTbrutto
                    ' Net and VAT amounts are copied only for tax type "2"; for other tax types
                    ' only the gross is taken from the contract.
                    If ka.kaSteuertyp = "2" Then
                        r11.TOPvkISTnetto = kvt.KVTnetto
                        r11.TOPvkISTmwst = kvt.KVTmwst
                    End If
                Else
                    r11.Käufer = ""
                    ' Verkauft is forced to 0 here even if the unit status was "4", so the sold
                    ' area and value below drop out.
                    r11.Verkauft = 0
                    r11.Investor = 0
                    r11.TOPvkISTbrutto = t.TOPvkISTbrutto
                End If

            Else
                '----------------------------------------------------------------------
                '-- Einheit verkauft
                Dim tsl As New GBO.TOP_STATUSListe
                Dim anz2 As Long
                Dim b As Long
                ' The fallback collects sales status records with status '4' for this unit; the
                ' unit number is quoted in the condition because it is compared as text.
                tsl.Load_TOP_STATUS_Liste("", "WHERE TSTprojektnr = " & t.TOPprojektnr & " AND TSTeinheitennr = '" & t.TOPeinheitennr & "' AND TSTvkstatus = '4'", Nothing)
                anz2 = tsl.Count_TOP_STATUS
                For b = 1 To anz2
                    ' Only the first two status records are used for the buyer name; any further
                    ' ones are ignored.
                    If b = 1 Then r11.Käufer = tsl.Get_TOP_STATUS(b)._ADsube
                    If b = 2 Then r11.Käufer = r11.Käufer & " + " & tsl.Get_TOP_STATUS(b)._ADsube
                Next
                r11.Investor = 0
                r11.TOPvkISTbrutto = t.TOPvkISTbrutto
                r11.TOPvkISTnetto = 0
                r11.TOPvkISTmwst = 0
            End If
            '----------------------------------------------------------------------
            '-- Projekt
            r11.PJprojektnr = t.TOPprojektnr
            r11.PJname = t._PJname
            r11.PJkurzzeichen = t._PJkurzzeichen
            r11.PJwbf = t._PJwbf
            r11.PJwbfmax = t._PJwbfmax
            '----------------------------------------------------------------------
            '-- TOP
            r11.TOPeinheitennr = t.TOPeinheitennr
            r11.TOPeinheitenart = t.TOPeinheitenart
            r11.Einheitenart = GBO.A_BO.LadeCodebezeichnung("EINHEITENART", r11.TOPeinheitenart, "A")
            r11.Geschoss = GBO.A_BO.LadeCodebezeichnung("GESCHOSS", t.TOPgeschoss, "A")

            r11.TOPzimmer = t.TOPzimmer
            r11.TOPwohnflaeche = t.TOPwohnflaeche
            r11.TOPnutzflaeche = t.TOPnutzflaeche
            r11.TOPgarten = t.TOPgarten
            r11.TOPbalkon = t.TOPbalkon
            r11.TOPterasse = t.TOPterasse
            r11.TOPkellerabteil = t.TOPkellerabteil

            r11.WBF = t._PJwbf
            r11.TOPwbf = t.TOPwbf
            r11.TOPwbfB = t.TOPwbfB
            '-- WBF 
            r11.GB = CDec(t.TOPnutzwert)
            ' Verkauft and Investor act as multipliers. For example, a unit value of 85 with
            ' Verkauft 1 and Investor 0 gives GBv 85 and GBi 0, and the area fields below are
            ' split the same way.
            r11.GBv = CDec(t.TOPnutzwert * r11.Verkauft)
            r11.GBi = CDec(t.TOPnutzwert * r11.Investor)
            '------------------------------------------
            '-- M2
            r11.M2v = CDec(t.TOPwohnflaeche * r11.Verkauft)
            r11.M2i = CDec(t.TOPwohnflaeche * r11.Investor)
            '-- EUR
            If r11.Investor > 0 Then
                r11.EURv = CDec(r11.TOPvkISTnetto * r11.Verkauft)
                r11.EURi = CDec(r11.TOPvkISTnetto * r11.Investor)
            Else
                r11.EURv = CDec(r11.TOPvkISTbrutto * r11.Verkauft)
                r11.EURi = 0
            End If
            r11.Insert_ZREPORT11(r11)

            ' xWhere is cleared on every pass through the loop, so after the loop it is empty
            ' whenever at least one unit was processed.
            Me.xWhere = ""
        Next i

    End Sub
#End Region


End Class
