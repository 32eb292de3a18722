' Fills the report staging tables ZREPORT14, ZREPORT15 and ZREPORT16 for several printed lists of
' this user control. Each filling method first empties its table, then loads records through GBO
' list objects and inserts one row object at a time. Both sales statistics walk projects, then
' their contracts, then each contract's items, counting units per project and per month of the
' year typed in txtSelJahr, and finish with a grand-total row. Zahlungen_Werkvertrag lists a work
' contract's invoices with a running open amount, and Interessentenliste_LetztKontakt lists
' prospects by last contact. Results and filter values go to the print side through fields such as
' xSelect, xWhere, xFoto and xReporttitel.
Imports VELLENIA.syKonstanten
Imports GCON.Status
Imports VELLENIA.syFunktionen
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinTree
Imports VELLENIA
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl

#Region " Vom Designer generierte Variablen "

#End Region

    ''' <summary>
    ''' Writes one ZREPORT14 row per project whose PROJEKTSTATUS lookup does not return "N".
    ''' Verkauft counts qualifying items in every year. VerkauftLfd and V01..V12 count only items
    ''' falling in the selected year.
    ''' </summary>
    Public Sub Verkaufsstatistik()
        ' Indexes 1 to 12 hold month totals summed over all projects for the total row. Monat
        ' comes from DateTime.Month, so it always stays inside the 0..13 bounds.
        Dim x(13) As Integer
        Dim i As Long
        Dim k As Long
        Dim M As Long
        Dim nTotal As Integer
        Dim nVerkauft As Integer
        Dim nLfd As Integer
        Dim ZR14 As GBO.ZREPORT14

        ' The "1=1" condition deletes every row, so the table holds only this run's results.
        GBO.A_BO.Delete_ALL("ZREPORT14", "1=1")

        Dim PList As New GBO.PROJEKTListe
        PList.Load_PROJEKT_Liste("", "", True, False)
        For i = 1 To PList.Count_PROJEKT
            ' rPJ is not declared in this method, so after the loop it still holds the last
            ' project read.
            rPJ = PList.Get_PROJEKT(i)

            ' Skipped projects get no row and add nothing to nTotal.
            If GBO.A_BO.LadeCodebezeichnung_3("PROJEKTSTATUS", rPJ.PJprojektstatus, "A") <> "N" Then
                ZR14 = New GBO.ZREPORT14
                ZR14.PJbereich = GBO.A_BO.LadeCodebezeichnung("BEREICH", rPJ.PJbereich, "A")
                ZR14.PJprojektnr = rPJ.PJprojektnr
                ZR14.PJname = rPJ.PJname
                ZR14.PJkurzzeichen = rPJ.PJkurzzeichen
                ' The outer Trim removes the leading space when PJplz is empty. For example, ""
                ' plus "X" gives " X", which becomes "X".
                ZR14.PJort = Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort)
                ZR14.Jahr = txtSelJahr.Text
                ZR14.Total = rPJ.PJeinheiten + rPJ.PJgewerbe
                nTotal += rPJ.PJeinheiten + rPJ.PJgewerbe

                Dim Kvlist As New GBO.KVERTRAGListe
                Kvlist.Load_KVERTRAG_Liste("", "WHERE KVKprojektnr = " & rPJ.PJprojektnr)
                For k = 1 To Kvlist.Count_KVERTRAG
                    Dim rKV As New GBO.KVERTRAG
                    rKV = Kvlist.Get_KVERTRAG(k)
                    ' With PARSY7.x3 not "U", every contract counts. With "U", a contract counts
                    ' only if KVKunterschrift is after 1/1/1900. Otherwise its items are left out
                    ' even of Verkauft.
                    If rKV.KVKunterschrift > #1/1/1900# Or GBO.Programmoptionen.PARSY7.x3 <> "U" Then

                        ' Monat is KVKdatum's month unless KVKunterschrift is after 1/1/1901. It
                        ' is set from the signing date even when the year test below uses
                        ' KVKdatum.
                        Dim Monat As Integer
                        Monat = rKV.KVKdatum.Month
                        If rKV.KVKunterschrift > #1/1/1901# Then
                            Monat = rKV.KVKunterschrift.Month
                        End If

                        Dim KVTList As New GBO.KVERTRAG_TOPListe
                        KVTList.Load_KVERTRAG_TOP_Liste("",
                                                        "WHERE KVTprojektnr = " & rPJ.PJprojektnr &
                                                        " AND KVTvertragsnr = " & rKV.KVKvertragsnr, False)
                        ' Each contract item is counted as one unit. There is no quantity field.
                        For M = 1 To KVTList.Count_KVERTRAG_TOP
                            Dim rKVT As New GBO.KVERTRAG_TOP
                            rKVT = KVTList.Get_KVERTRAG_TOP(M)

                            ' Only items whose EINHEITENART lookup returns a non-empty text are
                            ' counted.
                            If GBO.A_BO.LadeCodebezeichnung_3("EINHEITENART", rKVT._TOPeinheitenart, "A") <> "" Then
                                ZR14.Verkauft += 1
                                nVerkauft += 1

                                ' The year is compared as text with the text box, so input with
                                ' spaces never matches. With x3 "U", a contract dated in the
                                ' selected year but signed in another year counts in Verkauft but
                                ' not in VerkauftLfd.
                                If (GBO.Programmoptionen.PARSY7.x3 <> "U" And rKV.KVKdatum.Year.ToString = txtSelJahr.Text) _
                                    Or (GBO.Programmoptionen.PARSY7.x3 = "U" And rKV.KVKunterschrift.Year.ToString = txtSelJahr.Text) Then
                                    ZR14.VerkauftLfd += 1
                                    nLfd += 1

                                    If Monat = 1 Then ZR14.V01 += 1
                                    If Monat = 2 Then ZR14.V02 += 1
                                    If Monat = 3 Then ZR14.V03 += 1
                                    If Monat = 4 Then ZR14.V04 += 1
                                    If Monat = 5 Then ZR14.V05 += 1
                                    If Monat = 6 Then ZR14.V06 += 1
                                    If Monat = 7 Then ZR14.V07 += 1
                                    If Monat = 8 Then ZR14.V08 += 1
                                    If Monat = 9 Then ZR14.V09 += 1
                                    If Monat = 10 Then ZR14.V10 += 1
                                    If Monat = 11 Then ZR14.V11 += 1
                                    If Monat = 12 Then ZR14.V12 += 1
                                    ' Mirrors the per-project month counter into the grand-total
                                    ' array.
                                    x(Monat) += 1
                                End If
                            End If
                        Next
                    End If
                Next
                ' The insert happens after all contracts are processed, so an included project
                ' gets a row even with zero sales.
                ZR14.Insert_ZREPORT14(ZR14)
            End If
        Next


        ' The total row is told apart by fixed values: PJbereich "ZZZ", project number 99999999
        ' and Jahr 9999. PJort is left unset.
        ZR14 = New GBO.ZREPORT14
        ZR14.PJbereich = "ZZZ"
        ZR14.PJprojektnr = 99999999
        ZR14.PJname = "** GESAMT **"
        ZR14.PJkurzzeichen = ""
        ZR14.Jahr = 9999
        ZR14.Total = nTotal
        ZR14.Verkauft = nVerkauft
        ZR14.VerkauftLfd = nLfd
        ZR14.V01 = x(1)
        ZR14.V02 = x(2)
        ZR14.V03 = x(3)
        ZR14.V04 = x(4)
        ZR14.V05 = x(5)
        ZR14.V06 = x(6)
        ZR14.V07 = x(7)
        ZR14.V08 = x(8)
        ZR14.V09 = x(9)
        ZR14.V10 = x(10)
        ZR14.V11 = x(11)
        ZR14.V12 = x(12)
        ZR14.Insert_ZREPORT14(ZR14)

        ' Hands the selected year to the report through xSelect and clears any leftover filter in
        ' xWhere.
        xSelect = txtSelJahr.Text
        xWhere = ""

    End Sub

    ''' <summary>
    ''' Same walk and table as Verkaufsstatistik, with three differences. Total uses PJeinheiten
    ''' only. Every contract is processed, with no signing-date or option check. Both the year test
    ''' and the month come from KVKuebergabe.
    ''' </summary>
    Public Sub Verkaufsstatistik_Übergaben()
        Dim x(13) As Integer
        Dim i As Long
        Dim k As Long
        Dim M As Long
        Dim nTotal As Integer
        Dim nVerkauft As Integer
        Dim nLfd As Integer
        Dim ZR14 As GBO.ZREPORT14

        GBO.A_BO.Delete_ALL("ZREPORT14", "1=1")


        Dim PList As New GBO.PROJEKTListe
        PList.Load_PROJEKT_Liste("", "", True, False)
        For i = 1 To PList.Count_PROJEKT
            rPJ = PList.Get_PROJEKT(i)

            If GBO.A_BO.LadeCodebezeichnung_3("PROJEKTSTATUS", rPJ.PJprojektstatus, "A") <> "N" Then
                ZR14 = New GBO.ZREPORT14
                ZR14.PJbereich = GBO.A_BO.LadeCodebezeichnung("BEREICH", rPJ.PJbereich, "A")
                ZR14.PJprojektnr = rPJ.PJprojektnr
                ZR14.PJname = rPJ.PJname
                ZR14.PJkurzzeichen = rPJ.PJkurzzeichen
                ZR14.PJort = Trim(Trim(rPJ.PJplz) & " " & rPJ.PJort)
                ZR14.Jahr = txtSelJahr.Text
                ' PJgewerbe is not added here, unlike the sales variant.
                ZR14.Total = rPJ.PJeinheiten
                nTotal += rPJ.PJeinheiten

                Dim Kvlist As New GBO.KVERTRAGListe
                Kvlist.Load_KVERTRAG_Liste("", "WHERE KVKprojektnr = " & rPJ.PJprojektnr)
                For k = 1 To Kvlist.Count_KVERTRAG
                    Dim rKV As New GBO.KVERTRAG
                    rKV = Kvlist.Get_KVERTRAG(k)


                    Dim Monat As Integer

                    Dim KVTList As New GBO.KVERTRAG_TOPListe
                    KVTList.Load_KVERTRAG_TOP_Liste("",
                                                    "WHERE KVTprojektnr = " & rPJ.PJprojektnr &
                                                    " AND KVTvertragsnr = " & rKV.KVKvertragsnr, False)

                    For M = 1 To KVTList.Count_KVERTRAG_TOP
                        Dim rKVT As New GBO.KVERTRAG_TOP
                        rKVT = KVTList.Get_KVERTRAG_TOP(M)

                        If GBO.A_BO.LadeCodebezeichnung_3("EINHEITENART", rKVT._TOPeinheitenart, "A") <> "" Then
                            ZR14.Verkauft += 1
                            nVerkauft += 1

                            ' Items whose contract has no KVKuebergabe in the selected year still
                            ' raise Verkauft but no month column.
                            If rKV.KVKuebergabe.Year.ToString = txtSelJahr.Text Then
                                ZR14.VerkauftLfd += 1
                                nLfd += 1
                                Monat = rKV.KVKuebergabe.Month
                                If Monat = 1 Then ZR14.V01 += 1
                                If Monat = 2 Then ZR14.V02 += 1
                                If Monat = 3 Then ZR14.V03 += 1
                                If Monat = 4 Then ZR14.V04 += 1
                                If Monat = 5 Then ZR14.V05 += 1
                                If Monat = 6 Then ZR14.V06 += 1
                                If Monat = 7 Then ZR14.V07 += 1
                                If Monat = 8 Then ZR14.V08 += 1
                                If Monat = 9 Then ZR14.V09 += 1
                                If Monat = 10 Then ZR14.V10 += 1
                                If Monat = 11 Then ZR14.V11 += 1
                                If Monat = 12 Then ZR14.V12 += 1
                                x(Monat) += 1
                            End If
                        End If
                    Next
                Next
                ZR14.Insert_ZREPORT14(ZR14)
            End If
        Next

        ZR14 = New GBO.ZREPORT14
        ' This total row is marked with "***" instead of the "ZZZ" used in Verkaufsstatistik.
        ZR14.PJbereich = "***"
        ZR14.PJprojektnr = 99999999
        ZR14.PJname = "** GESAMT **"
        ZR14.PJkurzzeichen = ""
        ZR14.Jahr = 9999
        ZR14.Total = nTotal
        ZR14.Verkauft = nVerkauft
        ZR14.VerkauftLfd = nLfd
        ZR14.V01 = x(1)
        ZR14.V02 = x(2)
        ZR14.V03 = x(3)
        ZR14.V04 = x(4)
        ZR14.V05 = x(5)
        ZR14.V06 = x(6)
        ZR14.V07 = x(7)
        ZR14.V08 = x(8)
        ZR14.V09 = x(9)
        ZR14.V10 = x(10)
        ZR14.V11 = x(11)
        ZR14.V12 = x(12)
        ZR14.Insert_ZREPORT14(ZR14)

        xSelect = txtSelJahr.Text
        xWhere = ""

    End Sub

    ''' <summary>
    ''' Prepares the photo path for the journal of the address in txtSelAdressnr.
    ''' </summary>
    Public Sub Geschäftsfalljournal()
        Dim rAD As New GBO.ADRESSE
        rAD = rAD.Read_ADRESSE(txtSelAdressnr.Value, False)
        ' xFoto is reset before the lookup, so a missing address leaves an empty path rather than
        ' the previous one.
        xFoto = ""
        If rAD Is Nothing Then Exit Sub
        ' Joins gFilePath with the file name that GetF_STfilename derives from ADfoto, then passes
        ' the result through xFilePath.
        xFoto = xFilePath(gFilePath & GBO.MIVILOR.GetF_STfilename(rAD.ADfoto))
    End Sub

    Public Sub Zahlungen_Lieferanten()

    End Sub

    ''' <summary>
    ''' Passing True adds a blank row for each contract that has no partial or Regie invoices.
    ''' </summary>
    Public Sub Zahlungen_Werkvertrag_alle()
        Zahlungen_Werkvertrag(True)
    End Sub

    ''' <summary>
    ''' Fills ZREPORT15 with the invoice rows of each work contract of txtSelProjektnr, optionally
    ''' limited to the address in txtSelAdressnr. The order is fixed: TR rows, then ER/RR, then an
    ''' optional blank row, then SR and HR.
    ''' </summary>
    Public Sub Zahlungen_Werkvertrag(Optional xAlle As Boolean = False)
        Dim e As Long
        Dim k As Long
        Dim rER As New GBO.ER
        Dim rWV As New GBO.WVERTRAG
        Dim rZR As GBO.ZREPORT15
        Dim ix As Long
        Dim ir As Long

        GBO.A_BO.Delete_ALL("ZREPORT15", "1=1")
        Dim VList As New GBO.WVERTRAGListe
        ' An address value of 0 means no address filter.
        If txtSelAdressnr.Value = 0 Then
            VList.Load_WVERTRAG_Liste("", "WHERE WVprojektnr = " & txtSelProjektnr.Value)
        Else
            VList.Load_WVERTRAG_Liste("", "WHERE WVprojektnr = " & txtSelProjektnr.Value & " AND WVadnr = " & txtSelAdressnr.Value)
        End If
        For e = 1 To VList.Count_WVERTRAG

            rWV = VList.Get_WVERTRAG(e)
            ' ix numbers invoices within one kind. ir is the running sort key across all rows of
            ' the contract.
            ix = 0
            ir = 0

            ' One row object serves all rows of a contract, and each insert writes its current
            ' state. Fields not overwritten, such as WVoffen in the blank row, carry over from the
            ' previous row.
            rZR = New GBO.ZREPORT15
            rZR.PJprojektnr = rWV.WVprojektnr
            rZR.WVprognose = rWV.WVpr_brutto
            rZR.WVoffen = rWV.WVpr_brutto
            rZR.ERwcd = rWV.WVwcode
            rZR.ADadnr = rWV.WVadnr
            rZR.ADsube = rWV._ADsube & ", " & rWV._GEWbezeichnung
            rZR.ERwvnr = rWV.WVwvnr

            Dim ERList As New GBO.ERListe
            ' The optional third argument passed as False is the same for every invoice query
            ' here.
            ERList.Load_ER_Liste("", "WHERE ERrechnungsart = 'TR' AND ERwvnr = " & rWV.WVwvnr & " ORDER BY ERwvnr, ERposnr", False)
            For k = 1 To ERList.Count_ER
                rER = ERList.Get_ER(k)
                ix += 1
                ir += 1
                rZR.Rechnungsart = ix & ". Teilrechnung"
                rZR.ERerechnungsnr = rER.ERerechnungsnr
                rZR.ERdatum = Format(rER.ERdatum, gDatfmt)
                rZR.ERzahlbetrag = rER.ERzahlbetrag
                rZR.ERdatbezahlt = Format(rER.ERdatbezahlt, gDatfmt)
                ' WVoffen starts at WVpr_brutto and drops by each payment. For example, 1000 with
                ' payments of 300 and 200 shows 700, then 500.
                rZR.WVoffen -= rZR.ERzahlbetrag
                ' Zero-padding makes text order match numeric order, so 2 becomes "00002" and
                ' sorts before "00010".
                rZR.Sort = Format(ir, "00000")
                rZR.Insert_ZREPORT15(rZR)
            Next

            ERList.Load_ER_Liste("", "WHERE (ERrechnungsart = 'ER' or ERrechnungsart = 'RR') AND ERwvnr = " & rWV.WVwvnr & " ORDER BY ERwvnr, ERposnr", False)
            ' Regie invoices are numbered from 1 again, while ir keeps counting.
            ix = 0
            For k = 1 To ERList.Count_ER
                rER = ERList.Get_ER(k)
                ix += 1
                ir += 1
                rZR.Rechnungsart = ix & ". Regierechnung"
                rZR.ERerechnungsnr = rER.ERerechnungsnr
                rZR.ERdatum = Format(rER.ERdatum, gDatfmt)
                rZR.ERzahlbetrag = rER.ERzahlbetrag
                rZR.ERdatbezahlt = Format(rER.ERdatbezahlt, gDatfmt)
                rZR.WVoffen -= rZR.ERzahlbetrag
                rZR.Sort = Format(ir, "00000")
                rZR.Insert_ZREPORT15(rZR)
            Next


            ' ir = 0 means no TR, ER or RR invoice exists. The blank row keeps such a contract
            ' visible with its WVprognose and WVoffen. SR and HR rows may still follow.
            If xAlle And ir = 0 Then
                ir += 1
                rZR.Rechnungsart = ""
                rZR.ERerechnungsnr = ""
                rZR.ERdatum = ""
                rZR.ERzahlbetrag = 0
                rZR.ERdatbezahlt = ""
                rZR.Sort = Format(ir, "00000")
                rZR.Insert_ZREPORT15(rZR)
            End If

            ERList.Load_ER_Liste("", "WHERE ERrechnungsart = 'SR' AND ERwvnr = " & rWV.WVwvnr & " ORDER BY ERwvnr, ERposnr", False)
            For k = 1 To ERList.Count_ER
                rER = ERList.Get_ER(k)
                ir += 1
                rZR.Rechnungsart = "Schlussrechnung"
                rZR.ERerechnungsnr = rER.ERerechnungsnr
                rZR.ERdatum = Format(rER.ERdatum, gDatfmt)
                rZR.ERzahlbetrag = rER.ERzahlbetrag
                rZR.ERdatbezahlt = Format(rER.ERdatbezahlt, gDatfmt)
                ' A final invoice replaces the running open amount with WVhaftrl instead of
                ' subtracting.
                rZR.WVoffen = rWV.WVhaftrl
                rZR.Sort = Format(ir, "00000")
                rZR.Insert_ZREPORT15(rZR)
            Next

            ERList.Load_ER_Liste("", "WHERE ERrechnungsart = 'HR' AND ERwvnr = " & rWV.WVwvnr & " ORDER BY ERwvnr, ERposnr", False)
            For k = 1 To ERList.Count_ER
                rER = ERList.Get_ER(k)
                ir += 1
                rZR.Rechnungsart = "Haftrücklass"
                rZR.ERerechnungsnr = rER.ERerechnungsnr
                rZR.ERdatum = Format(rER.ERdatum, gDatfmt)
                rZR.ERzahlbetrag = rER.ERzahlbetrag
                rZR.ERdatbezahlt = Format(rER.ERdatbezahlt, gDatfmt)
                ' A Haftrücklass row sets the open amount to 0.
                rZR.WVoffen = 0
                rZR.Sort = Format(ir, "00000")
                rZR.Insert_ZREPORT15(rZR)
            Next

        Next

        xWhere = ""
    End Sub

    ''' <summary>
    ''' Fills ZREPORT16 from two sources. First come TOP_STATUS records last changed on or before
    ''' xDatVon. Then come addresses without a project, selected through Load_ADRESSE_Liste2 with
    ''' the from-date.
    ''' </summary>
    Public Sub Interessentenliste_LetztKontakt()
        GBO.A_BO.Delete_ALL("ZREPORT16", "1=1")
        Dim i As Long
        Dim ZR16 As GBO.ZREPORT16

        Dim TSTList As New GBO.TOP_STATUSListe
        ' TSTvkstatus is compared with '4' as text, so the order is by characters rather than by
        ' number.
        TSTList.Load_TOP_STATUS_Liste("", "WHERE TSTvkstatus < '4' and TSTaeda <= '" & xDatVon & "'", Nothing)

        For i = 1 To TSTList.Count_TOP_STATUS
            Dim TST As New GBO.TOP_STATUS
            TST = TSTList.Get_TOP_STATUS(i)

            ' Each filter applies only when its selection is active. With SelProjektnr = 2, both
            ' the project and the Bereich filters can apply. GoTo Weiter skips the insert.
            If SelProjektnr > 0 And txtSelProjektnr.Value <> 0 Then If TST.TSTprojektnr <> txtSelProjektnr.Value Then GoTo Weiter
            If SelProjektnr = 2 And txtSelBereich.Value <> "0" Then If TST._PJbereich <> txtSelBereich.SelectedItem.DataValue Then GoTo Weiter
            If SelZuständig And txtSELzustaendig.Value <> "" Then If TST._ADzustaendig <> txtSELzustaendig.Value Then GoTo Weiter

            ZR16 = New GBO.ZREPORT16
            ZR16.Benutzer = TST._ADzustaendig
            ZR16.Bereich = TST._PJbereich
            ZR16.Projektnr = TST.TSTprojektnr
            ZR16.Projekt = TST._PJname
            ZR16.Einheit = TST.TSTeinheitennr
            ZR16.Interessent = TST._ADsube
            ' Datum holds the display text. DatumSort keeps the date value for ordering.
            ZR16.Datum = TST.TSTaeda.ToShortDateString
            ZR16.DatumSort = TST.TSTaeda
            ZR16.Insert_ZREPORT16(ZR16)

