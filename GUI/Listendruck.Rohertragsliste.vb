' Builds the data for a gross-profit list. For each selected project it fills per-user report
' tables: ZREPORT11 gets one row per unit, ZREPORT18 gets one row per project (plus status header
' rows per area in summary mode), and ZREPORT18b gets monthly sales rows. Projects are loaded
' first. For each project, Einheiten_Summen supplies totals, contracts of KVKvertragsart '1' give
' the sold-unit rows, and TOPS rows not seen in those contracts give the unsold-unit rows. Further
' contracts and ARListe records then add to the year buckets RohLJ, RohLJrest and RohNJ1..RohNJx,
' which are counted relative to nJahr. The project row is inserted after all its units, and its
' month rows are then read back and gaps filled. Class-level state used here includes rPJ, xSelect
' and xWhere.
Imports GBO
Imports VELLENIA

Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' nJahr is the reference year for all year buckets. nSumme switches to the summary list: it
    ''' selects by area, adds status header rows, and scales the year buckets by PJanteil. nDB picks
    ''' which ZREPORT18 table is cleared and is passed on to Einheiten_Summen and Insert_ZREPORT18.
    ''' nMandanten is only applied when nSumme is set and nBereich is not "0".
    ''' </summary>
    Sub Rohertragsliste_Ausgabe(ByVal nJahr As Long, ByVal nBereich As String, ByVal nProjektnr As Long, Optional ByVal nSumme As Boolean = False, Optional ByVal nDB As String = "1", Optional ByVal nMandanten As String = "")
        ' rRoundKennz is an offset added before rounding, and rRoundFaktor is the digit count
        ' passed to MathRound. Both are used only when an unsold unit's gross price is derived
        ' from its net price.
        Dim rRoundKennz As Double
        ' KVs and x2 index contract lists, s indexes the TOP lines of one contract, and x1 indexes
        ' TOPS lists. All lists are read 1-based through their Get_ methods.
        Dim KVs, s, x1, x2 As Long
        ' These are per-project running totals, reset at the top of each project. rPrognose_Alle
        ' feeds RohP, rErlös_Alle feeds ErlP, and rEnnahmenNbil_Alle feeds RohI and RohNbil when
        ' PJvksperre is "J".
        Dim rPrognose_Alle, rErlös_Alle, rEnnahmenNbil_Alle As Double
        Dim rAR As ZREPORT18
        Dim rAR18b As ZREPORT18b
        ' Holds the unit numbers of every TOP line met in the purchase contracts of the current
        ' project. The TOPS loop skips these units so that a sold unit is not reported again as
        ' unsold.
        Dim bCollInvCC As New SortedList
        Dim rErloes As Double
        Dim rPrognose As Double
        Dim rRohLJvor As Double

        ' The option value either maps to an offset plus a new digit count, or it is kept as the
        ' digit count itself. For example, 12 gives offset 0.5 and 2 digits, 21 gives offset -5
        ' and 1 digit, and 20 gives offset -50 and 0 digits. For 0, 1, 2, 4, the empty cases 3 to
        ' 9 and any value not listed, the offset stays 0 and rRoundFaktor keeps the option value.
        Dim rRoundFaktor As Integer = CInt(Programmoptionen.PARVK3.z2)
        Select Case rRoundFaktor
            Case 0, 1, 2, 4
                rRoundKennz = 0
            Case 12
                rRoundKennz = 1 / 2
                rRoundFaktor = 2
            Case 11
                rRoundKennz = 1 / 2 * 10
                rRoundFaktor = 1
            Case 10
                rRoundKennz = 10 * 5
                rRoundFaktor = 0
            Case 22
                rRoundKennz = -1 / 2
                rRoundFaktor = 2
            Case 21
                rRoundKennz = -1 / 2 * 10
                rRoundFaktor = 1
            Case 20
                rRoundKennz = -10 * 5
                rRoundFaktor = 0
            Case 3
            Case 5
            Case 6
            Case 7
            Case 8
            Case 9
        End Select
        ' xVzFlag picks the gross/net formula for unsold investor units and the VST formula for
        ' sold ones. An empty option counts as "J". Any value other than "J" or "N" leaves those
        ' fields unchanged.
        Dim xVzFlag As String = Programmoptionen.PARVK4.x3
        If xVzFlag = "" Then xVzFlag = "J"
        ' Despite its name, this holds the area code (PJbereich) of the last header block written
        ' in summary mode. Starting empty makes the first project always open a header block.
        Dim xProjektNrs As String = ""

        'Löschen des Reportdateninhalts im aktuellen User-Ordner:
        A_BO.Delete_ALL_user("ZREPORT11", "1=1")
        ' Only one of the two ZREPORT18 tables is cleared, matching nDB. With an nDB other than
        ' "1" or "2", neither is cleared, while ZREPORT11 and ZREPORT18b are always cleared.
        If nDB = "1" Then A_BO.Delete_ALL_user("ZREPORT18", "1=1")
        If nDB = "2" Then A_BO.Delete_ALL_user("ZREPORT18a", "1=1")
        A_BO.Delete_ALL_user("ZREPORT18b", "1=1")
        Dim k, PJ As Long
        Dim xGU As Boolean


        '===================== Lesen allen angeforderten Projekte ============================
        Dim cPJ As New PROJEKTListe
        ' Picks the projects. In summary mode, nDB "1" also accepts PJrohliste '1' besides 'J',
        ' and nBereich "0" means all areas with no client filter. In single mode, nProjektnr 0
        ' takes every project whose PJrohliste is not 'N'. Every query orders by PJbereich, which
        ' the header-row logic relies on.
        If nSumme Then
            If nDB = "1" Then
                If nBereich = "0" Then
                    cPJ.Load_PROJEKT_Liste("", "WHERE PJrohliste = 'J' or PJrohliste = '1' ORDER BY PJbereich", False, True)
                Else
                    If nMandanten = "" Then
                        ' Single quotes in nBereich are doubled so the value stays inside the SQL
                        ' string literal. Of these two mutually exclusive Ifs, exactly one loads
                        ' the list.
                        cPJ.Load_PROJEKT_Liste("", "WHERE (PJrohliste = 'J' or PJrohliste = '1') and PJbereich = '" & Replace(nBereich, "'", "''") & "' ORDER BY PJbereich", False, True)
                    End If
                    If nMandanten <> "" Then
                        ' nMandanten goes into an IN (...) list after the regex strips every
                        ' character except word characters, single quotes, commas and spaces. So
                        ' it must already be a comma-separated list of quoted values, such as
                        ' 'A','B'.
                        cPJ.Load_PROJEKT_Liste("", "WHERE (PJrohliste = 'J' or PJrohliste = '1') and PJbereich = '" & Replace(nBereich, "'", "''") & "'  and PJmandant in (" & System.Text.RegularExpressions.Regex.Replace(nMandanten, "[^\w', ]", "") & ") ORDER BY PJbereich", False, True)
                    End If
                End If
            Else
                If nBereich = "0" Then
                    cPJ.Load_PROJEKT_Liste("", "WHERE PJrohliste = 'J' ORDER BY PJbereich", False, True)
                Else
                    If nMandanten = "" Then
                        cPJ.Load_PROJEKT_Liste("", "WHERE PJrohliste = 'J' and PJbereich = '" & Replace(nBereich, "'", "''") & "' ORDER BY PJbereich", False, True)
                    End If
                    If nMandanten <> "" Then
                        cPJ.Load_PROJEKT_Liste("", "WHERE PJrohliste = 'J' and PJbereich = '" & Replace(nBereich, "'", "''") & "'  and PJmandant in (" & System.Text.RegularExpressions.Regex.Replace(nMandanten, "[^\w', ]", "") & ") ORDER BY PJbereich", False, True)
                    End If
                End If
            End If
        Else
            If nProjektnr = 0 Then
                ' In single mode, PJrohliste is only excluded when it is 'N', so any other flag
                ' value is included.
                cPJ.Load_PROJEKT_Liste("", "WHERE PJrohliste <> 'N' ORDER BY PJbereich", False, True)
            Else
                cPJ.Load_PROJEKT_Liste("", "WHERE PJprojektnr = " & nProjektnr & " ORDER BY PJbereich", False, True)
            End If
        End If

        '===================== Start der Bearbeitung der Projekte ============================
        Try

            '=========================Beginn Projekteschleife=========================
            For PJ = 1 To cPJ.Count_PROJEKT

                ' The totals are reset per project, while rAR and rAR18b are created fresh further
                ' down. Nothing carries over from the previous project except xSelect and
                ' xProjektNrs.
                rPrognose_Alle = 0
                rErlös_Alle = 0
                rEnnahmenNbil_Alle = 0

                ' rPJ is a class-level field. It is reassigned here and later also changed in
                ' place (PJuegabeP defaulting) for the current project only.
                rPJ = cPJ.Get_PROJEKT(PJ)

                ' The heading text is built only while xSelect is empty, and this method never
                ' clears it. So the area of the first project processed decides between CHF/TCHF
                ' and EUR/TEUR, with the thousands form used in summary mode.
                If xSelect = "" Then
                    If A_BO.LadeCodebezeichnung_3("BEREICH", rPJ.PJbereich, "A") = "CH" Then
                        If nSumme = True Then xSelect = "per " & Now.ToShortDateString & "    in TCHF"
                        If nSumme = False Then xSelect = "per " & Now.ToShortDateString & "    in CHF"
                    Else
                        If nSumme = True Then xSelect = "per " & Now.ToShortDateString & "    in TEUR"
                        If nSumme = False Then xSelect = "per " & Now.ToShortDateString & "    in EUR"
                    End If
                End If


                '-----------------GU und Fremdleistung im Ausland haben keinen Anteil an der Anlage --> Anteil 100%
                xGU = False
                ' xGU forces a 100% investor share (VKstandAnl), makes gross price fields take the
                ' net values, and leaves the investor VAT share out of the cost prognosis.
                If A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Or rPJ.PJland = "IT" Then xGU = True

                '===================== Einheiten kalkulieren ======================================
                Dim eiSu As New Einheiten_Summen(rPJ.PJprojektnr, rPJ.PJland3, rPJ.PJprojektart, nDB, "", "Brutto", True)
                ' For projects without a sales lock, and for GU-type projects, unit counts and
                ' areas come from the project master instead of Einheiten_Summen. The same counts
                ' are written to both the total and the not-yet-billed fields.
                If rPJ.PJvksperre <> "J" Or A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Then
                    eiSu.xxAnzahlWE = rPJ.PJeinheiten
                    eiSu.xxAnzahlGS = rPJ.PJgewerbe
                    eiSu.xxAnzahlAP = rPJ.PJtiefgarage + rPJ.PJparkplaetze + rPJ.PJabstellplaetze
                    eiSu.xxAnzahlWEnbil = rPJ.PJeinheiten
                    eiSu.xxAnzahlGSnbil = rPJ.PJgewerbe
                    eiSu.xxAnzahlAPnbil = rPJ.PJtiefgarage + rPJ.PJparkplaetze + rPJ.PJabstellplaetze
                    eiSu.xxFlächeWEnbil = rPJ.PJeinheitenM2
                    eiSu.xxFlächeGSnbil = rPJ.PJgewerbeM2
                    eiSu.vxWohn = rPJ.PJeinheitenM2
                    eiSu.vxGesch = rPJ.PJgewerbeM2
                End If

                If nSumme = True Then
                    ' Projects arrive ordered by PJbereich, so a change of area starts a new
                    ' block. Each PROJEKTSTATUS code gets one header row with PJprojektnr 0 and
                    ' SORT set to the code. With three status codes, the first project of each
                    ' area writes three header rows before its own row.
                    If xProjektNrs <> rPJ.PJbereich Then
                        '-----------------bei Gesamtübersicht wird pro Bereich je Projektstatus eine Kopfzeile ausgegeben
                        Dim nCodeAnzahl As Long
                        Dim dtCodes As New System.Data.DataTable
                        dtCodes = A_BO.LadeCodetabelle("PROJEKTSTATUS", "A")
                        nCodeAnzahl = dtCodes.Rows.Count
                        For k = 1 To nCodeAnzahl
                            rAR = New ZREPORT18

                            rAR.PJbereich = A_BO.LadeCodebezeichnung("BEREICH", rPJ.PJbereich, "A")
                            ' With a client filter, the area caption gets the client list appended
                            ' with the quotes removed. For example, 'A','B' shows as A,B. The same
                            ' is done for the project row below.
                            If nMandanten <> "" Then rAR.PJbereich = rAR.PJbereich + "  |  " + nMandanten.Replace("'", "")
                            rAR.PJprojektnr = 0
                            rAR.PJstatus = dtCodes.Rows(k - 1)("CodeText")
                            rAR.SORT = dtCodes.Rows(k - 1)("Code")
                            rAR.JAHR = nJahr

                            '--- ZREPORT18 füllen:
                            rAR.Insert_ZREPORT18(rAR, nDB)
                        Next

                        xProjektNrs = rPJ.PJbereich
                    End If
                End If

                ' The set of sold unit numbers is per project. Clearing it here keeps units of an
                ' earlier project from being skipped.
                bCollInvCC.Clear()
                rAR = New ZREPORT18

                '--- Spalte 3= Projektbereich:
                rAR.PJbereich = A_BO.LadeCodebezeichnung("BEREICH", rPJ.PJbereich, "A")
                If nMandanten <> "" Then rAR.PJbereich = rAR.PJbereich + "  |  " + nMandanten.Replace("'", "")

                '--- Spalte 4= Projektnummer:
                rAR.PJprojektnr = rPJ.PJprojektnr

                rAR.PJname = rPJ.PJname
                rAR.PJkurzzeichen = rPJ.PJkurzzeichen
                rAR.PJort = rPJ.PJort
                Dim rAdresse As New ADRESSE
                ' The builder name is only read when an address id is set. Otherwise PJbauherr
                ' keeps its default.
                If rPJ.PJadbauherr > 0 Then rAR.PJbauherr = rAdresse.Read_ADRESSE(rPJ.PJadbauherr, False).ADsube

                rAR.JAHR = nJahr

                rAR.SORT = rPJ.PJprojektstatus
                rAR.PJstatus = A_BO.LadeCodebezeichnung("PROJEKTSTATUS", rPJ.PJprojektstatus, "A")
                rAR.PJwährung = rPJ.PJwcd
                ' Only the first character of the financing description is kept. An empty
                ' description leaves the field empty.
                rAR.PJfinanzierung = Microsoft.VisualBasic.Strings.Left(A_BO.LadeCodebezeichnung("FINANZIERUNG", rPJ.PJfinanzierung, "A"), 1)
                rAR.PJvksperre = rPJ.PJvksperre
                rAR.PJbasvst = rPJ.PJbasvst
                rAR.PJanteil = rPJ.PJanteil
                rAR.Eigenkapital = rPJ.PJekap
                rAR.GSTflaeche = rPJ.PJgrundflaechenetto
                rAR.Obligo = rPJ.PJoblg   ' 20140304 jetzt direkt die Zahlen aus dem Projektstamm
                ' Stand and Stand2 show day and month only, taken from the dates of the equity and
                ' obligo figures.
                rAR.Stand = Format(rPJ.PJekapD, "dd.MM.")
                rAR.Stand2 = Format(rPJ.PJoblgD, "dd.MM.")

                rAR.WFstk = eiSu.xxAnzahlWE
                rAR.WFstkvk = eiSu.xxAnzahlWEverkauft
                rAR.WFnbil = eiSu.xxAnzahlWEnbil
                rAR.WFnbilm = eiSu.xxFlächeWEnbil
                rAR.WFges = eiSu.vxWohn

                rAR.GWstk = eiSu.xxAnzahlGS
                rAR.GWstkvk = eiSu.xxAnzahlGSverkauft
                rAR.GWnbil = eiSu.xxAnzahlGSnbil
                rAR.GWnbilm = eiSu.xxFlächeGSnbil
                rAR.GWges = eiSu.vxBüro + eiSu.vxGesch
                ' When Einheiten_Summen reports no commercial area, 100 per commercial unit is
                ' used. For example, 3 units give 300.
                If rAR.GWges = 0 Then rAR.GWges = rAR.GWstk * 100

                rAR.APges = eiSu.xxAnzahlAP
                rAR.APvk = eiSu.xxAnzahlAPverkauft
                rAR.APnbil = eiSu.xxAnzahlAPnbil

                rAR.NWges = eiSu.xxNWges
                ' For D, IT and CH the total uses the land-register share (xxGBges) instead of the
                ' utility value, and it also falls back to that when no utility value exists. This
                ' matches the per-unit switch to _TOPgrundbuchsanteil for countries other than
                ' A/AT/bt.
                If rAR.NWges = 0 Or rPJ.PJland = "D" Or rPJ.PJland = "IT" Or rPJ.PJland = "CH" Then
                    rAR.NWges = eiSu.xxGBges
                End If

                ' Uegabe is "month/year" without leading zeros. A handover date at or before the
                ' 1900 literal leaves it empty (single mode later shows "-").
                If rPJ.PJuegabe > #1/1/1900# Then rAR.Uegabe = rPJ.PJuegabe.Month & "/" & rPJ.PJuegabe.Year

                '------ Kostenpositionen Grund und Errichtung
                rAR.Grundkosten = Math.Round(eiSu.xxGrundkosten - eiSu.xxGrundkostenUst * eiSu.xxAnteilAnleger / 100, 2)
                rAR.Errichtungskosten = Math.Round(eiSu.xxErrichtungskosten - eiSu.xxErrichtungskostenUst * eiSu.xxAnteilAnleger / 100, 2)

                rAR.PRust = eiSu.xxPRust
                rAR.UstProz = eiSu.xxUstProz

                rAR.ErlA = rPJ.PJerloesRE
                ' Both plan and actual revenue start with GUauftragssumme. ErlI is raised further
                ' by each counted contract's MP amount in the first contract loop.
                rAR.ErlP = eiSu.xxErlösPlan + eiSu.GUauftragssumme
                rAR.ErlI = eiSu.xxErlös + eiSu.GUauftragssumme

                ' Costs are stored negative so that revenue plus costs gives the gross profit
                ' directly. When KostenRohertrag is false, KosA and KosP stay 0. With nDB "2", the
                ' actual costs also include PJkostenREvvk.
                If eiSu.KostenRohertrag Then
                    rAR.KosA = rPJ.PJkostenRE * -1
                    If nDB = "2" Then rAR.KosA = (rPJ.PJkostenRE + rPJ.PJkostenREvvk) * -1
                    rAR.KosP = eiSu.xxVorkalkulation * -1
                End If

                If xGU Then
                    rAR.KosI = eiSu.xxPrognose * -1
                    rAR.VKstandAnl = 100
                Else
                    ' KosI is the negated prognosis plus the investor share of the prognosis VAT.
                    ' For example, xxPrognose 1,500,000, xxPRust 100,000 and 40% give -1,500,000 +
                    ' 40,000 = -1,460,000.
                    rAR.KosI = MathRound(eiSu.xxPrognose * -1 + eiSu.xxPRust * eiSu.xxAnteilAnleger / 100, 2)
                    rAR.VKstandAnl = eiSu.xxAnteilAnleger
                End If

                rAR.RohVJ = rPJ.PJdb1vj

                ' Without a sales lock, plan and actual figures are replaced by the accounted
                ' ones, so ErlA/KosA drive everything after this point, including the percentage
                ' split of the year buckets further down.
                If rPJ.PJvksperre <> "J" Then
                    rAR.ErlP = rAR.ErlA
                    rAR.ErlI = rAR.ErlA
                    rAR.KosP = rAR.KosA
                    rAR.KosI = rAR.KosA
                End If

                ' One ZREPORT18b object is reused for all of this project's monthly sales rows.
                ' Its WEkum therefore grows with each inserted sale and becomes a cumulative
                ' share.
                rAR18b = New ZREPORT18b
                rAR18b.PJbereich = A_BO.LadeCodebezeichnung("BEREICH", rPJ.PJbereich, "A")
                rAR18b.PJprojektnr = rPJ.PJprojektnr
                rAR18b.WEges = eiSu.xxAnzahlWE
                rAR18b.GSges = eiSu.xxAnzahlGS
                rAR18b.APges = eiSu.xxAnzahlAP

                '-----------ein k-vertrag kann mehrere Positionen zum Kauf enthalten, (zB. 30 Einheiten überwiegend im oberen Bereich
                '-----------der Preis kann gemeinsam wegen der Nutzflächenrelation sowie des höheren Bauaufwand verteilt worden sein, um Steuersatzunterschiede zu berücksichtigen.


                Dim VA As New KVERTRAGListe          ' dinamisch Arrays von Objekten

                ' Only contracts of KVKvertragsart '1' are read, ordered by signature date.
                ' Contracts of type '2' are handled later.
                VA.Load_KVERTRAG_Liste("", "WHERE KVKprojektnr = " & rPJ.PJprojektnr & " AND KVKvertragsart = '1' ORDER BY KVKunterschrift")


                Trace.WriteLine("Kaufverträge=" & VA.Count_KVERTRAG & " *SY7x3=" & Programmoptionen.PARSY7.x3)

                '======================Erlöse aus Einheiten =================================================
                For KVs = 1 To VA.Count_KVERTRAG

                    Dim kv As New KVERTRAG
                    kv = VA.Get_KVERTRAG(KVs)

                    ' A contract counts if it has a signature date or if option PARSY7.x3 is not
                    ' "U". With "U", unsigned contracts are ignored here and in the second loop.
                    If kv.KVKunterschrift > #1/1/1900# Or Programmoptionen.PARSY7.x3 <> "U" Then

                        ' Steuertyp "2" contracts are booked with net amounts, and all others with
                        ' gross amounts. The same rule picks the price fields on each unit row.
                        If kv.KVKsteuertyp = "2" Then
                            rAR.ErlI = rAR.ErlI + kv.KVKnettoMP
                        Else
                            rAR.ErlI = rAR.ErlI + kv.KVKbruttoMP
                        End If
                        ' A missing handover date (before the 1902 literal) or a handover in or
                        ' after nJahr counts as not yet booked, so the amount adds to rErlös_Alle.
                        If kv.KVKuebergabe < #1/1/1902# Or kv.KVKuebergabe.Year >= nJahr Then rErlös_Alle = rErlös_Alle + IIf(kv.KVKsteuertyp = "2", kv.KVKnettoMP, kv.KVKbruttoMP)
                    End If

                Next
                ' This second pass over the same contracts builds one ZREPORT11 row per TOP line.
                ' It adds each TOP line's unit number to bCollInvCC and accumulates sold areas,
                ' sales percentage, year buckets and monthly sales rows on rAR and rAR18b.
                For KVs = 1 To VA.Count_KVERTRAG
                    Dim kv As New KVERTRAG
                    kv = VA.Get_KVERTRAG(KVs) 'Abrufen der einzelnen Kaufverträge

                    If kv.KVKunterschrift > #1/1/1900# Or Programmoptionen.PARSY7.x3 <> "U" Then

                        ' kaTops is indexed from 0, so s - 1 is used while s itself counts from 1.
                        ' s = 1 marks the contract's first TOP line.
                        Dim kao As New Kaufvertrag_aufbereitet(kv.KVKvertragsnr, "TH")
                        For s = 1 To kao.kaTops.Count

                            Dim kaTo As New KVERTRAG_TOP
                            kaTo = CType(kao.kaTops(s - 1), KVERTRAG_TOP)

                            ' DB units are left out here and written by the dedicated DB loop
                            ' after the unsold units. They still go into bCollInvCC below, as do
                            ' the skipped all-zero lines.
                            If kaTo.KVTbrutto = 0 And kaTo._TOPnutzwert = 0 And kaTo._TOPgrundbuchsanteil = 0 Then    'bei ganzen Häusern kann es bei jedem der Häuser mit mehreren Kaufverträgen 3xTop 33 ohne Nutzwert und Grundbuchsanteil geben. Er soll nur ein TOP 1 im Bereich Top in den Reports bringen
                            ElseIf kaTo._TOPeinheitenart = "DB" Then
                            Else
                                Dim rZREPORT11 As New ZREPORT11
                                With rZREPORT11
                                    .PJprojektnr = rAR.PJprojektnr
                                    .PJname = rAR.PJname
                                    .VertSchlHKart = rPJ.PJbasvst
                                    ' VertSchlHK records the value of the cost allocation key
                                    ' chosen by PJbasvst ("1" planned gross price, "5" actual
                                    ' gross price, "2" usable area, "3" utility value, "4"
                                    ' land-register share). Any other key leaves it unset.
                                    Select Case rPJ.PJbasvst
                                        Case "1"
                                            .VertSchlHK = kaTo._TOPvkPreisbrutto
                                        Case "5"
                                            .VertSchlHK = kaTo._TOPvkISTbrutto
                                        Case "2"
                                            .VertSchlHK = kaTo._TOPnutzflaeche
                                        Case "3"
                                            .VertSchlHK = kaTo._TOPnutzwert
                                        Case "4"
                                            .VertSchlHK = kaTo._TOPgrundbuchsanteil
                                    End Select

                                    .VSTP = eiSu.xxUstProz
                                    .MWSTP = rPJ.PJmwstproz

                                    .TOPeinheitennr = kaTo.KVTeinheitennr
                                    .TOPeinheitenart = kaTo._TOPeinheitenart
                                    ' Units whose EINHEITENART code has "1" as its third
                                    ' description sort into group "1", and all others into group
                                    ' "2".
                                    If A_BO.LadeCodebezeichnung_3("EINHEITENART", .TOPeinheitenart, "A") = "1" Then
                                        .Einheitensort = "1"
                                    Else
                                        .Einheitensort = "2"
                                    End If
                                    .Einheitenart = A_BO.LadeCodebezeichnung("EINHEITENART", .TOPeinheitenart, "A")
                                    .Geschoss = A_BO.LadeCodebezeichnung("GESCHOSS", kaTo._TOPgeschoss, "A")

                                    ' Verkaufspreis erst nach unterschrift und immer von schon verkauften en übernehmen
                                    .Käufer = kao.kaKäufer1 + " " + kao.kaKäufer2
                                    .Verkauft = 1
                                    .TOPnutzflaeche = kaTo._TOPwohnflaeche
                                    If rPJ.PJbasvst = "2" Then .TOPnutzflaeche = kaTo._TOPnutzflaeche
                                    .TOPwohnflaeche = kaTo._TOPwohnflaeche
                                    .TOPnutzwert = kaTo._TOPnutzwert
                                    If rPJ.PJland <> "A" And rPJ.PJland <> "AT" And rPJ.PJland <> "bt" Then .TOPnutzwert = kaTo._TOPgrundbuchsanteil 'Gesetz dzt. nicht vorhanden
                                    .Tausendstel = kaTo._TOPgrundbuchsanteil
                                    ' A date at or before the #1/2/1900# literal counts as unset
                                    ' and leaves the text field empty.
                                    If kv.KVKunterschrift > #1/2/1900# Then .DatVertrag = Format(kv.KVKunterschrift, gDatfmt)
                                    If kv.KVKuebergabe > #1/2/1900# Then .DatUebergabe = Format(kv.KVKuebergabe, gDatfmt)
                                    .TOPvkpreisbrutto = kaTo._TOPvkPreisbrutto
                                    .TOPvkpreisnetto = kaTo._TOPvkPreisnetto
                                    .TOPvkISTbrutto = kaTo._TOPvkISTbrutto
                                    .TOPvkISTnetto = kaTo._TOPvkISTnetto

                                    ' For GU or IT projects, the gross fields take the net values,
                                    ' so the later gross-based shares and Rohanteil work on net
                                    ' prices.
                                    If xGU Then  ' kein Anteil an der Anlage
                                        .TOPvkpreisbrutto = .TOPvkpreisnetto
                                        .TOPvkISTbrutto = .TOPvkISTnetto
                                    End If

                                    'vorbelegen Mehr-/Minderkosten (Rechnungen 514x) aus dem KV
                                    If s = 1 Then
                                        ' This sits inside the s = 1 branch, so the contract-level
                                        ' MP amount is put on the first TOP line only. A contract
                                        ' with several units then adds it once to MWST and
                                        ' Rohanteil.
                                        If kv.KVKsteuertyp = "2" Then
                                            .MehrMinder = kv.KVKnettoMP
                                        Else
                                            .MehrMinder = kv.KVKbruttoMP
                                        End If
                                    End If
                                End With

                                ' prognosex is the same negated prognosis used for KosI, so the
                                ' Kostenanteil values of all units add up to KosI when their keys
                                ' cover the whole total.
                                Dim prognosex As Double
                                If xGU Then
                                    prognosex = eiSu.xxPrognose * -1
                                Else
                                    prognosex = eiSu.xxPrognose * -1 + eiSu.xxPRust * eiSu.xxAnteilAnleger / 100
                                End If
                                Select Case rPJ.PJbasvst
                                    Case "1" 'Soll Brutto-Verkaufserlös
                                        If eiSu.xxErlösSoll <> 0 Then
                                            ' Each unit bears the cost in proportion to its key
                                            ' against the total. For example, a price of 200,000
                                            ' against xxErlösSoll 2,000,000 with prognosex
                                            ' -1,460,000 gives Kostenanteil -146,000 and
                                            ' Ertragsanteil 10. A zero or non-positive total
                                            ' leaves both at 0.
                                            rZREPORT11.Kostenanteil = MathRound(rZREPORT11.TOPvkpreisbrutto / eiSu.xxErlösSoll * prognosex, 2)
                                            rZREPORT11.Ertragsanteil = rZREPORT11.TOPvkpreisbrutto / eiSu.xxErlösSoll * 100
                                        End If
                                    Case "5" 'Ist Brutto-Verkaufserlös
                                        If eiSu.xxErlösSoll <> 0 Then
                                            rZREPORT11.Kostenanteil = MathRound(rZREPORT11.TOPvkISTbrutto / eiSu.xxErlösSoll * prognosex, 2)
                                            rZREPORT11.Ertragsanteil = rZREPORT11.TOPvkISTbrutto / eiSu.xxErlösSoll * 100
                                        End If
                                    Case "2" 'Nutzfläche
                                        If eiSu.xxFLgesRohertrag > 0 Then
                                            rZREPORT11.Kostenanteil = MathRound(kaTo._TOPnutzflaeche / eiSu.xxFLgesRohertrag * prognosex, 2)
                                            rZREPORT11.Ertragsanteil = Math.Round(kaTo._TOPnutzflaeche / eiSu.xxFLgesRohertrag * 100, 2)
                                        End If
                                    Case "3" 'nutzwert
                                        If eiSu.xxNWges > 0 Then
                                            rZREPORT11.Kostenanteil = MathRound(kaTo._TOPnutzwert / eiSu.xxNWges * prognosex, 2)
                                            rZREPORT11.Ertragsanteil = Math.Round(kaTo._TOPnutzwert / eiSu.xxNWges * 100, 2)
                                        End If
                                    Case "4" 'gbanteil
                                        If eiSu.xxGBges > 0 Then
                                            rZREPORT11.Kostenanteil = MathRound(kaTo._TOPgrundbuchsanteil / eiSu.xxGBges * prognosex, 2)
                                            rZREPORT11.Ertragsanteil = Math.Round(kaTo._TOPgrundbuchsanteil / eiSu.xxGBges * 100, 2)
                                        End If
                                End Select


                                ' The land share is only worked out for A, AT and bt. A rate
                                ' stored in NwBaulos for the unit's building lot is multiplied by
                                ' the utility value. Otherwise the utility value is set against
                                ' the project total minus the lot totals, and the land costs are
                                ' reduced by the lot costs and the investor VAT share. BH units
                                ' always get 0.
                                If rPJ.PJland = "A" Or rPJ.PJland = "AT" Or rPJ.PJland = "bt" Then
                                    If eiSu.NwBaulos.Contains(kaTo._TOPbaulos) Then
                                        rZREPORT11.Grundanteil = MathRound(rZREPORT11.TOPnutzwert * eiSu.NwBaulos.Item(kaTo._TOPbaulos), 2)
                                    Else
                                        If eiSu.xxNWgesOBH - eiSu.xxNWgesBL <> 0 Then
                                            rZREPORT11.Grundanteil = MathRound(rZREPORT11.TOPnutzwert / (eiSu.xxNWgesOBH - eiSu.xxNWgesBL) * (eiSu.xxGrundkosten - eiSu.xxGrundkostenBL - eiSu.xxGrundkostenUst * eiSu.xxAnteilAnleger / 100), 2)
                                        End If
                                    End If
                                    If rZREPORT11.TOPeinheitenart = "BH" Then
                                        rZREPORT11.Grundanteil = 0
                                    End If

                                End If

                                ' Investor contracts (steuertyp "2") get VAT on net price plus MP.
                                ' For example, (300,000 + 0) / 100 * 20 gives MWST 60,000.
                                If kv.KVKsteuertyp = "2" Then
                                    rZREPORT11.Investor = 1
                                    rZREPORT11.MWST = MathRound(((rZREPORT11.TOPvkISTnetto + rZREPORT11.MehrMinder) / 100) * rZREPORT11.MWSTP, 2)
                                    ' With "N", VST is the plain percentage of xxPRust. With "J",
                                    ' xxPRust is treated as containing 100 + share parts. For
                                    ' xxPRust 11,000 and Ertragsanteil 10, "N" gives 1,100 and "J"
                                    ' gives 11,000 / 110 * 10 = 1,000.
                                    If xVzFlag = "N" Then
                                        rZREPORT11.VST = MathRound(eiSu.xxPRust * rZREPORT11.Ertragsanteil / 100, 2) 'da der Nettopreis bereits einen ertragsgeringeren Ust Anteil enthält, ohne Mwst in den Mehrkosten
                                    End If
                                    If xVzFlag = "J" Then
                                        rZREPORT11.VST = MathRound(eiSu.xxPRust / (100 + rZREPORT11.Ertragsanteil) * rZREPORT11.Ertragsanteil, 2)
                                    End If
                                    ' Rohanteil is the unit's price plus fees and MP plus its
                                    ' negative Kostenanteil, so it is the unit's gross profit. It
                                    ' is net-based for investor contracts and gross-based
                                    ' otherwise.
                                    rZREPORT11.Rohanteil = rZREPORT11.TOPvkISTnetto + rZREPORT11.Rechtsgebuehren + rZREPORT11.MehrMinder + rZREPORT11.Kostenanteil
                                Else
                                    rZREPORT11.Investor = 0
                                    rZREPORT11.MWST = 0
                                    rZREPORT11.VST = 0
                                    rZREPORT11.Rohanteil = rZREPORT11.TOPvkISTbrutto + rZREPORT11.Rechtsgebuehren + rZREPORT11.MehrMinder + rZREPORT11.Kostenanteil
                                End If
                                ' GU overrides the investor code set above: 0 for normal buyers, 1
                                ' for steuertyp "2" and 2 for GU or IT projects.
                                If xGU Then
                                    rZREPORT11.Investor = 2
                                End If
                                If kv.KVKuebergabe.Year = nJahr Then
                                    rZREPORT11.RohanteilUebg = rZREPORT11.Rohanteil
                                End If
                                ' The same not-yet-booked rule as in the first loop applies, now
                                ' per unit. The unit's price is added to rErlös_Alle again, so
                                ' both loops add to this total.
                                If kv.KVKuebergabe < #1/1/1902# Or kv.KVKuebergabe.Year >= nJahr Then
                                    rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rZREPORT11.Rohanteil
                                    rErlös_Alle = rErlös_Alle + IIf(kv.KVKsteuertyp = "2", rZREPORT11.TOPvkISTnetto, rZREPORT11.TOPvkISTbrutto)
                                End If

                                rZREPORT11.Insert_ZREPORT11(rZREPORT11)

                                ' Sold areas are split by the one-letter unit class
                                ' _TOPeinheitenart5: "G" into commercial, "W" into residential.
                                ' Both use the living area field. VKstand adds up Ertragsanteil,
                                ' so it ends as the sold percentage of the allocation key.
                                If kaTo._TOPeinheitenart5 = "G" Then
                                    rAR.GWvk = rAR.GWvk + rZREPORT11.TOPwohnflaeche
                                End If
                                If kaTo._TOPeinheitenart5 = "W" Then
                                    rAR.WFvk = rAR.WFvk + rZREPORT11.TOPwohnflaeche
                                End If
                                rAR.NWvk = rAR.NWvk + rZREPORT11.TOPnutzwert

                                rAR.VKstand = rAR.VKstand + rZREPORT11.Ertragsanteil

                                rAR.ErlPvk = rAR.ErlPvk + rZREPORT11.TOPvkpreisbrutto

                                ' Without a handover date, the unit's own planned handover year is
                                ' used, falling back to the project's handover year. The years
                                ' nJahr-3 through nJahr all go into RohLJrest, and earlier years
                                ' are dropped.
                                If kv.KVKuebergabe < #1/1/1901# Then

                                    If kaTo._TOPuegabe = Nothing Then kaTo._TOPuegabe = rPJ.PJuegabe.Year

                                    Select Case kaTo._TOPuegabe
                                        Case nJahr - 3
                                            rAR.RohLJrest = rAR.RohLJrest + rZREPORT11.Rohanteil
                                        Case nJahr - 2
                                            rAR.RohLJrest = rAR.RohLJrest + rZREPORT11.Rohanteil
                                        Case nJahr - 1
                                            rAR.RohLJrest = rAR.RohLJrest + rZREPORT11.Rohanteil
                                        Case nJahr
                                            rAR.RohLJrest = rAR.RohLJrest + rZREPORT11.Rohanteil
                                        Case nJahr + 1
                                            rAR.RohNJ1 = rAR.RohNJ1 + rZREPORT11.Rohanteil
                                        Case nJahr + 2
                                            rAR.RohNJ2 = rAR.RohNJ2 + rZREPORT11.Rohanteil
                                        Case nJahr + 3
                                            rAR.RohNJ3 = rAR.RohNJ3 + rZREPORT11.Rohanteil
                                        Case nJahr + 4
                                            rAR.RohNJ4 = rAR.RohNJ4 + rZREPORT11.Rohanteil
                                        Case Is > nJahr + 4
                                            rAR.RohNJx = rAR.RohNJx + rZREPORT11.Rohanteil
                                    End Select
                                Else

                                    '=================Zuordnung der Erlöse nach Übergabejahr================================
                                    Select Case kv.KVKuebergabe.Year
                                        Case nJahr
                                            If kv.KVKuebergabe <= Now.Date Then
                                                rAR.RohLJ = rAR.RohLJ + rZREPORT11.Rohanteil
                                            End If
                                            If kv.KVKuebergabe > Now.Date Then
                                                rAR.RohLJrest = rAR.RohLJrest + rZREPORT11.Rohanteil
                                            End If

                                        Case nJahr + 1
                                            rAR.RohNJ1 = rAR.RohNJ1 + rZREPORT11.Rohanteil
                                        Case nJahr + 2
                                            rAR.RohNJ2 = rAR.RohNJ2 + rZREPORT11.Rohanteil
                                        Case nJahr + 3
                                            rAR.RohNJ3 = rAR.RohNJ3 + rZREPORT11.Rohanteil
                                        Case nJahr + 4
                                            rAR.RohNJ4 = rAR.RohNJ4 + rZREPORT11.Rohanteil
                                        Case Is > nJahr + 4
                                            rAR.RohNJx = rAR.RohNJx + rZREPORT11.Rohanteil

                                    End Select
                                End If

                                ' Only units with a gross price, or a net price in GU mode, make
                                ' monthly sales rows, and only for classes "W" and "G". DatumSort
                                ' is "yy-MM" and Datum is "MM/yy" from the signature date. WEkum
                                ' grows by 1 / (WEges + GSges), so with 40 + 10 units each sale
                                ' adds 0.02.
                                If kaTo._TOPvkPreisbrutto > 0 Or (kaTo._TOPvkPreisnetto > 0 And xGU) Then
                                    rAR18b.DatumSort = kv.KVKunterschrift.Year.ToString.Substring(2, 2) & "-" & Format(kv.KVKunterschrift.Month, "00")
                                    rAR18b.Datum = Format(kv.KVKunterschrift.Month, "00") & "/" & kv.KVKunterschrift.Year.ToString.Substring(2, 2)
                                    rAR18b.WEanz = 0
                                    rAR18b.GSanz = 0
                                    rAR18b.APanz = 0

                                    Select Case kaTo._TOPeinheitenart5
                                        Case "W", "G"
                                            rAR18b.WEanz = 1
                                            If rAR18b.WEges + rAR18b.GSges > 0 Then rAR18b.WEkum = rAR18b.WEkum + 1 / (rAR18b.WEges + rAR18b.GSges)
                                            rAR18b.Insert_ZREPORT18b(rAR18b)
                                    End Select
                                End If

                            End If
                            ' The unit number is used as both key and value. Duplicates across
                            ' contracts are ignored so that Add does not throw.
                            If Not bCollInvCC.Contains(kaTo.KVTeinheitennr) Then bCollInvCC.Add(kaTo.KVTeinheitennr, kaTo.KVTeinheitennr)
                        Next

                    End If
                Next

                '========================= Ende Kaufverträge Schleife ==============================
                Dim TOPV As New TOPSListe
                ' All TOPS rows of the project are read again so that units without a counted
                ' contract can be reported as unsold.
                TOPV.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & rPJ.PJprojektnr, False)  ' nur ABER OHNE vkpreise !!!

                For x1 = 1 To TOPV.Count_TOPS '=========================Beginn Topeinheitenschleife==================================

                    Dim zVA As New TOPS
                    zVA = TOPV.Get_TOPS(x1)

                    ' A unit is skipped if it is a DB unit, deletion-marked with "*", has no price
                    ' and no share values, or was already met in a contract.
                    If zVA.TOPeinheitenart = "DB" Then Continue For
                    If zVA.TOPloek = "*" Then Continue For
                    If zVA.TOPvkpreisbrutto = 0 And zVA.TOPvkpreisnetto = 0 And zVA.TOPnutzwert = 0 And zVA.TOPgrundbuchsanteil = 0 Then Continue For
                    If bCollInvCC.Contains(zVA.TOPeinheitennr) Then Continue For

                    If xGU Then
                        zVA.TOPvkpreisbrutto = zVA.TOPvkpreisnetto
                        zVA.TOPvkISTbrutto = zVA.TOPvkISTnetto
                    End If

                    Dim rZREPORT11 As New ZREPORT11
                    With rZREPORT11
                        .PJprojektnr = rAR.PJprojektnr
                        .PJname = rAR.PJname
                        .VertSchlHKart = rPJ.PJbasvst
                        Select Case rPJ.PJbasvst
                            Case "1"
                                .VertSchlHK = zVA.TOPvkpreisbrutto
                            Case "5"
                                .VertSchlHK = zVA.TOPvkISTbrutto
                            Case "2"
                                .VertSchlHK = zVA.TOPnutzflaeche
                            Case "3"
                                .VertSchlHK = zVA.TOPnutzwert
                            Case "4"
                                .VertSchlHK = zVA.TOPgrundbuchsanteil
                        End Select

                        .TOPeinheitennr = zVA.TOPeinheitennr
                        .TOPeinheitenart = zVA.TOPeinheitenart
                        If A_BO.LadeCodebezeichnung_3("EINHEITENART", .TOPeinheitenart, "A") = "1" Then
                            .Einheitensort = "1"
                        Else
                            .Einheitensort = "2"
                        End If
                        .Einheitenart = A_BO.LadeCodebezeichnung("EINHEITENART", .TOPeinheitenart, "A")
                        .Geschoss = A_BO.LadeCodebezeichnung("GESCHOSS", zVA.TOPgeschoss, "A")

                        .TOPnutzflaeche = zVA.TOPwohnflaeche
                        If rPJ.PJbasvst = "2" Then .TOPnutzflaeche = zVA.TOPnutzflaeche
                        .TOPwohnflaeche = zVA.TOPwohnflaeche
                        .TOPnutzwert = zVA.TOPnutzwert
                        If rPJ.PJland <> "A" And rPJ.PJland <> "AT" And rPJ.PJland <> "bt" Then .TOPnutzwert = zVA.TOPgrundbuchsanteil 'Gesetz dzt. nicht vorhanden
                        .Tausendstel = zVA.TOPgrundbuchsanteil
                        .DatVertrag = ""
                        .DatUebergabe = ""
                        .TOPvkpreisbrutto = zVA.TOPvkpreisbrutto
                        .TOPvkpreisnetto = zVA.TOPvkpreisnetto

                        .Investor = 0
                        If xGU Then .Investor = 2

                        ' For investor units, the actual gross price is derived from the net
                        ' price. With "J", 1,000 net and 20% give 1,000 * 120 / 100 = 1,200. With
                        ' "N", they give 1,000 / 80 * 100 = 1,250. rRoundKennz is added before
                        ' rounding to rRoundFaktor digits, and a PJustproz of 0 copies the net
                        ' price.
                        If zVA._KVKsteuertyp = "2" Then
                            .Investor = 1
                            If rPJ.PJustproz <> 0 Then
                                If xVzFlag = "J" Then
                                    zVA.TOPvkISTbrutto = MathRound(zVA.TOPvkISTnetto * (100 + rPJ.PJustproz) / 100 + rRoundKennz, rRoundFaktor)
                                End If
                                If xVzFlag = "N" Then
                                    zVA.TOPvkISTbrutto = MathRound(zVA.TOPvkISTnetto / (100 - rPJ.PJustproz) * 100 + rRoundKennz, rRoundFaktor)
                                End If
                            Else
                                zVA.TOPvkISTbrutto = zVA.TOPvkISTnetto
                            End If
                        End If

                        .TOPvkISTbrutto = zVA.TOPvkISTbrutto
                        .TOPvkISTnetto = zVA.TOPvkISTnetto

                        .VSTP = eiSu.xxUstProz
                        .MWSTP = rPJ.PJmwstproz
                        .VST = 0
                        .MWST = 0
                        .Verkauft = 0
                        If xGU Then ' kein Anteil an der Anlage
                            ' This is the same prognosis figure as prognosex in the contract loop.
                            ' Unsold units then get Kostenanteil and Ertragsanteil by the same key
                            ' rules.
                            rPrognose = eiSu.xxPrognose * -1
                        Else
                            rPrognose = eiSu.xxPrognose * -1 + eiSu.xxPRust * eiSu.xxAnteilAnleger / 100
                        End If

                        Select Case rPJ.PJbasvst
                            Case "1" 'prognosemethoden!
                                If eiSu.xxErlösSoll <> 0 Then
                                    .Kostenanteil = MathRound(.TOPvkpreisbrutto / eiSu.xxErlösSoll * rPrognose, 2)
                                    .Ertragsanteil = .TOPvkpreisbrutto / eiSu.xxErlösSoll * 100
                                End If
                            Case "5"
                                If eiSu.xxErlösSoll <> 0 Then
                                    .Kostenanteil = MathRound(.TOPvkISTbrutto / eiSu.xxErlösSoll * rPrognose, 2)
                                    .Ertragsanteil = .TOPvkISTbrutto / eiSu.xxErlösSoll * 100
                                End If
                            Case "2"
                                If eiSu.xxFLgesRohertrag > 0 Then
                                    .Kostenanteil = MathRound(zVA.TOPnutzflaeche / eiSu.xxFLgesRohertrag * rPrognose, 2)
                                    .Ertragsanteil = Math.Round(zVA.TOPnutzflaeche / eiSu.xxFLgesRohertrag * 100, 2)
                                End If
                            Case "3"
                                If eiSu.xxNWges > 0 Then
                                    .Kostenanteil = MathRound(zVA.TOPnutzwert / eiSu.xxNWges * rPrognose, 2)
                                    .Ertragsanteil = Math.Round(zVA.TOPnutzwert / eiSu.xxNWges * 100, 2)
                                End If
                            Case "4"
                                If eiSu.xxGBges > 0 Then
                                    .Kostenanteil = MathRound(zVA.TOPgrundbuchsanteil / eiSu.xxGBges * rPrognose, 2)
                                    .Ertragsanteil = Math.Round(zVA.TOPgrundbuchsanteil / eiSu.xxGBges * 100, 2)
                                End If
                        End Select

                        If rPJ.PJland = "A" Or rPJ.PJland = "AT" Or rPJ.PJland = "bt" Then
                            If eiSu.NwBaulos.Contains(zVA.TOPbaulos) Then
                                .Grundanteil = MathRound(.TOPnutzwert * eiSu.NwBaulos.Item(zVA.TOPbaulos), 2)
                            Else
                                If eiSu.xxNWgesOBH - eiSu.xxNWgesBL <> 0 Then
                                    .Grundanteil = MathRound(.TOPnutzwert / (eiSu.xxNWgesOBH - eiSu.xxNWgesBL) * (eiSu.xxGrundkosten - eiSu.xxGrundkostenBL - eiSu.xxGrundkostenUst * eiSu.xxAnteilAnleger / 100), 2)
                                End If
                            End If
                            If .TOPeinheitenart = "BH" Then
                                .Grundanteil = 0
                            End If

                        End If
                        ' Unsold units carry no Rohanteil. Their price plus Kostenanteil goes
                        ' straight into the prognosis, revenue and not-yet-billed totals and,
                        ' below, into the year buckets.
                        .Rohanteil = 0
                        'NEU aufgrund Einheiten die bereits unter VK sind ohne kaufvertrag.

                        rPrognose_Alle = rPrognose_Alle + .TOPvkISTbrutto + .Kostenanteil
                        rErlös_Alle = rErlös_Alle + .TOPvkISTbrutto
                        rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + .TOPvkISTbrutto + .Kostenanteil
                    End With

                    ' The year buckets work as for sold units without a handover date, but they
                    ' take price plus Kostenanteil because Rohanteil is 0 here.
                    If zVA.TOPuegabe = Nothing Then zVA.TOPuegabe = rPJ.PJuegabe.Year

                    Select Case zVA.TOPuegabe
                        Case nJahr - 3
                            rAR.RohLJrest = rAR.RohLJrest + rZREPORT11.TOPvkISTbrutto + rZREPORT11.Kostenanteil
                        Case nJahr - 2
                            rAR.RohLJrest = rAR.RohLJrest + rZREPORT11.TOPvkISTbrutto + rZREPORT11.Kostenanteil
                        Case nJahr - 1
                            rAR.RohLJrest = rAR.RohLJrest + rZREPORT11.TOPvkISTbrutto + rZREPORT11.Kostenanteil
                        Case nJahr
                            rAR.RohLJrest = rAR.RohLJrest + rZREPORT11.TOPvkISTbrutto + rZREPORT11.Kostenanteil
                        Case nJahr + 1
                            rAR.RohNJ1 = rAR.RohNJ1 + rZREPORT11.TOPvkISTbrutto + rZREPORT11.Kostenanteil
                        Case nJahr + 2
                            rAR.RohNJ2 = rAR.RohNJ2 + rZREPORT11.TOPvkISTbrutto + rZREPORT11.Kostenanteil
                        Case nJahr + 3
                            rAR.RohNJ3 = rAR.RohNJ3 + rZREPORT11.TOPvkISTbrutto + rZREPORT11.Kostenanteil
                        Case nJahr + 4
                            rAR.RohNJ4 = rAR.RohNJ4 + rZREPORT11.TOPvkISTbrutto + rZREPORT11.Kostenanteil
                        Case Is > nJahr + 4
                            rAR.RohNJx = rAR.RohNJx + rZREPORT11.TOPvkISTbrutto + rZREPORT11.Kostenanteil
                    End Select

                    '--- ZREPORT11 füllen:
                    rZREPORT11.Insert_ZREPORT11(rZREPORT11)
                Next '=========================Ende Topeinheitenschleife==================================

                '--- DB-Einheiten
                TOPV.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & rPJ.PJprojektnr & " AND TOPeinheitenart='DB' ", False)  ' nur ABER OHNE vkpreise !!!

                ' DB units are written with price fields only. A missing actual price falls back
                ' to the planned one, and GU mode again swaps in the net values. They do not touch
                ' any total or year bucket.
                For x1 = 1 To TOPV.Count_TOPS
                    Dim zVA As New TOPS
                    zVA = TOPV.Get_TOPS(x1)

                    If zVA.TOPvkISTbrutto = 0 Then zVA.TOPvkISTbrutto = zVA.TOPvkpreisbrutto
                    If zVA.TOPvkISTnetto = 0 Then zVA.TOPvkISTnetto = zVA.TOPvkpreisnetto

                    If xGU Then
                        zVA.TOPvkpreisbrutto = zVA.TOPvkpreisnetto
                        zVA.TOPvkISTbrutto = zVA.TOPvkISTnetto
                    End If

                    Dim rZREPORT11 As New ZREPORT11
                    With rZREPORT11
                        .PJprojektnr = rAR.PJprojektnr
                        .PJname = rAR.PJname
                        .TOPeinheitennr = zVA.TOPeinheitennr
                        .TOPeinheitenart = zVA.TOPeinheitenart
                        .Einheitenart = A_BO.LadeCodebezeichnung("EINHEITENART", .TOPeinheitenart, "A")

                        .TOPvkpreisbrutto = zVA.TOPvkpreisbrutto
                        .TOPvkpreisnetto = zVA.TOPvkpreisnetto
                        .TOPvkISTbrutto = zVA.TOPvkISTbrutto
                        .TOPvkISTnetto = zVA.TOPvkISTnetto

                        .Insert_ZREPORT11(rZREPORT11)
                    End With
                Next

                'Ermittlung aller Gutschriften!!
                If rPJ.PJvksperre = "J" And A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") <> "GU" Then
                    '--- lesen der Gutschriften
                    VA.Load_KVERTRAG_Liste("", "WHERE KVKprojektnr = " & rAR.PJprojektnr & " AND KVKvertragsart ='2'")
                    For x2 = 1 To VA.Count_KVERTRAG
                        Dim kv As New KVERTRAG
                        kv = VA.Get_KVERTRAG(x2)

                        '--- Erlös
                        rErloes = CDbl(kv.KVKnetto)

                        ' When KVKnettoRE reaches KVKnetto plus KVKnettoMP, the amount only counts
                        ' if the handover year is nJahr, split by whether the date has passed.
                        ' Otherwise it goes into the bucket for its handover year, and years
                        ' before nJahr are ignored.
                        If kv.KVKnettoRE >= kv.KVKnetto + kv.KVKnettoMP Then
                            If kv.KVKuebergabe.Year = nJahr Then
                                If kv.KVKuebergabe <= Now.Date Then
                                    rAR.RohLJ = rAR.RohLJ + rErloes
                                End If
                                If kv.KVKuebergabe > Now.Date Then
                                    rAR.RohLJrest = rAR.RohLJrest + rErloes
                                End If
                                rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rErloes
                            End If
                        Else 'alle anderen
                            Select Case kv.KVKuebergabe.Year
                                Case nJahr
                                    rAR.RohLJrest = rAR.RohLJrest + rErloes
                                    rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rErloes
                                Case nJahr + 1
                                    rAR.RohNJ1 = rAR.RohNJ1 + rErloes
                                    rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rErloes
                                Case nJahr + 2
                                    rAR.RohNJ2 = rAR.RohNJ2 + rErloes
                                    rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rErloes
                                Case nJahr + 3
                                    rAR.RohNJ3 = rAR.RohNJ3 + rErloes
                                    rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rErloes
                                Case nJahr + 4
                                    rAR.RohNJ4 = rAR.RohNJ4 + rErloes
                                    rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rErloes
                                Case Is > nJahr + 4
                                    rAR.RohNJx = rAR.RohNJx + rErloes
                                    rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rErloes
                            End Select
                        End If

                    Next
                End If

                '--- Umsatzerlöse
                Dim AV As New ARListe          ' dinamisch Arrays von Objekten
                ' Only ARListe records with a non-zero ARKpm are read. Those dated in nJahr add
                ' ARKnetto to RohLJrest and to the not-yet-billed total.
                AV.Load_AR_Liste("", "WHERE ARKprojektnr = " & rPJ.PJprojektnr & " and ARKpm <> 0")

                For y1 As Long = 1 To AV.Count_AR
                    Dim rARK As New AR
                    rARK = AV.Get_AR(y1)

                    With rARK
                        If .ARKdatum.Year = nJahr Then
                            rAR.RohLJrest = rAR.RohLJrest + .ARKnetto
                            rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + .ARKnetto
                        End If
                    End With

                Next

                ' From here on, RohLJrest includes RohLJ. rRohLJvor keeps RohLJ as it stands now,
                ' so the GU step can later add only what was added to RohLJ after this point.
                rAR.RohLJrest = rAR.RohLJrest + rAR.RohLJ
                rRohLJvor = rAR.RohLJ

                ' Without a sales lock, or for project type ECH, all year buckets are rebuilt from
                ' ErlI + KosI. Up to five handover dates each get their percentage, and a missing
                ' first percentage means 100. For example, ErlI 10,000,000, KosI -8,000,000, 60%
                ' in nJahr+1 and 40% in nJahr+2 give RohNJ1 1,200,000 and RohNJ2 800,000.
                If rPJ.PJvksperre <> "J" Or rPJ.PJprojektart = "ECH" Then

                    If rPJ.PJuegabeP = 0 Then rPJ.PJuegabeP = 100
                    rAR.RohLJrest = 0
                    rRohLJvor = 0
                    rAR.RohNJ1 = 0
                    rAR.RohNJ2 = 0
                    rAR.RohNJ3 = 0
                    rAR.RohNJ4 = 0
                    rAR.RohNJx = 0
                    Select Case rPJ.PJuegabe.Year
                        Case nJahr
                            rAR.RohLJrest = (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP / 100
                        Case nJahr + 1
                            rAR.RohNJ1 = (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP / 100
                        Case nJahr + 2
                            rAR.RohNJ2 = (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP / 100
                        Case nJahr + 3
                            rAR.RohNJ3 = (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP / 100
                        Case nJahr + 4
                            rAR.RohNJ4 = (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP / 100
                        Case Is > nJahr + 4
                            rAR.RohNJx = (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP / 100
                    End Select

                    '--- Erlöse und Kosten aufteilen
                    If rPJ.PJuegabeP2 > 0 Then
                        Select Case rPJ.PJuegabe2.Year
                            Case nJahr
                                rAR.RohLJrest = rAR.RohLJrest + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP2 / 100

                            Case nJahr + 1
                                rAR.RohNJ1 = rAR.RohNJ1 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP2 / 100

                            Case nJahr + 2
                                rAR.RohNJ2 = rAR.RohNJ2 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP2 / 100

                            Case nJahr + 3
                                rAR.RohNJ3 = rAR.RohNJ3 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP2 / 100

                            Case nJahr + 4
                                rAR.RohNJ4 = rAR.RohNJ4 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP2 / 100

                            Case Is > nJahr + 4
                                rAR.RohNJx = rAR.RohNJx + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP2 / 100

                        End Select
                    End If

                    If rPJ.PJuegabeP3 > 0 Then
                        Select Case rPJ.PJuegabe3.Year
                            Case nJahr
                                rAR.RohLJrest = rAR.RohLJrest + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP3 / 100

                            Case nJahr + 1
                                rAR.RohNJ1 = rAR.RohNJ1 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP3 / 100

                            Case nJahr + 2
                                rAR.RohNJ2 = rAR.RohNJ2 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP3 / 100

                            Case nJahr + 3
                                rAR.RohNJ3 = rAR.RohNJ3 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP3 / 100

                            Case nJahr + 4
                                rAR.RohNJ4 = rAR.RohNJ4 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP3 / 100

                            Case Is > nJahr + 4
                                rAR.RohNJx = rAR.RohNJx + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP3 / 100

                        End Select
                    End If

                    If rPJ.PJuegabeP4 > 0 Then
                        Select Case rPJ.PJuegabe4.Year
                            Case nJahr
                                rAR.RohLJrest = rAR.RohLJrest + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP4 / 100

                            Case nJahr + 1
                                rAR.RohNJ1 = rAR.RohNJ1 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP4 / 100

                            Case nJahr + 2
                                rAR.RohNJ2 = rAR.RohNJ2 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP4 / 100

                            Case nJahr + 3
                                rAR.RohNJ3 = rAR.RohNJ3 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP4 / 100

                            Case nJahr + 4
                                rAR.RohNJ4 = rAR.RohNJ4 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP4 / 100

                            Case Is > nJahr + 4
                                rAR.RohNJx = rAR.RohNJx + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP4 / 100
                        End Select
                    End If

                    If rPJ.PJuegabeP5 > 0 Then
                        Select Case rPJ.PJuegabe5.Year
                            Case nJahr
                                rAR.RohLJrest = rAR.RohLJrest + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP5 / 100

                            Case nJahr + 1
                                rAR.RohNJ1 = rAR.RohNJ1 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP5 / 100

                            Case nJahr + 2
                                rAR.RohNJ2 = rAR.RohNJ2 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP5 / 100

                            Case nJahr + 3
                                rAR.RohNJ3 = rAR.RohNJ3 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP5 / 100

                            Case nJahr + 4
                                rAR.RohNJ4 = rAR.RohNJ4 + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP5 / 100

                            Case Is > nJahr + 4
                                rAR.RohNJx = rAR.RohNJx + (rAR.ErlI + rAR.KosI) * rPJ.PJuegabeP5 / 100

                        End Select
                    End If

                End If

                ' DB1 is the actual margin ratio. For example, ErlI 10,000,000 and KosI -8,500,000
                ' give RohI 1,500,000 and DB1 0.15. With zero revenue, DB1 stays unset.
                rAR.RohA = rAR.ErlA + rAR.KosA
                rAR.RohP = rAR.ErlP + rAR.KosP
                rAR.RohI = rAR.ErlI + rAR.KosI
                rAR.IstE = rAR.ErlI
                rAR.IstK = rAR.KosI
                If rAR.ErlI <> 0 Then
                    rAR.DB1 = rAR.RohI / rAR.ErlI
                End If


                ' GU projects count as fully sold. The type '2' contracts for a locked GU project
                ' add KVKnetto plus their proportional share of KosI. For example, 500,000 /
                ' 2,000,000 * -1,600,000 added to 500,000 gives 100,000.
                If A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Then
                    rAR.WFvk = rAR.WFges
                    rAR.WFstkvk = rAR.WFstk
                    rAR.GWstkvk = rAR.GWstk
                    rAR.APvk = rAR.APges
                    rAR.VKstand = 100     ' Progress 100% = mit 100% Grundstückserwerb
                    rAR.VKstandAnl = 100  ' 20170329
                    rAR.GWvk = rAR.GWges

                    If rPJ.PJvksperre = "J" Then
                        VA.Load_KVERTRAG_Liste("", "WHERE KVKprojektnr = " & rAR.PJprojektnr & " AND KVKvertragsart ='2'")
                        For x2 = 1 To VA.Count_KVERTRAG
                            Dim kv As New KVERTRAG
                            kv = VA.Get_KVERTRAG(x2)
                            Dim rErloes2 As Double
                            rErloes2 = CDbl(kv.KVKnetto) + CDbl(kv.KVKnetto) / eiSu.GUauftragssumme * rAR.KosI '20170214 kompletten Rest kumuliert berechnen, da sonst im Jahr Rundungsdifferenzen
                            If kv.KVKnettoRE >= kv.KVKnetto + kv.KVKnettoMP Then
                                Dim AV1 As ARListe = New ARListe()
                                AV1.Load_AR_Liste("", "WHERE ARKvertragsnr = " & kv.KVKvertragsnr & " AND ARKstatus <> '4' ORDER BY ARKdatum DESC")
                                ' For a fully covered contract, the handover date is replaced by
                                ' the latest ARKdatum among its ARListe records whose ARKstatus is
                                ' not '4'. This decides both the year and the before/after-today
                                ' split.
                                If AV1.Count_AR >= 1 Then kv.KVKuebergabe = AV1.Get_AR(1).ARKdatum
                                If kv.KVKuebergabe.Year = nJahr Then
                                    If kv.KVKuebergabe <= Now.Date Then
                                        rAR.RohLJ = rAR.RohLJ + rErloes2
                                    End If
                                    If kv.KVKuebergabe > Now.Date Then
                                        rAR.RohLJrest = rAR.RohLJrest + rErloes2
                                    End If
                                    rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rErloes2
                                End If
                            Else
                                Select Case kv.KVKuebergabe.Year
                                    Case nJahr
                                        rAR.RohLJrest = rAR.RohLJrest + rErloes2
                                        rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rErloes2
                                    Case nJahr + 1
                                        rAR.RohNJ1 = rAR.RohNJ1 + rErloes2
                                        rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rErloes2
                                    Case nJahr + 2
                                        rAR.RohNJ2 = rAR.RohNJ2 + rErloes2
                                        rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rErloes2
                                    Case nJahr + 3
                                        rAR.RohNJ3 = rAR.RohNJ3 + rErloes2
                                        rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rErloes2
                                    Case nJahr + 4
                                        rAR.RohNJ4 = rAR.RohNJ4 + rErloes2
                                        rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rErloes2
                                    Case Is > nJahr + 4
                                        rAR.RohNJx = rAR.RohNJx + rErloes2
                                        rEnnahmenNbil_Alle = rEnnahmenNbil_Alle + rErloes2
                                End Select
                            End If
                        Next
                        ' This zeroes the unsold-unit prognosis total for locked GU projects, so
                        ' the summary's RohP becomes 0 for them.
                        rPrognose_Alle = 0
                    End If
                    ' Only the growth of RohLJ since rRohLJvor was taken is added. This keeps
                    ' RohLJrest including RohLJ without counting the earlier part twice.
                    rAR.RohLJrest = rAR.RohLJrest + rAR.RohLJ - rRohLJvor
                End If

                ' Locked projects show the collected not-yet-billed total. Others show the sum of
                ' the year buckets, falling back to ErlI + KosI when the buckets are all zero.
                If rPJ.PJvksperre = "J" Then
                    rAR.RohNbil = rEnnahmenNbil_Alle
                Else
                    rAR.RohNbil = rAR.RohLJrest + rAR.RohNJ1 + rAR.RohNJ2 + rAR.RohNJ3 + rAR.RohNJ4 + rAR.RohNJx
                    If rAR.RohNbil = 0 Then rAR.RohNbil = rAR.ErlI + rAR.KosI
                End If

                ' In summary mode, locked projects take plan revenue, plan profit and actual
                ' profit from the running totals. Unlocked projects take actual profit from the
                ' buckets, adding RohLJrest only when RohLJ is 0, and use it as plan profit too,
                ' except GU types, whose plan profit becomes 0.
                If nSumme Then
                    If rPJ.PJvksperre = "J" Then
                        rAR.ErlP = rErlös_Alle + eiSu.GUauftragNbil
                        rAR.RohP = rPrognose_Alle
                        rAR.RohI = rEnnahmenNbil_Alle
                    Else

                        rAR.RohI = rAR.RohLJ + rAR.RohNJ1 + rAR.RohNJ2 + rAR.RohNJ3 + rAR.RohNJ4 + rAR.RohNJx
                        If rAR.RohLJ = 0 Then
                            rAR.RohI = rAR.RohI + rAR.RohLJrest
                        End If
                        If rAR.RohI = 0 Then rAR.RohI = rAR.ErlI + rAR.KosI
                        rAR.RohP = rAR.RohI
                        If A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Then
                            rAR.RohP = 0
                        End If
                    End If
                    'Progress wird berechnet
                    If A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Then
                        rAR.VKstand = 100
                        rAR.VKstandAnl = 100
                    End If

                    ' For status codes "4" and "5" with a sales lock, the sold plan revenue is not
                    ' shown.
                    If rPJ.PJprojektstatus = "4" Or rPJ.PJprojektstatus = "5" Then
                        If rPJ.PJvksperre = "J" Then
                            rAR.ErlPvk = 0
                        End If
                    End If

                    ' Commercial areas are rounded to whole units in the summary. For example,
                    ' 1,234.567 / 100 = 12.34567 rounds to 12.35, giving 1,235.
                    rAR.GWges = MathRound(rAR.GWges / 100, 2) * 100
                    rAR.GWvk = MathRound(rAR.GWvk / 100, 2) * 100
                Else
                    If rAR.Uegabe = "" Then rAR.Uegabe = "-"
                End If

                ' Sold percentages are only set for non-zero totals. For example, 450 sold of
                ' 1,500 residential gives WFpr 30.
                If rAR.WFges <> 0 Then rAR.WFpr = MathRound(rAR.WFvk / rAR.WFges * 100, 2)
                If rAR.GWges <> 0 Then rAR.GWpr = MathRound(rAR.GWvk / rAR.GWges * 100, 2)
                If rAR.NWges <> 0 Then rAR.NWpr = MathRound(rAR.NWvk / rAR.NWges * 100, 2)
                If rAR.APges <> 0 Then rAR.APpr = MathRound(rAR.APvk / rAR.APges * 100, 2)

                ' The summary shows only the company's share of each year bucket. For example,
                ' PJanteil 50 turns RohNJ1 1,200,000 into 600,000. RohA, RohP, RohI and the
                ' revenue fields are not scaled.
                If nSumme And rAR.PJanteil <> 100 Then
                    rAR.RohLJ = MathRound(rAR.RohLJ * rAR.PJanteil / 100, 2)
                    rAR.RohLJrest = MathRound(rAR.RohLJrest * rAR.PJanteil / 100, 2)
                    rAR.RohNJ1 = MathRound(rAR.RohNJ1 * rAR.PJanteil / 100, 2)
                    rAR.RohNJ2 = MathRound(rAR.RohNJ2 * rAR.PJanteil / 100, 2)
                    rAR.RohNJ3 = MathRound(rAR.RohNJ3 * rAR.PJanteil / 100, 2)
                    rAR.RohNJ4 = MathRound(rAR.RohNJ4 * rAR.PJanteil / 100, 2)
                    rAR.RohNJx = MathRound(rAR.RohNJx * rAR.PJanteil / 100, 2)
                End If

                ' The x fields keep copies of the final plan and actual figures next to the
                ' originals.
                rAR.ErlPx = rAR.ErlP
                rAR.ErlIx = rAR.ErlI
                rAR.RohPx = rAR.RohP
                rAR.RohIx = rAR.RohI

                '--- ZREPORT18 füllen:
                rAR.Insert_ZREPORT18(rAR, nDB)  'Schreiben in die ZREPORT18-Tabelle

                Dim cAR18b As New ZREPORT18bListe
                ' The monthly rows inserted above for this project are read back for the current
                ' user, ordered by DatumSort. Each gap between neighbouring rows is then filled
                ' with zero-count months.
                cAR18b.Load_ZREPORT18b_Liste("", "WHERE ReportUser = '" & Replace(gWinUser, "'", "''") & "' and PJprojektnr = " & rPJ.PJprojektnr &
                                                 " ORDER BY PJprojektnr, DatumSort, WEkum")

                '--- Ergänzen Monate mit 0 (Nullmonate)
                Dim ar18bA As New ZREPORT18b
                Dim ar18bN As New ZREPORT18b
                Dim j1, j2, jj1, jj2 As Long

                ' Each pair of neighbouring rows is compared by the year (first two characters)
                ' and month (characters four and five) of DatumSort. Two rows in the same month
                ' produce nothing.
                For xcn As Long = 1 To cAR18b.Count_ZR18b - 1
                    ar18bA = cAR18b.Get_ZR18b(xcn)
                    ar18bN = cAR18b.Get_ZR18b(xcn + 1)

                    j1 = ar18bA.DatumSort.Substring(0, 2)
                    jj1 = ar18bA.DatumSort.Substring(3, 2)

                    j2 = ar18bN.DatumSort.Substring(0, 2)
                    jj2 = ar18bN.DatumSort.Substring(3, 2)

                    ' Within one year, months 3 and 6 give new rows for 4 and 5. Across years,
                    ' month 10 of year j1 followed by month 2 of the next year gives rows for
                    ' months 11 and 12 of j1 and month 1 of j2.
                    If j1 = j2 Then
                        If jj2 - jj1 > 1 Then
                            For jj As Long = jj1 + 1 To jj2 - 1
                                ' ar18bA is changed and inserted again for each gap month. The
                                ' filler rows keep its WEkum and other fields with WEanz 0, so the
                                ' cumulative line stays flat through those months. The loaded list
                                ' is not re-read during the loop.
                                ar18bA.DatumSort = Format(j1, "00") & "-" & Format(jj, "00")
                                ar18bA.Datum = Format(jj, "00") & "/" & Format(j1, "00")
                                ar18bA.WEanz = 0
                                ar18bA.Insert_ZREPORT18b(ar18bA)
                            Next
                        End If

                    Else
                        '--- Monate vor dem Berichtsmonat
                        For jj As Long = jj1 + 1 To 12
                            ar18bA.DatumSort = Format(j1, "00") & "-" & Format(jj, "00")
                            ar18bA.Datum = Format(jj, "00") & "/" & Format(j1, "00")
                            ar18bA.WEanz = 0
                            ar18bA.Insert_ZREPORT18b(ar18bA)
                        Next

                        '--- Monate dazwischen
                        If j2 - j1 > 1 Then
                            ' Whole years between two rows get all twelve months.
                            For j As Long = j1 + 1 To j2 - 1
                                For jj As Long = 1 To 12
                                    ar18bA.DatumSort = Format(j, "00") & "-" & Format(jj, "00")
                                    ar18bA.Datum = Format(jj, "00") & "/" & Format(j, "00")
                                    ar18bA.WEanz = 0
                                    ar18bA.Insert_ZREPORT18b(ar18bA)
                                Next
                            Next
                        End If

                        '--- Monate nach dem Berichtsmonat
                        For jj As Long = 1 To jj2 - 1
                            ar18bA.DatumSort = Format(j2, "00") & "-" & Format(jj, "00")
                            ar18bA.Datum = Format(jj, "00") & "/" & Format(j2, "00")
                            ar18bA.WEanz = 0
                            ar18bA.Insert_ZREPORT18b(ar18bA)
                        Next


                    End If

                Next


            Next '===================== Ende der Bearbeitung des Projekte
            ' xWhere is cleared only after every project has run. An exception skips this line.
            xWhere = "" ' freigeben
        Catch ex As Exception
            ' Any exception stops the remaining projects, while rows already inserted stay in the
            ' report tables. The full exception text is shown in a message box.
            Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Rohertragsliste")
        End Try
    End Sub


End Class
