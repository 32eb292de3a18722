' Builds the sales-status report tables (ZREPORT11 per sold unit, ZREPORT18 per project plus
' optional area header rows) from project master data, unit summaries, purchase contracts, unit
' sales statuses and VVK trades. Verwertungsstand_Ausgabe first empties the three work tables,
' then loads the projects that match the filter and runs the same sequence for each one: unit
' sums, contract revenue, a unit-level ZREPORT11 pass, status sums, trade costs and percentages,
' and finally one ZREPORT18 insert. The class field xSelect carries the currency heading, which is
' set from the first included project, and Kostenauswertung clears it before it collects the area,
' project and mandant selection from the form controls and hands them to Kostenauswertung_Ausgabe.
' Any exception stops the run and shows the exception text in a message box.
Imports System.Windows.Forms
Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Shared

Imports Infragistics.Documents.Excel
Imports VELLENIA.syFunktionen
Imports GBO
Imports GBO.A_BO
Imports GBO.Sonderfunktionen
Imports GBO.Programmoptionen
Imports GBO.Translation
Imports GBO.ADRESSE
Imports VELLENIA

Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' With nSumme True, nBereich "0" means all areas, and nMandanten must already be a
    ''' comma-separated list of quoted codes such as "'6','10'", because it is pasted unchanged into
    ''' an IN (...) clause. With nSumme False, nProjektnr 0 means all projects. nJahr is only copied
    ''' into the JAHR column of each row.
    ''' </summary>
    Sub Verwertungsstand_Ausgabe(ByVal nJahr As Long, ByVal nBereich As String, ByVal nProjektnr As Long, Optional ByVal nSumme As Boolean = False, Optional ByVal nMandanten As String = "")

        Dim i As Long
        Dim k As Long
        Dim j As Long
        Dim d As Long
        Dim hx As Double
        Dim hy As Double
        Dim hrep As GBO.ZREPORT18
        Dim hrep1 As GBO.ZREPORT18b
        ' Each unit number from a project's contracts is added here once, and the list is cleared
        ' at the start of every project.
        Dim hlist As Collections.SortedList = New Collections.SortedList
        Dim gcol As Integer = Programmoptionen.PARVK3.z2
        Dim gg As Double

        Select Case gcol
            Case 0, 1, 2, 4
                gg = 0
            Case 12 'kNorm
                gg = 0.5
                gcol = 2
            Case 11
                gg = 5
                gcol = 1
            Case 10
                gg = 50
                gcol = 0
            Case 22 'kNorm
                gg = -0.5
                gcol = 2
            Case 21
                gg = -5
                gcol = 1
            Case 20
                gg = -50
                gcol = 0
            Case 3
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
        End Select

        Dim hstatus As String
        hstatus = Programmoptionen.PARVK4.x3
        If hstatus = "" Then
            hstatus = "J"
        End If

        Dim xBereich As String = ""
        '-------------------------
        ' Löschen Zeiten
        '-------------------------
        A_BO.Delete_ALL_user("ZREPORT11", "1=1")
        ' All three work tables are emptied with the always-true condition "1=1" before any row is
        ' written, so a run never mixes its rows with those of an earlier run.
        A_BO.Delete_ALL_user("ZREPORT18", "1=1")
        A_BO.Delete_ALL_user("ZREPORT18b", "1=1")

        Dim xProjekt As Long
        Dim xSachbearbeiter As Boolean
        Dim dListe As GBO.PROJEKTListe: dListe = New GBO.PROJEKTListe
        ' Every query sorts by PJbereich. Sum mode relies on this to write one block of header
        ' rows per area, because headers are written only when the area changes from one project
        ' to the next.
        If nSumme = True Then
            If nBereich = "0" Then
                dListe.Load_PROJEKT_Liste("", "WHERE PJrohliste <> 'N' and PJprojektstatus >='2' ORDER BY PJbereich", False, True)
            Else
                ' Single quotes in nBereich are doubled so the value stays a valid SQL string
                ' literal. nMandanten is inserted without any change.
                If nMandanten = "" Then dListe.Load_PROJEKT_Liste("", "WHERE PJrohliste <> 'N' and PJprojektstatus >='2' and PJbereich = '" & Replace(nBereich, "'", "''") & "' ORDER BY PJbereich", False, True)
                If nMandanten <> "" Then dListe.Load_PROJEKT_Liste("", "WHERE PJrohliste <> 'N' and PJprojektstatus >='2' and PJbereich = '" & Replace(nBereich, "'", "''") & "'  and PJmandant in (" & nMandanten & ") ORDER BY PJbereich", False, True)
            End If

        Else
            If nProjektnr = 0 Then
                dListe.Load_PROJEKT_Liste("", "WHERE PJrohliste <> 'N' and PJprojektstatus >='2' ORDER BY PJbereich", False, True)
            Else
                ' Loading a single project skips the PJrohliste <> 'N' condition that the other
                ' queries apply. PJprojektstatus >= '2' is compared as a string.
                dListe.Load_PROJEKT_Liste("", "WHERE PJprojektnr = " & nProjektnr & " and PJprojektstatus >='2' ORDER BY PJbereich", False, True)
            End If

        End If


        Dim bGU As Boolean

        Try
            Dim hPJ As Long = dListe.Count_PROJEKT
            For i = 1 To hPJ

                rPJ = dListe.Get_PROJEKT(i)

                ' A loaded project is still skipped unless the second description of its
                ' PROJEKTSTATUS code is "J".
                If A_BO.LadeCodebezeichnung_2("PROJEKTSTATUS", rPJ.PJprojektstatus, "A") <> "J" Then Continue For
                ' xSelect is filled only while it is empty, so the first included project decides
                ' the heading. An area whose third description is "CH" gives "per <date>    in
                ' CHF", and every other area gives EUR.
                If xSelect = "" Then
                    If A_BO.LadeCodebezeichnung_3("BEREICH", rPJ.PJbereich, "A") = "CH" Then
                        xSelect = "per " & Now.ToShortDateString & "    in CHF"
                    Else
                        xSelect = "per " & Now.ToShortDateString & "    in EUR"
                    End If

                End If
                '---------------------------------------------------------------------------------------
                ' Neubewertung der Rohertragsliste für das Auswertungsjahr - ZREPORT11 - Wohnungsebene
                '---------------------------------------------------------------------------------------

                bGU = False

                ' bGU switches the later unit prices and trade amounts from gross to net, for
                ' project type GU or for land IT.
                If A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Or rPJ.PJland = "IT" Then bGU = True

                Dim hEZ As New GBO.Einheiten_Summen(rPJ.PJprojektnr, rPJ.PJland3, rPJ.PJprojektart, "1", "V", "Brutto", True)

                ' If the project is not sales-locked ("J"), or if it is of type GU, the unit
                ' counts and areas from the summary are replaced by the project master values. The
                ' parking count is the sum of garage, outdoor and storage spaces.
                If rPJ.PJvksperre <> "J" Or A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Then

                    hEZ.xxAnzahlWE = rPJ.PJeinheiten
                    hEZ.xxAnzahlGS = rPJ.PJgewerbe
                    hEZ.xxAnzahlAP = rPJ.PJtiefgarage + rPJ.PJparkplaetze + rPJ.PJabstellplaetze
                    hEZ.vxWohn = rPJ.PJeinheitenM2
                    hEZ.vxGesch = rPJ.PJgewerbeM2

                End If

                hx = 0
                hy = 0
                '
                If nSumme = True Then
                    '
                    If xBereich <> rPJ.PJbereich Then
                        '                Land Select ud Insert ZREPORT18
                        Dim hCode As DataTable
                        hCode = New DataTable
                        hCode = A_BO.LadeCodetabelle("PROJEKTSTATUS", "A")
                        Dim hc As Long = hCode.Rows.Count

                        For k = 1 To hc
                            If hCode.Rows(k - 1)("CodeText2") = "J" And hCode.Rows(k - 1)("Code") >= "2" Then
                                hrep = New GBO.ZREPORT18
                                hrep.PJbereich = A_BO.LadeCodebezeichnung("BEREICH", rPJ.PJbereich, "A")
                                ' Quotes are stripped from the mandant list for display. For
                                ' example, "'6','10'" appends "  |  6,10" to the area name.
                                If nMandanten <> "" Then hrep.PJbereich = hrep.PJbereich & "  |  " & nMandanten.Replace("'", "")
                                hrep.PJprojektnr = 0
                                hrep.PJstatus = hCode.Rows(k - 1)("CodeText")
                                hrep.SORT = hCode.Rows(k - 1)("Code")
                                hrep.JAHR = nJahr
                                hrep.Insert_ZREPORT18(hrep, "1")
                            End If
                        Next k
                        xBereich = rPJ.PJbereich
                    End If
                End If
                '
                hlist.Clear()
                '
                ' ZReport18 Insert
                hrep = New GBO.ZREPORT18

                hrep.PJbereich = A_BO.LadeCodebezeichnung("BEREICH", rPJ.PJbereich, "A")
                If nMandanten <> "" Then hrep.PJbereich = hrep.PJbereich & "  |  " & nMandanten.Replace("'", "")
                hrep.PJprojektnr = rPJ.PJprojektnr
                hrep.PJname = rPJ.PJname
                hrep.PJkurzzeichen = rPJ.PJkurzzeichen
                hrep.PJort = rPJ.PJort

                Dim hAdr As GBO.ADRESSE = New GBO.ADRESSE
                If rPJ.PJadbauherr > 0 Then hrep.PJbauherr = hAdr.Read_ADRESSE(rPJ.PJadbauherr, False).ADsube

                hrep.JAHR = nJahr
                hrep.SORT = rPJ.PJprojektstatus
                hrep.PJstatus = A_BO.LadeCodebezeichnung("PROJEKTSTATUS", rPJ.PJprojektstatus, "A")
                hrep.PJwährung = rPJ.PJwcd
                ' Only the first character of the financing description is kept. An empty
                ' description leaves the field empty.
                hrep.PJfinanzierung = Microsoft.VisualBasic.Strings.Left(A_BO.LadeCodebezeichnung("FINANZIERUNG", rPJ.PJfinanzierung, "A"), 1)
                hrep.PJvksperre = rPJ.PJvksperre
                hrep.PJanteil = rPJ.PJanteil
                hrep.Eigenkapital = rPJ.PJekap
                hrep.Obligo = rPJ.PJoblg
                ' Only day and month of the equity and obligo dates are shown, as in "dd.MM.".
                hrep.Stand = Format(rPJ.PJekapD, "dd.MM.")
                hrep.Stand2 = Format(rPJ.PJoblgD, "dd.MM.")
                hrep.GSTflaeche = rPJ.PJgrundflaechenetto
                hrep.WFstk = hEZ.xxAnzahlWE
                hrep.WFstkvk = hEZ.xxAnzahlWEverkauft
                hrep.WFges = hEZ.vxWohn
                hrep.GWstk = hEZ.xxAnzahlGS
                hrep.GWstkvk = hEZ.xxAnzahlGSverkauft
                hrep.GWges = hEZ.vxBüro + hEZ.vxGesch
                ' If no business area is recorded, 100 per business unit is assumed. For example,
                ' 3 units become 300.
                If hrep.GWges = 0 Then hrep.GWges = hrep.GWstk * 100
                hrep.APges = hEZ.xxAnzahlAP
                hrep.APvk = hEZ.xxAnzahlAPverkauft
                hrep.NWges = hEZ.xxNWges
                ' The land-registry share total replaces the utility-value total when the latter
                ' is zero, or for lands D, IT and CH.
                If hrep.NWges = 0 Or rPJ.PJland = "D" Or rPJ.PJland = "IT" Or rPJ.PJland = "CH" Then hrep.NWges = hEZ.xxGBges

                ' The handover date is shown as month/year without a leading zero. A date not
                ' after 1900-01-01 leaves the field empty.
                If rPJ.PJuegabe > DateSerial(1900, 1, 1) Then hrep.Uegabe = rPJ.PJuegabe.Month & "/" & rPJ.PJuegabe.Year

                ' The VAT part that falls on the investor share is taken off. For example, costs
                ' 1000, VAT 200 and share 50 give 1000 - 200*50/100 = 900.
                hrep.Grundkosten = Math.Round(hEZ.xxGrundkosten - hEZ.xxGrundkostenUst * hEZ.xxAnteilAnleger / 100, 2)
                hrep.Errichtungskosten = Math.Round(hEZ.xxErrichtungskosten - hEZ.xxErrichtungskostenUst * hEZ.xxAnteilAnleger / 100, 2)
                hrep.PRust = hEZ.xxPRust
                hrep.UstProz = hEZ.xxUstProz
                hrep.ErlA = rPJ.PJerloesRE
                hrep.ErlP = hEZ.xxErlösPlan + hEZ.GUauftragssumme
                hrep.ErlI = hEZ.xxErlös + hEZ.GUauftragssumme
                hrep.RohNbil = hEZ.xxErlösUnverkauft2

                ' For projects that are not sales-locked, planned revenue, actual revenue and
                ' unsold revenue all take the project's recorded revenue PJerloesRE.
                If rPJ.PJvksperre <> "J" Then
                    hrep.ErlP = hrep.ErlA
                    hrep.ErlI = hrep.ErlA
                    hrep.KosP = hrep.KosA
                    hrep.KosI = hrep.KosA
                    hrep.RohNbil = hrep.ErlA
                End If

                hrep1 = New GBO.ZREPORT18b
                hrep1.PJbereich = A_BO.LadeCodebezeichnung("BEREICH", rPJ.PJbereich, "A")
                hrep1.PJprojektnr = rPJ.PJprojektnr
                hrep1.WEges = hEZ.xxAnzahlWE
                hrep1.GSges = hEZ.xxAnzahlGS
                hrep1.APges = hEZ.xxAnzahlAP

                'MP-p-m2 Schnitt infolge Kaufvertrag im Anlagevermögen berechnen
                Dim kvliste As GBO.KVERTRAGListe: kvliste = New GBO.KVERTRAGListe
                ' Only contracts of type '1' for this project are loaded, ordered by signing date.
                ' The same list is used by both loops below.
                kvliste.Load_KVERTRAG_Liste("", "WHERE KVKprojektnr = " & rPJ.PJprojektnr & " AND KVKvertragsart = '1' ORDER BY KVKunterschrift")
                Dim kvcanz As Long = kvliste.Count_KVERTRAG
                Dim xkv As GBO.KVERTRAG
                For j = 1 To kvcanz
                    xkv = New GBO.KVERTRAG
                    xkv = kvliste.Get_KVERTRAG(j)
                    ' Because of the "Or 1 = 1", the condition always holds, so every loaded
                    ' contract adds its MP amount to actual revenue. Tax type "2" adds the net
                    ' amount, and any other type adds the gross amount.
                    If (xkv.KVKunterschrift > DateSerial(1900, 1, 1) Or Programmoptionen.PARSY7.x3 <> "U") Or 1 = 1 Then
                        If xkv.KVKsteuertyp = "2" Then
                            hrep.ErlI = hrep.ErlI + xkv.KVKnettoMP
                        Else
                            hrep.ErlI = hrep.ErlI + xkv.KVKbruttoMP
                        End If
                    End If
                Next j
                '

                kvcanz = kvliste.Count_KVERTRAG
                Dim xkv1 As GBO.KVERTRAG
                Dim ckaOhneKopf As GBO.Kaufvertrag_aufbereitet
                Dim kaTops As Long
                Dim i1 As Long
                Dim xtop As GBO.KVERTRAG_TOP
                ' The second pass expands each contract into its units and writes one ZREPORT11
                ' row per unit.
                For j = 1 To kvcanz
                    xkv1 = New GBO.KVERTRAG
                    xkv1 = kvliste.Get_KVERTRAG(j)
                    If (xkv1.KVKunterschrift > DateSerial(1900, 1, 1) Or Programmoptionen.PARSY7.x3 <> "U") Or 1 = 1 Then
                        ckaOhneKopf = New GBO.Kaufvertrag_aufbereitet(xkv1.KVKvertragsnr, "TH")
                        kaTops = ckaOhneKopf.kaTops.Count
                        ' kaTops is zero-based, so the 1-based counter is shifted by one.
                        For i1 = 1 To kaTops
                            xtop = New GBO.KVERTRAG_TOP
                            xtop = ckaOhneKopf.kaTops(i1 - 1)
                            ' A unit with zero gross price, zero utility value and zero land share
                            ' gets no ZREPORT11 row and adds nothing to the sold sums. It is still
                            ' recorded in hlist.
                            If xtop.KVTbrutto = 0 And xtop._TOPnutzwert = 0 And xtop._TOPgrundbuchsanteil = 0 Then
                                'letzte Datensatzabfrage hinzugefügt, da sonst ein Datensatz mehr kommt.
                                '(weil Top von Mtarnd 6 uns Mandant 10 mit gleicher
                                ' Kaufvertragsnr 2100000 und der der Top-nummer 3.003
                            Else
                                '    zreport11
                                Dim hr11 As GBO.ZREPORT11 = New GBO.ZREPORT11
                                With hr11
                                    .PJprojektnr = hrep.PJprojektnr
                                    .PJname = hrep.PJname
                                    .VertSchlHKart = rPJ.PJbasvst

                                    ' PJbasvst picks the distribution key: 1 = list gross price, 5
                                    ' = actual gross price, 2 = usable area, 3 = utility value, 4
                                    ' = land-registry share. Any other code leaves VertSchlHK
                                    ' unset.
                                    Select Case rPJ.PJbasvst
                                        Case "1"
                                            .VertSchlHK = xtop._TOPvkPreisbrutto
                                        Case "5"
                                            .VertSchlHK = xtop._TOPvkISTbrutto
                                        Case "2"
                                            .VertSchlHK = xtop._TOPnutzflaeche
                                        Case "3"
                                            .VertSchlHK = xtop._TOPnutzwert
                                        Case "4"
                                            .VertSchlHK = xtop._TOPgrundbuchsanteil
                                    End Select
                                    .VSTP = hEZ.xxUstProz
                                    .MWSTP = rPJ.PJmwstproz
                                    .TOPeinheitennr = xtop.KVTeinheitennr
                                    .TOPeinheitenart = xtop._TOPeinheitenart
                                    .TOPwohnflaeche = xtop._TOPwohnflaeche
                                    .TOPnutzwert = xtop._TOPnutzwert
                                    .TOPvkpreisbrutto = xtop._TOPvkPreisbrutto
                                    .TOPvkpreisnetto = xtop._TOPvkPreisnetto
                                    .TOPvkISTbrutto = xtop._TOPvkISTbrutto
                                    .TOPvkISTnetto = xtop._TOPvkISTnetto
                                    ' Outside lands A, AT and bt, the stored utility value becomes
                                    ' the land-registry share. This also changes the NWvk sum
                                    ' below.
                                    If rPJ.PJland <> "A" And rPJ.PJland <> "AT" And rPJ.PJland <> "bt" Then .TOPnutzwert = xtop._TOPgrundbuchsanteil

                                    ' For GU or IT projects the gross price column holds the net
                                    ' price, which also feeds Ertragsanteil for key 1 and ErlPvk.
                                    If bGU = True Then .TOPvkpreisbrutto = .TOPvkpreisnetto

                                    ' Ertragsanteil is the unit's percentage of the project total
                                    ' for the chosen key. For example, a price of 250,000 against
                                    ' a target revenue of 1,000,000 gives 25. Each total is
                                    ' checked for zero or a positive value before dividing. Keys 1
                                    ' and 5 are not rounded, and keys 2-4 are rounded to two
                                    ' places. Key 3 uses the unit's original utility value, not
                                    ' the value replaced above.
                                    Select Case rPJ.PJbasvst
                                        Case "1" 'kundennorm
                                            If hEZ.xxErlösSoll <> 0 Then .Ertragsanteil = .TOPvkpreisbrutto / hEZ.xxErlösSoll * 100
                                        Case "5" 'Rohertag aktuell
                                            If hEZ.xxErlösSoll <> 0 Then .Ertragsanteil = .TOPvkISTbrutto / hEZ.xxErlösSoll * 100
                                        Case "2" 'Fläche
                                            If hEZ.xxFLgesRohertrag > 0 Then .Ertragsanteil = Math.Round(xtop._TOPnutzflaeche / hEZ.xxFLgesRohertrag * 100, 2)
                                        Case "3" 'Nutzwert
                                            If hEZ.xxNWges > 0 Then .Ertragsanteil = Math.Round(xtop._TOPnutzwert / hEZ.xxNWges * 100, 2)
                                        Case "4" 'Grundbuch
                                            If hEZ.xxGBges > 0 Then .Ertragsanteil = Math.Round(xtop._TOPgrundbuchsanteil / hEZ.xxGBges * 100, 2)
                                    End Select
                                    ' The row is inserted first, and then its values are added to
                                    ' the project row.
                                    .Insert_ZREPORT11(hr11)

                                    ' Sold area goes to business area for kind "G" and to living
                                    ' area for kind "W". VKstand adds up the unit percentages, so
                                    ' a fully sold project approaches 100.
                                    If xtop._TOPeinheitenart5 = "G" Then hrep.GWvk = hrep.GWvk + .TOPwohnflaeche
                                    If xtop._TOPeinheitenart5 = "W" Then hrep.WFvk = hrep.WFvk + .TOPwohnflaeche
                                    hrep.NWvk = hrep.NWvk + .TOPnutzwert
                                    hrep.VKstand = hrep.VKstand + .Ertragsanteil
                                    hrep.ErlPvk = hrep.ErlPvk + .TOPvkpreisbrutto
                                End With
                            End If

                            'hlist
                            If Not hlist.ContainsKey(xtop.KVTeinheitennr) Then hlist.Add(xtop.KVTeinheitennr, xtop.KVTeinheitennr)
                        Next i1
                    End If
                Next j


                ' GU projects count as fully sold, so sold counts and areas equal the totals and
                ' both sales levels are 100.
                If A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Then
                    hrep.WFvk = hrep.WFges
                    hrep.WFstkvk = hrep.WFstk
                    hrep.GWstkvk = hrep.GWstk
                    hrep.APvk = hrep.APges
                    hrep.VKstand = 100
                    hrep.VKstandAnl = 100
                    hrep.GWvk = hrep.GWges
                End If

                'Berechnung der Fläche bezogen auf die ausgegebene Gesamtsumme
                If nSumme = True Then
                    ' In sum mode the business areas are divided by 100, passed to MathRound with
                    ' two places and multiplied back by 100.
                    hrep.GWges = MathRound(hrep.GWges / 100, 2) * 100
                    hrep.GWvk = MathRound(hrep.GWvk / 100, 2) * 100
                Else
                    ' In single mode an empty handover date is shown as "-".
                    If hrep.Uegabe = "" Then hrep.Uegabe = "-"
                End If
                '
                ' Rohertragsliste Kostenteil

                ' Unverkaufter Rohertrag
                hrep.RohNJ1 = GBO.TOP_STATUS.Sum_TOPstatus(rPJ.PJprojektnr, "TSTvkstatus < '3'")
                hrep.RohNJ2 = GBO.TOP_STATUS.Sum_TOPstatus(rPJ.PJprojektnr, "TSTvkstatus = '3'")
                hrep.RohNJ3 = GBO.TOP_STATUS.Sum_TOPstatus(rPJ.PJprojektnr, "TSTvkstatus = '5'")
                hrep.RohNJ4 = GBO.TOP_STATUS.Sum_TOPstatus(rPJ.PJprojektnr, "TSTvkstatus = '6'")
                hrep.RohLJrest = GBO.TOP_STATUS.Sum_TOPstatus(rPJ.PJprojektnr, "TSTvkstatus = '4'")
                '
                ' VVK und Folgegewerke
                Dim GWliste As GBO.GEWERKEListe: GWliste = New GBO.GEWERKEListe
                ' Only trades of group VVK are read here.
                GWliste.Load_GEWERKE_Liste("", "WHERE GEWprojektnr = " & rPJ.PJprojektnr & " and GEWgewgruppe = '" & "VVK" & "'")
                Dim GWcanz As Long = GWliste.Count_GEWERKE
                Dim z As Long
                Dim xGW As GBO.GEWERKE
                For z = 1 To GWcanz
                    xGW = New GBO.GEWERKE
                    xGW = GWliste.Get_GEWERKE(z)
                    ' Trade numbers are compared as strings against "52010". Lower numbers go to
                    ' RohVJ/KosA and higher ones to RohLJ/KosP, and "52010" itself goes to
                    ' neither. For example, "51000" counts as lower. bGU selects net amounts,
                    ' otherwise gross.
                    If xGW.GEWgewerknr < "52010" Then
                        If bGU = False Then
                            hrep.RohVJ = hrep.RohVJ + xGW.GEWks_brutto
                            hrep.KosA = hrep.KosA + xGW.GEWfb_brutto
                        End If
                        If bGU = True Then
                            hrep.RohVJ = hrep.RohVJ + xGW.GEWks_netto
                            hrep.KosA = hrep.KosA + xGW.GEWfb_netto
                        End If

                    End If
                    If xGW.GEWgewerknr > "52010" Then
                        If bGU = False Then
                            hrep.RohLJ = hrep.RohLJ + xGW.GEWks_brutto
                            hrep.KosP = hrep.KosP + xGW.GEWfb_brutto
                        End If
                        If bGU = True Then
                            hrep.RohLJ = hrep.RohLJ + xGW.GEWks_netto
                            hrep.KosP = hrep.KosP + xGW.GEWfb_netto
                        End If
                    End If
                Next z

                ' If the trades give no amount, the project's recorded VVK cost is used instead.
                hrep.RohI = hrep.RohVJ + hrep.RohLJ
                If hrep.RohI = 0 Then hrep.RohI = rPJ.PJkostenREvvk

                hrep.KosI = hrep.KosA + hrep.KosP

                With hrep
                    ' Each sold share is a percentage of its total, and a zero total leaves the
                    ' percentage unset. For example, 450 sold out of 900 gives 50.
                    If .WFges <> 0 Then .WFpr = MathRound(.WFvk / .WFges * 100, 2)
                    If .GWges <> 0 Then .GWpr = MathRound(.GWvk / .GWges * 100, 2)
                    If .NWges <> 0 Then .NWpr = MathRound(.NWvk / .NWges * 100, 2)
                    If .APges <> 0 Then .APpr = MathRound(.APvk / .APges * 100, 2)

                    ' The project row is written only after all contract, status and trade sums
                    ' have been added.
                    .Insert_ZREPORT18(hrep, "1")
                End With

            Next i

            xWhere = ""

        Catch ex As Exception
            ' The cursor is reset before the message box, so the form is not left showing a busy
            ' cursor.
            Me.Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Rohertragsliste")
            Exit Sub
        End Try


    End Sub

    Sub Kostenauswertung()

        Dim xJahr As Long
        Dim cBereich As String
        Dim xproj As Long
        Dim xmandaten As String = ""

        '-------------------------------
        ' Select aufbauen
        '-------------------------------
        If SelProjektnr >= 2 Then cBereich = txtSelBereich.SelectedItem.DataValue
        If SelProjektnr = 1 Then xproj = txtSelProjektnr.Value
        ' The shared heading is cleared so the next output can set it again.
        xSelect = ""
        xJahr = Now.Year

        ' Den Mandanten alle auswählen
        Dim mbeval As ValueListItemEnumerator = Me.txtSelMandant.Items.GetEnumerator
        ' Checked mandants are joined as quoted values, for example "'6','10'", in the form needed
        ' for an SQL IN list.
        While (mbeval.MoveNext)
            Dim eval As ValueListItem = mbeval.Current
            If eval.CheckState = CheckState.Checked Then
                xmandaten = IIf(xmandaten = "", "'" & eval.DataValue & "'", xmandaten & ",'" & eval.DataValue & "'")
            End If
        End While
        ' When every mandant is checked, the list is emptied, which means no mandant filter at
        ' all.
        If txtSelMandant.Items.Count = txtSelMandant.CheckedItems.Count Then xmandaten = ""

        Kostenauswertung_Ausgabe(xJahr, cBereich, xproj, xmandaten)


        '-------------------------------


    End Sub


End Class
