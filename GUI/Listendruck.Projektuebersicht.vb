' Fills the ZREPORT13 report table with a price list for the project chosen in txtSelProjektnr, in
' two passes over its units. The first pass walks the units whose EINHEITENART flag CTPtxt3 is
' '1'; for a sold unit it folds every unit of the same purchase contract, or every unit reserved
' by the same buyers, into one row with summed areas and prices. The second pass writes one row
' for each unit whose flag differs, such as parking places. The sorted list xSL holds the keys of
' units already reported and is shared by both passes, so the first pass has to run first. Price
' data comes from the contract (Kaufvertrag_aufbereitet) when one exists, otherwise from
' reservation entries in TOP_STATUS.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.Collections
Imports OleDb

Imports Microsoft.VisualBasic
Imports GCON.syMKonstanten
Imports VELLENIA.syFunktionen

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars

Imports GBO
Imports GBO.Programmoptionen

Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl

#Region " Vereinbarungen "
#End Region

#Region " Projektlisten "

#Region " Projektübersicht 3 "

    Public Sub Preisliste3()
        Dim xS, xT, xR As Long
        ' Holds the keys of units already reported, formed as project number concatenated with
        ' unit number and stored as both key and value; all units here belong to one project, so
        ' the concatenation without a separator stays distinct.
        Dim xSL As New SortedList
        Dim xTL As TOPSListe
        Dim xZL As ZREPORT13

        ' Empties the whole report table so each run starts from no rows; this call sits outside
        ' the Try, so a failure here reaches the caller instead of the message box.
        A_BO.Delete_ALL("ZREPORT13", "1=1")
        Try

            'gewählte Projektdaten lesen
            rPJ = rPJ.Read_PROJEKT(txtSelProjektnr.Value)

            xTL = New TOPSListe
            ' The project number goes into the SQL text through CLng, so only a numeric value is
            ' concatenated; ordering by unit number decides which unit of a contract opens its
            ' combined row.
            xTL.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & CLng(txtSelProjektnr.Value) & " AND [Abfrage CODE_POS EINHEITENART].CTPtxt3 = '1' ORDER BY TOPeinheitennr", False)
            For xS = 1 To xTL.Count_TOPS
                Dim xU As Boolean = False
                Dim xV As TOPS = New TOPS
                xV = xTL.Get_TOPS(xS)
                ' A unit already covered by an earlier contract or reservation row gets no row of
                ' its own, so the empty branch skips it.
                If xSL.Contains(xV.TOPprojektnr & xV.TOPeinheitennr) Then
                Else
                    'TOP Haupteinheit Daten bereit stellen
                    xZL = New ZREPORT13
                    xZL.PJprojektnr = xV.TOPprojektnr : xZL.PJname = xV._PJname : xZL.PJkurzzeichen = xV._PJkurzzeichen
                    xZL.PJwbf = xV._PJwbf
                    xZL.Baulos = xV.TOPbaulos
                    ' The Haupteinheit flag comes from the code lookup; any value other than "1"
                    ' is stored as "2" in the Else branch.
                    xZL.Haupteinheit = A_BO.LadeCodebezeichnung_3("EINHEITENART", xV.TOPeinheitenart, "A")
                    If xZL.Haupteinheit = "1" Then
                        xZL.Geschoss = A_BO.LadeCodebezeichnung("GESCHOSS", xV.TOPgeschoss, "A")
                        If xV.TOPehstatus = "4" Then xZL.WFLverkauft = xZL.WFL
                        xZL.Zimmer = xV.TOPzimmer
                        xZL.Keller = xV.TOPkellerabteil
                        xZL.Garten = xV.TOPgarten : xZL.Balkon = xV.TOPbalkon : xZL.Terrasse = xV.TOPterasse
                        xZL.Sonstiges = xV.TOPsonstige
                    Else
                        xZL.Geschoss = A_BO.LadeCodebezeichnung("GESCHOSS", xV.TOPgeschoss, "A") : xZL.Haupteinheit = "2" 'Tiefgarage
                    End If
                    ' -1 is the numeric True value, meaning the unit carries housing subsidy; with
                    ' no fixed amount the subsidy is the per-m² rate times the area, capped at
                    ' PJwbfmax when that is set and smaller than the area.
                    If xV.TOPwbf = -1 Then
                        If xV._PJwbffix = 0 Then
                            If xV._PJwbfmax = 0 Or xV._PJwbfmax > xV.TOPwohnflaeche Then
                                ' Example: PJwbf 500 and 80 m² give (40000 - 49) / 100 = 399.51,
                                ' which rounded to zero places is 400, so WBF is 40000.
                                xZL.WBF = MathRound(((xV._PJwbf * xV.TOPwohnflaeche) - 49) / 100, 0) * 100
                            Else
                                xZL.WBF = MathRound(((xV._PJwbf * xV._PJwbfmax) - 49) / 100, 0) * 100
                            End If
                        Else
                            xZL.WBF = xV._PJwbffix
                        End If
                    End If

                    ' A status "4" unit stays "4" only if it has no tax type, or a signature later
                    ' than 1900, or PARSY7.x3 is not "U"; every other unit is handled as "3"
                    ' (unsold) in this run through the local object.
                    If xV.TOPehstatus = "4" And (xV._KVKsteuertyp = "" Or (xV._KVKunterschrift > #1/1/1900# Or PARSY7.x3 <> "U")) Then
                    Else
                        xV.TOPehstatus = "3"
                    End If

                    If xV.TOPehstatus = "4" Then 'Top verkauft bzw. reserviert
                        'ev. bestehenden bzw. Orginalkaufvertrag feststellen
                        Dim xKT As KVERTRAG_TOP = New KVERTRAG_TOP
                        Dim x7 As String = ""
                        xKT = xKT.Read_KVERTRAG_TOP(xV.TOPprojektnr, xV.TOPeinheitennr)
                        If Not xKT Is Nothing Then 'Bestehender Kaufvertrag gefunden
                            Dim xK As Kaufvertrag_aufbereitet
                            ' Loads the full prepared contract, whose unit list and buyer data
                            ' drive the combined row below.
                            xK = New Kaufvertrag_aufbereitet(xKT.KVTvertragsnr, "TH")
                            'Wohnbauförderung ok
                            If xK.kaWBF <> "J" Then xZL.WBF = 0
                            'Daten vom Kaufvertrag sichern (Handelt es sich um einen Kaufvertrag, der gleichzeitg als Reservierung geführt wird? =>(xV.TOPehstatus = "4") 
                            xZL.Kaeufer = xK.kaKäufer1kurz
                            xZL.Vgebuehr = CDec(xK.kaVertragsgebühr)
                            If Len(xK.kaKäufer2kurz) > 0 Then xZL.Kaeufer = xK.kaKäufer1kurz & "+" & xK.kaKäufer2kurz
                            xZL.ENAN = LadeCodebezeichnung_2("STEUERTYP", xK.kaSteuertyp, "A")
                            xU = (xK.kaInvestor <> 0)
                            ' kaTops is indexed from zero, hence xT - 1; each contract unit is
                            ' registered in xSL so the outer loop later skips it.
                            For xT = 1 To xK.kaTops.Count
                                xKT = xK.kaTops(xT - 1)
                                xSL.Add(xKT.KVTprojektnr & xKT.KVTeinheitennr, xKT.KVTprojektnr & xKT.KVTeinheitennr)
                                If xKT._TOPeinheitenart3 = "1" Then 'Haupteinheit
                                    xZL.WFL += xKT._TOPwohnflaeche
                                    If Len(xZL.TopW) = 0 Then xZL.TopW = xKT._TOPparifizierung Else xZL.TopW &= "+" & xKT._TOPparifizierung
                                    ' In a single-line If the statements joined by colons before
                                    ' Else all belong to the Then part: private buyers add gross
                                    ' prices, investors add net prices.
                                    If Not xU Then xZL.PreisEN += xKT._TOPvkISTbrutto : xZL.EURverkauft += xKT._TOPvkISTbrutto Else xZL.PreisAN += xKT._TOPvkISTnetto : xZL.EURverkauft += xKT._TOPvkISTnetto
                                    xZL.WFLverkauft += xKT._TOPwohnflaeche
                                Else
                                    If Len(xZL.TopTG) = 0 Then xZL.TopTG = xKT._TOPparifizierung Else xZL.TopTG &= "+" & xKT._TOPparifizierung
                                End If
                            Next
                            If xZL.WFL <> 0 And Not xU Then xZL.PreisM2 = xZL.PreisEN / xZL.WFL
                            ' Investor prices are net, so they are grossed up by dividing by (100
                            ' - PJustproz) / 100; example: 200000 net at 20 gives 250000, and over
                            ' 100 m² that is 2500 per m².
                            If xZL.WFL <> 0 And xU Then xZL.PreisM2 = (xZL.PreisAN / ((100 - rPJ.PJustproz) / 100)) / xZL.WFL
                        Else 'Noch keinen Kaufvertrag gefunden (evtl. Reservierung)
                            'KäuferDaten besorgen
                            Dim xTS As TOP_STATUSListe = New TOP_STATUSListe
                            Dim xA1, xA2 As Long

                            ' The unit number is a text literal, so single quotes are doubled to
                            ' keep the SQL string intact; only reservations with status '4' are
                            ' read.
                            xTS.Load_TOP_STATUS_Liste("", "WHERE TSTprojektnr = " & xV.TOPprojektnr & " AND TSTeinheitennr = '" & Replace(xV.TOPeinheitennr, "'", "''") & "' AND TSTvkstatus = '4'", Nothing)
                            For xT = 1 To xTS.Count_TOP_STATUS
                                ' Only the first two reservation entries count; they give the
                                ' buyers' address numbers and names shown as initial, dot and last
                                ' name.
                                If xT = 1 Then
                                    xA1 = xTS.Get_TOP_STATUS(xT).TSTadnr
                                    xZL.Kaeufer = Mid(xTS.Get_TOP_STATUS(xT)._ADvnf2, 1, 1) & "." & xTS.Get_TOP_STATUS(xT)._ADznf1
                                End If
                                If xT = 2 Then
                                    xA2 = xTS.Get_TOP_STATUS(xT).TSTadnr
                                    xZL.Kaeufer = xZL.Kaeufer & "+" & Mid(xTS.Get_TOP_STATUS(xT)._ADvnf2, 1, 1) & "." & xTS.Get_TOP_STATUS(xT)._ADznf1
                                End If
                            Next
                            'PreisDaten zusammen stellen
                            xZL.TopW = xV.TOPparifizierung
                            xZL.WFL += xV.TOPwohnflaeche
                            ' Without a contract the tax type is looked up as code "1", and the
                            ' unit's gross price is taken as its sale value.
                            xZL.ENAN = LadeCodebezeichnung_2("STEUERTYP", "1", "A")
                            'Denn PreisDaten zusammen stellen
                            xZL.PreisEN = xV.TOPvkISTbrutto
                            xZL.WFLverkauft = xV.TOPwohnflaeche
                            xZL.EURverkauft = xZL.PreisEN
                            'Preise für TG und Garage(n) ermitteln
                            xTS.Load_TOP_STATUS_Liste("", "WHERE TSTvkstatus = '4' AND TSTprojektnr = " & xV.TOPprojektnr & " AND TSTvertragsnr = 0 AND (TSTadnr = " & xA1 & " OR TSTadnr = " & xA2 & ") ORDER BY TSTeinheitennr, ADsube", Nothing)
                            For xT = 1 To xTS.Count_TOP_STATUS
                                Dim xTSTT As TOP_STATUS = New TOP_STATUS
                                xTSTT = xTS.Get_TOP_STATUS(xT)
                                ' The current unit is already counted above, and units in xSL
                                ' belong to another row, so neither is added again.
                                If xV.TOPeinheitennr <> xTSTT.TSTeinheitennr And Not xSL.Contains(xTSTT.TSTprojektnr & xTSTT.TSTeinheitennr) Then
                                    Dim xTT1 As New TOPS
                                    xTT1 = xTT1.Read_TOPS(xTSTT.TSTprojektnr, xTSTT.TSTeinheitennr, "")
                                    If xTT1 Is Nothing Then
                                    Else
                                        ' Main units add area and their number to TopW, other
                                        ' units only their number to TopTG; all of them add their
                                        ' gross price.
                                        If LadeCodebezeichnung_3("EINHEITENART", xTT1.TOPeinheitenart, "A") = "1" Then 'Haupteinheit
                                            xZL.WFL += xTT1.TOPwohnflaeche
                                            If Len(xZL.TopW) = 0 Then xZL.TopW = xTT1.TOPparifizierung Else xZL.TopW &= "+" & xTT1.TOPparifizierung
                                        Else
                                            If Len(xZL.TopTG) = 0 Then xZL.TopTG = xTT1.TOPparifizierung Else xZL.TopTG &= "+" & xTT1.TOPparifizierung
                                        End If
                                        xZL.PreisEN += xTT1.TOPvkISTbrutto
                                        xZL.WFLverkauft += xTT1.TOPwohnflaeche
                                        xZL.EURverkauft += xTT1.TOPvkISTbrutto
                                    End If
                                End If
                                ' Every unit found here is registered, so the outer loop writes no
                                ' separate row for it.
                                If Not xSL.Contains(xTSTT.TSTprojektnr & xTSTT.TSTeinheitennr) Then xSL.Add(xTSTT.TSTprojektnr & xTSTT.TSTeinheitennr, xTSTT.TSTprojektnr & xTSTT.TSTeinheitennr)
                            Next
                            'Preis pro m2 (netto dazu rechnen)
                            If xZL.WFL <> 0 Then xZL.PreisM2 = xZL.PreisEN / xZL.WFL
                        End If

                    Else
                        ' Unsold units form a row of their own with list prices only; nothing is
                        ' added to the sold totals.
                        xSL.Add(xV.TOPprojektnr & xV.TOPeinheitennr, xV.TOPprojektnr & xV.TOPeinheitennr)
                        'PreisDaten zusammen stellen
                        xZL.TopW = xV.TOPparifizierung
                        xZL.WFL = xV.TOPwohnflaeche
                        xZL.PreisEN = xV.TOPvkISTbrutto
                        xZL.PreisAN = xV.TOPvkISTnetto
                        If xZL.WFL <> 0 Then xZL.PreisM2 = xZL.PreisEN / xZL.WFL
                    End If
                    ' The row is written at once, so rows inserted before an exception stay in the
                    ' table.
                    xZL.Insert_ZREPORT13(xZL)
                End If
            Next

            'Jetzt alle Tiefgaragen und andere nebenkaufgewidmeten Objekte auflisten
            xTL.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & CLng(txtSelProjektnr.Value) & " AND [Abfrage CODE_POS EINHEITENART].CTPtxt3 <> '1' ORDER BY TOPeinheitennr", False)
            ' Second pass: every unit with a flag other than '1' gets its own row, even when its
            ' contract was already shown with a main unit; xSL here only decides whether the
            ' contract fee is repeated.
            For xS = 1 To xTL.Count_TOPS
                Dim xU As Boolean = False
                Dim xV As TOPS = New TOPS
                xV = xTL.Get_TOPS(xS)
                'TOP Haupteinheit Daten bereit stellen
                xZL = New ZREPORT13
                xZL.PJprojektnr = xV.TOPprojektnr : xZL.PJname = xV._PJname : xZL.PJkurzzeichen = xV._PJkurzzeichen
                xZL.PJwbf = xV._PJwbf
                xZL.Baulos = xV.TOPbaulos
                ' These rows always count as non-main units, with the unit number in TopTG.
                xZL.TopTG = xV.TOPparifizierung
                xZL.Haupteinheit = "2"
                xZL.Geschoss = A_BO.LadeCodebezeichnung("GESCHOSS", xV.TOPgeschoss, "A")
                'Wohnbauförderung
                If xV.TOPwbf = -1 Then
                    ' Same subsidy rule as in the first pass, but the fixed amount and the zero
                    ' check on the cap come from the project record rPJ.
                    If rPJ.PJwbffix = 0 Then
                        If rPJ.PJwbfmax = 0 Or xV._PJwbfmax > xV.TOPwohnflaeche Then
                            xZL.WBF = MathRound(((xV._PJwbf * xV.TOPwohnflaeche) - 49) / 100, 0) * 100
                        Else
                            xZL.WBF = MathRound(((xV._PJwbf * xV._PJwbfmax) - 49) / 100, 0) * 100
                        End If
                    Else
                        xZL.WBF = rPJ.PJwbffix
                    End If
                End If

                If xV.TOPehstatus = "4" And (xV._KVKsteuertyp = "" Or (xV._KVKunterschrift > #1/1/1900# Or PARSY7.x3 <> "U")) Then
                Else
                    xV.TOPehstatus = "3"
                End If

                If xV.TOPehstatus = "4" Then 'Top verkauft bzw. reserviert
                    Dim xKT As New KVERTRAG_TOP
                    Dim x7 As String = ""
                    xKT = xKT.Read_KVERTRAG_TOP(xV.TOPprojektnr, xV.TOPeinheitennr)
                    If Not xKT Is Nothing Then 'Bestehender Kaufvertrag gefunden
                        Dim xK As New Kaufvertrag_aufbereitet(xKT.KVTvertragsnr, "TH")
                        'Daten vom Kaufvertrag sichern (Handelt es sich um einen Kaufvertrag, der gleichzeitg als Reservierung geführt wird? =>(xV.TOPehstatus = "4") 
                        xZL.Kaeufer = xK.kaKäufer1kurz
                        ' The contract fee is shown only if no earlier row has reported a unit of
                        ' this contract, so the fee is not listed twice.
                        If Not xSL.Contains(xV.TOPprojektnr & xV.TOPeinheitennr) Then xZL.Vgebuehr = CDec(xK.kaVertragsgebühr)
                        For xT = 1 To xK.kaTops.Count
                            xKT = xK.kaTops(xT - 1)
                            If Not xSL.Contains(xKT.KVTprojektnr & xKT.KVTeinheitennr) Then xSL.Add(xKT.KVTprojektnr & xKT.KVTeinheitennr, xKT.KVTprojektnr & xKT.KVTeinheitennr)
                        Next
                        If Len(xK.kaKäufer2kurz) > 0 Then xZL.Kaeufer = xK.kaKäufer1kurz & "+" & xK.kaKäufer2kurz
                        xZL.ENAN = LadeCodebezeichnung_2("STEUERTYP", xK.kaSteuertyp, "A")
                        xU = (xK.kaInvestor <> 0)
                        ' Only this unit's own price is added, gross for private buyers and net
                        ' for investors, since the contract's other units have rows of their own.
                        If Not xU Then xZL.PreisEN += xV.TOPvkISTbrutto : xZL.EURverkauft += xV.TOPvkISTbrutto Else xZL.PreisAN += xV.TOPvkISTnetto : xZL.EURverkauft += xV.TOPvkISTnetto
                        xZL.WFLverkauft = xV.TOPwohnflaeche
                        If xZL.WFL <> 0 And Not xU Then xZL.PreisM2 = xZL.PreisEN / xZL.WFL
                        If xZL.WFL <> 0 And xU Then xZL.PreisM2 = (xZL.PreisAN / ((100 - rPJ.PJustproz) / 100)) / xZL.WFL
                    Else 'Es ist kein gültiger Kaufvertrag gefunden worden
                        'KäuferDaten besorgen
                        Dim xTS As New TOP_STATUSListe
                        Dim xA1, xA2 As Long
                        ' Same reservation lookup as in the first pass, limited to this unit;
                        ' unlike the first pass, other units reserved by the same buyers are not
                        ' added.
                        xTS.Load_TOP_STATUS_Liste("", "WHERE TSTprojektnr = " & xV.TOPprojektnr & " AND TSTeinheitennr = '" & Replace(xV.TOPeinheitennr, "'", "''") & "' AND TSTvkstatus = '4'", Nothing)
                        For xT = 1 To xTS.Count_TOP_STATUS
                            If xT = 1 Then
                                xA1 = xTS.Get_TOP_STATUS(xT).TSTadnr
                                xZL.Kaeufer = Mid(xTS.Get_TOP_STATUS(xT)._ADvnf2, 1, 1) & "." & xTS.Get_TOP_STATUS(xT)._ADznf1
                            End If
                            If xT = 2 Then
                                xA2 = xTS.Get_TOP_STATUS(xT).TSTadnr
                                xZL.Kaeufer = xZL.Kaeufer & "+" & Mid(xTS.Get_TOP_STATUS(xT)._ADvnf2, 1, 1) & "." & xTS.Get_TOP_STATUS(xT)._ADznf1
                            End If
                        Next
                        'PreisDaten zusammen stellen
                        xZL.TopTG = xV.TOPparifizierung
                        xZL.PreisEN = xV.TOPvkISTbrutto
                        xZL.ENAN = LadeCodebezeichnung_2("STEUERTYP", "1", "A")
                        'Denn PreisDaten zusammen stellen
                        xZL.WFLverkauft = xV.TOPwohnflaeche
                        xZL.EURverkauft = xZL.PreisEN
                        'Preis pro m2 (netto dazu rechnen)
                        If xZL.WFL <> 0 Then xZL.PreisM2 = xZL.PreisEN / xZL.WFL
                    End If
                Else
                    ' Registers the unsold unit; its row carries only list prices.
                    xSL.Add(xV.TOPprojektnr & xV.TOPeinheitennr, xV.TOPprojektnr & xV.TOPeinheitennr)
                    'PreisDaten zusammen stellen
                    xZL.PreisEN = xV.TOPvkISTbrutto
                    xZL.PreisAN = xV.TOPvkISTnetto
                    If xZL.WFL <> 0 Then xZL.PreisM2 = xZL.PreisEN / xZL.WFL
                End If
                xZL.Insert_ZREPORT13(xZL)
            Next

            xWhere = ""
        Catch ex As Exception
            ' Any failure shows the full exception text and ends the run; rows already inserted
            ' into ZREPORT13 are not removed here.
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Listendruck Preisliste3")
        End Try
    End Sub
#End Region

#End Region

End Class
