' Builds a comparison grid of one trade group, or of one trade within it, across all projects.
' Gewerke_Vergleich_show loads the matching trade records ordered by project number and picks one
' cost figure per record. It sums those figures per project and writes a DataTable row each time
' the project number changes, plus one row for the last project, with area, volume and unit rates.
' Double-clicking a net rate or %BK cell writes that value back into the trade passed to show,
' recomputes its cost chain and stores it. Grid layout, filters and toolbar are kept in per-user
' files, and the control size is kept in registry settings.
Option Strict Off

Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Documents.Excel
Imports GBO
Imports GBO.Programmoptionen
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Public Class Gewerke_Vergleich
    Inherits System.Windows.Forms.UserControl
    Public Event Gewerke_Vergleich_Click As Gewerke_Vergleich_EventHandler

    Public mGEWERKEListe As New GBO.GEWERKEListe
    ''' <summary>
    ''' The trade the comparison was opened for. DoubleClickCell writes into it, and Update_Record
    ''' passes it back to show to rebuild. A trade number of "*" means the whole group, and then no
    ''' write-back is possible.
    ''' </summary>
    Private lGEW As New GBO.GEWERKE
    ''' <summary>
    ''' Security level for "GEWERKE", set only in show. "0" stops show before anything is loaded,
    ''' and the Ändern tool requires "2".
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Kept across calls to show. Clear removes only rows, so the column set, including whether %BK
    ''' exists, is fixed by the first build.
    ''' </summary>
    Private dT As New DataTable
    Private dR As DataRow
    ''' <summary>
    ''' Project of the starting trade. Its number also names the per-project layout file that holds
    ''' the grid filters.
    ''' </summary>
    Private rPJ As New GBO.PROJEKT
    Private xLayoutFileUserPJ As String

    ''' <summary>
    ''' Reference quantities of the starting project, used by DoubleClickCell to turn a rate back
    ''' into an amount. xm2 is the sum of the three net areas, or the gross floor area when
    ''' gCustOpt21 = "J".
    ''' </summary>
    Private xm2, xM3, xEH As Double
    ''' <summary>
    ''' Set by DoubleClickCell to 1 for a %BK value and to 2 for a rate-derived amount. It is public
    ''' so the host can read which kind of value was taken over.
    ''' </summary>
    Public GEWupdated As Long

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Rebuilds dT from all trades of the group, or of the one trade, grouped by project. Each
    ''' record contributes one net and one gross figure picked by a cascade of rules, and the
    ''' per-project sums are then divided by area, volume and unit counts. Errors are shown in a
    ''' message box and leave the grid unchanged.
    ''' </summary>
    Public Sub Gewerke_Vergleich_show(ByVal nGEW As GBO.GEWERKE)

        Dim iCount As Integer
        Dim xPRJnr As Long
        Dim xPRJland As String
        Dim xGEW As New GBO.GEWERKE
        Dim nGEWnr As New GBO.GEWERKE
        Dim rKS As Double
        Dim rPR As Double
        Dim VgBK As Boolean

        lGEW = nGEW
        ' The passed object is replaced by a fresh read so later write-backs start from stored
        ' values, except in group mode, where no single record exists.
        If lGEW.GEWgewerknr <> "*" Then
            lGEW = lGEW.Read_GEWERKE(lGEW.GEWprojektnr, lGEW.GEWbaulos, lGEW.GEWgewgruppe, lGEW.GEWgewerknr)
        End If

        Try
            gSec = A_BO.GetSecurity(gWinUser, "GEWERKE")
            If gSec = "0" Then Exit Sub
            Me.Cursor = Cursors.Default

            dT.Clear()

            'Fläche ermitteln
            rPJ = rPJ.Read_PROJEKT(lGEW.GEWprojektnr)
            xm2 = CDbl(rPJ.PJnetflwohnen + rPJ.PJnetflbuero + rPJ.PJnetflgeschaeft)
            If gCustOpt21 = "J" Then xm2 = CDbl(rPJ.PJbrugeschfl)
            xM3 = CDbl(rPJ.PJkubatur)
            xEH = rPJ.PJeinheiten

            Dim rEinhSumme As GBO.Einheiten_Summen_2
            Dim rCode_POS As New GBO.CODE_POS
            ' Projects in "DE" or "D" use the GEWGRUPPE_D code table, all others use GEWGRUPPE. A
            ' third text of "B" marks the group as one whose %BK share is shown.
            If rPJ.PJland <> "DE" And rPJ.PJland <> "D" Then
                rCode_POS = rCode_POS.Read_CODE_POS("GEWGRUPPE", lGEW.GEWgewgruppe)
                If rCode_POS.CTPtxt3 = "B" Then VgBK = True
            Else
                rCode_POS = rCode_POS.Read_CODE_POS("GEWGRUPPE_D", lGEW.GEWgewgruppe)
                If rCode_POS.CTPtxt3 = "B" Then VgBK = True
            End If

            ' Columns are created only on the first build, because dT keeps them after Clear.
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("Bereich", GetType(String))
                dT.Columns.Add("Projekt", GetType(Long))
                dT.Columns.Add("Projektcode", GetType(String))
                dT.Columns.Add("Projektbezeichnung", GetType(String))
                dT.Columns.Add("Status", GetType(String))
                dT.Columns.Add("Baujahr", GetType(String))
                dT.Columns.Add("Tops", GetType(String))
                dT.Columns.Add("Grundstück m²", GetType(Decimal))
                dT.Columns.Add("BGF m²", GetType(Decimal))
                dT.Columns.Add("UR m³", GetType(Decimal))
                dT.Columns.Add("NNF m²", GetType(Decimal))
                dT.Columns.Add("BNZ", GetType(Decimal))
                dT.Columns.Add("BMZ", GetType(Decimal))
                dT.Columns.Add("BFZ", GetType(Decimal))
                dT.Columns.Add("UR/NNF", GetType(Decimal))
                dT.Columns.Add("NF m²", GetType(Decimal))
                dT.Columns.Add("NF %", GetType(Decimal))
                dT.Columns.Add("Gesamt", GetType(Decimal))
                dT.Columns.Add("pro m²", GetType(Decimal))
                dT.Columns.Add("pro m³", GetType(Decimal))
                dT.Columns.Add("pro Einheit", GetType(Decimal))
                dT.Columns.Add("Gesamt netto", GetType(Decimal))
                dT.Columns.Add("pro m² netto", GetType(Decimal))
                dT.Columns.Add("pro m³ netto", GetType(Decimal))
                dT.Columns.Add("pro Einheit netto", GetType(Decimal))
                If VgBK Then
                    dT.Columns.Add("%BK", GetType(Decimal))
                End If
            End If

            gSQLlimit = ""
            ' Single quotes are doubled so a group or trade code containing one stays inside the
            ' SQL literal. The ORDER BY is required, because the loop detects a new project only
            ' when the number differs from the previous record.
            If lGEW.GEWgewerknr = "*" Then
                gSQLwhere = "WHERE GEWgewgruppe = '" & Replace(lGEW.GEWgewgruppe, "'", "''") & "' ORDER BY GEWprojektnr"
            Else
                gSQLwhere = "WHERE GEWgewgruppe = '" & Replace(lGEW.GEWgewgruppe, "'", "''") & "'" & " AND GEWgewerknr = '" & Replace(lGEW.GEWgewerknr, "'", "''") & "' ORDER BY GEWprojektnr"
            End If


            mGEWERKEListe.Load_GEWERKE_Liste(gSQLlimit, gSQLwhere)
            ' The list is 1-based. The first record seeds the current project, with xPRJnr = 0 as
            ' the "not yet seeded" marker.
            For iCount = 1 To mGEWERKEListe.Count_GEWERKE
                nGEWnr = mGEWERKEListe.Get_GEWERKE(iCount)
                If xPRJnr = 0 Then
                    xPRJnr = nGEWnr.GEWprojektnr
                    xPRJland = nGEWnr._PJland
                    xGEW = nGEWnr
                End If
                ' A new project number closes the previous project. Its row is built from xGEW,
                ' the first record of that project, and from the sums collected so far. The
                ' current record's amounts are added after the reset, so they count toward the new
                ' project.
                If xPRJnr <> nGEWnr.GEWprojektnr Then
                    ' Supplies the unit count (xxTops), the summed net usable area (xxFLges) and
                    ' the net construction cost (xxBaukostenNetto) used for the ratios below.
                    rEinhSumme = New GBO.Einheiten_Summen_2(xPRJnr, xPRJland)
                    dR = dT.NewRow
                    dR.Item("Bereich") = A_BO.LadeCodebezeichnung("BEREICH", xGEW._PJbereich, "A")
                    dR.Item("Projekt") = xGEW.GEWprojektnr
                    dR.Item("Projektcode") = xGEW._PJkurzzeichen
                    dR.Item("Projektbezeichnung") = xGEW._PJname
                    dR.Item("Status") = A_BO.LadeCodebezeichnung("PROJEKTSTATUS", xGEW._PJprojektstatus, "A")
                    ' Completion dates on or before 1900-01-01 are treated as unset and leave
                    ' Baujahr empty.
                    If xGEW._PJfertigdat > #1/1/1900# Then
                        dR.Item("Baujahr") = xGEW._PJfertigdat.Year
                    End If
                    dR.Item("Tops") = rEinhSumme.xxTops
                    dR.Item("Grundstück m²") = xGEW._PJgrundflaechenetto
                    dR.Item("BGF m²") = xGEW._PJbrugeschfl
                    dR.Item("UR m³") = xGEW._PJkubatur
                    dR.Item("NNF m²") = rEinhSumme.xxFLges
                    dR.Item("BNZ") = xGEW._PJbaunutzungsziffer
                    dR.Item("BMZ") = xGEW._PJbaumassezahl
                    dR.Item("BFZ") = 0
                    dR.Item("UR/NNF") = 0
                    dR.Item("NF m²") = 0
                    dR.Item("NF %") = 0
                    ' BFZ is built-up area as a percentage of net plot area, computed only when
                    ' gCustOpt19 is empty. For example, 400 m² built on a 1,000 m² plot gives 40.
                    If gCustOpt19 = "" And xGEW._PJgrundflaechenetto > 0 Then dR.Item("BFZ") = xGEW._PJbebauteflaeche / xGEW._PJgrundflaechenetto * 100
                    If rEinhSumme.xxFLges > 0 Then dR.Item("UR/NNF") = xGEW._PJkubatur / rEinhSumme.xxFLges
                    ' NF m² is filled only when the gross area exceeds the net usable area. NF %
                    ' is filled whenever the gross area is positive, so it can come out negative.
                    ' For example, BGF 1,200 and NNF 1,000 give 200 m² and 16.67 %.
                    If xGEW._PJbrugeschfl > rEinhSumme.xxFLges And rEinhSumme.xxFLges > 0 Then dR.Item("NF m²") = xGEW._PJbrugeschfl - rEinhSumme.xxFLges
                    If xGEW._PJbrugeschfl > 0 Then dR.Item("NF %") = (xGEW._PJbrugeschfl - rEinhSumme.xxFLges) / xGEW._PJbrugeschfl * 100
                    dR.Item("Gesamt") = rPR
                    ' Rate cells stay DBNull when the total is 0 or the divisor is 0. gCustOpt21
                    ' decides whether the m² rate divides by the net usable area or by the gross
                    ' floor area.
                    If rPR <> 0 Then
                        If gCustOpt21 <> "J" And rEinhSumme.xxFLges <> 0 Then dR.Item("pro m²") = rPR / rEinhSumme.xxFLges
                        If gCustOpt21 = "J" And xGEW._PJbrugeschfl <> 0 Then dR.Item("pro m²") = rPR / xGEW._PJbrugeschfl
                        If xGEW._PJkubatur <> 0 Then dR.Item("pro m³") = rPR / xGEW._PJkubatur
                        If rEinhSumme.xxTops <> 0 Then dR.Item("pro Einheit") = rPR / rEinhSumme.xxTops
                    End If
                    dR.Item("Gesamt netto") = rKS
                    If rKS <> 0 Then
                        If gCustOpt21 <> "J" And rEinhSumme.xxFLges <> 0 Then dR.Item("pro m² netto") = rKS / rEinhSumme.xxFLges
                        If gCustOpt21 = "J" And xGEW._PJbrugeschfl <> 0 Then dR.Item("pro m² netto") = rKS / xGEW._PJbrugeschfl
                        If xGEW._PJkubatur <> 0 Then dR.Item("pro m³ netto") = rKS / xGEW._PJkubatur
                        If rEinhSumme.xxTops <> 0 Then dR.Item("pro Einheit netto") = rKS / rEinhSumme.xxTops
                    End If
                    ' For example, a net total of 50,000 against 2,000,000 net construction cost
                    ' gives 2.50. The column exists only if the first build had VgBK set.
                    If VgBK And rEinhSumme.xxBaukostenNetto <> 0 And rKS <> 0 Then
                        dR.Item("%BK") = MathRound((rKS / rEinhSumme.xxBaukostenNetto * 100), 2)
                    End If

                    dT.Rows.Add(dR)

                    ' The current record becomes the reference for the next project's row, and
                    ' both sums restart at zero.
                    xPRJnr = nGEWnr.GEWprojektnr
                    xPRJland = nGEWnr._PJland
                    xGEW = nGEWnr
                    rPR = 0
                    rKS = 0
                End If

                ' Default pick is the ks amounts. Each following rule can replace the pick, so the
                ' order of the blocks decides which figure wins.
                Dim rKSgew As Double = nGEWnr.GEWks_netto
                Dim rPRgew As Double = nGEWnr.GEWks_brutto

                ' An awarded trade with a pr amount uses pr here when PARKM8.x4 = "J" and
                ' _WVvorhanden is positive. The later blocks still compare against this value.
                If nGEWnr.GEWkzvergeben = -1 And nGEWnr.GEWpr_netto <> 0 And PARKM8.x4 = "J" And nGEWnr._WVvorhanden > 0 Then
                    rKSgew = nGEWnr.GEWpr_netto
                    rPRgew = nGEWnr.GEWpr_brutto
                End If

                ' For a non-negative ks, the largest of ks, pr and re is taken, and ties go to the
                ' later one. For example, ks 100, pr 120 and re 90 give 120.
                If nGEWnr.GEWks_netto >= 0 Then
                    If nGEWnr.GEWpr_netto >= nGEWnr.GEWks_netto Then
                        rKSgew = nGEWnr.GEWpr_netto
                        rPRgew = nGEWnr.GEWpr_brutto
                    End If
                    If nGEWnr.GEWre_netto >= rKSgew Then
                        rKSgew = nGEWnr.GEWre_netto
                        rPRgew = nGEWnr.GEWre_brutto
                    End If
                End If
                ' For a negative ks, the mirror rule takes the most negative of ks, pr and re.
                If nGEWnr.GEWks_netto < 0 Then
                    If nGEWnr.GEWpr_netto <= nGEWnr.GEWks_netto Then
                        rKSgew = nGEWnr.GEWpr_netto
                        rPRgew = nGEWnr.GEWpr_brutto
                    End If
                    If nGEWnr.GEWre_netto <= rKSgew Then
                        rKSgew = nGEWnr.GEWre_netto
                        rPRgew = nGEWnr.GEWre_brutto
                    End If
                End If

                ' A settled trade (-1) always uses its invoiced re amounts, whatever was picked
                ' before.
                If nGEWnr.GEWkzabgerechnet = -1 Then
                    rKSgew = nGEWnr.GEWre_netto
                    rPRgew = nGEWnr.GEWre_brutto
                End If

                ' Awarded trades with neither vs nor re amounts contribute nothing under the same
                ' PARKM8.x4 and _WVvorhanden condition. A zero pick can still be replaced by the
                ' re fallback further down, which is also zero in this case.
                If nGEWnr.GEWkzvergeben = -1 And nGEWnr.GEWvs_netto = 0 And nGEWnr.GEWre_netto = 0 And PARKM8.x4 = "J" And nGEWnr._WVvorhanden > 0 Then
                    rKSgew = 0 : rPRgew = 0
                End If

                '12.10.2009: Parameter "Verrechnungslogik" in Gewerk auswerten
                If PARKM2.x6 = "F" Then
                    ' With PARKM2.x6 = "F", the fb amount acts as a floor for non-negative ks and
                    ' as a ceiling for negative ks. Otherwise the za amount takes the same role.
                    If nGEWnr.GEWks_netto >= 0 Then
                        If rKSgew <= nGEWnr.GEWfb_netto Then
                            rKSgew = nGEWnr.GEWfb_netto
                            rPRgew = nGEWnr.GEWfb_brutto
                        End If
                    Else
                        If rKSgew >= nGEWnr.GEWfb_netto Then
                            rKSgew = nGEWnr.GEWfb_netto
                            rPRgew = nGEWnr.GEWfb_brutto
                        End If
                    End If
                Else
                    If nGEWnr.GEWks_netto >= 0 Then
                        If rKSgew <= nGEWnr.GEWza_netto Then
                            rKSgew = nGEWnr.GEWza_netto
                            rPRgew = nGEWnr.GEWza_brutto
                        End If
                    Else
                        If rKSgew >= nGEWnr.GEWza_netto Then
                            rKSgew = nGEWnr.GEWza_netto
                            rPRgew = nGEWnr.GEWza_brutto
                        End If
                    End If
                End If

                ' A zero pick falls back to the re amounts.
                If rKSgew = 0 Then rKSgew = nGEWnr.GEWre_netto : rPRgew = nGEWnr.GEWre_brutto
                ' When PARKM9.z1 = 1, the pr ...A amounts replace everything chosen above.
                If PARKM9.z1 = 1 Then '12.10.2009: Parameter "Gewerke_Vergleich_A" ausgewertet
                    rKSgew = nGEWnr.GEWpr_nettoA : rPRgew = nGEWnr.GEWpr_bruttoA
                End If

                '10.5.2011: Bei gewählten Kosten (Auswahlfeld 'Durchführung') Netto aus alternativen Kosten (wie Berechnung)
                If nGEWnr.GEWkzprks = -1 Then
                    rKSgew = nGEWnr.GEWka_netto
                    rPRgew = nGEWnr.GEWka_brutto
                End If

                rPR = rPR + rPRgew
                rKS = rKS + rKSgew
            Next

            ' Writes the row for the last project from nGEWnr, the last record, using the same
            ' formulas as the in-loop block, so changes there must be repeated here. With an empty
            ' list, this still adds one row built from the blank nGEWnr and project 0.
            rEinhSumme = New GBO.Einheiten_Summen_2(xPRJnr, xPRJland)
            dR = dT.NewRow
            dR.Item("Bereich") = A_BO.LadeCodebezeichnung("BEREICH", nGEWnr._PJbereich, "A")
            dR.Item("Projekt") = nGEWnr.GEWprojektnr
            dR.Item("Projektcode") = nGEWnr._PJkurzzeichen
            dR.Item("Projektbezeichnung") = nGEWnr._PJname
            dR.Item("Status") = A_BO.LadeCodebezeichnung("PROJEKTSTATUS", nGEWnr._PJprojektstatus, "A")
            If nGEWnr._PJfertigdat > #1/1/1900# Then
                dR.Item("Baujahr") = nGEWnr._PJfertigdat.Year
            End If
            dR.Item("Tops") = rEinhSumme.xxTops
            dR.Item("Grundstück m²") = nGEWnr._PJgrundflaechenetto
            dR.Item("BGF m²") = nGEWnr._PJbrugeschfl
            dR.Item("UR m³") = nGEWnr._PJkubatur
            dR.Item("NNF m²") = rEinhSumme.xxFLges
            dR.Item("BNZ") = nGEWnr._PJbaunutzungsziffer
            dR.Item("BMZ") = nGEWnr._PJbaumassezahl
            dR.Item("BFZ") = 0
            dR.Item("UR/NNF") = 0
            dR.Item("NF m²") = 0
            dR.Item("NF %") = 0
            If gCustOpt19 = "" And nGEWnr._PJgrundflaechenetto > 0 Then dR.Item("BFZ") = nGEWnr._PJbebauteflaeche / nGEWnr._PJgrundflaechenetto * 100
            If rEinhSumme.xxFLges > 0 Then dR.Item("UR/NNF") = nGEWnr._PJkubatur / rEinhSumme.xxFLges
            If nGEWnr._PJbrugeschfl > rEinhSumme.xxFLges And rEinhSumme.xxFLges > 0 Then dR.Item("NF m²") = nGEWnr._PJbrugeschfl - rEinhSumme.xxFLges
            If nGEWnr._PJbrugeschfl > 0 Then dR.Item("NF %") = (nGEWnr._PJbrugeschfl - rEinhSumme.xxFLges) / nGEWnr._PJbrugeschfl * 100
            dR.Item("Gesamt") = rPR
            If rPR <> 0 Then
                If gCustOpt21 <> "J" And rEinhSumme.xxFLges <> 0 Then dR.Item("pro m²") = rPR / rEinhSumme.xxFLges
                If gCustOpt21 = "J" And nGEWnr._PJbrugeschfl <> 0 Then dR.Item("pro m²") = rPR / nGEWnr._PJbrugeschfl
                If nGEWnr._PJkubatur <> 0 Then dR.Item("pro m³") = rPR / nGEWnr._PJkubatur
                If rEinhSumme.xxTops <> 0 Then dR.Item("pro Einheit") = rPR / rEinhSumme.xxTops
            End If
            dR.Item("Gesamt netto") = rKS
            If rKS <> 0 Then
                If gCustOpt21 <> "J" And rEinhSumme.xxFLges <> 0 Then dR.Item("pro m² netto") = rKS / rEinhSumme.xxFLges
                If gCustOpt21 = "J" And nGEWnr._PJbrugeschfl <> 0 Then dR.Item("pro m² netto") = rKS / nGEWnr._PJbrugeschfl
                If nGEWnr._PJkubatur <> 0 Then dR.Item("pro m³ netto") = rKS / nGEWnr._PJkubatur
                If rEinhSumme.xxTops <> 0 Then dR.Item("pro Einheit netto") = rKS / rEinhSumme.xxTops
            End If
            If VgBK And rEinhSumme.xxBaukostenNetto <> 0 And rKS <> 0 Then
                dR.Item("%BK") = MathRound((rKS / rEinhSumme.xxBaukostenNetto * 100), 2)
            End If
            dT.Rows.Add(dR)

            ' Binding raises InitializeLayout, which loads the general layout. The per-project
            ' file is loaded afterwards, so its saved filters take precedence.
            UltraGrid1.DataSource = dT
            UltraGrid1.ActiveRow = Nothing

            xLayoutFileUserPJ = gUserApplPath & "\" & "Gewerke_Vergleich" & "_" & rPJ.PJprojektnr & ".layout"
            If FileExists(xLayoutFileUserPJ) Then UltraGrid1.DisplayLayout.LoadFromXml(xLayoutFileUserPJ)

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in TOP_UPL_show")
        End Try

    End Sub

    ''' <summary>
    ''' Dispatches toolbar tools by key. Any runtime error jumps to the handler, which reports
    ''' Err.Number and Err.Description.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo ErrorHandler

        Select Case e.Tool.Key

            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Ändern"
                ' Only security level "2" may open the project detail for editing.
                If gSec <> "2" Then MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung PROJEKT") : Exit Sub
                Update_Record("UPD")

            Case "Export"
                Me.SaveFileDialog1.Title = "Aktuelle Ansicht exportieren"
                Me.SaveFileDialog1.InitialDirectory = VELLENIA.syKonstanten.gUserApplPath & "\" & "temp"
                Me.SaveFileDialog1.FileName = VELLENIA.syKonstanten.gUserApplPath & "\" & "temp\Kennzahlenvergleich.xlsx"
                If Me.SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    If Me.SaveFileDialog1.FileName = Nothing Then Exit Sub
                    ' The check ignores case, so a name ending in ".XLSX" keeps its extension.
                    If Not Me.SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                        Me.SaveFileDialog1.FileName = Trim(Me.SaveFileDialog1.FileName) & ".xlsx"
                    End If
                    ' The Excel2007 format produces an .xlsx workbook. The file is opened for
                    ' viewing only if it exists after the export.
                    Me.UltraGridExcelExporter1.Export(Me.UltraGrid1, Me.SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                    If Not VELLENIA.syFunktionen.FileExists(Me.SaveFileDialog1.FileName) Then Exit Sub
                    With Me.SaveFileDialog1
                        VELLENIA.syFunktionen.P_OpenFile(.FileName, "VIEW")
                    End With
                End If

            Case "Filter löschen"
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                ' Clearing filters also deletes the per-project layout that would restore them.
                ' InitializeLayout is then rerun with Nothing arguments, which it never reads, to
                ' reload the general layout and reapply the user's area filter.
                If FileExists(xLayoutFileUserPJ) Then System.IO.File.Delete(xLayoutFileUserPJ) : UltraGrid1_InitializeLayout(Nothing, Nothing)
        End Select

        Exit Sub
ErrorHandler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Loads the per-user layout and toolbar if present, otherwise the config defaults. It then
    ''' applies global appearances, filter UI and the area filter, and sets up fixed column rules.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        'LayoutUser wenn gefunden laden, Default suchen und ggf. laden
        Dim xLayoutFile As String = gPath & "\" & "config" & "\" & "Gewerke_Vergleich" & ".layout"
        Dim xLayoutFileUser As String = gUserApplPath & "\" & "Gewerke_Vergleich" & ".layout"
        Dim xToolbarFile As String = gPath & "\" & "config" & "\" & "Gewerke_Vergleich" & ".toolbar"
        Dim xToolbarFileUser As String = gUserApplPath & "\" & "Gewerke_Vergleich" & ".toolbar"

        If FileExists(xLayoutFileUser) Then
            UltraGrid1.DisplayLayout.LoadFromXml(xLayoutFileUser)
        Else : If FileExists(xLayoutFile) Then UltraGrid1.DisplayLayout.LoadFromXml(xLayoutFile)
        End If

        If FileExists(xToolbarFileUser) Then
            Toolbar.LoadFromXml(xToolbarFileUser)
        Else : If FileExists(xToolbarFile) Then Toolbar.LoadFromXml(xToolbarFile)
        End If

        ' These appearances are set after the saved files load, so they override whatever the
        ' files contain.
        Toolbar.DockAreaAppearance = gAppHeader
        grpBottom.Appearance = gAppBottom
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        'Filter
        Dim FilterProviderNew As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        UltraGrid1.DisplayLayout.Override.FilterUIProvider = FilterProviderNew
        UltraGrid1.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        UltraGrid1.ActiveRow = UltraGrid1.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)

        UltraGrid1.ActiveCell = UltraGrid1.ActiveRow.Cells(1)

        Dim nBereich() As String = GBO.A_BO.gUSR.USRbereich.Split(CChar("|"))
        ' A user whose USRbereich holds exactly one entry other than "0" gets a Bereich filter on
        ' its code description. That description is the same text written into the Bereich cells.
        If nBereich.Length = 1 And GBO.A_BO.gUSR.USRbereich <> "0" Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, A_BO.LadeCodebezeichnung("BEREICH", GBO.A_BO.gUSR.USRbereich, "A"))
        End If
        With UltraGrid1.DisplayLayout.Bands(0)
            ' The column is made read-only and hidden only while it is not yet NoEdit. Once
            ' NoEdit, a user who shows it again keeps it visible.
            If .Columns("Projektbezeichnung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns("Projektbezeichnung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("Projektbezeichnung").Hidden = True
            End If

            ' %BK exists only when dT was first built for a group with VgBK. On any other grid,
            ' the column access throws, and the empty Catch skips its formatting.
            Try '12.10.2009: %BK nur anzeigen, wenn Gruppe summiert werden kann
                If .Columns("%BK").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                    .Columns("%BK").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    .Columns("%BK").Hidden = True
                End If
                .Columns("%BK").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("%BK").Header.Caption = "% BK"
                .Columns("%BK").ColumnChooserCaption = "% von Baukosten"
                .Columns("%BK").Format = "#0.00"
            Catch ex As Exception
            End Try

        End With
    End Sub

    ''' <summary>
    ''' Column moves are stored in the general per-user layout shared by all projects, while filter
    ''' changes go to the per-project file.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim xLayoutFileUser As String = gUserApplPath & "\" & "Gewerke_Vergleich" & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(xLayoutFileUser, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub
    ''' <summary>
    ''' Filter state is saved per starting project, in the same file that show loads and that
    ''' "Filter löschen" deletes.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowFilterChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterRowFilterChangedEventArgs) Handles UltraGrid1.AfterRowFilterChanged
        Dim xLayoutFileUser As String = gUserApplPath & "\" & "Gewerke_Vergleich" & "_" & rPJ.PJprojektnr & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(xLayoutFileUser, CType(4372, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim xToolbarFileUser As String = gUserApplPath & "\" & "Gewerke_Vergleich" & ".toolbar"
        ' Saves the toolbar to the per-user file that InitializeLayout loads before the config
        ' default.
        Toolbar.SaveAsXml(xToolbarFileUser, True)
    End Sub

    Private Sub Gewerke_Vergleich_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Dim StoreHeight, StoreWidth As Integer
        ' Size is stored only at 96 DPI, as the control size plus 24 in height and 6 in width.
        ' Load applies these values to the parent.
        If gDPI = 96 Then
            Try
                StoreHeight = Me.Height + 24
                StoreWidth = Me.Width + 6
                SaveSetting("Pelvetor", "Gewerke_Vergleich", "Size.Height", CStr(StoreHeight))
                SaveSetting("Pelvetor", "Gewerke_Vergleich", "Size.Width", CStr(StoreWidth))
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
            End Try
        End If
    End Sub

    Private Sub Gewerke_Vergleich_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim H, W As Integer
        Try
            ' Missing settings default to 600 x 800, and stored values below 300 high or 500 wide
            ' are replaced by those defaults. Any failure while reading or applying falls back to
            ' the same size.
            H = GetSetting("Pelvetor", "Gewerke_Vergleich", "Size.Height", CStr(600))
            W = GetSetting("Pelvetor", "Gewerke_Vergleich", "Size.Width", CStr(800))
            If H < 300 Then H = 600
            If W < 500 Then W = 800
            Me.Parent.Height = H
            Me.Parent.Width = W
        Catch ex As Exception
            Me.Parent.Height = 600
            Me.Parent.Width = 800
        End Try
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Excel cells reuse the grid's .NET format strings, for example "#0.00" on %BK.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' The workbook uses the invariant culture, so numbers are not written with the local
        ' decimal separator.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    ''' <summary>
    ''' Takes the clicked %BK or net rate value into the starting trade. A net rate is multiplied by
    ''' the matching project quantity to give ka_netto, and the ps and ks amounts are then rederived
    ''' from it. Nothing is stored in group mode, for zero values, for other columns or when the
    ''' prompt is cancelled. Any exception is discarded without a message.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        Dim rValue As Decimal
        Dim xtext As String

        Try
            If lGEW.GEWgewerknr = "*" Then Exit Sub
            ' The cell value goes through CheckDBNull with StrType, and CDec then converts the
            ' result.
            rValue = CDec(CheckDBNull(e.Cell.Value, enumObjectType.StrType))
            If rValue = 0 Then MsgBox("Wert 0 kann nicht in Berechnung übernommen werden", , "Wert übernehmen") : Exit Sub

            lGEW.GEWwert = rValue
            ' GEWwert is already overwritten at this point, so an exit on another column or on
            ' Cancel still leaves it changed in memory.
            Select Case e.Cell.Column.Key
                Case "%BK"
                    lGEW.GEWberechnung = "BK%"
                    xtext = "% der Baukosten"
                    GEWupdated = 1
                Case "pro m² netto"
                    ' For example, 250 per m² with xm2 = 1,000 gives a ka_netto of 250,000.00.
                    lGEW.GEWberechnung = "PM2"
                    xtext = "Preis/m² Nutzfläche (netto)"
                    lGEW.GEWka_netto = MathRound(lGEW.GEWwert * xm2, 2)
                    GEWupdated = 2
                Case "pro m³ netto"
                    lGEW.GEWberechnung = "PM3"
                    xtext = "Preis/m³ umbauter Raum (netto)"
                    lGEW.GEWka_netto = MathRound(lGEW.GEWwert * xM3, 2)
                    GEWupdated = 2
                Case "pro Einheit netto"
                    lGEW.GEWberechnung = "PEH"
                    xtext = "Preis/Einheit (netto)"
                    lGEW.GEWka_netto = MathRound(lGEW.GEWwert * xEH, 2)
                    GEWupdated = 2
                Case Else
                    Exit Sub
            End Select

            If GEWupdated = 0 Then Exit Sub
            ' When ka_netto is zero, the prompt omits the line with the new amount, which is
            ' labelled with PARKM9.x1.
            If lGEW.GEWka_netto = 0 Then
                If MsgBox("Soll der Wert " & Format(rValue, "###,###,##0.00") & " als " & xtext & " übernommen werden?", MsgBoxStyle.OkCancel, "Wert in Vorkalkulation übernehmen") = MsgBoxResult.Cancel Then Exit Sub
            Else
                If MsgBox("Soll der Wert " & Format(rValue, "###,###,##0.00") & " als " & xtext & " übernommen werden?" & vbCrLf & "Neuer Wert für " & PARKM9.x1 & ": " & Format(lGEW.GEWka_netto, "###,###,##0.00"), MsgBoxStyle.OkCancel, "Wert in Vorkalkulation übernehmen") = MsgBoxResult.Cancel Then Exit Sub
            End If
            ' The chain runs from ka, to ps (ka plus aufschlag percent), to ks (ps, less solldb
            ' percent if set), with VAT and gross recomputed at each step. For example, ka 10,000
            ' at 20 % VAT gives 2,000 VAT and 12,000 gross. An aufschlag of 10 then gives ps
            ' 11,000.
            lGEW.GEWka_ust = Runden(lGEW.GEWka_netto * lGEW.GEWustproz / 100)
            lGEW.GEWka_brutto = lGEW.GEWka_netto + lGEW.GEWka_ust

            lGEW.GEWps_netto = Runden(lGEW.GEWka_netto + (lGEW.GEWka_netto * lGEW.GEWaufschlag / 100))
            lGEW.GEWps_ust = Runden(lGEW.GEWps_netto * lGEW.GEWustproz / 100)
            lGEW.GEWps_brutto = lGEW.GEWps_netto + lGEW.GEWps_ust

            lGEW.GEWks_netto = lGEW.GEWps_netto
            lGEW.GEWks_ust = Runden(lGEW.GEWks_netto * lGEW.GEWustproz / 100)
            lGEW.GEWks_brutto = lGEW.GEWks_netto + lGEW.GEWks_ust

            ' Rabatt berücksichtigen, wenn vorhanden
            If lGEW.GEWsolldb <> 0 Then
                lGEW.GEWks_netto = Runden(lGEW.GEWps_netto - ((lGEW.GEWps_netto * lGEW.GEWsolldb) / 100))
                lGEW.GEWks_ust = Runden(lGEW.GEWks_netto * lGEW.GEWustproz / 100)
                lGEW.GEWks_brutto = lGEW.GEWks_netto + lGEW.GEWks_ust
            End If

            lGEW.Update_GEWERKE(lGEW)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Signals "exit" through the shared return code and disposes the host form, which also
        ' disposes this control.
        gCmdRC = "exit"
        Me.Parent.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the project detail for the active row's project in a modal FormWindow. The comparison
    ''' is rebuilt for the starting trade when gCmdRC equals "ok" after the dialog closes.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim r1PRJ As New GBO.PROJEKT
        If UltraGrid1.ActiveRow Is Nothing Then MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record") : Exit Sub
        r1PRJ = r1PRJ.Read_PROJEKT(CLng(UltraGrid1.ActiveRow.Cells("Projekt").Value))
        Dim PRJArgs As New PROJEKT_Args(r1PRJ)
        Dim frmWindow As New FormWindow
        Dim PRJDetail As New PROJEKT_DTL
        PRJDetail.PROJEKT_DTL_show("", PRJArgs, False)
        frmWindow.Controls.Add(PRJDetail)
        frmWindow.Text = "   Ändern"
        frmWindow.ShowDialog()
        frmWindow.Dispose()
        If gCmdRC = "ok" Then Gewerke_Vergleich_show(lGEW)
    End Sub

    ''' <summary>
    ''' Rounds to 0.05 only when gPJwcd is "CHF" and returns other amounts unchanged. For example,
    ''' 12.37 × 20 = 247.4 rounds to 247, and 247 / 20 gives 12.35.
    ''' </summary>
    Private Function Runden(ByVal nWert As Double) As Double
        If gPJwcd <> "CHF" Then Return nWert
        Return MathRound(nWert * 20, 0) / 20
    End Function

End Class