' The label sits just before Next, so a skipped record moves straight on to the next one.
Weiter:
        Next

        'Interessenten ohne Projektbezug
        Dim ADList As New GBO.ADRESSEListe

        ' The test reads txtSELzustaendig.Value, but the query uses .Text. Doubling apostrophes
        ' keeps the SQL literal intact, for example "O'X" becomes "O''X".
        If SelZuständig And txtSELzustaendig.Value <> "" Then
            ADList.Load_ADRESSE_Liste2("", "WHERE ADzustaendig = '" & Replace(txtSELzustaendig.Text, "'", "''") & "'", txtSelDatVon.DateTime)
        Else
            ADList.Load_ADRESSE_Liste2("", "", txtSelDatVon.DateTime)
        End If

        For i = 1 To ADList.Count_ADRESSE
            Dim AD As New GBO.ADRESSE
            AD = ADList.Get_ADRESSE(i)

            ZR16 = New GBO.ZREPORT16
            ZR16.Benutzer = AD.ADzustaendig
            ZR16.Bereich = ""
            ZR16.Projektnr = 0
            ZR16.Projekt = "ohne Projekt (Interessentenmaske)"
            ZR16.Einheit = ""
            ZR16.Interessent = AD.ADsube
            ' The contact date falls back in order: _GFVaeda, then _TSTaeda, then ADaeda. A value
            ' counts only if it is after 1/1/1900.
            If AD._GFVaeda > #1/1/1900# Then
                ZR16.Datum = AD._GFVaeda.ToShortDateString
                ZR16.DatumSort = AD._GFVaeda
            Else
                If AD._TSTaeda > #1/1/1900# Then
                    ZR16.Datum = AD._TSTaeda.ToShortDateString
                    ZR16.DatumSort = AD._TSTaeda
                Else
                    ZR16.Datum = AD.ADaeda.ToShortDateString
                    ZR16.DatumSort = AD.ADaeda
                End If
            End If
            ZR16.Insert_ZREPORT16(ZR16)
        Next

        xWhere = ""
        ' The report title shows the from-date in short date form.
        xReporttitel = txtSelDatVon.DateTime.ToShortDateString
    End Sub

End Class
