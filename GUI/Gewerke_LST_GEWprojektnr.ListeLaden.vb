Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GBO
Imports VELLENIA
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinToolTip

Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Builds the trade list for project nAnfang into dT and binds it to UltraGrid1. Per lot and
    ''' trade group it adds a header, trade rows with optional history and supplement rows, and a
    ''' subtotal; then lot and overall summaries, and optional reserve, revenue, result and per-unit
    ''' rows. Filters, TOPSUM and the lWCD currency choice persist between calls.
    ''' </summary>
    Public Sub Gewerke_LST_GEWprojektnr_show(ByVal nAnfang As Long)

        ' Declared at method scope rather than in the For statement, so the Catch handler at the
        ' end can still read it. It stays 0 when an error occurs before the trade loop starts, for
        ' example while reading the project or building the columns.
        Dim i As Integer

        ' Numbering: 01 Vorkalkulation, 02 Preis, 03 Kostenschätzung, 04 Vergabe, 05 Nachträge, 06
        ' Vergabesumme, 07 Prognose, 08 Rechnungssumme, 09 bezahlt and 12 KS-VS hold netto values.
        ' Adding 12 gives the USt column and adding 24 the brutto column, e.g. 07/19/31 for
        ' Prognose. 32 and 34 hold Prognose abzf and Rechnungssumme abzf. lBetrag covers the
        ' current trade group and is reset at each group end; lBetrag10 only serves as the area
        ' divisor for the per-m² rows.
        Dim lBetrag01 As Double, lBetrag02 As Double, lBetrag03 As Double, lBetrag04 As Double, lBetrag05 As Double, lBetrag06 As Double, lBetrag07 As Double, lBetrag08 As Double, lBetrag09 As Double
        ' The declared numbers skip 11, 22 and 23, so no netto/USt/brutto triple exists for those
        ' positions. Unlike the other lBetrag values, lBetrag10 is never accumulated: it is
        ' assigned outright in each per-m² block after the loop.
        Dim lBetrag10 As Double, lBetrag12 As Double, lBetrag13 As Double, lBetrag14 As Double, lBetrag15 As Double, lBetrag16 As Double, lBetrag17 As Double, lBetrag18 As Double
        Dim lBetrag19 As Double, lBetrag20 As Double, lBetrag21 As Double, lBetrag24 As Double, lBetrag25 As Double, lBetrag26 As Double, lBetrag27 As Double
        ' 32 and 34 have no USt or brutto companions. The values summed into them are already
        ' mixed netto-plus-partial-USt figures, computed with TOPSUM.xxAnteilAnleger at the moment
        ' each trade is added.
        Dim lBetrag28 As Double, lBetrag29 As Double, lBetrag30 As Double, lBetrag31 As Double, lBetrag32 As Double, lBetrag33 As Double, lBetrag34 As Double, lBetrag35 As Double, lBetrag36 As Double

        ' lSumme uses the same numbering for the whole project and is never reset inside the loop.
        ' KS-VS (12/24/36) has no project-wide counterpart.
        Dim lSumme01 As Double, lSumme02 As Double, lSumme03 As Double, lSumme04 As Double, lSumme05 As Double, lSumme06 As Double, lSumme07 As Double, lSumme08 As Double, lSumme09 As Double
        ' All totals are Double while the grid amount columns are Decimal. Each CDbl converts a
        ' stored amount before summing, and the DataRow converts the Double back when a total is
        ' written into a cell.
        Dim lSumme13 As Double, lSumme14 As Double, lSumme15 As Double, lSumme16 As Double, lSumme17 As Double, lSumme18 As Double, lSumme19 As Double, lSumme20 As Double, lSumme21 As Double
        ' Being locals, every lSumme starts at 0 on each call. Totals from an earlier call
        ' therefore never leak into a new list, even though dT and TOPSUM outlive the call.
        Dim lSumme25 As Double, lSumme26 As Double, lSumme27 As Double, lSumme28 As Double, lSumme29 As Double, lSumme30 As Double, lSumme31 As Double, lSumme32 As Double, lSumme33 As Double, lSumme34 As Double, lSumme35 As Double

        ' Reserve amounts: rl/sl/tl for Vorkalkulation netto/USt/brutto, vl/wl/xl for
        ' Kostenschätzung, zl/al/bl for Prognose. They stay 0 unless the reserve option is on, so
        ' the result rows can subtract them unconditionally.
        Dim rlBetrag As Double, slBetrag As Double, tlBetrag As Double, vlBetrag As Double, wlBetrag As Double, xlBetrag As Double, zlBetrag As Double, alBetrag As Double, blBetrag As Double

        ' Previous lot and group keys. They start as Nothing, which VB string comparison treats as
        ' equal to "". The first record therefore opens a header only if its lot or group is
        ' non-empty.
        Dim lGEWgruppeAlt As String, lBaulosAlt As String

        ' The New flags mark a record that opens a group or lot. The End flags, set by looking at
        ' the next record, mark the last record of a group or lot.
        Dim lNewGruppe As Boolean
        ' Both New flags are recalculated for every record from the stored keys. Their only effect
        ' is to open a header row and to reset the L1/L2 settled flags.
        Dim lNewBaulos As Boolean
        Dim lNewGruppeEnd As Boolean
        ' The End flags are computed before the record's own rows are written. The trade row, its
        ' history and supplement rows all come before the subtotal and lot summary that the flags
        ' trigger.
        Dim lNewBaulosEnd As Boolean

        ' These hold the forecast (Prognose) of the current trade and are recomputed from scratch
        ' for every record. They feed the Prognose cells, the Prognose totals 07/19/31, both abzf
        ' values and the per-trade DSm2, DSm3 and DSeh cells.
        Dim proz_Netto As Double, proz_USt As Double, proz_Brutto As Double

        Dim VarianteProjekt As String

        ' The wait cursor is switched back to Default on each way out: the early exit after the
        ' rights check, the normal end and the Catch block.
        Cursor = Cursors.WaitCursor

        ' Reset on each call; set again if any trade has GEWintern = -1.
        InterneGewerke = False

        ' With nAnfang = 0 the project settings are skipped and rPJ keeps its previous value.
        If nAnfang <> 0 Then
            ' Read_PROJEKT is called on a fresh instance, and its result, possibly Nothing,
            ' replaces that instance.
            rPJ = New PROJEKT
            rPJ = rPJ.Read_PROJEKT(nAnfang)
            ' An unknown project number is replaced by an empty PROJEKT. The reads of PJwcd,
            ' PJland and PJbereich below then work on default values instead of a null reference.
            If rPJ Is Nothing Then
                rPJ = New PROJEKT
            End If

            ' The global project currency is set first. lWCD falls back to it only when empty, so
            ' an earlier currency choice is kept.
            syKonstanten.gPJwcd = rPJ.PJwcd

            If lWCD = "" Then
                lWCD = syKonstanten.gPJwcd
            End If

            ' The chosen currency is wrapped in a WCODE and sent with the Titel event. Handlers
            ' receive lWCD, not the project currency, when the two differ.
            Dim sWcode As New WCODE
            sWcode.WCDwcode = lWCD
            Dim myArgs As New WCODE_Args(sWcode)
            RaiseEvent Gewerke_LST_GEWprojektnr_Titel(Me, myArgs)

            ' The toolbar combo box named "Umrechnen" is set to lWCD. The displayed currency thus
            ' matches the one Tabelle_umrechnen converts to at the end of the build.
            Dim WcodeTool As ComboBoxTool = CType(Toolbar.Toolbars.ToolbarsManager.Tools("Umrechnen"), ComboBoxTool)
            WcodeTool.Value = lWCD

            ' GKsperre stays "" unless PARSY7.x5 = "J", TOP_übergeben_Check passes and the country
            ' is not IT; then it is "1" for DE and "0" otherwise.
            GKsperre = ""
            ' VB's And does not short-circuit. TOP_übergeben_Check is therefore called for every
            ' non-zero project, even when PARSY7.x5 is not "J" or the country is IT.
            If Programmoptionen.PARSY7.x5 = "J" And A_BO.TOP_übergeben_Check(nAnfang) And rPJ.PJland <> "IT" Then
                GKsperre = "0"
                If rPJ.PJland = "DE" Then
                    GKsperre = "1"
                End If
            End If

            ' FibuAktiv is recalculated on every call with a non-zero project. The BEREICH code
            ' entry can switch it on, and the PROJEKTART code below can only switch it off again,
            ' never on.
            FibuAktiv = False
            If A_BO.LadeCodebezeichnung_6("BEREICH", rPJ.PJbereich) = "J" Then
                FibuAktiv = True
            End If


            Dim X As String
            ' The project type is fetched through GetF_PJprojektart with the project number, not
            ' taken from rPJ.PJprojektart. The "A" argument is passed unchanged to the code
            ' lookup.
            X = A_BO.LadeCodebezeichnung_2("PROJEKTART", PROJEKT.GetF_PJprojektart(rPJ.PJprojektnr), "A")
            ' Only a two-character code counts, and its second character must be "J" to keep
            ' FibuAktiv. The length check keeps Substring(1, 1) from throwing on shorter strings;
            ' other lengths leave the BEREICH result.
            If Len(X) = 2 Then
                If X.Substring(1, 1) <> "J" Then
                    FibuAktiv = False
                End If
            End If

        End If


        ' Compared with the previous project before it is overwritten below, so saved column
        ' choices are restored only when the project changes.
        If lGEWprojektnr <> nAnfang Then


            ' Read_BENUTZER_GEW looks up the saved column choices for this project and the current
            ' Windows user. A Nothing result means no record exists and leads to the defaults in
            ' the Else branch.
            Dim rBENUTZER_GEW As New BENUTZER_GEW
            rBENUTZER_GEW = rBENUTZER_GEW.Read_BENUTZER_GEW(nAnfang, syKonstanten.gWinUser, True)
            If Not rBENUTZER_GEW Is Nothing Then
                ' Saved flags are -1/0; VB turns any non-zero value into True on assignment to
                ' Checked.
                CHKnetto.Checked = rBENUTZER_GEW.USGnetto
                CHKust.Checked = rBENUTZER_GEW.USGust
                CHKbrutto.Checked = rBENUTZER_GEW.USGbrutto

                ' PARKM7.x3 "N" restores both ka and ps, "P" only ka, and "J" neither, since those
                ' boxes are hidden in the first-show layout.
                Select Case Programmoptionen.PARKM7.x3
                    Case "N"
                        CHKka.Checked = rBENUTZER_GEW.USGka
                        CHKps.Checked = rBENUTZER_GEW.USGps
                    Case "P"
                        CHKka.Checked = rBENUTZER_GEW.USGka
                    Case "J"

                End Select

                ' The remaining seven boxes are restored whatever PARKM7.x3 says. This holds even
                ' for boxes that the first-show block may hide.
                CHKks.Checked = rBENUTZER_GEW.USGks
                CHKvs.Checked = rBENUTZER_GEW.USGvs
                CHKpr.Checked = rBENUTZER_GEW.USGpr
                CHKre.Checked = rBENUTZER_GEW.USGre
                CHKza.Checked = rBENUTZER_GEW.USGza
                CHKdif.Checked = rBENUTZER_GEW.USGdiff
                CHKproz.Checked = rBENUTZER_GEW.USGproz
            Else
                ' Without saved choices, GU projects and Italian projects default to netto only
                ' and all others to brutto only. Only these three boxes are set here.
                If A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Or (rPJ.PJland = "IT") Then
                    CHKnetto.Checked = True
                    CHKust.Checked = False
                    CHKbrutto.Checked = False
                Else
                    CHKnetto.Checked = False
                    CHKust.Checked = False
                    CHKbrutto.Checked = True
                End If
            End If

        End If

        ' Must follow the comparison above.
        lGEWprojektnr = nAnfang

        ' mProjektnr is global. When another project was shown last, column filters and the three
        ' criteria filters start fresh.
        If syKonstanten.mProjektnr <> lGEWprojektnr Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

            ' With all three criteria set to 0, every trade passes both criteria checks in the
            ' loop. All trades then reach lBetrag, lSumme and the B/S summaries.
            FilterAngebote = 0
            FilterVergeben = 0
            FilterAbgerechnet = 0

            ' Raised with Nothing for both sender and arguments, after the filters and criteria
            ' have been reset.
            RaiseEvent Gewerke_LST_Init(Nothing, Nothing)

            ' ClearAllFilters also removed the empty-row filter, so it is added again if the
            ' toolbar button is still checked.
            Dim StateButton As StateButtonTool = CType(Toolbar.Tools("Leerzeilen ausblenden"), StateButtonTool)
            If StateButton.Checked = True Then
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("NullZeile").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, "JA")
            End If

            ' Building TOPSUM here already ties it to the new project. The checks below then find
            ' xxProjektnr equal and skip a second construction.
            TOPSUM = New Einheiten_Summen(lGEWprojektnr, "", "0", "1", "", "Brutto", False)
        End If

        ' Stored after the comparison above. The next call therefore detects a project change
        ' against this number.
        syKonstanten.mProjektnr = lGEWprojektnr

        ' TOPSUM is rebuilt when missing or belonging to another project, so area, unit,
        ' investor-share and revenue figures always match lGEWprojektnr.
        If TOPSUM Is Nothing Then
            TOPSUM = New Einheiten_Summen(lGEWprojektnr, "", "0", "1", "", "Brutto", False)
        End If

        ' xxProjektnr is compared with lGEWprojektnr. This catches a TOPSUM left from another
        ' project even when mProjektnr already matched, for example after it was changed
        ' elsewhere.
        If TOPSUM.xxProjektnr <> lGEWprojektnr Then
            TOPSUM = New Einheiten_Summen(lGEWprojektnr, "", "0", "1", "", "Brutto", False)
        End If

        If Not rPJ Is Nothing Then
            ' dtGWS is loaded from the GEWSUMME code table for the project's PJland3 value. This
            ' happens on every call where a project object exists, including an empty one.
            dtGWS = A_BO.LadeCodetabelle("GEWSUMME", rPJ.PJland3)
        End If

        ' The number box shows the project being listed. A call with 0 shows 0, and its name box
        ' is cleared near the end.
        txtPROJEKTNR.Value = lGEWprojektnr

        txtPROJEKTNR.Focus()
        Try

            ' A rights value of "0" leaves before any row is built.
            gSec = A_BO.GetSecurity(syKonstanten.gWinUser, "GEWERKE")

            ' gSec is compared as a string. Any value other than "0" lets the build continue, and
            ' dT keeps the rows from the previous call because Clear has not run yet.
            If gSec = "0" Then
                Cursor = Cursors.Default
                ' Exit Sub inside the Try leaves without binding or touching the grid, so whatever
                ' the grid showed before stays visible.
                Exit Sub
            End If

            ' Clear removes rows only. The columns are created once, by the count check below, and
            ' are kept for later calls.
            dT.Clear()

            If Not rPJ Is Nothing Then
                Zusammenfassung_Init("B", dTb)
                Zusammenfassung_Init("S", dTg)
                Zusammenfassung_Init("I", dTi)
                Zusammenfassung_Init("E", dTe)
            End If

            ' These names are the keys used throughout. DataRow lookup tries a case-sensitive
            ' match first and then a case-insensitive one, so spellings below such as
            ' "Vorkalkulation Ust" resolve to "Vorkalkulation USt". Adding a column that differs
            ' only in case would make those lookups ambiguous.
            If dT.Columns.Count = 0 Then
                ' Docs only ever receives the attachment icon. Rows without documents and all
                ' generated rows leave it DBNull.
                dT.Columns.Add("Docs", GetType(Bitmap))
                ' Index is Decimal although it only holds whole numbers. Positive values are trade
                ' numbers, and zero or negative values mark generated row kinds.
                dT.Columns.Add("Index", GetType(Decimal))
                ' Sort is plain text, so ordering is by characters, not numbers. The group part is
                ' therefore left-padded when the key is built.
                dT.Columns.Add("Sort", GetType(String))
                dT.Columns.Add("Projektcode", GetType(String))
                dT.Columns.Add("Baulos", GetType(String))
                dT.Columns.Add("Gew.Grp.", GetType(String))
                dT.Columns.Add("Gew.Grp.Bezeichnung", GetType(String))
                dT.Columns.Add("Gew.Nr.", GetType(String))
                dT.Columns.Add("Gewerk", GetType(String))
                dT.Columns.Add("Gew.Bezeichnung", GetType(String))
                dT.Columns.Add("Unternehmer", GetType(String))
                dT.Columns.Add("USt-%", GetType(String))
                ' Amount columns are Decimal. Double values assigned from the totals and proz
                ' variables are converted by the DataRow on assignment.
                dT.Columns.Add("Vorkalkulation netto", GetType(Decimal))
                dT.Columns.Add("Vorkalkulation USt", GetType(Decimal))
                dT.Columns.Add("Vorkalkulation brutto", GetType(Decimal))
                dT.Columns.Add("Preis netto", GetType(Decimal))
                dT.Columns.Add("Preis USt", GetType(Decimal))
                dT.Columns.Add("Preis brutto", GetType(Decimal))
                dT.Columns.Add("Kostenschätzung netto", GetType(Decimal))
                dT.Columns.Add("Kostenschätzung USt", GetType(Decimal))
                dT.Columns.Add("Kostenschätzung brutto", GetType(Decimal))
                ' Apart from zeroing the brutto cells of PS-KS, KS-PR, KS-RE and RE-ZA on the
                ' revenue and result rows, this method never writes these difference and
                ' percentage columns. KS-VS is the exception, because it is set directly on trade,
                ' subtotal and summary rows.
                dT.Columns.Add("PS-KS netto", GetType(Decimal))
                dT.Columns.Add("PS-KS USt", GetType(Decimal))
                dT.Columns.Add("PS-KS brutto", GetType(Decimal))
                dT.Columns.Add("PS-KS %", GetType(Decimal))
                dT.Columns.Add("Vergabe netto", GetType(Decimal))
                dT.Columns.Add("Vergabe USt", GetType(Decimal))
                dT.Columns.Add("Vergabe brutto", GetType(Decimal))
                dT.Columns.Add("Nachträge netto", GetType(Decimal))
                dT.Columns.Add("Nachträge USt", GetType(Decimal))
                dT.Columns.Add("Nachträge brutto", GetType(Decimal))
                dT.Columns.Add("Vergabesumme netto", GetType(Decimal))
                dT.Columns.Add("Vergabesumme USt", GetType(Decimal))
                dT.Columns.Add("Vergabesumme brutto", GetType(Decimal))
                dT.Columns.Add("KS-VS netto", GetType(Decimal))
                dT.Columns.Add("KS-VS USt", GetType(Decimal))
                dT.Columns.Add("KS-VS brutto", GetType(Decimal))
                dT.Columns.Add("KS-VS %", GetType(Decimal))
                dT.Columns.Add("Prognose netto", GetType(Decimal))
                dT.Columns.Add("Prognose USt", GetType(Decimal))
                dT.Columns.Add("Prognose brutto", GetType(Decimal))
                dT.Columns.Add("Prognose abzf", GetType(Decimal))
                dT.Columns.Add("KS-PR netto", GetType(Decimal))
                dT.Columns.Add("KS-PR USt", GetType(Decimal))
                dT.Columns.Add("KS-PR brutto", GetType(Decimal))
                dT.Columns.Add("KS-PR %", GetType(Decimal))
                dT.Columns.Add("Rechnungssumme netto", GetType(Decimal))
                dT.Columns.Add("Rechnungssumme USt", GetType(Decimal))
                dT.Columns.Add("Rechnungssumme brutto", GetType(Decimal))
                dT.Columns.Add("Rechnungssumme abzf", GetType(Decimal))
                dT.Columns.Add("KS-RE netto", GetType(Decimal))
                dT.Columns.Add("KS-RE USt", GetType(Decimal))
                dT.Columns.Add("KS-RE brutto", GetType(Decimal))
                dT.Columns.Add("KS-RE %", GetType(Decimal))
                dT.Columns.Add("bezahlt netto", GetType(Decimal))
                dT.Columns.Add("bezahlt USt", GetType(Decimal))
                dT.Columns.Add("bezahlt brutto", GetType(Decimal))
                dT.Columns.Add("RE-ZA netto", GetType(Decimal))
                dT.Columns.Add("RE-ZA USt", GetType(Decimal))
                dT.Columns.Add("RE-ZA brutto", GetType(Decimal))
                dT.Columns.Add("RE-ZA %", GetType(Decimal))

                ' The six per-unit columns are filled only on trade rows of Art above "1".
                ' Headers, subtotals and the later per-unit summary rows leave them empty.
                dT.Columns.Add("DSm2-netto", GetType(Decimal))
                dT.Columns.Add("DSm2-brutto", GetType(Decimal))
                dT.Columns.Add("DSm3-netto", GetType(Decimal))
                dT.Columns.Add("DSm3-brutto", GetType(Decimal))
                dT.Columns.Add("DSeh-netto", GetType(Decimal))
                dT.Columns.Add("DSeh-brutto", GetType(Decimal))

                dT.Columns.Add("Bemerkungen", GetType(String))
                ' Filled through CheckDBNull with BolType, so stored -1/0 flags become True/False.
                ' Only trade rows of Art above "1" receive them.
                dT.Columns.Add("Angebote", GetType(Boolean))
                dT.Columns.Add("vergeben", GetType(Boolean))
                dT.Columns.Add("abgerechnet", GetType(Boolean))
                ' The value assigned is the short-date string from Format(..., "d"). The DataRow
                ' converts that string back to Date for this column using the current culture.
                dT.Columns.Add("geändert am", GetType(Date))
                dT.Columns.Add("geändert von", GetType(String))
                ' Holds "JA" or stays DBNull. The "Leerzeilen ausblenden" filter compares this
                ' column with "JA".
                dT.Columns.Add("NullZeile", GetType(String))
                ' Art carries the stored trade codes "1", "2" and "3". History rows get "5",
                ' supplement rows "4", and every generated row gets "".
                dT.Columns.Add("Art", GetType(String))
                dT.Columns.Add("KoGr", GetType(String))
                dT.Columns.Add("BKP-Nr.", GetType(String))
            End If

            ' The limit text is emptied and passed as the first argument of Load_GEWERKE_Liste.
            ' Any limit a previous caller set globally is not applied here.
            syKonstanten.gSQLlimit = ""
            ' The group and lot break logic compares each record with its neighbours, so it
            ' depends on this ORDER BY keeping each lot, and within it each trade group,
            ' contiguous. Reordering would split a group into several header/subtotal pairs.
            ' nAnfang is a Long, so only digits reach the WHERE text. The text is also left in the
            ' global gSQLwhere.
            syKonstanten.gSQLwhere = "WHERE GEWprojektnr = " + nAnfang.ToString + " ORDER BY GEWbaulos, GEWgewgruppe, GEWgewgruppeU, GEWgewerknr"

            ' Loads all trades of the project into mGEWERKEListe. The loop reads them through
            ' Count_GEWERKE and the 1-based Get_GEWERKE(i).
            mGEWERKEListe.Load_GEWERKE_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)

            ' When the project is not found, an empty PROJEKT object is used, KALK is disabled and
            ' no rows are built, so the grid shows an empty table.
            rPJ = New PROJEKT
            ' The project is read again, even when it was already read at the top. With nAnfang =
            ' 0 this reads project 0, which normally yields Nothing and the empty-table path.
            rPJ = rPJ.Read_PROJEKT(lGEWprojektnr)

            If rPJ Is Nothing Then
                rPJ = New PROJEKT
                ' KALK is disabled without a project and enabled with one. Its state always
                ' reflects the last project read.
                cmdKALK.Enabled = False
            Else
                cmdKALK.Enabled = True

                ' Loaded only when the project exists. It is refreshed on each build.
                dTbaulose = A_BO.LadeBaulose(lGEWprojektnr)

                ' The settled flags start True and are cleared by any unsettled, non-empty trade
                ' line: SUabgerechnet for the project, L2abgerechnet per lot, L1abgerechnet per
                ' group.
                SUabgerechnet = True

                ' A Long local starts at 0 and is incremented before use, so the first trade gets
                ' Index 1. Its history and supplement rows repeat that number.
                Dim lCount1 As Long

                ' Count_GEWERKE is evaluated once when the For starts. A count of 0 skips the
                ' loop, leaves every total at 0 and suppresses the summary and per-unit blocks
                ' below.
                For i = 1 To mGEWERKEListe.Count_GEWERKE

                    ' Counts every trade, including those excluded by the criteria filters.
                    lCount1 = lCount1 + 1

                    ' A Dim with As New inside the loop runs the constructor on every pass, so
                    ' neither object carries over from the previous record.
                    Dim rGew As New GEWERKE
                    Dim nGewerk As New GEWERKE

                    ' Get_GEWERKE takes a 1-based position, matching the loop bounds.
                    rGew = mGEWERKEListe.Get_GEWERKE(i)

                    ' For the last record nGewerk stays the freshly constructed GEWERKE. The
                    ' end-of-group and end-of-lot tests then rely on its default keys differing
                    ' from the last record's keys.
                    If i < mGEWERKEListe.Count_GEWERKE Then
                        ' The lookahead record is what makes group and lot end detection possible
                        ' without a second pass over the list.
                        nGewerk = mGEWERKEListe.Get_GEWERKE(i + 1)
                    End If

                    If rGew.GEWintern = -1 Then
                        ' The flag is only ever set to True inside the loop. One internal trade is
                        ' enough to mark the whole list.
                        InterneGewerke = True
                    End If

                    ' lBaulosAlt is only updated when a group header is written. Because every new
                    ' lot forces a new group, it always holds the lot of the previous record.
                    If lBaulosAlt <> rGew.GEWbaulos Then
                        lNewBaulos = True
                        ' Reset to True at each lot start. Any later unsettled, non-empty trade of
                        ' the lot clears it.
                        L2abgerechnet = True
                    Else
                        lNewBaulos = False
                    End If

                    ' A new lot always opens a new group, even when the group code repeats.
                    If lGEWgruppeAlt <> rGew.GEWgewgruppe Or lNewBaulos = True Then
                        lNewGruppe = True
                        ' Reset to True at each group start, including the first group of a new
                        ' lot.
                        L1abgerechnet = True
                    Else
                        lNewGruppe = False
                    End If

                    ' The record closes its lot when the next record's lot differs, and closing a
                    ' lot also closes the group.
                    If rGew.GEWbaulos <> nGewerk.GEWbaulos Then
                        ' For the last record the comparison is against the default key of the
                        ' fresh GEWERKE. A lot code equal to that default would suppress the final
                        ' lot summary.
                        lNewBaulosEnd = True
                    Else
                        lNewBaulosEnd = False
                    End If

                    If rGew.GEWgewgruppe <> nGewerk.GEWgewgruppe Or lNewBaulosEnd = True Then
                        ' Example: records with lot/group A/1, A/1, A/2, B/2 end groups at the
                        ' second, third and fourth record. The third and fourth also end their
                        ' lots.
                        lNewGruppeEnd = True
                    Else
                        lNewGruppeEnd = False
                    End If

                    ' Group header row (Index 0) before the group's first trade.
                    If lNewGruppe Then
                        ' The keys are stored only here, so lBaulosAlt and lGEWgruppeAlt always
                        ' hold the lot and group of the most recent header.
                        VarianteProjekt = rGew._PJkurzzeichen
                        lGEWgruppeAlt = rGew.GEWgewgruppe
                        lBaulosAlt = rGew.GEWbaulos

                        dR = dT.NewRow()
                        ' A header carries no amounts. All amount and flag cells stay DBNull, so
                        ' it never gets the NullZeile mark.
                        dR("Index") = 0
                        ' Sort key: lot padded right to 20 characters, group padded left to 3, so
                        ' numeric group codes order by value as text. Example: lot "A", group "5"
                        ' gives "A" + 19 spaces + "  5", which sorts before group "12" ("A…" + "
                        ' 12"). Lots longer than 20 characters are not cut and shift the group
                        ' part.
                        dR("Sort") = rGew.GEWbaulos.PadRight(20) + rGew.GEWgewgruppe.PadLeft(3)
                        dR("Baulos") = rGew.GEWbaulos
                        dR("Gew.Grp.") = rGew.GEWgewgruppe
                        ' The group description is looked up twice, once for each column, with the
                        ' project's PJland3 value.
                        dR("Gew.Grp.Bezeichnung") = A_BO.LadeCodebezeichnung("GEWGRUPPE", rGew.GEWgewgruppe, rPJ.PJland3)
                        ' The group code fills both Gewerk and Gew.Nr. of the header, so the
                        ' header shows the group where trade rows show their own numbers.
                        dR("Gewerk") = rGew.GEWgewgruppe
                        dR("Gew.Nr.") = rGew.GEWgewgruppe
                        dR("Gew.Bezeichnung") = A_BO.LadeCodebezeichnung("GEWGRUPPE", rGew.GEWgewgruppe, rPJ.PJland3)
                        dR("Unternehmer") = ""
                        dR("Art") = ""
                        dR("KoGr") = ""
                        dR("BKP-Nr.") = ""

                        ' Added before any of the group's trade rows. In insertion order each
                        ' group therefore starts with its header.
                        dT.Rows.Add(dR)
                    End If

                    ' Per-trade forecast (Prognose). It starts from the cost estimate, and the
                    ' steps below may replace it, so their order decides the result. The USt and
                    ' brutto values always follow whichever source won on netto; they are never
                    ' compared themselves.
                    proz_Netto = CDbl(rGew.GEWks_netto)
                    proz_USt = CDbl(rGew.GEWks_ust)
                    proz_Brutto = CDbl(rGew.GEWks_brutto)

                    ' With PARKM8.x4 = "J", an awarded trade with a non-zero pr_netto and
                    ' _WVvorhanden > 0 starts from the pr amounts instead of the estimate.
                    If rGew.GEWkzvergeben = -1 And rGew.GEWpr_netto <> 0 And Programmoptionen.PARKM8.x4 = "J" And rGew._WVvorhanden > 0 Then
                        ' This branch is applied before the comparisons below. The pr amounts then
                        ' also compete as the current value against re and the payments.
                        proz_Netto = CDbl(rGew.GEWpr_netto)
                        proz_USt = CDbl(rGew.GEWpr_ust)
                        proz_Brutto = CDbl(rGew.GEWpr_brutto)
                    End If

                    ' For a non-negative estimate the forecast rises to the largest of the current
                    ' value, pr and re. Example: ks 100, pr 120, re 90 gives 120; a payment of 130
                    ' further down raises it to 130.
                    If rGew.GEWks_netto >= 0 Then
                        ' pr is compared with ks_netto, not with the current value. Example: with
                        ' the option above, ks 100, pr 80 and re 70 leave the forecast at 80,
                        ' below the estimate, because neither test replaces it.
                        If rGew.GEWpr_netto >= rGew.GEWks_netto Then
                            proz_Netto = CDbl(rGew.GEWpr_netto)
                            proz_USt = CDbl(rGew.GEWpr_ust)
                            proz_Brutto = CDbl(rGew.GEWpr_brutto)
                        End If

                        ' re is compared with the current value, so ties go to re. Equal netto
                        ' amounts still switch USt and brutto to the invoice figures.
                        If CDbl(rGew.GEWre_netto) >= proz_Netto Then
                            proz_Netto = CDbl(rGew.GEWre_netto)
                            proz_USt = CDbl(rGew.GEWre_ust)
                            proz_Brutto = CDbl(rGew.GEWre_brutto)
                        End If
                    End If

                    ' A negative estimate mirrors the rule: the most negative of estimate, pr and
                    ' re wins. Example: ks -50, pr -40, re -60 gives -60. The sign test looks at
                    ' ks_netto only, not at pr or re.
                    If rGew.GEWks_netto < 0 Then
                        If rGew.GEWpr_netto <= rGew.GEWks_netto Then
                            proz_Netto = CDbl(rGew.GEWpr_netto)
                            proz_USt = CDbl(rGew.GEWpr_ust)
                            proz_Brutto = CDbl(rGew.GEWpr_brutto)
                        End If

                        ' As in the positive branch, re is measured against the current value.
                        ' Equality again selects the invoice amounts.
                        If CDbl(rGew.GEWre_netto) <= proz_Netto Then
                            proz_Netto = CDbl(rGew.GEWre_netto)
                            proz_USt = CDbl(rGew.GEWre_ust)
                            proz_Brutto = CDbl(rGew.GEWre_brutto)
                        End If
                    End If

                    ' A settled trade is set to its invoice total at this point only. The payment
                    ' comparison below can still raise it when more has been paid than invoiced.
                    If rGew.GEWkzabgerechnet = -1 Then
                        proz_Netto = CDbl(rGew.GEWre_netto)
                        proz_USt = CDbl(rGew.GEWre_ust)
                        proz_Brutto = CDbl(rGew.GEWre_brutto)
                    End If

                    ' Under the same option, an awarded trade with a work contract but with
                    ' neither contract sum nor invoice drops to zero. The payment step below can
                    ' still lift it above zero.
                    If rGew.GEWkzvergeben = -1 And rGew.GEWvs_netto = 0 And rGew.GEWre_netto = 0 And Programmoptionen.PARKM8.x4 = "J" And rGew._WVvorhanden > 0 Then
                        proz_Netto = 0
                        proz_USt = 0
                        proz_Brutto = 0
                    End If

                    ' PARKM2.x6 = "F" compares against the fb amounts, any other value against za.
                    ' The same switch picks the "bezahlt" cells and totals further down, so these
                    ' places must stay in step.
                    If Programmoptionen.PARKM2.x6 = "F" Then
                        If rGew.GEWks_netto >= 0 Then
                            ' Using <= means an equal fb amount also replaces the value, so USt
                            ' and brutto switch to the fb figures.
                            If proz_Netto <= CDbl(rGew.GEWfb_netto) Then
                                proz_Netto = CDbl(rGew.GEWfb_netto)
                                proz_USt = CDbl(rGew.GEWfb_ust)
                                proz_Brutto = CDbl(rGew.GEWfb_brutto)
                            End If
                        Else
                            ' In the negative case the more negative of current value and fb wins.
                            ' Example: forecast -60 and fb -70 give -70.
                            If proz_Netto >= CDbl(rGew.GEWfb_netto) Then
                                proz_Netto = CDbl(rGew.GEWfb_netto)
                                proz_USt = CDbl(rGew.GEWfb_ust)
                                proz_Brutto = CDbl(rGew.GEWfb_brutto)
                            End If
                        End If
                    Else
                        If rGew.GEWks_netto >= 0 Then
                            ' Same rule as with fb, applied to the za amounts when PARKM2.x6 is
                            ' anything other than "F".
                            If proz_Netto <= CDbl(rGew.GEWza_netto) Then
                                proz_Netto = CDbl(rGew.GEWza_netto)
                                proz_USt = CDbl(rGew.GEWza_ust)
                                proz_Brutto = CDbl(rGew.GEWza_brutto)
                            End If
                        Else
                            ' Negative estimates again keep the lower value. Forecast -60 and za
                            ' -55 leave -60.
                            If proz_Netto >= CDbl(rGew.GEWza_netto) Then
                                proz_Netto = CDbl(rGew.GEWza_netto)
                                proz_USt = CDbl(rGew.GEWza_ust)
                                proz_Brutto = CDbl(rGew.GEWza_brutto)
                            End If
                        End If
                    End If

                    ' Fallback when every step above left a zero netto forecast: the invoice
                    ' totals are used, which may themselves be zero.
                    If proz_Netto = 0 Then
                        proz_Netto = CDbl(rGew.GEWre_netto)
                        proz_USt = CDbl(rGew.GEWre_ust)
                        proz_Brutto = CDbl(rGew.GEWre_brutto)
                    End If

                    ' With PARKM9.z1 = 1 all rules above are discarded and the pr...A amounts are
                    ' shown instead.
                    If Programmoptionen.PARKM9.z1 = 1 Then
                        ' PARKM9.z1 is compared with the number 1, while the other options are
                        ' compared with strings.
                        proz_Netto = CDbl(rGew.GEWpr_nettoA)
                        proz_USt = CDbl(rGew.GEWpr_ustA)
                        proz_Brutto = CDbl(rGew.GEWpr_bruttoA)
                    End If

                    ' Last override, applied even over the PARKM9 option: a trade with GEWkzprks =
                    ' -1 uses its pre-calculation (ka) amounts.
                    If rGew.GEWkzprks = -1 Then
                        ' GEWkzprks is tested against -1 only. Any other non-zero value leaves the
                        ' forecast as computed above.
                        proz_Netto = CDbl(rGew.GEWka_netto)
                        proz_USt = CDbl(rGew.GEWka_ust)
                        proz_Brutto = CDbl(rGew.GEWka_brutto)
                    End If

                    ' Initialised inside the loop, so it is False again for each trade. Later it
                    ' decides whether the KS-VS differences enter lBetrag12/24/36, because those
                    ' are summed outside this block.
                    Dim lImFilter As Boolean = False
                    'Kriterienfilter 10.09.2009
                    If (FilterAngebote = 0 Or (FilterAngebote = 1 And rGew.GEWangebot <> 0) Or (FilterAngebote = 2 And rGew.GEWangebot = 0)) _
                        And (FilterVergeben = 0 Or (FilterVergeben = 1 And rGew.GEWkzvergeben <> 0) Or (FilterVergeben = 2 And rGew.GEWkzvergeben = 0)) _
                        And (FilterAbgerechnet = 0 Or (FilterAbgerechnet = 1 And rGew.GEWkzabgerechnet <> 0) Or (FilterAbgerechnet = 2 And rGew.GEWkzabgerechnet = 0)) Then

                        ' Only trades passing the three criteria filters reach the group subtotals
                        ' (lBetrag) and project totals (lSumme). Filter value 0 means no
                        ' restriction, 1 flag set (non-zero), 2 flag not set. Filtered-out trades
                        ' still get their own row below.
                        lImFilter = True
                        lBetrag01 = lBetrag01 + CDbl(rGew.GEWka_netto)
                        lSumme01 = lSumme01 + CDbl(rGew.GEWka_netto)
                        lBetrag02 = lBetrag02 + CDbl(rGew.GEWps_netto)
                        lSumme02 = lSumme02 + CDbl(rGew.GEWps_netto)
                        lBetrag03 = lBetrag03 + CDbl(rGew.GEWks_netto)
                        lSumme03 = lSumme03 + CDbl(rGew.GEWks_netto)
                        lBetrag05 = lBetrag05 + CDbl(rGew.GEWnt_netto)
                        lSumme05 = lSumme05 + CDbl(rGew.GEWnt_netto)

                        ' PARKM1.x2 picks the contract basis: "J" vp, "N" vs, "A" pr. Vergabe is
                        ' that basis minus Nachträge; any other value adds nothing to columns 04
                        ' and 06. The tooltip is set again for every trade, so the last pass
                        ' decides it.
                        Select Case Programmoptionen.PARKM1.x2
                            Case "J"
                                ' Example: vp 1,000 and nt 200 add 1,000 to Vergabesumme (06) and
                                ' 800 to Vergabe (04).
                                lBetrag06 = lBetrag06 + CDbl(rGew.GEWvp_netto)
                                lSumme06 = lSumme06 + CDbl(rGew.GEWvp_netto)
                                lBetrag04 = lBetrag04 + CDbl(rGew.GEWvp_netto) - CDbl(rGew.GEWnt_netto)
                                lSumme04 = lSumme04 + CDbl(rGew.GEWvp_netto) - CDbl(rGew.GEWnt_netto)

                                ' These tooltips describe which basis the Vergabesumme columns
                                ' show. They do not depend on whether the current trade passes the
                                ' filters beyond being reached here.
                                UltraGrid1.DisplayLayout.Bands(0).Columns("Vergabesumme netto").Header.ToolTipText = "Vergabesumme inkl. Rabatt"
                                UltraGrid1.DisplayLayout.Bands(0).Columns("Vergabesumme brutto").Header.ToolTipText = "Vergabesumme inkl. Rabatt"

                            Case "N"
                                lBetrag06 = lBetrag06 + CDbl(rGew.GEWvs_netto)
                                lSumme06 = lSumme06 + CDbl(rGew.GEWvs_netto)
                                lBetrag04 = lBetrag04 + CDbl(rGew.GEWvs_netto) - CDbl(rGew.GEWnt_netto)
                                lSumme04 = lSumme04 + CDbl(rGew.GEWvs_netto) - CDbl(rGew.GEWnt_netto)

                                UltraGrid1.DisplayLayout.Bands(0).Columns("Vergabesumme netto").Header.ToolTipText = ""
                                UltraGrid1.DisplayLayout.Bands(0).Columns("Vergabesumme brutto").Header.ToolTipText = ""

                            Case "A"
                                lBetrag06 = lBetrag06 + CDbl(rGew.GEWpr_netto)
                                lSumme06 = lSumme06 + CDbl(rGew.GEWpr_netto)
                                lBetrag04 = lBetrag04 + CDbl(rGew.GEWpr_netto) - CDbl(rGew.GEWnt_netto)
                                lSumme04 = lSumme04 + CDbl(rGew.GEWpr_netto) - CDbl(rGew.GEWnt_netto)

                                UltraGrid1.DisplayLayout.Bands(0).Columns("Vergabesumme netto").Header.ToolTipText = "Vergabesumme inkl. aller Abzüge und Skonto"
                                UltraGrid1.DisplayLayout.Bands(0).Columns("Vergabesumme brutto").Header.ToolTipText = "Vergabesumme inkl. aller Abzüge und Skonto"
                        End Select

                        ' The Prognose totals use the forecast chosen above for this trade, not a
                        ' stored field. Subtotals and trade cells therefore follow the same rule.
                        lBetrag07 = lBetrag07 + proz_Netto
                        lSumme07 = lSumme07 + proz_Netto
                        ' Invoice totals are taken as stored, independent of any of the forecast
                        ' options.
                        lBetrag08 = lBetrag08 + CDbl(rGew.GEWre_netto)
                        lSumme08 = lSumme08 + CDbl(rGew.GEWre_netto)
                        ' The same PARKM2.x6 switch as in the forecast step and in the bezahlt
                        ' cells. Totals and trade rows therefore draw from the same payment
                        ' source.
                        If Programmoptionen.PARKM2.x6 = "F" Then
                            lBetrag09 = lBetrag09 + CDbl(rGew.GEWfb_netto)
                            lSumme09 = lSumme09 + CDbl(rGew.GEWfb_netto)
                        Else
                            lBetrag09 = lBetrag09 + CDbl(rGew.GEWza_netto)
                            lSumme09 = lSumme09 + CDbl(rGew.GEWza_netto)
                        End If
                        ' The USt totals mirror the netto ones at position plus 12: 13
                        ' Vorkalkulation, 14 Preis, 15 Kostenschätzung, 17 Nachträge.
                        lBetrag13 = lBetrag13 + CDbl(rGew.GEWka_ust)
                        lSumme13 = lSumme13 + CDbl(rGew.GEWka_ust)
                        lBetrag14 = lBetrag14 + CDbl(rGew.GEWps_ust)
                        lSumme14 = lSumme14 + CDbl(rGew.GEWps_ust)
                        lBetrag15 = lBetrag15 + CDbl(rGew.GEWks_ust)
                        lSumme15 = lSumme15 + CDbl(rGew.GEWks_ust)
                        lBetrag17 = lBetrag17 + CDbl(rGew.GEWnt_ust)
                        lSumme17 = lSumme17 + CDbl(rGew.GEWnt_ust)

                        ' Second pass of the same switch, for USt. A value outside J/N/A adds
                        ' nothing to 16 and 18 either.
                        Select Case Programmoptionen.PARKM1.x2
                            Case "J"
                                lBetrag18 = lBetrag18 + CDbl(rGew.GEWvp_ust)
                                lSumme18 = lSumme18 + CDbl(rGew.GEWvp_ust)
                                lBetrag16 = lBetrag16 + CDbl(rGew.GEWvp_ust) - CDbl(rGew.GEWnt_ust)
                                lSumme16 = lSumme16 + CDbl(rGew.GEWvp_ust) - CDbl(rGew.GEWnt_ust)
                            Case "N"
                                lBetrag18 = lBetrag18 + CDbl(rGew.GEWvs_ust)
                                lSumme18 = lSumme18 + CDbl(rGew.GEWvs_ust)
                                lBetrag16 = lBetrag16 + CDbl(rGew.GEWvs_ust) - CDbl(rGew.GEWnt_ust)
                                lSumme16 = lSumme16 + CDbl(rGew.GEWvs_ust) - CDbl(rGew.GEWnt_ust)
                            Case "A"
                                lBetrag18 = lBetrag18 + CDbl(rGew.GEWpr_ust)
                                lSumme18 = lSumme18 + CDbl(rGew.GEWpr_ust)
                                lBetrag16 = lBetrag16 + CDbl(rGew.GEWpr_ust) - CDbl(rGew.GEWnt_ust)
                                lSumme16 = lSumme16 + CDbl(rGew.GEWpr_ust) - CDbl(rGew.GEWnt_ust)
                        End Select

                        ' Forecast USt comes from whichever source won on netto for this trade, so
                        ' 19 can mix ks, pr, re, fb, za and ka USt amounts across trades.
                        lBetrag19 = lBetrag19 + proz_USt
                        lSumme19 = lSumme19 + proz_USt
                        lBetrag20 = lBetrag20 + CDbl(rGew.GEWre_ust)
                        lSumme20 = lSumme20 + CDbl(rGew.GEWre_ust)
                        If Programmoptionen.PARKM2.x6 = "F" Then
                            lBetrag21 = lBetrag21 + CDbl(rGew.GEWfb_ust)
                            lSumme21 = lSumme21 + CDbl(rGew.GEWfb_ust)
                        Else
                            lBetrag21 = lBetrag21 + CDbl(rGew.GEWza_ust)
                            lSumme21 = lSumme21 + CDbl(rGew.GEWza_ust)
                        End If

                        ' The brutto totals sit at position plus 24: 25 Vorkalkulation, 26 Preis,
                        ' 27 Kostenschätzung, 29 Nachträge.
                        lBetrag25 = lBetrag25 + CDbl(rGew.GEWka_brutto)
                        lSumme25 = lSumme25 + CDbl(rGew.GEWka_brutto)
                        lBetrag26 = lBetrag26 + CDbl(rGew.GEWps_brutto)
                        lSumme26 = lSumme26 + CDbl(rGew.GEWps_brutto)
                        lBetrag27 = lBetrag27 + CDbl(rGew.GEWks_brutto)
                        lSumme27 = lSumme27 + CDbl(rGew.GEWks_brutto)
                        lBetrag29 = lBetrag29 + CDbl(rGew.GEWnt_brutto)
                        lSumme29 = lSumme29 + CDbl(rGew.GEWnt_brutto)

                        ' Third pass for brutto. All three passes must use the same Case values,
                        ' or netto, USt and brutto would come from different bases.
                        Select Case Programmoptionen.PARKM1.x2
                            Case "J"
                                lBetrag30 = lBetrag30 + CDbl(rGew.GEWvp_brutto)
                                lSumme30 = lSumme30 + CDbl(rGew.GEWvp_brutto)
                                lBetrag28 = lBetrag28 + CDbl(rGew.GEWvp_brutto) - CDbl(rGew.GEWnt_brutto)
                                lSumme28 = lSumme28 + CDbl(rGew.GEWvp_brutto) - CDbl(rGew.GEWnt_brutto)
                            Case "N"
                                lBetrag30 = lBetrag30 + CDbl(rGew.GEWvs_brutto)
                                lSumme30 = lSumme30 + CDbl(rGew.GEWvs_brutto)
                                lBetrag28 = lBetrag28 + CDbl(rGew.GEWvs_brutto) - CDbl(rGew.GEWnt_brutto)
                                lSumme28 = lSumme28 + CDbl(rGew.GEWvs_brutto) - CDbl(rGew.GEWnt_brutto)
                            Case "A"
                                lBetrag30 = lBetrag30 + CDbl(rGew.GEWpr_brutto)
                                lSumme30 = lSumme30 + CDbl(rGew.GEWpr_brutto)
                                lBetrag28 = lBetrag28 + CDbl(rGew.GEWpr_brutto) - CDbl(rGew.GEWnt_brutto)
                                lSumme28 = lSumme28 + CDbl(rGew.GEWpr_brutto) - CDbl(rGew.GEWnt_brutto)
                        End Select

                        lBetrag31 = lBetrag31 + proz_Brutto
                        ' "abzf" is netto plus the part of USt not covered by the xxAnteilAnleger
                        ' percentage. Example: netto 1,000, USt 200 and share 40 give 1,000 + 200
                        ' × 60 / 100 = 1,120. A share of 0 yields brutto, 100 yields netto.
                        lBetrag32 += proz_Netto + proz_USt * (100 - TOPSUM.xxAnteilAnleger) / 100
                        lSumme31 = lSumme31 + proz_Brutto
                        lSumme32 += proz_Netto + proz_USt * (100 - TOPSUM.xxAnteilAnleger) / 100
                        ' Invoice brutto feeds 33, and 34 below applies the abzf formula to the
                        ' invoice netto and USt.
                        lBetrag33 = lBetrag33 + CDbl(rGew.GEWre_brutto)
                        ' Example: invoice netto 500, USt 100 and investor share 25 add 500 + 100
                        ' × 75 / 100 = 575.
                        lBetrag34 += CDbl(rGew.GEWre_netto) + CDbl(rGew.GEWre_ust) * (100 - TOPSUM.xxAnteilAnleger) / 100
                        lSumme33 = lSumme33 + CDbl(rGew.GEWre_brutto)
                        lSumme34 += CDbl(rGew.GEWre_netto) + CDbl(rGew.GEWre_ust) * (100 - TOPSUM.xxAnteilAnleger) / 100
                        If Programmoptionen.PARKM2.x6 = "F" Then
                            lBetrag35 = lBetrag35 + CDbl(rGew.GEWfb_brutto)
                            lSumme35 = lSumme35 + CDbl(rGew.GEWfb_brutto)
                        Else
                            lBetrag35 = lBetrag35 + CDbl(rGew.GEWza_brutto)
                            lSumme35 = lSumme35 + CDbl(rGew.GEWza_brutto)
                        End If
                    End If

                    ' Every trade gets a row, even when the criteria filters kept it out of the
                    ' totals.
                    dR = dT.NewRow()

                    ' Only a positive document count sets the icon. Zero or negative counts leave
                    ' Docs DBNull.
                    If rGew._Docs > 0 Then
                        dR("Docs") = syKonstanten.gIconAtt
                    End If


                    ' Index values: positive for the running trade number (detail rows repeat it),
                    ' 0 group header, -1 group subtotal, -2 spacer, -4
                    ' reserve/total/revenue/result, -5 percent and per-unit rows.
                    dR("Index") = lCount1
                    dR("Art") = rGew.GEWart
                    ' Same key as the header, so a trade and all its detail rows share their
                    ' group's Sort value.
                    dR("Sort") = rGew.GEWbaulos.PadRight(20) + rGew.GEWgewgruppe.PadLeft(3)
                    ' Projektcode is set on trade, history, supplement and subtotal rows. Headers
                    ' and spacers leave it empty.
                    dR("Projektcode") = rGew._PJkurzzeichen
                    dR("Baulos") = rGew.GEWbaulos
                    dR("Gew.Grp.") = rGew.GEWgewgruppe
                    ' A code lookup runs for every trade row, and again for every history,
                    ' supplement and subtotal row.
                    dR("Gew.Grp.Bezeichnung") = A_BO.LadeCodebezeichnung("GEWGRUPPE", rGew.GEWgewgruppe, rPJ.PJland3)
                    ' KoGr holds the subgroup (GEWgewgruppeU). Generated rows set it to "".
                    dR("KoGr") = rGew.GEWgewgruppeU
                    ' Art "2" gets a cost unit number. The format "####0###" pads to at least four
                    ' digits: 123 becomes "0123", 12345 stays "12345". A non-numeric GEWkostTr
                    ' makes CLng throw and shows "0000".
                    If rGew.GEWart = "2" Then
                        Try
                            ' CLng rounds a numeric string with decimals to the nearest whole
                            ' number, halves to even, before formatting. Example: "122.5" becomes
                            ' 122, shown as "0122".
                            dR("BKP-Nr.") = Format(CLng(rGew.GEWkostTr), "####0###")
                        Catch ex As Exception
                            dR("BKP-Nr.") = "0000"
                        End Try
                    End If
                    ' These four cells are the default for every Art. The two blocks below
                    ' overwrite Gew.Nr. and Gewerk for Art "1" and "3".
                    dR("Gew.Nr.") = rGew.GEWgewerknr
                    dR("Gewerk") = rGew.GEWnummer
                    dR("Gew.Bezeichnung") = rGew.GEWbezeichnung
                    dR("Unternehmer") = rGew._Unternehmer

                    ' Art "1": Gew.Nr. shows the subgroup and Gewerk shows "group.subgroup" with
                    ' blanks trimmed, e.g. "5.12". Art "3": subgroup only, Gewerk empty.
                    If rGew.GEWart = "1" Then
                        dR("Gew.Nr.") = rGew.GEWgewgruppeU
                        dR("Gewerk") = Trim(rGew.GEWgewgruppe) + "." + Trim(rGew.GEWgewgruppeU)
                    End If

                    If rGew.GEWart = "3" Then
                        dR("Gew.Nr.") = rGew.GEWgewgruppeU
                        dR("Gewerk") = ""
                    End If

                    ' GEWart is a string, so this is a text comparison: "2" and "3" fill the
                    ' amount cells, "1" does not, and longer codes compare character by character.
                    ' Rows of Art "1" therefore show no amounts, although their amounts went into
                    ' the totals above.
                    If rGew.GEWart > "1" Then
                        ' USt-% is a string column and receives the stored rate as it stands.
                        dR("USt-%") = rGew.GEWustproz
                        dR("Vorkalkulation netto") = rGew.GEWka_netto
                        dR("Vorkalkulation Ust") = rGew.GEWka_ust
                        dR("Vorkalkulation brutto") = rGew.GEWka_brutto
                        dR("Preis netto") = rGew.GEWps_netto
                        dR("Preis Ust") = rGew.GEWps_ust
                        dR("Preis brutto") = rGew.GEWps_brutto
                        dR("Kostenschätzung netto") = rGew.GEWks_netto
                        dR("Kostenschätzung Ust") = rGew.GEWks_ust
                        dR("Kostenschätzung brutto") = rGew.GEWks_brutto

                        ' Same PARKM1.x2 switch as for the totals, so a trade row and its subtotal
                        ' use the same basis.
                        Select Case Programmoptionen.PARKM1.x2
                            Case "N"
                                ' Vergabe is the chosen basis less supplements. Example: vs 9,000
                                ' and nt 1,000 show Vergabe 8,000 and Vergabesumme 9,000.
                                dR("Vergabe netto") = rGew.GEWvs_netto - rGew.GEWnt_netto
                                dR("Vergabe Ust") = rGew.GEWvs_ust - rGew.GEWnt_ust
                                dR("Vergabe brutto") = CDbl(rGew.GEWvs_brutto) - CDbl(rGew.GEWnt_brutto)
                                dR("Vergabesumme netto") = rGew.GEWvs_netto
                                dR("Vergabesumme Ust") = rGew.GEWvs_ust
                                dR("Vergabesumme brutto") = rGew.GEWvs_brutto
                            Case "J"
                                dR("Vergabe netto") = rGew.GEWvp_netto - rGew.GEWnt_netto
                                dR("Vergabe Ust") = rGew.GEWvp_ust - rGew.GEWnt_ust
                                dR("Vergabe brutto") = CDbl(rGew.GEWvp_brutto) - CDbl(rGew.GEWnt_brutto)
                                dR("Vergabesumme netto") = rGew.GEWvp_netto
                                dR("Vergabesumme Ust") = rGew.GEWvp_ust
                                dR("Vergabesumme brutto") = rGew.GEWvp_brutto
                            Case "A"
                                dR("Vergabe netto") = rGew.GEWpr_netto - rGew.GEWnt_netto
                                dR("Vergabe Ust") = rGew.GEWpr_ust - rGew.GEWnt_ust
                                dR("Vergabe brutto") = CDbl(rGew.GEWpr_brutto) - CDbl(rGew.GEWnt_brutto)
                                dR("Vergabesumme netto") = rGew.GEWpr_netto
                                dR("Vergabesumme Ust") = rGew.GEWpr_ust
                                dR("Vergabesumme brutto") = rGew.GEWpr_brutto
                        End Select

                        ' Nachträge always comes from the nt amounts, whichever award basis
                        ' PARKM1.x2 selects.
                        dR("Nachträge netto") = rGew.GEWnt_netto
                        dR("Nachträge Ust") = rGew.GEWnt_ust
                        dR("Nachträge brutto") = rGew.GEWnt_brutto
                        ' The three Prognose cells take the forecast from above, so a trade row
                        ' always agrees with what it added to lBetrag07/19/31.
                        dR("Prognose netto") = proz_Netto
                        dR("Prognose Ust") = proz_USt
                        dR("Prognose brutto") = proz_Brutto
                        ' Same formula as the subtotal accumulation. For filtered-in trades of Art
                        ' above "1", the cells add up to lBetrag32.
                        dR("Prognose abzf") = proz_Netto + proz_USt * (100 - TOPSUM.xxAnteilAnleger) / 100
                        dR("Rechnungssumme netto") = rGew.GEWre_netto
                        dR("Rechnungssumme Ust") = rGew.GEWre_ust
                        dR("Rechnungssumme brutto") = rGew.GEWre_brutto
                        dR("Rechnungssumme abzf") = CDbl(rGew.GEWre_netto) + CDbl(rGew.GEWre_ust) * (100 - TOPSUM.xxAnteilAnleger) / 100

                        ' Same PARKM2.x6 switch as the totals and the forecast step, so the
                        ' displayed payments match the payments compared there.
                        If Programmoptionen.PARKM2.x6 = "F" Then
                            dR("bezahlt netto") = rGew.GEWfb_netto
                            dR("bezahlt Ust") = rGew.GEWfb_ust
                            dR("bezahlt brutto") = rGew.GEWfb_brutto
                        Else
                            dR("bezahlt netto") = rGew.GEWza_netto
                            dR("bezahlt Ust") = rGew.GEWza_ust
                            dR("bezahlt brutto") = rGew.GEWza_brutto
                        End If

                        ' With PARKM8.x5 = "J" a settled trade shows no KS-VS and adds nothing to
                        ' the group's KS-VS subtotal.
                        If Programmoptionen.PARKM8.x5 = "J" And rGew.GEWkzabgerechnet <> 0 Then
                            ' The zeroed cells keep the KS-VS columns numeric, so the row still
                            ' takes part in the empty-row check and in Zeile_berechnen without
                            ' DBNull values.
                            dR("KS-VS netto") = 0
                            dR("KS-VS USt") = 0
                            dR("KS-VS brutto") = 0
                        Else
                            ' This block reads Kostenschätzung, Preis and Vergabesumme written
                            ' above, so it must stay after them. PARKM1.x4 "0" or "1" measures the
                            ' award against the estimate, "2" against Preis; any other value
                            ' leaves KS-VS empty.
                            Select Case Programmoptionen.PARKM1.x4
                                Case "0", "1"
                                    ' The difference is read back from the Decimal cells just
                                    ' written. Example: estimate 10,000 and Vergabesumme 9,200
                                    ' give KS-VS 800, and an award above the estimate gives a
                                    ' negative value.
                                    dR("KS-VS netto") = dR("Kostenschätzung netto") - dR("Vergabesumme netto")
                                    dR("KS-VS USt") = dR("Kostenschätzung USt") - dR("Vergabesumme USt")
                                    dR("KS-VS brutto") = dR("Kostenschätzung brutto") - dR("Vergabesumme brutto")

                                    ' KS-VS enters lBetrag only here, and there is no lSumme for
                                    ' it. Art "1" trades skip this block, and settled trades under
                                    ' PARKM8.x5 skip it too, so neither adds to the subtotal even
                                    ' when it passes the filters.
                                    If lImFilter Then
                                        lBetrag12 = lBetrag12 + dR("Kostenschätzung netto") - dR("Vergabesumme netto")
                                        lBetrag24 = lBetrag24 + dR("Kostenschätzung USt") - dR("Vergabesumme USt")
                                        lBetrag36 = lBetrag36 + dR("Kostenschätzung brutto") - dR("Vergabesumme brutto")
                                    End If
                                Case "2"
                                    ' With "2" the comparison base is Preis. Example: Preis 12,000
                                    ' and Vergabesumme 11,500 give 500.
                                    dR("KS-VS netto") = dR("Preis netto") - dR("Vergabesumme netto")
                                    dR("KS-VS USt") = dR("Preis USt") - dR("Vergabesumme USt")
                                    dR("KS-VS brutto") = dR("Preis brutto") - dR("Vergabesumme brutto")

                                    If lImFilter Then
                                        lBetrag12 = lBetrag12 + dR("Preis netto") - dR("Vergabesumme netto")
                                        lBetrag24 = lBetrag24 + dR("Preis USt") - dR("Vergabesumme USt")
                                        lBetrag36 = lBetrag36 + dR("Preis brutto") - dR("Vergabesumme brutto")
                                    End If
                            End Select
                        End If
                        dR("Bemerkungen") = rGew.GEWbemerkung
                        ' CheckDBNull with BolType turns the stored -1/0 flags into Boolean cell
                        ' values, -1 giving True.
                        dR("Angebote") = syFunktionen.CheckDBNull(rGew.GEWangebot, syKonstanten.enumObjectType.BolType)
                        dR("vergeben") = syFunktionen.CheckDBNull(rGew.GEWkzvergeben, syKonstanten.enumObjectType.BolType)
                        dR("abgerechnet") = syFunktionen.CheckDBNull(rGew.GEWkzabgerechnet, syKonstanten.enumObjectType.BolType)
                        ' Dates up to 1900-01-01 count as unset and leave the cell empty.
                        If rGew.GEWaeda > #1/1/1900# Then
                            ' Format with "d" gives the short date of the current culture, which
                            ' the Date column then parses back.
                            dR("geändert am") = Format(rGew.GEWaeda, "d")
                        End If
                        dR("geändert von") = rGew.GEWaeuser

                        ' A trade whose six netto amounts are all zero is marked "JA", and the
                        ' "Leerzeilen ausblenden" filter hides exactly these rows. Header,
                        ' subtotal and summary rows never get the mark, so they stay visible.
                        If dR("Vorkalkulation netto") = 0 And dR("Preis netto") = 0 And dR("Kostenschätzung netto") = 0 And dR("Vergabesumme netto") = 0 And dR("Rechnungssumme netto") = 0 And dR("bezahlt netto") = 0 Then
                            ' These cells are all written above for Art above "1", so the
                            ' comparisons read real values. Only such trade rows can receive the
                            ' mark.
                            dR("NullZeile") = "JA"
                        End If

                        'in der bzw. den letzten Zeilen des Baulos wird bei nicht abgerechneten
                        'Gewerken der Schalter zurückgesetzt
                        If rGew.GEWkzabgerechnet = 0 And syFunktionen.CheckDBNull(dR("NullZeile"), syKonstanten.enumObjectType.StrType) <> "JA" Then
                            ' Trades marked as empty rows do not count as unsettled.
                            L1abgerechnet = False
                            L2abgerechnet = False
                            SUabgerechnet = False
                        End If

                        ' Per-m² value of the trade's forecast. With gCustOpt21 <> "J",
                        ' TOPSUM.xxFLwg takes precedence and PJbrugeschfl is the fallback; with
                        ' "J" only PJbrugeschfl counts. Example: 250,000 over 1,250 m² gives
                        ' 200.00. A zero area leaves the cell empty.
                        If syKonstanten.gCustOpt21 <> "J" Then
                            ' Any non-zero xxFLwg is used as the divisor here. Math.Round with two
                            ' digits rounds halves to even: 0.125 gives 0.12.
                            If TOPSUM.xxFLwg <> 0 Then
                                dR("DSm2-netto") = Math.Round(proz_Netto / TOPSUM.xxFLwg, 2)
                                dR("DSm2-brutto") = Math.Round(proz_Brutto / TOPSUM.xxFLwg, 2)
                            Else
                                If rPJ.PJbrugeschfl <> 0 Then
                                    dR("DSm2-netto") = Math.Round(proz_Netto / rPJ.PJbrugeschfl, 2)
                                    dR("DSm2-brutto") = Math.Round(proz_Brutto / rPJ.PJbrugeschfl, 2)
                                End If
                            End If
                        Else
                            ' With gCustOpt21 = "J" the TOPSUM area is ignored entirely, even when
                            ' PJbrugeschfl is 0 and the cells therefore stay empty.
                            If rPJ.PJbrugeschfl <> 0 Then
                                dR("DSm2-netto") = Math.Round(proz_Netto / rPJ.PJbrugeschfl, 2)
                                dR("DSm2-brutto") = Math.Round(proz_Brutto / rPJ.PJbrugeschfl, 2)
                            End If
                        End If

                        ' Only a positive volume is used; otherwise the m³ cells stay empty.
                        If rPJ.PJkubatur > 0 Then
                            ' Example: forecast 250,000 over 5,000 m³ gives 50.00. The same
                            ' forecast is used as for the m² cells.
                            dR("DSm3-netto") = Math.Round(proz_Netto / rPJ.PJkubatur, 2)
                            dR("DSm3-brutto") = Math.Round(proz_Brutto / rPJ.PJkubatur, 2)
                        End If


                        ' With gCustOpt45 = "NW" the divisor is xxNWges instead of xxTops. The
                        ' same switch relabels the DSeh headers at the end.
                        If syKonstanten.gCustOpt45 <> "NW" Then
                            ' Only a positive unit count is used. Example: 250,000 over 8 units
                            ' gives 31,250.00.
                            If TOPSUM.xxTops > 0 Then
                                dR("DSeh-netto") = Math.Round(proz_Netto / TOPSUM.xxTops, 2)
                                dR("DSeh-brutto") = Math.Round(proz_Brutto / TOPSUM.xxTops, 2)
                            End If
                        Else
                            If TOPSUM.xxNWges > 0 Then
                                ' xxNWges is used as a fractional value here, while the per-unit
                                ' summary row below first converts it with CLng.
                                dR("DSeh-netto") = Math.Round(proz_Netto / TOPSUM.xxNWges, 2)
                                dR("DSeh-brutto") = Math.Round(proz_Brutto / TOPSUM.xxNWges, 2)
                            End If
                        End If

                        ' Called once the amount, flag and per-unit cells are set and before the
                        ' row is added. Zeile_berechnen therefore sees the complete trade row.
                        Zeile_berechnen(dR)

                        ' Uses the same criteria as the totals, so the lot and overall summaries
                        ' agree with the subtotal rows. The internal (I) and "E" summaries below
                        ' take every trade regardless of the filters.
                        If (FilterAngebote = 0 Or (FilterAngebote = 1 And rGew.GEWangebot <> 0) Or (FilterAngebote = 2 And rGew.GEWangebot = 0)) _
                            And (FilterVergeben = 0 Or (FilterVergeben = 1 And rGew.GEWkzvergeben <> 0) Or (FilterVergeben = 2 And rGew.GEWkzvergeben = 0)) _
                            And (FilterAbgerechnet = 0 Or (FilterAbgerechnet = 1 And rGew.GEWkzabgerechnet <> 0) Or (FilterAbgerechnet = 2 And rGew.GEWkzabgerechnet = 0)) Then

                            ' These calls sit inside the Art above "1" branch. Art "1" trades feed
                            ' lBetrag and lSumme, but never dTb, dTg, dTi or dTe.
                            Zeile_summieren("B", dR, dTb)
                            Zeile_summieren("S", dR, dTg)
                        End If

                        If rGew.GEWintern = -1 Then
                            ' The internal summary collects every internal trade of Art above "1",
                            ' whichever criteria filters are active.
                            Zeile_summieren("I", dR, dTi)
                        End If

                        ' Groups whose code entry (LadeCodebezeichnung_4) is "E" feed dTe, whose
                        ' row 1 later gives the Errichtungskosten per m² and m³.
                        If A_BO.LadeCodebezeichnung_4("GEWGRUPPE", rGew.GEWgewgruppe, rPJ.PJland3) = "E" Then
                            ' The group's code entry is looked up once per trade. Only an exact
                            ' "E" routes the row into dTe.
                            Zeile_summieren("E", dR, dTe)
                        End If
                    End If

                    ' Added after the totals above. Any history and supplement rows follow
                    ' directly and repeat this row's Index and Sort.
                    dT.Rows.Add(dR)

                    ' History lines appear only with CHKdetail checked and _History = 1. They are
                    ' display rows and go into no subtotal or summary, so rebookings are not
                    ' counted twice.
                    If CHKdetail.Checked = True And rGew._History = 1 Then
                        ' One history query runs per trade with history when the detail box is
                        ' checked. Lists with many such trades issue as many queries.
                        Dim rGWHliste As New GEWHSTListe
                        ' A history record concerns this trade either as primary
                        ' (GWHgewgruppe/GWHgewerknr) or as counterpart (the fields ending in 2).
                        ' Single quotes in the keys are doubled for the SQL literals.
                        rGWHliste.Load_GEWHST_Liste("", "WHERE GWHprojektnr = " + rGew.GEWprojektnr.ToString + " AND GWHbaulos = '" + Replace(rGew.GEWbaulos, "'", "''") + "' AND ((GWHgewgruppe = '" + Replace(rGew.GEWgewgruppe, "'", "''") + "' AND GWHgewerknr = '" + Replace(rGew.GEWgewerknr, "'", "''") + "') OR (GWHgewgruppe2 = '" + Replace(rGew.GEWgewgruppe, "'", "''") + "' AND GWHgewerknr2 = '" + Replace(rGew.GEWgewerknr, "'", "''") + "')) ORDER BY GWHid")
                        ' The count is read once before the loop. A trade whose history query
                        ' returns nothing produces no history rows.
                        Dim rGWHcount As Long = rGWHliste.Count_GEWHST
                        Dim rGWHzähler As Long
                        For rGWHzähler = 1 To rGWHcount
                            Dim rGWH As New GEWHST
                            rGWH = rGWHliste.Get_GEWHST(rGWHzähler)

                            dR = dT.NewRow()

                            ' History rows repeat the trade's Index, so Index alone cannot tell a
                            ' trade row from its history. Art "5" distinguishes them.
                            dR("Index") = lCount1
                            dR("Art") = "5"
                            ' The same Sort key as the trade keeps history rows grouped with their
                            ' trade and group.
                            dR("Sort") = rGew.GEWbaulos.PadRight(20) + rGew.GEWgewgruppe.PadLeft(3)
                            dR("Projektcode") = rGew._PJkurzzeichen
                            dR("Baulos") = rGew.GEWbaulos
                            dR("Gew.Grp.") = rGew.GEWgewgruppe
                            dR("Gew.Grp.Bezeichnung") = A_BO.LadeCodebezeichnung("GEWGRUPPE", rGew.GEWgewgruppe, rPJ.PJland3)
                            dR("KoGr") = rGew.GEWgewgruppeU
                            dR("BKP-Nr.") = ""
                            dR("Gew.Nr.") = rGew.GEWgewerknr
                            dR("Gewerk") = ""
                            ' As with trade rows, dates up to 1900-01-01 leave the cell empty.
                            If rGWH.GWHaeda > #1/1/1900# Then
                                dR("geändert am") = Format(rGWH.GWHaeda, "d")
                            End If
                            dR("geändert von") = rGWH.GWHaeuser

                            ' Primary side: the amount is shown as stored, labelled "[von x]" when
                            ' positive and "[an x]" when negative, provided a counterpart exists.
                            ' USt is Runden(amount × rate / 100). Example: 5,000 at 20 % gives
                            ' 1,000 USt and 6,000 brutto.
                            If rGew.GEWgewgruppe = rGWH.GWHgewgruppe And rGew.GEWgewerknr = rGWH.GWHgewerknr Then
                                dR("Kostenschätzung netto") = rGWH.GWHbetrag
                                ' USt is rounded through Runden before brutto is formed, so brutto
                                ' equals netto plus the displayed USt.
                                dR("Kostenschätzung Ust") = Runden(rGWH.GWHbetrag * CType(rGew.GEWustproz, Decimal) / 100)
                                dR("Kostenschätzung brutto") = CDbl(rGWH.GWHbetrag) + Runden(rGWH.GWHbetrag * CType(rGew.GEWustproz, Decimal) / 100)
                                ' Three leading spaces indent the history text under its trade in
                                ' the description column.
                                dR("Gew.Bezeichnung") = "   " + rGWH.GWHbezeichnung
                                ' Without a counterpart (empty GWHgewgruppe2) the description has
                                ' no "[von]" or "[an]" suffix.
                                If rGWH.GWHgewgruppe2 <> "" Then
                                    If rGWH.GWHbetrag > 0 Then
                                        dR("Gew.Bezeichnung") = "   " + rGWH.GWHbezeichnung + "  [von " + rGWH.GWHgewgruppe2 + "." + rGWH.GWHgewerknr2 + "]"
                                    Else
                                        dR("Gew.Bezeichnung") = "   " + rGWH.GWHbezeichnung + "  [an " + rGWH.GWHgewgruppe2 + "." + rGWH.GWHgewerknr2 + "]"
                                    End If
                                End If

                            Else

                                ' Counterpart side: the same record is shown with the opposite
                                ' sign, so a rebooking nets to zero across both trades. Example:
                                ' 5,000 booked on 03.010 with counterpart 04.020 shows +5,000
                                ' "[von 04.020]" on 03.010 and -5,000 "[auf 03.010]" on 04.020.
                                dR("Kostenschätzung netto") = rGWH.GWHbetrag * -1
                                ' The counterpart USt is the primary's rounded USt negated. Both
                                ' sides therefore cancel to the cent, not just on netto.
                                dR("Kostenschätzung Ust") = Runden(rGWH.GWHbetrag * CType(rGew.GEWustproz, Decimal) / 100) * -1
                                dR("Kostenschätzung brutto") = (CDbl(rGWH.GWHbetrag) + Runden(rGWH.GWHbetrag * CType(rGew.GEWustproz, Decimal) / 100)) * -1
                                ' The label direction depends on the stored amount's sign, not on
                                ' the negated value shown in this row.
                                If rGWH.GWHbetrag > 0 Then
                                    dR("Gew.Bezeichnung") = "   " + rGWH.GWHbezeichnung + "  [auf " + rGWH.GWHgewgruppe + "." + rGWH.GWHgewerknr + "]"
                                Else
                                    dR("Gew.Bezeichnung") = "   " + rGWH.GWHbezeichnung + "  [von " + rGWH.GWHgewgruppe + "." + rGWH.GWHgewerknr + "]"
                                End If

                            End If

                            ' History rows are display only and enter neither lBetrag, lSumme nor
                            ' any summary table.
                            dT.Rows.Add(dR)
                        Next

                    End If

                    ' Supplement lines are listed only for trades with a non-zero supplement
                    ' brutto. Like the history lines they are display rows only.
                    If CHKdetail.Checked = True And CDbl(rGew.GEWnt_brutto) <> 0 Then
                        Dim rWVNliste As New WVERTRAG_NACHTRAGListe()
                        ' The contract supplements are selected by project, lot, group and trade
                        ' number, with quotes in the keys doubled.
                        rWVNliste.Load_WVERTRAG_NACHTRAG_Liste("", "WHERE WVERTRAG.WVprojektnr = " + rGew.GEWprojektnr.ToString + _
                        "  AND WVERTRAG.WVbaulos = '" + Replace(rGew.GEWbaulos, "'", "''") + "'" + _
                        "  AND WVERTRAG.WVgewgruppe = '" + Replace(rGew.GEWgewgruppe, "'", "''") + "'" + _
                        "  AND WVERTRAG.WVgewerknr = '" + Replace(rGew.GEWgewerknr, "'", "''") + "'", True)

                        Dim rWVNcount As Long = rWVNliste.Count_WVERTRAG_NACHTRAG
                        Dim rWVNzähler As Long

                        ' Each supplement becomes one Art "4" row carrying the trade's Index and
                        ' Sort.
                        For rWVNzähler = 1 To rWVNcount
                            Dim rWVN As New WVERTRAG_NACHTRAG
                            rWVN = rWVNliste.Get_WVERTRAG_NACHTRAG(rWVNzähler)

                            dR = dT.NewRow()

                            dR("Index") = lCount1
                            dR("Art") = "4"
                            dR("Sort") = rGew.GEWbaulos.PadRight(20) + rGew.GEWgewgruppe.PadLeft(3)
                            dR("Projektcode") = rGew._PJkurzzeichen
                            dR("Baulos") = rGew.GEWbaulos
                            dR("Gew.Grp.") = rGew.GEWgewgruppe
                            dR("Gew.Grp.Bezeichnung") = A_BO.LadeCodebezeichnung("GEWGRUPPE", rGew.GEWgewgruppe, rPJ.PJland3)
                            dR("KoGr") = rGew.GEWgewgruppeU
                            dR("BKP-Nr.") = ""
                            dR("Gew.Nr.") = rGew.GEWgewerknr
                            dR("Gewerk") = ""
                            If rWVN.WVNaeda > #1/1/1900# Then
                                dR("geändert am") = Format(rWVN.WVNaeda, "d")
                            End If
                            dR("geändert von") = rWVN.WVNaeuser
                            ' The description joins the supplement-type text from the NACHTRAGSART
                            ' code table with the supplement's own text, indented by three spaces.
                            dR("Gew.Bezeichnung") = "   " + A_BO.LadeCodebezeichnung_2("NACHTRAGSART", rWVN.WVNnachtragsart, "A") + " " + rWVN.WVNtext

                            ' Each supplement line is scaled by _PrognoseFaktor. PARKM7.x5 = "J"
                            ' shows it under Nachträge, any other value under Vergabesumme. USt is
                            ' the scaled difference: netto 1,000, brutto 1,200 and factor 0.5 give
                            ' 500 / 100 / 600.
                            If Programmoptionen.PARKM7.x5 = "J" Then
                                ' Only one of the two column triples is filled per row. The other
                                ' stays DBNull.
                                dR("Nachträge netto") = rWVN.WVNnetto * rWVN._PrognoseFaktor
                                dR("Nachträge Ust") = (rWVN.WVNbrutto * rWVN._PrognoseFaktor) - (rWVN.WVNnetto * rWVN._PrognoseFaktor)
                                dR("Nachträge brutto") = rWVN.WVNbrutto * rWVN._PrognoseFaktor

                            Else


                                ' Shown under Vergabesumme, but as a display row only: it does not
                                ' enter lBetrag06 or lSumme06.
                                dR("Vergabesumme netto") = rWVN.WVNnetto * rWVN._PrognoseFaktor
                                dR("Vergabesumme Ust") = (rWVN.WVNbrutto * rWVN._PrognoseFaktor) - (rWVN.WVNnetto * rWVN._PrognoseFaktor)
                                dR("Vergabesumme brutto") = rWVN.WVNbrutto * rWVN._PrognoseFaktor

                            End If

                            dT.Rows.Add(dR)
                        Next

                    End If
                    ' Art "3" trades trigger the cost group summation, after their detail rows.
                    If rGew.GEWart = "3" Then
                        ' Receives lot, group and subgroup of the trade. It runs after the trade
                        ' row and its detail rows have been added.
                        Kostengruppe_summieren(rGew.GEWbaulos, rGew.GEWgewgruppe, rGew.GEWgewgruppeU)
                    End If

                    ' Group subtotal row (Index -1) built from lBetrag, followed by a spacer row
                    ' (-2). Group end is handled before lot end, so the subtotal precedes the lot
                    ' summary.
                    If lNewGruppeEnd Then

                        dR = dT.NewRow()
                        ' Index -1 marks the subtotal row, placed after the group's last trade and
                        ' its detail rows.
                        dR("Index") = -1
                        dR("Sort") = rGew.GEWbaulos.PadRight(20) + rGew.GEWgewgruppe.PadLeft(3)
                        dR("Projektcode") = rGew._PJkurzzeichen
                        dR("Baulos") = rGew.GEWbaulos
                        dR("Gew.Grp.") = rGew.GEWgewgruppe
                        dR("Gew.Grp.Bezeichnung") = A_BO.LadeCodebezeichnung("GEWGRUPPE", rGew.GEWgewgruppe, rPJ.PJland3)
                        dR("Gewerk") = ""
                        dR("Gew.Nr.") = ""
                        dR("Gew.Bezeichnung") = ""
                        dR("Unternehmer") = ""
                        ' Every subtotal cell is written even when it is zero, so subtotals show 0
                        ' where a header shows an empty cell.
                        dR("Vorkalkulation netto") = lBetrag01
                        dR("Vorkalkulation USt") = lBetrag13
                        dR("Vorkalkulation brutto") = lBetrag25
                        dR("Preis netto") = lBetrag02
                        dR("Preis USt") = lBetrag14
                        dR("Preis brutto") = lBetrag26
                        dR("Kostenschätzung netto") = lBetrag03
                        dR("Kostenschätzung USt") = lBetrag15
                        dR("Kostenschätzung brutto") = lBetrag27
                        dR("Vergabe netto") = lBetrag04
                        dR("Vergabe USt") = lBetrag16
                        dR("Vergabe brutto") = lBetrag28
                        dR("Nachträge netto") = lBetrag05
                        dR("Nachträge USt") = lBetrag17
                        dR("Nachträge brutto") = lBetrag29
                        dR("Vergabesumme netto") = lBetrag06
                        dR("Vergabesumme USt") = lBetrag18
                        dR("Vergabesumme brutto") = lBetrag30
                        ' KS-VS comes from lBetrag12/24/36, which skip settled trades under
                        ' PARKM8.x5 and Art "1" trades. It can therefore differ from the subtotal
                        ' Kostenschätzung minus subtotal Vergabesumme.
                        dR("KS-VS netto") = lBetrag12
                        dR("KS-VS USt") = lBetrag24
                        dR("KS-VS brutto") = lBetrag36
                        dR("Prognose netto") = lBetrag07
                        dR("Prognose USt") = lBetrag19
                        dR("Prognose brutto") = lBetrag31
                        ' The abzf subtotal is the sum of the per-trade abzf amounts, not
                        ' recomputed from the subtotal netto and USt.
                        dR("Prognose abzf") = lBetrag32
                        dR("Rechnungssumme netto") = lBetrag08
                        dR("Rechnungssumme USt") = lBetrag20
                        dR("Rechnungssumme brutto") = lBetrag33
                        dR("Rechnungssumme abzf") = lBetrag34
                        dR("bezahlt netto") = lBetrag09
                        dR("bezahlt USt") = lBetrag21
                        dR("bezahlt brutto") = lBetrag35

                        ' Derived columns are computed from the subtotals just written.
                        Zeile_berechnen(dR)

                        ' Art, KoGr and BKP-Nr. are set to "" after Zeile_berechnen, so the
                        ' generated row is not mistaken for a coded trade.
                        dR("Art") = ""
                        dR("KoGr") = ""
                        dR("BKP-Nr.") = ""

                        dT.Rows.Add(dR)

                        dR = dT.NewRow()

                        ' The spacer keeps the group's Sort key and lot. Group fields are empty,
                        ' and single spaces fill the description and Unternehmer columns.
                        dR("Index") = -2
                        dR("Sort") = rGew.GEWbaulos.PadRight(20) + rGew.GEWgewgruppe.PadLeft(3)
                        dR("Baulos") = rGew.GEWbaulos
                        dR("Gew.Grp.") = ""
                        dR("Gew.Grp.Bezeichnung") = ""
                        dR("Gewerk") = ""
                        dR("Gew.Nr.") = ""
                        dR("Gew.Bezeichnung") = " "
                        dR("Unternehmer") = " "
                        dR("Art") = ""
                        dR("KoGr") = ""
                        dR("BKP-Nr.") = ""

                        dT.Rows.Add(dR)

                        ' Every lBetrag accumulated above must be reset here, or it carries into
                        ' the next group. lSumme is left untouched.
                        lBetrag01 = 0
                        lBetrag02 = 0
                        lBetrag03 = 0
                        lBetrag04 = 0
                        lBetrag05 = 0
                        lBetrag06 = 0
                        lBetrag07 = 0
                        lBetrag08 = 0
                        lBetrag09 = 0
                        lBetrag12 = 0
                        lBetrag13 = 0
                        lBetrag14 = 0
                        lBetrag15 = 0
                        lBetrag16 = 0
                        lBetrag17 = 0
                        lBetrag18 = 0
                        lBetrag19 = 0
                        lBetrag20 = 0
                        lBetrag21 = 0
                        lBetrag24 = 0
                        lBetrag25 = 0
                        lBetrag26 = 0
                        lBetrag27 = 0
                        lBetrag28 = 0
                        lBetrag29 = 0
                        lBetrag30 = 0
                        lBetrag31 = 0
                        lBetrag32 = 0
                        lBetrag33 = 0
                        lBetrag34 = 0
                        lBetrag35 = 0
                        lBetrag36 = 0
                    End If

                    ' Lot summary after the lot's last group subtotal, then a fresh start for the
                    ' next lot.
                    If lNewBaulosEnd Then
                        ' The lot summary is written from dTb with the lot code as label.
                        ' Zusammenfassung_Init then empties dTb, so the next lot starts at zero.
                        Zusammenfassung_Ausgabe("B", rGew.GEWbaulos, dTb)
                        Zusammenfassung_Init("B", dTb)
                    End If

                Next


                ' Spacer and overall summary appear only when there is at least one trade.
                If mGEWERKEListe.Count_GEWERKE > 0 Then
                    ' This spacer separates the last lot's rows from the overall summary.
                    dR = dT.NewRow()
                    dR("Index") = -2
                    ' Twenty Z's place the summary rows after the real lots as long as lot codes
                    ' sort below that string.
                    dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "ZZZ"
                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""
                    dR("Gew.Bezeichnung") = " "
                    dR("Unternehmer") = " "
                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""

                    dT.Rows.Add(dR)
                    ' The overall summary comes from dTg, labelled with the twenty-Z key. The
                    ' reserve, total, result and percent rows below read its row IndexGesamt.
                    Zusammenfassung_Ausgabe("S", "ZZZZZZZZZZZZZZZZZZZZ", dTg)
                End If

                ' gCustOpt09 = "J" adds the revenue, result and result-% rows. The reserve and
                ' "Kosten Gesamt" rows additionally need a non-zero gCustOpt10.
                If syKonstanten.gCustOpt09 = "J" Then
                    If Not syKonstanten.gCustOpt10 = 0 Then

                        ' Reserve as a percentage of the project totals, rounded to 2 places.
                        ' Example: 5 % of an 800,000 estimate gives 40,000.00.
                        rlBetrag = syFunktionen.MathRound(lSumme01 * syKonstanten.gCustOpt10 / 100, 2)
                        slBetrag = syFunktionen.MathRound(lSumme13 * syKonstanten.gCustOpt10 / 100, 2)
                        tlBetrag = syFunktionen.MathRound(lSumme25 * syKonstanten.gCustOpt10 / 100, 2)
                        vlBetrag = syFunktionen.MathRound(lSumme03 * syKonstanten.gCustOpt10 / 100, 2)
                        wlBetrag = syFunktionen.MathRound(lSumme15 * syKonstanten.gCustOpt10 / 100, 2)
                        xlBetrag = syFunktionen.MathRound(lSumme27 * syKonstanten.gCustOpt10 / 100, 2)
                        zlBetrag = syFunktionen.MathRound(lSumme07 * syKonstanten.gCustOpt10 / 100, 2)
                        alBetrag = syFunktionen.MathRound(lSumme19 * syKonstanten.gCustOpt10 / 100, 2)
                        blBetrag = syFunktionen.MathRound(lSumme31 * syKonstanten.gCustOpt10 / 100, 2)

                        ' Index -4 marks the reserve row, which shows only the reserve amounts and
                        ' zeros elsewhere.
                        dR = dT.NewRow()
                        dR("Index") = -4
                        ' "999" sorts before "ZZZ", so the reserve, total, revenue and result rows
                        ' come before the "ZZZ" spacer and per-unit rows when ordered by Sort.
                        dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "999"
                        dR("Baulos") = "*"
                        dR("Gew.Grp.") = ""
                        dR("Gew.Grp.Bezeichnung") = ""
                        dR("Gewerk") = ""
                        dR("Gew.Nr.") = ""
                        ' "##0.0" shows one decimal: 5 becomes "5.0", 7.5 stays "7.5".
                        dR("Gew.Bezeichnung") = "Reserve " + syKonstanten.gCustOpt10.ToString("##0.0") + "%"
                        dR("Unternehmer") = ""
                        ' All amount cells are zeroed so that Zeile_berechnen works on numbers
                        ' rather than DBNull.
                        dR("Vorkalkulation netto") = 0
                        dR("Vorkalkulation USt") = 0
                        dR("Vorkalkulation brutto") = 0
                        dR("Preis netto") = 0
                        dR("Preis USt") = 0
                        dR("Preis brutto") = 0
                        dR("Kostenschätzung netto") = 0
                        dR("Kostenschätzung USt") = 0
                        dR("Kostenschätzung brutto") = 0
                        dR("Vergabe netto") = 0
                        dR("Vergabe USt") = 0
                        dR("Vergabe brutto") = 0
                        dR("Nachträge netto") = 0
                        dR("Nachträge USt") = 0
                        dR("Nachträge brutto") = 0
                        dR("Vergabesumme netto") = 0
                        dR("Vergabesumme USt") = 0
                        dR("Vergabesumme brutto") = 0
                        dR("Prognose netto") = 0
                        dR("Prognose USt") = 0
                        dR("Prognose brutto") = 0
                        dR("Prognose abzf") = 0
                        dR("Rechnungssumme netto") = 0
                        dR("Rechnungssumme USt") = 0
                        dR("Rechnungssumme brutto") = 0
                        dR("Rechnungssumme abzf") = 0
                        dR("bezahlt netto") = 0
                        dR("bezahlt USt") = 0
                        dR("bezahlt brutto") = 0
                        dR("KS-VS netto") = 0
                        dR("KS-VS USt") = 0
                        dR("KS-VS brutto") = 0

                        ' Derived columns are computed from zeros first. The reserve amounts are
                        ' written only afterwards, so they do not feed the derived columns.
                        Zeile_berechnen(dR)

                        ' Only Vorkalkulation, Kostenschätzung and Prognose carry a reserve. The
                        ' other columns keep the zeros set above.
                        dR("Vorkalkulation netto") = rlBetrag
                        dR("Vorkalkulation USt") = slBetrag
                        dR("Vorkalkulation brutto") = tlBetrag
                        dR("Kostenschätzung netto") = vlBetrag
                        dR("Kostenschätzung USt") = wlBetrag
                        dR("Kostenschätzung brutto") = xlBetrag
                        dR("Prognose netto") = zlBetrag
                        dR("Prognose USt") = alBetrag
                        dR("Prognose brutto") = blBetrag

                        dR("Art") = ""
                        dR("KoGr") = ""
                        dR("BKP-Nr.") = ""

                        dT.Rows.Add(dR)

                        ' Spacer between the reserve row and "Kosten Gesamt", using the "999" key
                        ' like its neighbours.
                        dR = dT.NewRow()

                        dR("Index") = -2
                        dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "999"

                        dR("Baulos") = "*"
                        dR("Gew.Grp.") = ""
                        dR("Gew.Grp.Bezeichnung") = ""
                        dR("Gewerk") = ""
                        dR("Gew.Nr.") = ""
                        dR("Gew.Bezeichnung") = " "
                        dR("Unternehmer") = " "
                        dR("Art") = ""
                        dR("KoGr") = ""
                        dR("BKP-Nr.") = ""

                        dT.Rows.Add(dR)

                        ' "Kosten Gesamt" is written only with a non-zero reserve percentage.
                        ' Without it the list goes from the overall summary straight to the
                        ' revenue row.
                        dR = dT.NewRow()

                        dR("Index") = -4
                        dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "999"

                        dR("Baulos") = "*"
                        dR("Gew.Grp.") = ""
                        dR("Gew.Grp.Bezeichnung") = ""
                        dR("Gewerk") = ""
                        dR("Gew.Nr.") = ""
                        dR("Gew.Bezeichnung") = "* Kosten Gesamt *"
                        dR("Unternehmer") = ""
                        ' Starts from the overall summary row plus reserve. Only Vorkalkulation,
                        ' Kostenschätzung and Prognose receive a reserve share.
                        dR("Vorkalkulation netto") = dTg.Rows(IndexGesamt).Item("Vorkalkulation netto") + rlBetrag
                        dR("Vorkalkulation USt") = dTg.Rows(IndexGesamt).Item("Vorkalkulation USt") + slBetrag
                        dR("Vorkalkulation brutto") = dTg.Rows(IndexGesamt).Item("Vorkalkulation brutto") + tlBetrag
                        ' Preis, Vergabe, Nachträge, Vergabesumme, Rechnungssumme and bezahlt come
                        ' from the overall summary row without any reserve.
                        dR("Preis netto") = dTg.Rows(IndexGesamt).Item("Preis netto")
                        dR("Preis USt") = dTg.Rows(IndexGesamt).Item("Preis USt")
                        dR("Preis brutto") = dTg.Rows(IndexGesamt).Item("Preis brutto")
                        dR("Kostenschätzung netto") = dTg.Rows(IndexGesamt).Item("Kostenschätzung netto") + vlBetrag
                        dR("Kostenschätzung USt") = dTg.Rows(IndexGesamt).Item("Kostenschätzung USt") + wlBetrag
                        dR("Kostenschätzung brutto") = dTg.Rows(IndexGesamt).Item("Kostenschätzung brutto") + xlBetrag
                        dR("Vergabe netto") = dTg.Rows(IndexGesamt).Item("Vergabe netto")
                        dR("Vergabe USt") = dTg.Rows(IndexGesamt).Item("Vergabe USt")
                        dR("Vergabe brutto") = dTg.Rows(IndexGesamt).Item("Vergabe brutto")
                        dR("Nachträge netto") = dTg.Rows(IndexGesamt).Item("Nachträge netto")
                        dR("Nachträge USt") = dTg.Rows(IndexGesamt).Item("Nachträge USt")
                        dR("Nachträge brutto") = dTg.Rows(IndexGesamt).Item("Nachträge brutto")
                        dR("Vergabesumme netto") = dTg.Rows(IndexGesamt).Item("Vergabesumme netto")
                        dR("Vergabesumme USt") = dTg.Rows(IndexGesamt).Item("Vergabesumme USt")
                        dR("Vergabesumme brutto") = dTg.Rows(IndexGesamt).Item("Vergabesumme brutto")
                        dR("Prognose netto") = dTg.Rows(IndexGesamt).Item("Prognose netto") + zlBetrag
                        dR("Prognose USt") = dTg.Rows(IndexGesamt).Item("Prognose USt") + alBetrag
                        dR("Prognose brutto") = dTg.Rows(IndexGesamt).Item("Prognose brutto") + blBetrag
                        dR("Rechnungssumme netto") = dTg.Rows(IndexGesamt).Item("Rechnungssumme netto")
                        dR("Rechnungssumme USt") = dTg.Rows(IndexGesamt).Item("Rechnungssumme USt")
                        dR("Rechnungssumme brutto") = dTg.Rows(IndexGesamt).Item("Rechnungssumme brutto")
                        dR("bezahlt netto") = dTg.Rows(IndexGesamt).Item("bezahlt netto")
                        dR("bezahlt USt") = dTg.Rows(IndexGesamt).Item("bezahlt USt")
                        dR("bezahlt brutto") = dTg.Rows(IndexGesamt).Item("bezahlt brutto")

                        ' Must stay before the lines that follow, which replace Vorkalkulation,
                        ' Kostenschätzung and Prognose with lSumme plus reserve. KS-VS is
                        ' therefore based on the overall summary row.
                        dR("KS-VS netto") = dR("Kostenschätzung netto") - dR("Vergabesumme netto")
                        dR("KS-VS USt") = dR("Kostenschätzung USt") - dR("Vergabesumme USt")
                        dR("KS-VS brutto") = dR("Kostenschätzung brutto") - dR("Vergabesumme brutto")

                        ' abgerechnet shows the project-wide settled flag. It is False once any
                        ' unsettled, non-empty trade of Art above "1" was seen.
                        dR("abgerechnet") = SUabgerechnet

                        ' Example: lSumme03 800,000 and a reserve of 40,000 give a Kostenschätzung
                        ' of 840,000 in this row.
                        dR("Vorkalkulation netto") = lSumme01 + rlBetrag
                        dR("Vorkalkulation USt") = lSumme13 + slBetrag
                        dR("Vorkalkulation brutto") = lSumme25 + tlBetrag
                        dR("Kostenschätzung netto") = lSumme03 + vlBetrag
                        dR("Kostenschätzung USt") = lSumme15 + wlBetrag
                        dR("Kostenschätzung brutto") = lSumme27 + xlBetrag
                        dR("Prognose netto") = lSumme07 + zlBetrag
                        dR("Prognose USt") = lSumme19 + alBetrag
                        dR("Prognose brutto") = lSumme31 + blBetrag

                        ' Called after the lSumme overwrite, so the derived columns use the
                        ' lSumme-based amounts, while KS-VS keeps its summary-based value.
                        Zeile_berechnen(dR)

                        dR("Art") = ""
                        dR("KoGr") = ""
                        dR("BKP-Nr.") = ""

                        dT.Rows.Add(dR)
                    End If

                    ' The revenue, result and percent rows are written whenever gCustOpt09 = "J",
                    ' with or without a reserve percentage.
                    dR = dT.NewRow()

                    dR("Index") = -4
                    dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "999"
                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""
                    dR("Gew.Bezeichnung") = "* Verkaufserlöse *"
                    dR("Unternehmer") = ""
                    ' Revenue row: USt is brutto minus netto. Plan revenue fills Vorkalkulation
                    ' and Kostenschätzung, forecast revenue fills Prognose, actual revenue fills
                    ' bezahlt.
                    dR("Vorkalkulation netto") = TOPSUM.ErlNettoPlan
                    dR("Vorkalkulation USt") = TOPSUM.ErlBruttoPlan - TOPSUM.ErlNettoPlan
                    dR("Vorkalkulation brutto") = TOPSUM.ErlBruttoPlan
                    dR("Preis netto") = 0
                    dR("Preis USt") = 0
                    dR("Preis brutto") = 0
                    dR("Kostenschätzung netto") = TOPSUM.ErlNettoPlan
                    dR("Kostenschätzung USt") = TOPSUM.ErlBruttoPlan - TOPSUM.ErlNettoPlan
                    dR("Kostenschätzung brutto") = TOPSUM.ErlBruttoPlan
                    dR("Vergabe netto") = 0
                    dR("Vergabe USt") = 0
                    dR("Vergabe brutto") = 0
                    dR("Nachträge netto") = 0
                    dR("Nachträge USt") = 0
                    dR("Nachträge brutto") = 0
                    dR("Vergabesumme netto") = 0
                    dR("Vergabesumme USt") = 0
                    dR("Vergabesumme brutto") = 0
                    dR("Prognose netto") = TOPSUM.ErlNettoPrognose
                    dR("Prognose USt") = TOPSUM.ErlBruttoPrognose - TOPSUM.ErlNettoPrognose
                    dR("Prognose brutto") = TOPSUM.ErlBruttoPrognose
                    ' abzf has no revenue counterpart and stays 0, as do Preis, Vergabe,
                    ' Nachträge, Vergabesumme and Rechnungssumme.
                    dR("Prognose abzf") = 0
                    dR("Rechnungssumme netto") = 0
                    dR("Rechnungssumme USt") = 0
                    dR("Rechnungssumme brutto") = 0
                    dR("Rechnungssumme abzf") = 0
                    dR("bezahlt netto") = TOPSUM.ErlNettoIst
                    dR("bezahlt USt") = TOPSUM.ErlBruttoIst - TOPSUM.ErlNettoIst
                    dR("bezahlt brutto") = TOPSUM.ErlBruttoIst
                    dR("KS-VS netto") = 0
                    dR("KS-VS USt") = 0
                    dR("KS-VS brutto") = 0

                    ' The settled flag is repeated on each trailing row, so a filter on
                    ' abgerechnet keeps or hides them together.
                    dR("abgerechnet") = SUabgerechnet

                    Zeile_berechnen(dR)

                    ' These brutto cells are zeroed after Zeile_berechnen, so they stay 0 whatever
                    ' the call filled in. The same holds for the result and percent rows.
                    dR("PS-KS brutto") = 0
                    dR("KS-PR brutto") = 0
                    dR("KS-RE brutto") = 0
                    dR("RE-ZA brutto") = 0
                    dR("KS-VS brutto") = 0

                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""

                    dT.Rows.Add(dR)

                    ' The result row applies the same revenue sources as the revenue row, minus
                    ' the costs from lSumme and the reserve.
                    dR = dT.NewRow()

                    dR("Index") = -4
                    dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "999"
                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""
                    dR("Gew.Bezeichnung") = "* ERGEBNIS *"
                    dR("Unternehmer") = ""
                    ' Result is revenue minus costs minus reserve, with USt cells at 0. Example:
                    ' revenue 1,000,000, estimate 800,000 and reserve 40,000 give 160,000. The
                    ' bezahlt cells take their costs from the overall summary row, not from
                    ' lSumme09/35.
                    dR("Vorkalkulation netto") = TOPSUM.ErlNettoPlan - lSumme01 - rlBetrag
                    dR("Vorkalkulation USt") = 0
                    ' Example: brutto revenue 1,200,000, brutto estimate costs 960,000 and brutto
                    ' reserve 48,000 give 192,000.
                    dR("Vorkalkulation brutto") = TOPSUM.ErlBruttoPlan - lSumme25 - tlBetrag
                    dR("Preis netto") = 0
                    dR("Preis USt") = 0
                    dR("Preis brutto") = 0
                    dR("Kostenschätzung netto") = TOPSUM.ErlNettoPlan - lSumme03 - vlBetrag
                    dR("Kostenschätzung USt") = 0
                    dR("Kostenschätzung brutto") = TOPSUM.ErlBruttoPlan - lSumme27 - xlBetrag
                    dR("Vergabe netto") = 0
                    dR("Vergabe USt") = 0
                    dR("Vergabe brutto") = 0
                    dR("Nachträge netto") = 0
                    dR("Nachträge USt") = 0
                    dR("Nachträge brutto") = 0
                    dR("Vergabesumme netto") = 0
                    dR("Vergabesumme USt") = 0
                    dR("Vergabesumme brutto") = 0
                    ' The forecast result uses forecast revenue against lSumme07 plus the forecast
                    ' reserve zlBetrag.
                    dR("Prognose netto") = TOPSUM.ErlNettoPrognose - lSumme07 - zlBetrag
                    dR("Prognose USt") = 0
                    dR("Prognose brutto") = TOPSUM.ErlBruttoPrognose - lSumme31 - blBetrag
                    dR("Prognose abzf") = 0
                    dR("Rechnungssumme netto") = 0
                    dR("Rechnungssumme USt") = 0
                    dR("Rechnungssumme brutto") = 0
                    dR("Rechnungssumme abzf") = 0
                    dR("bezahlt netto") = TOPSUM.ErlNettoIst - dTg.Rows(IndexGesamt).Item("bezahlt netto")
                    dR("bezahlt USt") = 0
                    dR("bezahlt brutto") = TOPSUM.ErlBruttoIst - dTg.Rows(IndexGesamt).Item("bezahlt brutto")
                    dR("KS-VS netto") = 0
                    dR("KS-VS USt") = 0
                    dR("KS-VS brutto") = 0

                    dR("abgerechnet") = SUabgerechnet

                    ' As on the revenue row, the brutto difference cells are zeroed after this
                    ' call.
                    Zeile_berechnen(dR)

                    dR("PS-KS brutto") = 0
                    dR("KS-PR brutto") = 0
                    dR("KS-RE brutto") = 0
                    dR("RE-ZA brutto") = 0
                    dR("KS-VS brutto") = 0

                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""

                    dT.Rows.Add(dR)

                    dR = dT.NewRow()

                    ' Result as a percentage of revenue, with each ratio computed only for
                    ' non-zero revenue. Example: 160,000 / 1,000,000 × 100 gives 16.
                    dR("Index") = -5
                    dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "999"
                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""
                    dR("Gew.Bezeichnung") = "Ergebnis %"
                    dR("Unternehmer") = ""
                    dR("Vorkalkulation netto") = 0
                    dR("Vorkalkulation USt") = 0
                    dR("Vorkalkulation brutto") = 0

                    If TOPSUM.ErlNettoPlan <> 0 Then
                        dR("Vorkalkulation netto") = (TOPSUM.ErlNettoPlan - lSumme01 - rlBetrag) / TOPSUM.ErlNettoPlan * 100
                    End If

                    If TOPSUM.ErlBruttoPlan <> 0 Then
                        ' Brutto uses brutto revenue and costs. Example: 1,200,000 revenue,
                        ' 960,000 costs and 48,000 reserve give 192,000 / 1,200,000 × 100 = 16.
                        dR("Vorkalkulation brutto") = (TOPSUM.ErlBruttoPlan - lSumme25 - tlBetrag) / TOPSUM.ErlBruttoPlan * 100
                    End If

                    dR("Preis netto") = 0
                    dR("Preis USt") = 0
                    dR("Preis brutto") = 0
                    dR("Kostenschätzung netto") = 0
                    dR("Kostenschätzung USt") = 0
                    dR("Kostenschätzung brutto") = 0

                    If TOPSUM.ErlNettoPlan <> 0 Then
                        ' The estimate-based percentage uses the same plan revenue as the
                        ' Vorkalkulation one, but costs lSumme03 and reserve vlBetrag.
                        dR("Kostenschätzung netto") = (TOPSUM.ErlNettoPlan - lSumme03 - vlBetrag) / TOPSUM.ErlNettoPlan * 100
                    End If

                    If TOPSUM.ErlBruttoPlan <> 0 Then
                        dR("Kostenschätzung brutto") = (TOPSUM.ErlBruttoPlan - lSumme27 - xlBetrag) / TOPSUM.ErlBruttoPlan * 100
                    End If

                    dR("Vergabe netto") = 0
                    dR("Vergabe USt") = 0
                    dR("Vergabe brutto") = 0
                    dR("Nachträge netto") = 0
                    dR("Nachträge USt") = 0
                    dR("Nachträge brutto") = 0
                    dR("Vergabesumme netto") = 0
                    dR("Vergabesumme USt") = 0
                    dR("Vergabesumme brutto") = 0
                    dR("Prognose netto") = 0
                    dR("Prognose USt") = 0
                    dR("Prognose brutto") = 0

                    If TOPSUM.ErlNettoPrognose <> 0 Then
                        ' Only non-zero forecast revenue gives a percentage. Otherwise the cell
                        ' keeps the 0 set just above.
                        dR("Prognose netto") = (TOPSUM.ErlNettoPrognose - lSumme07 - zlBetrag) / TOPSUM.ErlNettoPrognose * 100
                    End If

                    If TOPSUM.ErlBruttoPrognose <> 0 Then
                        dR("Prognose brutto") = (TOPSUM.ErlBruttoPrognose - lSumme31 - blBetrag) / TOPSUM.ErlBruttoPrognose * 100
                    End If

                    dR("Prognose abzf") = 0
                    dR("Rechnungssumme netto") = 0
                    dR("Rechnungssumme USt") = 0
                    dR("Rechnungssumme brutto") = 0
                    dR("Rechnungssumme abzf") = 0
                    dR("bezahlt netto") = 0
                    dR("bezahlt USt") = 0
                    dR("bezahlt brutto") = 0

                    If TOPSUM.ErlBruttoIst <> 0 Then
                        dR("bezahlt netto") = ((TOPSUM.ErlNettoIst - dTg.Rows(IndexGesamt).Item("bezahlt netto")) / TOPSUM.ErlNettoIst) * 100
                    End If

                    If TOPSUM.ErlBruttoIst <> 0 Then
                        dR("bezahlt brutto") = ((TOPSUM.ErlBruttoIst - dTg.Rows(IndexGesamt).Item("bezahlt brutto")) / TOPSUM.ErlBruttoIst) * 100
                    End If

                    dR("KS-VS netto") = 0
                    dR("KS-VS Ust") = 0
                    dR("KS-VS brutto") = 0

                    ' The percentage row, like the others, is marked with the project-wide settled
                    ' flag.
                    dR("abgerechnet") = SUabgerechnet

                    Zeile_berechnen(dR)

                    dR("PS-KS brutto") = 0
                    dR("KS-PR brutto") = 0
                    dR("KS-RE brutto") = 0
                    dR("RE-ZA brutto") = 0
                    dR("KS-VS brutto") = 0

                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""
                    ' This is the last row of the revenue block. Per-unit rows follow only when
                    ' PARKM1.x1 = "J".
                    dT.Rows.Add(dR)
                End If


                ' Per-unit rows need PARKM1.x1 = "J" and at least one trade. Baukosten come from
                ' the summary row IndexBaukosten, Errichtungskosten from dTe row 1, Gesamtkosten
                ' from the project totals lSumme.
                If Programmoptionen.PARKM1.x1 = "J" And mGEWERKEListe.Count_GEWERKE > 0 Then

                    ' This spacer uses the "ZZZ" key, so it and the per-unit rows sort after the
                    ' "999" reserve and result rows.
                    dR = dT.NewRow()
                    dR("Index") = -2
                    dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "ZZZ"
                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""
                    dR("Gew.Bezeichnung") = " "
                    dR("Unternehmer") = " "
                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""

                    dT.Rows.Add(dR)


                    dR = dT.NewRow()

                    ' Index -5 is shared by the percent row and all six per-unit rows.
                    dR("Index") = -5

                    dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "ZZZ"

                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""

                    ' The area is chosen as for the per-trade DSm2 cells, and the label shows the
                    ' area used, formatted "###,##0.00".
                    If syKonstanten.gCustOpt21 <> "J" Then
                        ' Only a positive xxFLwg is used here. With xxFLwg at 0 or below, both the
                        ' label and the divisor fall back to PJbrugeschfl.
                        If TOPSUM.xxFLwg > 0 Then
                            dR("Gew.Bezeichnung") = "Baukosten pro m² (" + Trim(Format(TOPSUM.xxFLwg, "###,##0.00")) + " m²)"
                            lBetrag10 = TOPSUM.xxFLwg
                        Else

                            dR("Gew.Bezeichnung") = "Baukosten pro m² (" + Trim(Format(rPJ.PJbrugeschfl, "###,##0.00")) + " m²)"
                            lBetrag10 = rPJ.PJbrugeschfl
                        End If
                    Else
                        dR("Gew.Bezeichnung") = "Baukosten pro m² (" + Trim(Format(rPJ.PJbrugeschfl, "###,##0.00")) + " m²)"
                        lBetrag10 = CDbl(rPJ.PJbrugeschfl)
                    End If


                    dR("Unternehmer") = ""
                    ' A zero area gives zeros instead of a division.
                    If lBetrag10 <> 0 Then
                        ' Baukosten come from dTg row IndexBaukosten and are not rounded. Example:
                        ' Kostenschätzung netto 2,500,000 over 1,250 m² gives 2,000 per m².
                        dR("Vorkalkulation netto") = dTg.Rows(IndexBaukosten).Item("Vorkalkulation netto") / lBetrag10
                        dR("Vorkalkulation USt") = dTg.Rows(IndexBaukosten).Item("Vorkalkulation USt") / lBetrag10
                        dR("Vorkalkulation brutto") = dTg.Rows(IndexBaukosten).Item("Vorkalkulation brutto") / lBetrag10
                        dR("Preis netto") = dTg.Rows(IndexBaukosten).Item("Preis netto") / lBetrag10
                        dR("Preis USt") = dTg.Rows(IndexBaukosten).Item("Preis USt") / lBetrag10
                        dR("Preis brutto") = dTg.Rows(IndexBaukosten).Item("Preis brutto") / lBetrag10
                        dR("Kostenschätzung netto") = dTg.Rows(IndexBaukosten).Item("Kostenschätzung netto") / lBetrag10
                        dR("Kostenschätzung USt") = dTg.Rows(IndexBaukosten).Item("Kostenschätzung USt") / lBetrag10
                        dR("Kostenschätzung brutto") = dTg.Rows(IndexBaukosten).Item("Kostenschätzung brutto") / lBetrag10
                        dR("Vergabe netto") = dTg.Rows(IndexBaukosten).Item("Vergabe netto") / lBetrag10
                        dR("Vergabe USt") = dTg.Rows(IndexBaukosten).Item("Vergabe USt") / lBetrag10
                        dR("Vergabe brutto") = dTg.Rows(IndexBaukosten).Item("Vergabe brutto") / lBetrag10
                        dR("Nachträge netto") = dTg.Rows(IndexBaukosten).Item("Nachträge netto") / lBetrag10
                        dR("Nachträge USt") = dTg.Rows(IndexBaukosten).Item("Nachträge USt") / lBetrag10
                        dR("Nachträge brutto") = dTg.Rows(IndexBaukosten).Item("Nachträge brutto") / lBetrag10
                        dR("Vergabesumme netto") = dTg.Rows(IndexBaukosten).Item("Vergabesumme netto") / lBetrag10
                        dR("Vergabesumme USt") = dTg.Rows(IndexBaukosten).Item("Vergabesumme USt") / lBetrag10
                        dR("Vergabesumme brutto") = dTg.Rows(IndexBaukosten).Item("Vergabesumme brutto") / lBetrag10
                        dR("Prognose netto") = dTg.Rows(IndexBaukosten).Item("Prognose netto") / lBetrag10
                        dR("Prognose USt") = dTg.Rows(IndexBaukosten).Item("Prognose USt") / lBetrag10
                        dR("Prognose brutto") = dTg.Rows(IndexBaukosten).Item("Prognose brutto") / lBetrag10
                        dR("Prognose abzf") = dTg.Rows(IndexBaukosten).Item("Prognose abzf") / lBetrag10
                        dR("Rechnungssumme netto") = dTg.Rows(IndexBaukosten).Item("Rechnungssumme netto") / lBetrag10
                        dR("Rechnungssumme USt") = dTg.Rows(IndexBaukosten).Item("Rechnungssumme USt") / lBetrag10
                        dR("Rechnungssumme brutto") = dTg.Rows(IndexBaukosten).Item("Rechnungssumme brutto") / lBetrag10
                        dR("Rechnungssumme abzf") = dTg.Rows(IndexBaukosten).Item("Rechnungssumme abzf") / lBetrag10
                        dR("bezahlt netto") = dTg.Rows(IndexBaukosten).Item("bezahlt netto") / lBetrag10
                        dR("bezahlt USt") = dTg.Rows(IndexBaukosten).Item("bezahlt USt") / lBetrag10
                        dR("bezahlt brutto") = dTg.Rows(IndexBaukosten).Item("bezahlt brutto") / lBetrag10
                    Else
                        dR("Vorkalkulation netto") = 0
                        dR("Vorkalkulation USt") = 0
                        dR("Vorkalkulation brutto") = 0
                        dR("Preis netto") = 0
                        dR("Preis USt") = 0
                        dR("Preis brutto") = 0
                        dR("Kostenschätzung netto") = 0
                        dR("Kostenschätzung USt") = 0
                        dR("Kostenschätzung brutto") = 0
                        dR("Vergabe netto") = 0
                        dR("Vergabe USt") = 0
                        dR("Vergabe brutto") = 0
                        dR("Nachträge netto") = 0
                        dR("Nachträge USt") = 0
                        dR("Nachträge brutto") = 0
                        dR("Vergabesumme netto") = 0
                        dR("Vergabesumme USt") = 0
                        dR("Vergabesumme brutto") = 0
                        dR("Prognose netto") = 0
                        dR("Prognose USt") = 0
                        dR("Prognose brutto") = 0
                        dR("Prognose abzf") = 0
                        dR("Rechnungssumme netto") = 0
                        dR("Rechnungssumme USt") = 0
                        dR("Rechnungssumme brutto") = 0
                        dR("Rechnungssumme abzf") = 0
                        dR("bezahlt netto") = 0
                        dR("bezahlt USt") = 0
                        dR("bezahlt brutto") = 0
                    End If


                    ' KS-VS is zeroed in both branches, so per-unit rows never show an award
                    ' difference.
                    dR("KS-VS netto") = 0
                    dR("KS-VS USt") = 0
                    dR("KS-VS brutto") = 0

                    dR("abgerechnet") = SUabgerechnet

                    ' Zeile_berechnen runs on the per-unit amounts, so any derived values on this
                    ' row are per m² too.
                    Zeile_berechnen(dR)

                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""

                    dT.Rows.Add(dR)


                    dR = dT.NewRow()

                    dR("Index") = -5

                    dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "ZZZ"

                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""
                    ' The label always shows PJkubatur, even when it is 0 and the cells are zero.
                    dR("Gew.Bezeichnung") = "Baukosten pro m³ (" + Trim(Format(rPJ.PJkubatur, "###,##0.00")) + " m³)"
                    dR("Unternehmer") = ""
                    ' Only a positive volume is used as the divisor. The label above shows the
                    ' volume in either case.
                    If rPJ.PJkubatur > 0 Then
                        dR("Vorkalkulation netto") = dTg.Rows(IndexBaukosten).Item("Vorkalkulation netto") / rPJ.PJkubatur
                        dR("Vorkalkulation USt") = dTg.Rows(IndexBaukosten).Item("Vorkalkulation USt") / rPJ.PJkubatur
                        dR("Vorkalkulation brutto") = dTg.Rows(IndexBaukosten).Item("Vorkalkulation brutto") / rPJ.PJkubatur
                        dR("Preis netto") = dTg.Rows(IndexBaukosten).Item("Preis netto") / rPJ.PJkubatur
                        dR("Preis USt") = dTg.Rows(IndexBaukosten).Item("Preis USt") / rPJ.PJkubatur
                        dR("Preis brutto") = dTg.Rows(IndexBaukosten).Item("Preis brutto") / rPJ.PJkubatur
                        dR("Kostenschätzung netto") = dTg.Rows(IndexBaukosten).Item("Kostenschätzung netto") / rPJ.PJkubatur
                        dR("Kostenschätzung USt") = dTg.Rows(IndexBaukosten).Item("Kostenschätzung USt") / rPJ.PJkubatur
                        dR("Kostenschätzung brutto") = dTg.Rows(IndexBaukosten).Item("Kostenschätzung brutto") / rPJ.PJkubatur
                        dR("Vergabe netto") = dTg.Rows(IndexBaukosten).Item("Vergabe netto") / rPJ.PJkubatur
                        dR("Vergabe USt") = dTg.Rows(IndexBaukosten).Item("Vergabe USt") / rPJ.PJkubatur
                        dR("Vergabe brutto") = dTg.Rows(IndexBaukosten).Item("Vergabe brutto") / rPJ.PJkubatur
                        dR("Nachträge netto") = dTg.Rows(IndexBaukosten).Item("Nachträge netto") / rPJ.PJkubatur
                        dR("Nachträge USt") = dTg.Rows(IndexBaukosten).Item("Nachträge USt") / rPJ.PJkubatur
                        dR("Nachträge brutto") = dTg.Rows(IndexBaukosten).Item("Nachträge brutto") / rPJ.PJkubatur
                        dR("Vergabesumme netto") = dTg.Rows(IndexBaukosten).Item("Vergabesumme netto") / rPJ.PJkubatur
                        dR("Vergabesumme USt") = dTg.Rows(IndexBaukosten).Item("Vergabesumme USt") / rPJ.PJkubatur
                        dR("Vergabesumme brutto") = dTg.Rows(IndexBaukosten).Item("Vergabesumme brutto") / rPJ.PJkubatur
                        dR("Prognose netto") = dTg.Rows(IndexBaukosten).Item("Prognose netto") / rPJ.PJkubatur
                        dR("Prognose USt") = dTg.Rows(IndexBaukosten).Item("Prognose USt") / rPJ.PJkubatur
                        dR("Prognose brutto") = dTg.Rows(IndexBaukosten).Item("Prognose brutto") / rPJ.PJkubatur
                        dR("Prognose abzf") = dTg.Rows(IndexBaukosten).Item("Prognose abzf") / rPJ.PJkubatur
                        dR("Rechnungssumme netto") = dTg.Rows(IndexBaukosten).Item("Rechnungssumme netto") / rPJ.PJkubatur
                        dR("Rechnungssumme USt") = dTg.Rows(IndexBaukosten).Item("Rechnungssumme USt") / rPJ.PJkubatur
                        dR("Rechnungssumme brutto") = dTg.Rows(IndexBaukosten).Item("Rechnungssumme brutto") / rPJ.PJkubatur
                        dR("Rechnungssumme abzf") = dTg.Rows(IndexBaukosten).Item("Rechnungssumme abzf") / rPJ.PJkubatur
                        dR("bezahlt netto") = dTg.Rows(IndexBaukosten).Item("bezahlt netto") / rPJ.PJkubatur
                        dR("bezahlt USt") = dTg.Rows(IndexBaukosten).Item("bezahlt USt") / rPJ.PJkubatur
                        dR("bezahlt brutto") = dTg.Rows(IndexBaukosten).Item("bezahlt brutto") / rPJ.PJkubatur
                    Else
                        dR("Vorkalkulation netto") = 0
                        dR("Vorkalkulation USt") = 0
                        dR("Vorkalkulation brutto") = 0
                        dR("Preis netto") = 0
                        dR("Preis USt") = 0
                        dR("Preis brutto") = 0
                        dR("Kostenschätzung netto") = 0
                        dR("Kostenschätzung USt") = 0
                        dR("Kostenschätzung brutto") = 0
                        dR("Vergabe netto") = 0
                        dR("Vergabe USt") = 0
                        dR("Vergabe brutto") = 0
                        dR("Nachträge netto") = 0
                        dR("Nachträge USt") = 0
                        dR("Nachträge brutto") = 0
                        dR("Vergabesumme netto") = 0
                        dR("Vergabesumme USt") = 0
                        dR("Vergabesumme brutto") = 0
                        dR("KS-VS netto") = 0
                        dR("KS-VS USt") = 0
                        dR("KS-VS brutto") = 0
                        dR("Prognose netto") = 0
                        dR("Prognose USt") = 0
                        dR("Prognose brutto") = 0
                        dR("Prognose abzf") = 0
                        dR("Rechnungssumme netto") = 0
                        dR("Rechnungssumme USt") = 0
                        dR("Rechnungssumme brutto") = 0
                        dR("Rechnungssumme abzf") = 0
                        dR("bezahlt netto") = 0
                        dR("bezahlt USt") = 0
                        dR("bezahlt brutto") = 0
                    End If


                    dR("KS-VS netto") = 0
                    dR("KS-VS USt") = 0
                    dR("KS-VS brutto") = 0

                    dR("abgerechnet") = SUabgerechnet

                    Zeile_berechnen(dR)

                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""

                    dT.Rows.Add(dR)

                    ' Spacer between the Baukosten and Errichtungskosten rows.
                    dR = dT.NewRow()
                    dR("Index") = -2
                    dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "ZZZ"
                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""
                    dR("Gew.Bezeichnung") = " "
                    dR("Unternehmer") = " "
                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""

                    dT.Rows.Add(dR)

                    dR = dT.NewRow()

                    dR("Index") = -5

                    dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "ZZZ"

                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""

                    ' Reset before the area is chosen again; every branch below assigns it.
                    lBetrag10 = 0
                    If syKonstanten.gCustOpt21 <> "J" Then
                        If TOPSUM.xxFLwg > 0 Then
                            dR("Gew.Bezeichnung") = "Errichtungskosten pro m² (" + Trim(Format(TOPSUM.xxFLwg, "###,##0.00")) + " m²)"
                            lBetrag10 = TOPSUM.xxFLwg
                        Else
                            dR("Gew.Bezeichnung") = "Errichtungskosten pro m² (" + Trim(Format(rPJ.PJbrugeschfl, "###,##0.00")) + " m²)"
                            lBetrag10 = rPJ.PJbrugeschfl
                        End If
                    Else
                        dR("Gew.Bezeichnung") = "Errichtungskosten pro m² (" + Trim(Format(rPJ.PJbrugeschfl, "###,##0.00")) + " m²)"
                        lBetrag10 = CDbl(rPJ.PJbrugeschfl)
                    End If

                    dR("Unternehmer") = ""

                    If lBetrag10 <> 0 Then
                        ' Reads row index 1, the second row of dTe. dTe must hold at least two
                        ' rows after Zusammenfassung_Init("E"), or this access throws and the
                        ' Catch reports the error.
                        With dTe.Rows(1)

                            dR("Vorkalkulation netto") = .Item("Vorkalkulation netto") / lBetrag10
                            dR("Vorkalkulation USt") = .Item("Vorkalkulation USt") / lBetrag10
                            dR("Vorkalkulation brutto") = .Item("Vorkalkulation brutto") / lBetrag10
                            dR("Preis netto") = .Item("Preis netto") / lBetrag10
                            dR("Preis USt") = .Item("Preis USt") / lBetrag10
                            dR("Preis brutto") = .Item("Preis brutto") / lBetrag10
                            dR("Kostenschätzung netto") = .Item("Kostenschätzung netto") / lBetrag10
                            dR("Kostenschätzung USt") = .Item("Kostenschätzung USt") / lBetrag10
                            dR("Kostenschätzung brutto") = .Item("Kostenschätzung brutto") / lBetrag10
                            dR("Vergabe netto") = .Item("Vergabe netto") / lBetrag10
                            dR("Vergabe USt") = .Item("Vergabe USt") / lBetrag10
                            dR("Vergabe brutto") = .Item("Vergabe brutto") / lBetrag10
                            dR("Nachträge netto") = .Item("Nachträge netto") / lBetrag10
                            dR("Nachträge USt") = .Item("Nachträge USt") / lBetrag10
                            dR("Nachträge brutto") = .Item("Nachträge brutto") / lBetrag10
                            dR("Vergabesumme netto") = .Item("Vergabesumme netto") / lBetrag10
                            dR("Vergabesumme USt") = .Item("Vergabesumme USt") / lBetrag10
                            dR("Vergabesumme brutto") = .Item("Vergabesumme brutto") / lBetrag10
                            dR("Prognose netto") = .Item("Prognose netto") / lBetrag10
                            dR("Prognose USt") = .Item("Prognose USt") / lBetrag10
                            dR("Prognose brutto") = .Item("Prognose brutto") / lBetrag10
                            dR("Prognose abzf") = .Item("Prognose abzf") / lBetrag10
                            dR("Rechnungssumme netto") = .Item("Rechnungssumme netto") / lBetrag10
                            dR("Rechnungssumme USt") = .Item("Rechnungssumme USt") / lBetrag10
                            dR("Rechnungssumme brutto") = .Item("Rechnungssumme brutto") / lBetrag10
                            dR("Rechnungssumme abzf") = .Item("Rechnungssumme abzf") / lBetrag10
                            dR("bezahlt netto") = .Item("bezahlt netto") / lBetrag10
                            dR("bezahlt USt") = .Item("bezahlt USt") / lBetrag10
                            dR("bezahlt brutto") = .Item("bezahlt brutto") / lBetrag10
                        End With
                    Else
                        dR("Vorkalkulation netto") = 0
                        dR("Vorkalkulation USt") = 0
                        dR("Vorkalkulation brutto") = 0
                        dR("Preis netto") = 0
                        dR("Preis USt") = 0
                        dR("Preis brutto") = 0
                        dR("Kostenschätzung netto") = 0
                        dR("Kostenschätzung USt") = 0
                        dR("Kostenschätzung brutto") = 0
                        dR("Vergabe netto") = 0
                        dR("Vergabe USt") = 0
                        dR("Vergabe brutto") = 0
                        dR("Nachträge netto") = 0
                        dR("Nachträge USt") = 0
                        dR("Nachträge brutto") = 0
                        dR("Vergabesumme netto") = 0
                        dR("Vergabesumme USt") = 0
                        dR("Vergabesumme brutto") = 0
                        dR("Prognose netto") = 0
                        dR("Prognose USt") = 0
                        dR("Prognose brutto") = 0
                        dR("Prognose abzf") = 0
                        dR("Rechnungssumme netto") = 0
                        dR("Rechnungssumme USt") = 0
                        dR("Rechnungssumme brutto") = 0
                        dR("Rechnungssumme abzf") = 0
                        dR("bezahlt netto") = 0
                        dR("bezahlt USt") = 0
                        dR("bezahlt brutto") = 0
                    End If


                    dR("KS-VS netto") = 0
                    dR("KS-VS USt") = 0
                    dR("KS-VS brutto") = 0

                    dR("abgerechnet") = SUabgerechnet

                    Zeile_berechnen(dR)

                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""

                    dT.Rows.Add(dR)


                    dR = dT.NewRow()

                    dR("Index") = -5

                    dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "ZZZ"

                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""
                    ' Same volume label and divisor as the Baukosten m³ row, but the amounts come
                    ' from dTe row 1.
                    dR("Gew.Bezeichnung") = "Errichtungskosten pro m³ (" + Trim(Format(rPJ.PJkubatur, "###,##0.00")) + " m³)"
                    dR("Unternehmer") = ""
                    If rPJ.PJkubatur > 0 Then
                        ' dTe row 1 is divided by PJkubatur. Example: 1,800,000 over 6,000 m³
                        ' gives 300.
                        With dTe.Rows(1)

                            dR("Vorkalkulation netto") = .Item("Vorkalkulation netto") / rPJ.PJkubatur
                            dR("Vorkalkulation USt") = .Item("Vorkalkulation USt") / rPJ.PJkubatur
                            dR("Vorkalkulation brutto") = .Item("Vorkalkulation brutto") / rPJ.PJkubatur
                            dR("Preis netto") = .Item("Preis netto") / rPJ.PJkubatur
                            dR("Preis USt") = .Item("Preis USt") / rPJ.PJkubatur
                            dR("Preis brutto") = .Item("Preis brutto") / rPJ.PJkubatur
                            dR("Kostenschätzung netto") = .Item("Kostenschätzung netto") / rPJ.PJkubatur
                            dR("Kostenschätzung USt") = .Item("Kostenschätzung USt") / rPJ.PJkubatur
                            dR("Kostenschätzung brutto") = .Item("Kostenschätzung brutto") / rPJ.PJkubatur
                            dR("Vergabe netto") = .Item("Vergabe netto") / rPJ.PJkubatur
                            dR("Vergabe USt") = .Item("Vergabe USt") / rPJ.PJkubatur
                            dR("Vergabe brutto") = .Item("Vergabe brutto") / rPJ.PJkubatur
                            dR("Nachträge netto") = .Item("Nachträge netto") / rPJ.PJkubatur
                            dR("Nachträge USt") = .Item("Nachträge USt") / rPJ.PJkubatur
                            dR("Nachträge brutto") = .Item("Nachträge brutto") / rPJ.PJkubatur
                            dR("Vergabesumme netto") = .Item("Vergabesumme netto") / rPJ.PJkubatur
                            dR("Vergabesumme USt") = .Item("Vergabesumme USt") / rPJ.PJkubatur
                            dR("Vergabesumme brutto") = .Item("Vergabesumme brutto") / rPJ.PJkubatur
                            dR("Prognose netto") = .Item("Prognose netto") / rPJ.PJkubatur
                            dR("Prognose USt") = .Item("Prognose USt") / rPJ.PJkubatur
                            dR("Prognose brutto") = .Item("Prognose brutto") / rPJ.PJkubatur
                            dR("Prognose abzf") = .Item("Prognose abzf") / rPJ.PJkubatur
                            dR("Rechnungssumme netto") = .Item("Rechnungssumme netto") / rPJ.PJkubatur
                            dR("Rechnungssumme USt") = .Item("Rechnungssumme USt") / rPJ.PJkubatur
                            dR("Rechnungssumme brutto") = .Item("Rechnungssumme brutto") / rPJ.PJkubatur
                            dR("Rechnungssumme abzf") = .Item("Rechnungssumme abzf") / rPJ.PJkubatur
                            dR("bezahlt netto") = .Item("bezahlt netto") / rPJ.PJkubatur
                            dR("bezahlt USt") = .Item("bezahlt USt") / rPJ.PJkubatur
                            dR("bezahlt brutto") = .Item("bezahlt brutto") / rPJ.PJkubatur
                        End With
                    Else
                        dR("Vorkalkulation netto") = 0
                        dR("Vorkalkulation USt") = 0
                        dR("Vorkalkulation brutto") = 0
                        dR("Preis netto") = 0
                        dR("Preis USt") = 0
                        dR("Preis brutto") = 0
                        dR("Kostenschätzung netto") = 0
                        dR("Kostenschätzung USt") = 0
                        dR("Kostenschätzung brutto") = 0
                        dR("Vergabe netto") = 0
                        dR("Vergabe USt") = 0
                        dR("Vergabe brutto") = 0
                        dR("Nachträge netto") = 0
                        dR("Nachträge USt") = 0
                        dR("Nachträge brutto") = 0
                        dR("Vergabesumme netto") = 0
                        dR("Vergabesumme USt") = 0
                        dR("Vergabesumme brutto") = 0
                        dR("KS-VS netto") = 0
                        dR("KS-VS Ust") = 0
                        dR("KS-VS brutto") = 0
                        dR("Prognose netto") = 0
                        dR("Prognose ust") = 0
                        dR("Prognose brutto") = 0
                        dR("Prognose abzf") = 0
                        dR("Rechnungssumme netto") = 0
                        dR("Rechnungssumme Ust") = 0
                        dR("Rechnungssumme brutto") = 0
                        dR("Rechnungssumme abzf") = 0
                        dR("bezahlt netto") = 0
                        dR("bezahlt ust") = 0
                        dR("bezahlt brutto") = 0
                    End If


                    dR("KS-VS netto") = 0
                    dR("KS-VS ust") = 0
                    dR("KS-VS brutto") = 0

                    dR("abgerechnet") = SUabgerechnet

                    Zeile_berechnen(dR)

                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""

                    dT.Rows.Add(dR)

                    ' Spacer between the Errichtungskosten and Gesamtkosten rows.
                    dR = dT.NewRow()
                    dR("Index") = -2
                    dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "ZZZ"
                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""
                    dR("Gew.Bezeichnung") = " "
                    dR("Unternehmer") = " "
                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""

                    dT.Rows.Add(dR)


                    dR = dT.NewRow()

                    dR("Index") = -5

                    dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "ZZZ"

                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""

                    ' The third area selection repeats the rule of the first two, so all three m²
                    ' rows divide by the same area.
                    lBetrag10 = 0
                    If syKonstanten.gCustOpt21 <> "J" Then
                        If TOPSUM.xxFLwg > 0 Then
                            dR("Gew.Bezeichnung") = "Gesamtkosten pro m² (" + Trim(Format(TOPSUM.xxFLwg, "###,##0.00")) + " m²)"
                            lBetrag10 = TOPSUM.xxFLwg
                        Else
                            dR("Gew.Bezeichnung") = "Gesamtkosten pro m² (" + Trim(Format(rPJ.PJbrugeschfl, "###,##0.00")) + " m²)"
                            lBetrag10 = CDbl(rPJ.PJbrugeschfl)
                        End If
                    Else
                        dR("Gew.Bezeichnung") = "Gesamtkosten pro m² (" + Trim(Format(rPJ.PJbrugeschfl, "###,##0.00")) + " m²)"
                        lBetrag10 = CDbl(rPJ.PJbrugeschfl)
                    End If

                    dR("Unternehmer") = ""

                    If lBetrag10 <> 0 Then
                        ' Gesamtkosten use the lSumme totals, which include only trades that pass
                        ' the criteria filters. Example: lSumme07 3,000,000 over 1,500 m² gives
                        ' 2,000.
                        dR("Vorkalkulation netto") = lSumme01 / lBetrag10
                        dR("Vorkalkulation USt") = lSumme13 / lBetrag10
                        dR("Vorkalkulation brutto") = lSumme25 / lBetrag10
                        dR("Preis netto") = lSumme02 / lBetrag10
                        dR("Preis USt") = lSumme14 / lBetrag10
                        dR("Preis brutto") = lSumme26 / lBetrag10
                        dR("Kostenschätzung netto") = lSumme03 / lBetrag10
                        dR("Kostenschätzung USt") = lSumme15 / lBetrag10
                        dR("Kostenschätzung brutto") = lSumme27 / lBetrag10
                        dR("Vergabe netto") = lSumme04 / lBetrag10
                        dR("Vergabe USt") = lSumme16 / lBetrag10
                        dR("Vergabe brutto") = lSumme28 / lBetrag10
                        dR("Nachträge netto") = lSumme05 / lBetrag10
                        dR("Nachträge USt") = lSumme17 / lBetrag10
                        dR("Nachträge brutto") = lSumme29 / lBetrag10
                        dR("Vergabesumme netto") = lSumme06 / lBetrag10
                        dR("Vergabesumme USt") = lSumme18 / lBetrag10
                        dR("Vergabesumme brutto") = lSumme30 / lBetrag10
                        dR("Prognose netto") = lSumme07 / lBetrag10
                        dR("Prognose USt") = lSumme19 / lBetrag10
                        dR("Prognose brutto") = lSumme31 / lBetrag10
                        dR("Prognose abzf") = lSumme32 / lBetrag10
                        dR("Rechnungssumme netto") = lSumme08 / lBetrag10
                        dR("Rechnungssumme USt") = lSumme20 / lBetrag10
                        dR("Rechnungssumme brutto") = lSumme33 / lBetrag10
                        dR("Rechnungssumme abzf") = lSumme34 / lBetrag10
                        dR("bezahlt netto") = lSumme09 / lBetrag10
                        dR("bezahlt USt") = lSumme21 / lBetrag10
                        dR("bezahlt brutto") = lSumme35 / lBetrag10
                    Else
                        dR("Vorkalkulation netto") = 0
                        dR("Vorkalkulation USt") = 0
                        dR("Vorkalkulation brutto") = 0
                        dR("Preis netto") = 0
                        dR("Preis USt") = 0
                        dR("Preis brutto") = 0
                        dR("Kostenschätzung netto") = 0
                        dR("Kostenschätzung USt") = 0
                        dR("Kostenschätzung brutto") = 0
                        dR("Vergabe netto") = 0
                        dR("Vergabe USt") = 0
                        dR("Vergabe brutto") = 0
                        dR("Nachträge netto") = 0
                        dR("Nachträge USt") = 0
                        dR("Nachträge brutto") = 0
                        dR("Vergabesumme netto") = 0
                        dR("Vergabesumme USt") = 0
                        dR("Vergabesumme brutto") = 0
                        dR("Prognose netto") = 0
                        dR("Prognose USt") = 0
                        dR("Prognose brutto") = 0
                        dR("Prognose abzf") = 0
                        dR("Rechnungssumme netto") = 0
                        dR("Rechnungssumme USt") = 0
                        dR("Rechnungssumme brutto") = 0
                        dR("Rechnungssumme abzf") = 0
                        dR("bezahlt netto") = 0
                        dR("bezahlt USt") = 0
                        dR("bezahlt brutto") = 0
                    End If


                    dR("KS-VS netto") = 0
                    dR("KS-VS USt") = 0
                    dR("KS-VS brutto") = 0

                    dR("abgerechnet") = SUabgerechnet

                    Zeile_berechnen(dR)

                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""

                    dT.Rows.Add(dR)

                    dR = dT.NewRow()

                    dR("Index") = -5

                    dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "ZZZ"

                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""
                    ' The Gesamtkosten m³ row divides the same lSumme totals by PJkubatur.
                    dR("Gew.Bezeichnung") = "Gesamtkosten pro m³ (" + Trim(Format(rPJ.PJkubatur, "###,##0.00")) + " m³)"
                    dR("Unternehmer") = ""
                    ' CDbl makes the volume a Double divisor; the Baukosten and Errichtungskosten
                    ' m³ rows divide by PJkubatur directly.
                    If rPJ.PJkubatur > 0 Then
                        dR("Vorkalkulation netto") = lSumme01 / CDbl(rPJ.PJkubatur)
                        dR("Vorkalkulation USt") = lSumme13 / CDbl(rPJ.PJkubatur)
                        dR("Vorkalkulation brutto") = lSumme25 / CDbl(rPJ.PJkubatur)
                        dR("Preis netto") = lSumme02 / CDbl(rPJ.PJkubatur)
                        dR("Preis USt") = lSumme14 / CDbl(rPJ.PJkubatur)
                        dR("Preis brutto") = lSumme26 / CDbl(rPJ.PJkubatur)
                        dR("Kostenschätzung netto") = lSumme03 / CDbl(rPJ.PJkubatur)
                        dR("Kostenschätzung USt") = lSumme15 / CDbl(rPJ.PJkubatur)
                        dR("Kostenschätzung brutto") = lSumme27 / CDbl(rPJ.PJkubatur)
                        dR("Vergabe netto") = lSumme04 / CDbl(rPJ.PJkubatur)
                        dR("Vergabe USt") = lSumme16 / CDbl(rPJ.PJkubatur)
                        dR("Vergabe brutto") = lSumme28 / CDbl(rPJ.PJkubatur)
                        dR("Nachträge netto") = lSumme05 / CDbl(rPJ.PJkubatur)
                        dR("Nachträge USt") = lSumme17 / CDbl(rPJ.PJkubatur)
                        dR("Nachträge brutto") = lSumme29 / CDbl(rPJ.PJkubatur)
                        dR("Vergabesumme netto") = lSumme06 / CDbl(rPJ.PJkubatur)
                        dR("Vergabesumme USt") = lSumme18 / CDbl(rPJ.PJkubatur)
                        dR("Vergabesumme brutto") = lSumme30 / CDbl(rPJ.PJkubatur)
                        dR("Prognose netto") = lSumme07 / CDbl(rPJ.PJkubatur)
                        dR("Prognose USt") = lSumme19 / CDbl(rPJ.PJkubatur)
                        dR("Prognose brutto") = lSumme31 / CDbl(rPJ.PJkubatur)
                        dR("Prognose abzf") = lSumme32 / CDbl(rPJ.PJkubatur)
                        dR("Rechnungssumme netto") = lSumme08 / CDbl(rPJ.PJkubatur)
                        dR("Rechnungssumme USt") = lSumme20 / CDbl(rPJ.PJkubatur)
                        dR("Rechnungssumme brutto") = lSumme33 / CDbl(rPJ.PJkubatur)
                        dR("Rechnungssumme abzf") = lSumme34 / CDbl(rPJ.PJkubatur)
                        dR("bezahlt netto") = lSumme09 / CDbl(rPJ.PJkubatur)
                        dR("bezahlt USt") = lSumme21 / CDbl(rPJ.PJkubatur)
                        dR("bezahlt brutto") = lSumme35 / CDbl(rPJ.PJkubatur)
                    Else
                        dR("Vorkalkulation netto") = 0
                        dR("Vorkalkulation USt") = 0
                        dR("Vorkalkulation brutto") = 0
                        dR("Preis netto") = 0
                        dR("Preis USt") = 0
                        dR("Preis brutto") = 0
                        dR("Kostenschätzung netto") = 0
                        dR("Kostenschätzung USt") = 0
                        dR("Kostenschätzung brutto") = 0
                        dR("Vergabe netto") = 0
                        dR("Vergabe USt") = 0
                        dR("Vergabe brutto") = 0
                        dR("Nachträge netto") = 0
                        dR("Nachträge USt") = 0
                        dR("Nachträge brutto") = 0
                        dR("Vergabesumme netto") = 0
                        dR("Vergabesumme USt") = 0
                        dR("Vergabesumme brutto") = 0
                        dR("Prognose netto") = 0
                        dR("Prognose USt") = 0
                        dR("Prognose brutto") = 0
                        dR("Prognose abzf") = 0
                        dR("Rechnungssumme netto") = 0
                        dR("Rechnungssumme USt") = 0
                        dR("Rechnungssumme brutto") = 0
                        dR("Rechnungssumme abzf") = 0
                        dR("bezahlt netto") = 0
                        dR("bezahlt USt") = 0
                        dR("bezahlt brutto") = 0
                    End If


                    dR("KS-VS netto") = 0
                    dR("KS-VS USt") = 0
                    dR("KS-VS brutto") = 0

                    dR("abgerechnet") = SUabgerechnet

                    Zeile_berechnen(dR)

                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""

                    dT.Rows.Add(dR)

                    dR = dT.NewRow()

                    dR("Index") = -5

                    dR("Sort") = "ZZZZZZZZZZZZZZZZZZZZ".PadRight(20) + "ZZZ"

                    dR("Baulos") = "*"
                    dR("Gew.Grp.") = ""
                    dR("Gew.Grp.Bezeichnung") = ""
                    dR("Gewerk") = ""
                    dR("Gew.Nr.") = ""
                    ' The label shows xxTops as plain text, or with "NW" xxNWges formatted "N0",
                    ' which has no decimals and uses group separators.
                    If syKonstanten.gCustOpt45 <> "NW" Then

                        dR("Gew.Bezeichnung") = String.Format("Gesamtkosten pro Einheit ({0})", TOPSUM.xxTops.ToString)
                    Else
                        dR("Gew.Bezeichnung") = String.Format("Gesamtkosten pro NW ({0:N0})", TOPSUM.xxNWges)
                    End If
                    dR("Unternehmer") = ""
                    ' The divisor is xxTops, or with "NW" xxNWges converted by CLng, which rounds
                    ' to the nearest whole number and halves to even: 12.5 becomes 12, 13.5
                    ' becomes 14. The label shows xxNWges without decimals.
                    Dim lAnzahl As Long = TOPSUM.xxTops
                    ' With "NW" the rounded xxNWges replaces xxTops as the unit count for this row
                    ' only.
                    If syKonstanten.gCustOpt45 = "NW" Then
                        lAnzahl = CLng(TOPSUM.xxNWges)
                    End If

                    If lAnzahl > 0 Then
                        ' Example: lSumme01 3,000,000 over 24 units gives 125,000 per unit. Only a
                        ' positive count divides, and 0 or fewer gives zeros.
                        dR("Vorkalkulation netto") = lSumme01 / lAnzahl
                        dR("Vorkalkulation USt") = lSumme13 / lAnzahl
                        dR("Vorkalkulation brutto") = lSumme25 / lAnzahl
                        dR("Preis netto") = lSumme02 / lAnzahl
                        dR("Preis USt") = lSumme14 / lAnzahl
                        dR("Preis brutto") = lSumme26 / lAnzahl
                        dR("Kostenschätzung netto") = lSumme03 / lAnzahl
                        dR("Kostenschätzung USt") = lSumme15 / lAnzahl
                        dR("Kostenschätzung brutto") = lSumme27 / lAnzahl
                        dR("Vergabe netto") = lSumme04 / lAnzahl
                        dR("Vergabe USt") = lSumme16 / lAnzahl
                        dR("Vergabe brutto") = lSumme28 / lAnzahl
                        dR("Nachträge netto") = lSumme05 / lAnzahl
                        dR("Nachträge USt") = lSumme17 / lAnzahl
                        dR("Nachträge brutto") = lSumme29 / lAnzahl
                        dR("Vergabesumme netto") = lSumme06 / lAnzahl
                        dR("Vergabesumme USt") = lSumme18 / lAnzahl
                        dR("Vergabesumme brutto") = lSumme30 / lAnzahl
                        dR("Prognose netto") = lSumme07 / lAnzahl
                        dR("Prognose USt") = lSumme19 / lAnzahl
                        dR("Prognose brutto") = lSumme31 / lAnzahl
                        dR("Prognose abzf") = lSumme32 / lAnzahl
                        dR("Rechnungssumme netto") = lSumme08 / lAnzahl
                        dR("Rechnungssumme USt") = lSumme20 / lAnzahl
                        dR("Rechnungssumme brutto") = lSumme33 / lAnzahl
                        dR("Rechnungssumme abzf") = lSumme34 / lAnzahl
                        dR("bezahlt netto") = lSumme09 / lAnzahl
                        dR("bezahlt USt") = lSumme21 / lAnzahl
                        dR("bezahlt brutto") = lSumme35 / lAnzahl
                    Else
                        dR("Vorkalkulation netto") = 0
                        dR("Vorkalkulation USt") = 0
                        dR("Vorkalkulation brutto") = 0
                        dR("Preis netto") = 0
                        dR("Preis USt") = 0
                        dR("Preis brutto") = 0
                        dR("Kostenschätzung netto") = 0
                        dR("Kostenschätzung USt") = 0
                        dR("Kostenschätzung brutto") = 0
                        dR("Vergabe netto") = 0
                        dR("Vergabe USt") = 0
                        dR("Vergabe brutto") = 0
                        dR("Nachträge netto") = 0
                        dR("Nachträge USt") = 0
                        dR("Nachträge brutto") = 0
                        dR("Vergabesumme netto") = 0
                        dR("Vergabesumme USt") = 0
                        dR("Vergabesumme brutto") = 0
                        dR("Prognose netto") = 0
                        dR("Prognose USt") = 0
                        dR("Prognose brutto") = 0
                        dR("Prognose abzf") = 0
                        dR("Rechnungssumme netto") = 0
                        dR("Rechnungssumme USt") = 0
                        dR("Rechnungssumme brutto") = 0
                        dR("Rechnungssumme abzf") = 0
                        dR("bezahlt netto") = 0
                        dR("bezahlt USt") = 0
                        dR("bezahlt brutto") = 0

                    End If

                    dR("KS-VS netto") = 0
                    dR("KS-VS USt") = 0
                    dR("KS-VS brutto") = 0

                    dR("abgerechnet") = SUabgerechnet

                    Zeile_berechnen(dR)

                    dR("Art") = ""
                    dR("KoGr") = ""
                    dR("BKP-Nr.") = ""

                    dT.Rows.Add(dR)

                End If

                ' Currency conversion runs once, after every row including totals and per-unit
                ' rows exists, and only when the chosen currency differs from the project's.
                If syKonstanten.gPJwcd <> lWCD Then
                    ' Tabelle_umrechnen works on the finished table, so trade, subtotal, summary
                    ' and per-unit rows are all converted in one step.
                    Tabelle_umrechnen()
                End If
            End If

            ' The table is bound even when the project is missing. The grid then shows the column
            ' set with no rows.
            UltraGrid1.DataSource = dT

            ' Clearing the active row stops the grid from positioning on a row of the freshly
            ' bound table.
            UltraGrid1.ActiveRow = Nothing

            ' Filtering is set back to Default around the binding and switched on explicitly
            ' further down.
            UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default

            ' Runs on the first show only: visibility of the ka/ps checkboxes and position of
            ' boxSelektionen.
            If Not lFirst Then
                ' DpiX is a Single, and assigning it to a Long rounds it. The value is used for
                ' the checkbox layout below.
                Dim WorkingDpi As Long
                Using g As Graphics = Me.CreateGraphics()
                    WorkingDpi = g.DpiX
                End Using
                ' Writes the DPI only to the debug output; it does not affect the list.
                Debug.WriteLine("DPI-Auflösung: " + WorkingDpi.ToString)

                Select Case Programmoptionen.PARKM7.x3
                    Case "J"
                        lblKA.Visible = False
                        CHKka.Visible = False
                        ' Hidden boxes also get CheckedValue False, so their columns stay off
                        ' under "J".
                        CHKka.CheckedValue = False
                        lblPS.Visible = False
                        CHKps.Visible = False
                        CHKps.CheckedValue = False
                        ' Positions scale with DpiX / 96. At 120 dpi, 582 × 120 / 96 = 727.5,
                        ' which VB converts to 728. The 96 dpi positions are separate values.
                        If WorkingDpi = 96 Then
                            ' The 96 dpi position is a separate constant and is not derived from
                            ' the scaled base value in the Else branch.
                            boxSelektionen.Location = New Point(566, 0)
                        Else
                            boxSelektionen.Location = New Point(582 * WorkingDpi / 96, 0)
                        End If

                    Case "N"
                        lblKA.Visible = True
                        CHKka.Visible = True
                        CHKka.CheckedValue = True
                        lblPS.Visible = True
                        CHKps.Visible = True
                        CHKps.CheckedValue = True
                        If WorkingDpi = 96 Then
                            boxSelektionen.Location = New Point(628, 0)
                        Else
                            ' Example: at 144 dpi, 644 × 144 / 96 = 966.
                            boxSelektionen.Location = New Point(644 * WorkingDpi / 96, 0)
                        End If

                    Case "P"
                        lblKA.Visible = True
                        CHKka.Visible = True
                        CHKka.CheckedValue = True
                        lblPS.Visible = False
                        CHKps.Visible = False
                        CHKps.CheckedValue = False
                        If WorkingDpi = 96 Then
                            boxSelektionen.Location = New Point(597, 0)
                        Else
                            ' Example: at 120 dpi, 613 × 120 / 96 = 766.25, which becomes 766.
                            boxSelektionen.Location = New Point(613 * WorkingDpi / 96, 0)

                        End If

                End Select

                ' On the first show the saved choices are read again. Without a record, full
                ' defaults are built, including ks/vs/pr/re/za on and diff/proz off, which the
                ' earlier branch leaves untouched.
                Dim rBENUTZER_GEW As New BENUTZER_GEW
                ' Read again with lGEWprojektnr, which by now equals nAnfang.
                rBENUTZER_GEW = rBENUTZER_GEW.Read_BENUTZER_GEW(lGEWprojektnr, syKonstanten.gWinUser, True)
                If rBENUTZER_GEW Is Nothing Then
                    rBENUTZER_GEW = New BENUTZER_GEW
                    rBENUTZER_GEW.USGnetto = 0
                    rBENUTZER_GEW.USGust = 0
                    ' The defaults use -1 for checked and 0 for unchecked, the same encoding the
                    ' saved record uses.
                    rBENUTZER_GEW.USGbrutto = -1

                    ' ka and ps are only defaulted on for the layouts that show those boxes.
                    Select Case Programmoptionen.PARKM7.x3
                        Case "N"
                            rBENUTZER_GEW.USGka = -1
                            rBENUTZER_GEW.USGps = -1
                        Case "P"
                            rBENUTZER_GEW.USGka = -1
                        Case "J"

                    End Select

                    rBENUTZER_GEW.USGks = -1
                    rBENUTZER_GEW.USGvs = -1
                    rBENUTZER_GEW.USGpr = -1
                    rBENUTZER_GEW.USGre = -1
                    rBENUTZER_GEW.USGza = -1
                    rBENUTZER_GEW.USGdiff = 0
                    rBENUTZER_GEW.USGproz = 0

                    ' For project 0 no real project was read, so the GU/IT rule is skipped.
                    If lGEWprojektnr > 0 Then
                        'Hauptmandant für IT
                        If A_BO.LadeCodebezeichnung_3("PROJEKTART", rPJ.PJprojektart, "A") = "GU" Or (rPJ.PJland = "IT") Then
                            ' GU and Italian projects switch the default to netto only, matching
                            ' the rule used when a project change finds no saved choices.
                            rBENUTZER_GEW.USGnetto = -1
                            rBENUTZER_GEW.USGust = 0
                            rBENUTZER_GEW.USGbrutto = 0
                        End If
                    End If
                End If
                ' The first-show block overwrites any choices the project-change branch already
                ' set, so on the first show these values decide.
                CHKnetto.Checked = rBENUTZER_GEW.USGnetto
                CHKust.Checked = rBENUTZER_GEW.USGust
                CHKbrutto.Checked = rBENUTZER_GEW.USGbrutto

                Select Case Programmoptionen.PARKM7.x3
                    Case "N"
                        CHKka.Checked = rBENUTZER_GEW.USGka
                        CHKps.Checked = rBENUTZER_GEW.USGps
                    Case "P"
                        CHKka.Checked = rBENUTZER_GEW.USGka
                    Case "J"

                End Select

                CHKks.Checked = rBENUTZER_GEW.USGks
                CHKvs.Checked = rBENUTZER_GEW.USGvs
                CHKpr.Checked = rBENUTZER_GEW.USGpr
                CHKre.Checked = rBENUTZER_GEW.USGre
                CHKza.Checked = rBENUTZER_GEW.USGza
                CHKdif.Checked = rBENUTZER_GEW.USGdiff
                CHKproz.Checked = rBENUTZER_GEW.USGproz

                ' With PARKM1.z1 = 1 the list starts with empty rows hidden.
                If Programmoptionen.PARKM1.z1 = 1 Then
                    ' The button is checked and the NullZeile = "JA" condition added together, so
                    ' the toolbar state matches the active filter.
                    Dim StateButton As StateButtonTool = CType(Toolbar.Tools("Leerzeilen ausblenden"), StateButtonTool)
                    StateButton.Checked = True
                    UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("NullZeile").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, "JA")
                End If

                ' For one Windows account the internal Art, Index and Sort columns are shown and
                ' offered in the column chooser.
                If syKonstanten.gWinUser = "Pelvetor" Then
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Art").Hidden = False
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Index").Hidden = False
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Sort").Hidden = False
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Art").ExcludeFromColumnChooser = ExcludeFromColumnChooser.Default
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Index").ExcludeFromColumnChooser = ExcludeFromColumnChooser.Default
                    UltraGrid1.DisplayLayout.Bands(0).Columns("Sort").ExcludeFromColumnChooser = ExcludeFromColumnChooser.Default
                End If
            End If
            ' Set after the first-show block, so that block runs once per control instance.
            lFirst = True

            ' Called on every call, after the checkbox states were set from saved choices or
            ' defaults.
            SpaltenAuswahl()

            ' The name is fetched by project number. For project 0 it is cleared and the focus
            ' goes back to the number box.
            txtPJNAME.Text = PROJEKT.GetF_PJname(lGEWprojektnr)
            If lGEWprojektnr = 0 Then
                txtPJNAME.Text = ""
                txtPROJEKTNR.Focus()
            End If

            Cursor = Cursors.Default

            ' Filtering is switched on only after the table is bound, and filtered-out rows are
            ' hidden.
            UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            UltraGrid1.DisplayLayout.Override.RowFilterAction = Infragistics.Win.UltraWinGrid.RowFilterAction.HideFilteredOutRows

            ' "Gebucht" captions appear only for MELLATRA projects with PARKM2.x6 = "F". The fb amounts
            ' are used with "F" whatever the project's accounting link.
            If Programmoptionen.PARKM2.x6 = "F" And rPJ.PJvbkbmd = "MELLATRA" Then
                ' Chr(13) + Chr(10) splits each header into two lines, the label above and
                ' netto/USt/brutto below.
                UltraGrid1.DisplayLayout.Bands(0).Columns("bezahlt netto").Header.Caption = "Gebucht" + Chr(13) + Chr(10) + "netto"
                UltraGrid1.DisplayLayout.Bands(0).Columns("bezahlt USt").Header.Caption = "Gebucht" + Chr(13) + Chr(10) + "USt"
                UltraGrid1.DisplayLayout.Bands(0).Columns("bezahlt brutto").Header.Caption = "Gebucht" + Chr(13) + Chr(10) + "brutto"
                lblZA.Text = "Gebucht"
            Else
                ' Any other combination resets the captions to "Bezahlt", so switching projects
                ' does not leave "Gebucht" behind.
                UltraGrid1.DisplayLayout.Bands(0).Columns("bezahlt netto").Header.Caption = "Bezahlt" + Chr(13) + Chr(10) + "netto"
                UltraGrid1.DisplayLayout.Bands(0).Columns("bezahlt USt").Header.Caption = "Bezahlt" + Chr(13) + Chr(10) + "USt"
                UltraGrid1.DisplayLayout.Bands(0).Columns("bezahlt brutto").Header.Caption = "Bezahlt" + Chr(13) + Chr(10) + "brutto"
                lblZA.Text = "Bezahlt"
            End If

            ' Only the "NW" case sets these captions. Other values leave whatever the DSeh headers
            ' showed before.
            If syKonstanten.gCustOpt45 = "NW" Then
                UltraGrid1.DisplayLayout.Bands(0).Columns("DSeh-netto").Header.Caption = "pro NW" + Chr(13) + Chr(10) + "netto"
                UltraGrid1.DisplayLayout.Bands(0).Columns("DSeh-brutto").Header.Caption = "pro NW" + Chr(13) + Chr(10) + "brutto"
            End If

            ' PARFB1.x1 "V" or "B" shows the FIBU refresh tool with a matching caption; any other
            ' value hides it.
            Select Case Programmoptionen.PARFB1.x1
                Case "V"
                    ' The same tool is shown for "V" and "B", with captions differing only in the
                    ' bracketed word.
                    Toolbar.Tools("Aktualisieren FIBU").SharedProps.Visible = True
                    CType(Toolbar.Tools("Aktualisieren FIBU").SharedProps, ToolPropsBase).Caption = "Aktualisieren [gebucht]"
                Case "B"
                    Toolbar.Tools("Aktualisieren FIBU").SharedProps.Visible = True
                    CType(Toolbar.Tools("Aktualisieren FIBU").SharedProps, ToolPropsBase).Caption = "Aktualisieren [bezahlt]"
                Case Else
                    Toolbar.Tools("Aktualisieren FIBU").SharedProps.Visible = False
            End Select

            ' BMD projects always get the "[bezahlt]" caption, so this must follow the Select
            ' above.
            If rPJ.PJvbkbmd = "BMD" Then
                CType(Toolbar.Tools("Aktualisieren FIBU").SharedProps, ToolPropsBase).Caption = "Aktualisieren [bezahlt]"

            End If
            ' A new tooltip object is created and assigned to CHKdetail on every call, replacing
            ' the previous one.
            Dim tooltipInfo As UltraToolTipInfo = New UltraToolTipInfo()
            tooltipInfo.ToolTipText = "Umbuchungen und Nachträge anzeigen"
            tooltipInfo.Appearance.FontData.Name = "Verdana"
            Me.UltraToolTipManager1.SetUltraToolTip(Me.CHKdetail, tooltipInfo)
        Catch ex As Exception

            ' i shows the 1-based trade being processed when the error occurred, or the final loop
            ' value if the loop had already ended.
            MsgBox(ex.ToString + vbCrLf + "Index = " & i, MsgBoxStyle.Critical, "Fehler in GEWERKE_LST_show")
            ' Without this line the wait cursor set at the start would stay after an error, since
            ' no Finally block resets it.
            Cursor = Cursors.Default

        End Try
    End Sub

End Class
