' Builds a liquidity preview workbook for the open project and opens it for viewing. The quarter
' rows are loaded, Liquidität_Berechnen runs, and the rows are loaded again. Plan and actual
' amounts are then taken from either E_S or the form fields, depending on the sales lock flag. The
' Excel template is found through the code table, copied to the temp folder and filled through
' named markers. In the copy, quarter values run to the right of each marker. Unused quarter
' columns are cleared and the chart ranges are adjusted to the quarter count. The workbook is
' saved, Excel is released and the copy is opened.
Imports System.Text.RegularExpressions

Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten

Partial Public Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Excel_Textmarke and Excel_Zahlmarke return True when they place a value, and the loops that
    ''' follow then treat ActiveCell as the column of the first quarter. Quarter 1 goes through the
    ''' marker call and quarter n is written at ActiveCell.Offset(0, n-1), so the order is always
    ''' marker call first, then the loop.
    ''' </summary>
    Private Sub cmdLiqAuswertung_Click(sender As Object, e As EventArgs) Handles cmdLiqAuswertung.Click

        ' 1-based quarter index, matching Get_PROJEKT_LQ(1) as the first entry and
        ' Count_PROJEKT_LQ as the last.
        Dim xxAnzeigelq As Long
        Dim PQ As New GBO.PROJEKT_LQ
        Dim xIT As Boolean

        xIT = False
        ' xIT is True when LadeCodebezeichnung_3 returns "GU" for the selected project type, or
        ' when the country text is IT or CH. In that case the actual costs are taken unadjusted
        ' further down. With Or, all three operands are evaluated even when the first is already
        ' True.
        If GBO.A_BO.LadeCodebezeichnung_3("PROJEKTART", CStr(txtPJprojektart.SelectedItem.DataValue), "A") = "GU" Or txtPJland.Text = "IT" Or txtPJland.Text = "CH" Then xIT = True

        Try
            ' A non-numeric project number filters on 0, so no real project rows are matched. If
            ' Liquidität_Berechnen returns False, the handler ends before any file is created.
            lPQ.Load_PROJEKT_LQ_Liste("", "where PQprojektnr = " & If(IsNumeric(txtPJprojektnr.Value), CLng(txtPJprojektnr.Value), 0))

            If Liquidität_Berechnen(True) = False Then
                Exit Sub
            End If

            ' The list is loaded again after Liquidität_Berechnen, so every quarter written below
            ' comes from the state after that call rather than the one loaded before it.
            lPQ.Load_PROJEKT_LQ_Liste("", "where PQprojektnr = " & If(IsNumeric(txtPJprojektnr.Value), CLng(txtPJprojektnr.Value), 0))

            Dim E_S As New GBO.Einheiten_Summen(CLng(txtPJprojektnr.Value), CStr(txtPJland3.SelectedItem.DataValue), CStr(txtPJprojektart.SelectedItem.DataValue), "2", "", "Brutto", True)
            Dim xxErloese As Double     'tatsächliche Erlöse aus der Rechnungsstellung
            Dim xxErloesePl As Double   'geplante Erlöse der Rechnungsstellung
            Dim xxErrichtung, xxIstKosten, xxGrundkPlan, xxGrundkIst As Double
            ' With the sales lock "J", planned revenue comes from E_S. Otherwise it comes from the
            ' form field. Actual revenue comes from E_S in both branches.
            If txtPJvksperre.Text = "J" Then
                xxErloesePl = E_S.xxErlösPlan
                xxErloese = E_S.xxErlösLiq
            Else
                xxErloesePl = txtPJerloesRE.Value()
                xxErloese = E_S.xxErlösLiq
            End If
            If xIT = False Then
                ' Subtracts the investor's share of the tax part from the forecast. Example:
                ' xxPrognose 100000, xxPRust 20000, xxAnteilAnleger 50 gives round(-100000 +
                ' 10000, 2) * -1 = 90000. Grundkosten actuals on the next line follow the same
                ' pattern.
                xxIstKosten = MathRound(E_S.xxPrognose * -1 + E_S.xxPRust * E_S.xxAnteilAnleger / 100, 2) * -1
                xxGrundkIst = MathRound(E_S.xxGrundkosten * -1 + E_S.xxGrundkostenUst * E_S.xxAnteilAnleger / 100, 2) * -1
            Else
                xxIstKosten = E_S.xxPrognose
                xxGrundkIst = E_S.xxGrundkosten
            End If

            ' Actual construction cost is total actual cost minus actual land cost. This value is
            ' written to the _ErrichtungskostenIst marker.
            Dim xxGrundkSum As Double = xxIstKosten - xxGrundkIst
            'Errichtungskosten
            Dim xxKostenSum As Double
            If txtPJvksperre.Text = "J" Then
                xxKostenSum = E_S.xxKostenschaetzung
                xxGrundkPlan = E_S.xxGrundkostenKS
                xxErrichtung = E_S.xxErrichtungskostenKS
            Else
                ' Without the sales lock, the plan figures come from the form. Example: kostenRE
                ' 500000, kostenREvvk 20000 and grundkosten 120000 give a total of 520000 and
                ' construction costs of 400000.
                xxKostenSum = txtPJkostenRE.Value + txtPJkostenREvvk.Value
                xxGrundkPlan = txtPJgrundkosten.Value
                xxErrichtung = txtPJkostenRE.Value + txtPJkostenREvvk.Value - txtPJgrundkosten.Value
            End If

            Dim CP As New GBO.CODE_POS
            Dim xFileTemplate As String    'Name und Pfad der Vorlagedatei

            '################################################################
            'Vorlagen:

            CP = CP.Lade_CODE_POS("VORLAGEN_" & txtPJland2.Text, "LIQ")
            ' The country-specific entry "VORLAGEN_" plus the country is tried first. If it does
            ' not exist, the generic "VORLAGEN" entry with key "LIQ" is used. CTPtxt1 is a file
            ' name relative to gDokPath.
            If CP Is Nothing Then
                CP = New GBO.CODE_POS
                CP = CP.Lade_CODE_POS("VORLAGEN", "LIQ")
                If CP Is Nothing Then
                    CP = New GBO.CODE_POS
                Else
                    xFileTemplate = gDokPath & "\" & CP.CTPtxt1
                End If
            Else
                xFileTemplate = gDokPath & "\" & CP.CTPtxt1
            End If

            ' Reached with no path when neither code table lookup returned an entry, and the
            ' handler stops before copying anything.
            If xFileTemplate = "" Then
                MsgBox("Vorlagedokument nicht definiert (Codetabelle, VORLAGEN-LIQ)", MsgBoxStyle.Exclamation, "Vorlagedokument kopieren")
                Exit Sub
            End If

            ' One preview file per project number. The copy overwrites an earlier preview, so the
            ' template itself is never opened or changed.
            Dim xNewFile As String = gTempPath & "\Liquiditätsvorschau_" & txtPJprojektnr.Value & ".xlsx"
            '--
            '------------------------------------------------------------------------------------------------------
            'kopieren
            '------------------------------------------------------------------------------------------------------
            Try
                ' Copy failures, such as a missing template or a file still open in Excel, end the
                ' handler after showing the exception text.
                FileIO.FileSystem.CopyFile(xFileTemplate, xNewFile, True)
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Vorlagedokument kopieren")
                Exit Sub
            End Try

            'enable wait cursor
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            '------------------------------------------------------------------------------------------------------
            'Excel - load file
            '------------------------------------------------------------------------------------------------------
            Try
                ' Excel is started late-bound through COM. If it cannot be created, only the
                ' cursor is reset, because nothing is open yet.
                ExcelApp = CreateObject("Excel.Application")
            Catch ex As Exception
                Me.Cursor = System.Windows.Forms.Cursors.Default
                MsgBox("Excel kann nicht gestartet werden", MsgBoxStyle.Critical, "Dokument erstellen")
                Exit Sub
            End Try
            Try
                ExcelApp.Visible = False
                If gWinUser = "testbenutzer" Then ExcelApp.Visible = True
                ExcelBook = ExcelApp.Workbooks.Open(xNewFile)
                ' The template must contain a sheet named Liquiditätsvorschau. If it does not, or
                ' opening fails, the GoTo skips all filling but still runs the save, cleanup and
                ' open steps below.
                ExcelSheet = ExcelBook.Worksheets("Liquiditätsvorschau")

            Catch ex As Exception
                Me.Cursor = System.Windows.Forms.Cursors.Default
                MsgBox("Fehler beim Laden von Datei " & xNewFile & "!" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
                GoTo ExcelSchliessen
            End Try

            '################################################################
            'Liquiditätsvorschau
            If Excel_Textmarke("_Projektnummer", CStr(txtPJprojektnr.Value), True) Then
                ' The project name goes into the cell to the right of the project number.
                ExcelApp.ActiveCell.Offset(0, 1).Value = txtPJname.Text
            End If

            Excel_Textmarke("_Status", "Projekt " & txtPJprojektstatus.SelectedItem.DisplayText, True)
            Excel_Textmarke("_gesperrt", If(txtPJvksperre.SelectedItem.DataValue = "J", "gesperrt", "nicht gesperrt"), True)
            Excel_Textmarke("_StatusBaubeginn", IIf(chkPJlqbbf.Checked = True, "Baubeginn fixiert", "Baubeginn offen"), True)
            Excel_Textmarke("_StatusPlanwerte", IIf(chkPJlqman.Checked = True, "manuell", "auto"), True)

            ' Int truncates toward negative infinity before the values are passed as text. For
            ' example, 1234.56 becomes "1234" and -1234.5 becomes "-1235".
            Excel_Textmarke("_ErlösePlan", CStr(Int(xxErloesePl)), True)
            Excel_Textmarke("_ErlöseIst", CStr(Int(xxErloese)), True)

            Excel_Textmarke("_GrundkostenPlan", CStr(Int(xxGrundkPlan)), True)
            Excel_Textmarke("_GrundkostenIst", CStr(Int(xxGrundkIst)), True)

            Excel_Textmarke("_ErrichtungskostenPlan", CStr(Int(xxErrichtung)), True)
            Excel_Textmarke("_ErrichtungskostenIst", CStr(Int(xxGrundkSum)), True)

            Excel_Textmarke("_KostenPlan", CStr(Int(xxKostenSum)), True)
            Excel_Textmarke("_KostenIst", CStr(Int(xxIstKosten)), True)

            ' The financing amounts are passed to the text marker as the raw field values without
            ' conversion. Only the interest rate below goes through the number marker.
            Excel_Textmarke("_Eigenmittel", txtPJeigen.Value, True)
            Excel_Textmarke("_FinanzierungBau", txtPJfinbau.Value, True)
            Excel_Textmarke("_FinanzierungBauAbVK", txtPJfinbauvk.Value, True)
            Excel_Textmarke("_FinanzierungGrundstück", txtPJfingst.Value, True)

            Excel_Zahlmarke("_Finanzierungszins", txtPJzins.Value, True)

            ' Milestone dates on or before 1 Jan 1901 count as unset and are not written.
            If txtPQbaubeginn.Value > #1/1/1901# Then Excel_Textmarke("_Baubeginn", txtPQbaubeginn.DateTime.ToShortDateString, True)
            If txtPQrohbau.Value > #1/1/1901# Then Excel_Textmarke("_Rohbau", txtPQrohbau.DateTime.ToShortDateString, True)
            If txtPQdach.Value > #1/1/1901# Then Excel_Textmarke("_Dach", txtPQdach.DateTime.ToShortDateString, True)
            If txtPQinstall.Value > #1/1/1901# Then Excel_Textmarke("_Rohinstallation", txtPQinstall.DateTime.ToShortDateString, True)
            If txtPQfenster.Value > #1/1/1901# Then Excel_Textmarke("_Fenster", txtPQfenster.DateTime.ToShortDateString, True)
            If txtPQfliesen.Value > #1/1/1901# Then Excel_Textmarke("_Fliesen", txtPQfliesen.DateTime.ToShortDateString, True)
            If txtPQbezug.Value > #1/1/1901# Then Excel_Textmarke("_Bezug", txtPQbezug.DateTime.ToShortDateString, True)
            If txtPQfertigdat.Value > #1/1/1901# Then Excel_Textmarke("_Fertigstellung", txtPQfertigdat.DateTime.ToShortDateString, True)

            PQ = lPQ.Get_PROJEKT_LQ(1)
            ' Quarter labels are two-digit year, "-Q" and the quarter number. For example, a
            ' quarter date in May 2024 gives "24-Q2". The first label is written at the marker and
            ' later ones go to its right, so the header row matches the value columns of every
            ' loop below. Get_PROJEKT_LQ(1) assumes at least one quarter row.
            Excel_Textmarke("_Quartal", DatePart(DateInterval.Year, PQ.PQquartal).ToString.Substring(2, 2) & "-Q" & DatePart(DateInterval.Quarter, PQ.PQquartal).ToString, True)
            For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                PQ = lPQ.Get_PROJEKT_LQ(xxAnzeigelq)
                ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = DatePart(DateInterval.Year, PQ.PQquartal).ToString.Substring(2, 2) & "-Q" & DatePart(DateInterval.Quarter, PQ.PQquartal).ToString
            Next

            'Leere Daten löschen
            Dim xxStartRow As Integer = ExcelApp.ActiveCell.row
            ' ActiveCell is still the _Quartal marker cell, because the header loop writes only
            ' through Offset. The block to clear runs from that row down to the last filled cell
            ' in column A.
            Dim xxEndeRow As Integer = ExcelSheet.Cells(ExcelSheet.Rows.Count, 1).End(-4162).Row    '-4162=xlUp
            ' The template offers 20 quarter columns, and those beyond the project's quarters are
            ' cleared. Example: with 12 quarters, offsets 12 to 19 are cleared, which is 8
            ' columns.
            For xxRowAnzahl As Long = lPQ.Count_PROJEKT_LQ + 1 To 20
                For xxRow As Long = 0 To (xxEndeRow - xxStartRow)
                    ExcelApp.ActiveCell.Offset(xxRow, xxRowAnzahl - 1).Clear()
                Next
            Next

            '################################################################
            'Finanzierung
            PQ = lPQ.Get_PROJEKT_LQ(1)
            ' The same negated total is repeated in every quarter. Example: finbau 300000 and
            ' fingst 100000 give -400000 in each column.
            If Excel_Zahlmarke("_FinanzierungGesamt", (txtPJfinbau.Value + txtPJfingst.Value) * -1, True) Then
                For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                    ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = (txtPJfinbau.Value + txtPJfingst.Value) * -1
                Next
            End If
            If Excel_Zahlmarke("_FinanzierungBauQuartale", txtPJfinbau.Value, True) Then
                For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                    ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = txtPJfinbau.Value
                Next
            End If
            If Excel_Zahlmarke("_FinanzierungGrundstückQuartale", txtPJfingst.Value, True) Then
                For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                    ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = txtPJfingst.Value
                Next
            End If

            '################################################################
            Dim xSumVK, xSumAU As Double
            ' The actual percentages are summed over all quarters, including the first.
            For xxAnzeigelq = 1 To lPQ.Count_PROJEKT_LQ
                PQ = lPQ.Get_PROJEKT_LQ(xxAnzeigelq)
                xSumAU = xSumAU + CDbl(PQ.PQistkostproz)
                xSumVK = xSumVK + CDbl(PQ.PQisteinnproz)
            Next
            Excel_Zahlmarke("_VerkaufProzentIstSum", xSumVK, True)
            Excel_Zahlmarke("_AusgabenProzentIstSum", xSumAU, True)

            Excel_Zahlmarke("_AktivierteZinsenBudgetBrutto", E_S.xxZinsenKSbrutto, True)
            Excel_Zahlmarke("_AktivierteZinsenBezahltBrutto", E_S.xxZinsenZAbrutto, True)

            '################################################################
            ''Einheiten
            If chkPJlqbbf.Checked Then
                ' With the start of construction fixed, every plan and actual series is written
                ' from the stored quarter rows. Each block reloads quarter 1 because PQ is left on
                ' the last quarter by the previous loop.
                PQ = lPQ.Get_PROJEKT_LQ(1)
                If Excel_Zahlmarke("_EinheitenPlan", PQ.PQplanEH, True) Then
                    For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                        PQ = lPQ.Get_PROJEKT_LQ(xxAnzeigelq)
                        ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = PQ.PQplanEH
                    Next
                End If
                PQ = lPQ.Get_PROJEKT_LQ(1)
                If Excel_Zahlmarke("_EinheitenIst", PQ.PQistEH, True) Then
                    For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                        PQ = lPQ.Get_PROJEKT_LQ(xxAnzeigelq)
                        ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = PQ.PQistEH
                    Next
                End If
                ' Einnahmen 
                PQ = lPQ.Get_PROJEKT_LQ(1)
                If Excel_Zahlmarke("_EinnahmenPlan", PQ.PQplaneinn, True) Then
                    For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                        PQ = lPQ.Get_PROJEKT_LQ(xxAnzeigelq)
                        ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = PQ.PQplaneinn
                    Next
                End If
                PQ = lPQ.Get_PROJEKT_LQ(1)
                If Excel_Zahlmarke("_EinnahmenIst", PQ.PQisteinn, True) Then
                    For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                        PQ = lPQ.Get_PROJEKT_LQ(xxAnzeigelq)
                        ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = PQ.PQisteinn
                    Next
                End If
                PQ = lPQ.Get_PROJEKT_LQ(1)
                If Excel_Zahlmarke("_VerkaufProzentPlan", PQ.PQplaneinnproz, True) Then
                    For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                        PQ = lPQ.Get_PROJEKT_LQ(xxAnzeigelq)
                        ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = PQ.PQplaneinnproz
                    Next
                End If

                PQ = lPQ.Get_PROJEKT_LQ(1)
                If Excel_Zahlmarke("_VerkaufProzentIst", PQ.PQisteinnproz, True) Then
                    For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                        PQ = lPQ.Get_PROJEKT_LQ(xxAnzeigelq)
                        ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = PQ.PQisteinnproz
                    Next
                End If

                'Ausgaben
                PQ = lPQ.Get_PROJEKT_LQ(1)
                If Excel_Zahlmarke("_AusgabenProzentPlan", PQ.PQplankostproz, True) Then
                    For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                        PQ = lPQ.Get_PROJEKT_LQ(xxAnzeigelq)
                        ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = PQ.PQplankostproz
                    Next
                End If

                PQ = lPQ.Get_PROJEKT_LQ(1)
                If Excel_Zahlmarke("_AusgabenPlan", PQ.PQplankost, True) Then
                    For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                        PQ = lPQ.Get_PROJEKT_LQ(xxAnzeigelq)
                        ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = PQ.PQplankost
                    Next
                End If
                PQ = lPQ.Get_PROJEKT_LQ(1)
                If Excel_Zahlmarke("_AusgabenProzentIst", PQ.PQistkostproz, True) Then
                    For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                        PQ = lPQ.Get_PROJEKT_LQ(xxAnzeigelq)
                        ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = PQ.PQistkostproz
                    Next
                End If
                PQ = lPQ.Get_PROJEKT_LQ(1)
                If Excel_Zahlmarke("_AusgabenIst", PQ.PQistkost, True) Then
                    For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                        PQ = lPQ.Get_PROJEKT_LQ(xxAnzeigelq)
                        ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = PQ.PQistkost
                    Next
                End If
            End If

            ' Freie Eingabefelder
            If Not chkPJlqbbf.Checked Then
                ' Without a fixed start, the planned costs shown are the remaining manual plan. A
                ' quarter that has already ended shows 0. Otherwise the result is manual plan
                ' minus actual costs, floored at 0. Example: 10000 planned and 4000 spent shows
                ' 6000, while 12000 spent shows 0.
                PQ = lPQ.Get_PROJEKT_LQ(1)
                If LastDayQuartal(PQ.PQquartal) < Now.Date Then
                    PQ.PQplankostManuell = 0
                Else
                    PQ.PQplankostManuell -= PQ.PQistkost
                    If PQ.PQplankostManuell < 0 Then
                        PQ.PQplankostManuell = 0
                    End If
                End If
                ' Quarters 2 and later get the same remaining-plan rule as quarter 1. This changes
                ' PQplankostManuell on the objects returned by Get_PROJEKT_LQ.
                If Excel_Zahlmarke("_AusgabenPlan", PQ.PQplankostManuell, True) Then
                    For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                        PQ = lPQ.Get_PROJEKT_LQ(xxAnzeigelq)
                        If LastDayQuartal(PQ.PQquartal) < Now.Date Then
                            PQ.PQplankostManuell = 0
                        Else
                            PQ.PQplankostManuell -= PQ.PQistkost
                            If PQ.PQplankostManuell < 0 Then
                                PQ.PQplankostManuell = 0
                            End If
                        End If
                        ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = PQ.PQplankostManuell
                    Next
                End If

                PQ = lPQ.Get_PROJEKT_LQ(1)
                If Excel_Zahlmarke("_AusgabenIst", PQ.PQistkost, True) Then
                    For xxAnzeigelq = 2 To lPQ.Count_PROJEKT_LQ
                        PQ = lPQ.Get_PROJEKT_LQ(xxAnzeigelq)
                        ExcelApp.ActiveCell.Offset(0, xxAnzeigelq - 1).Value = PQ.PQistkost
                    Next
                End If
            End If
            '################################################################
            Dim xDummy, objSerCount, xxReplaceThis, xxValues As String
            Dim xColCount, xColJ As Integer
            Dim Zeile1Col As Integer
            Dim objGraph, objSeries As Object

            'Quartale per Formel in Graph einsetzen
            Try

                ' The chart ranges are left alone for exactly 12 quarters, since the column
                ' arithmetic below measures everything from that count.
                If lPQ.Count_PROJEKT_LQ <> 12 Then
                    objGraph = ExcelSheet.ChartObjects("Diagramm").Chart


                    xColJ = objGraph.SeriesCollection.Count
                    For xColCount = 1 To xColJ
                        objSeries = objGraph.SeriesCollection(xColCount)
                        xDummy = objSeries.Formula
                        Dim xPattern As String = "!([$A-Z$0-9]+):([$A-Z$0-9]+)"
                        ' The first series whose formula holds a sheet range "!start:end" provides
                        ' the end cell. The first two characters of that cell are kept, such as
                        ' "$M" from "$M$5", as the column text to replace.
                        Dim match1 As Match = Regex.Match(xDummy, xPattern)

                        If match1.Success Then

                            xxReplaceThis = match1.Groups(2).Value
                            xxValues = xxReplaceThis.Substring(0, 2)
                            Exit For
                        End If
                    Next

                    'herausfinden, welche Zeile im Graph die X-Achsen-Beschriftung ist
                    Zeile1Col = 13 + (lPQ.Count_PROJEKT_LQ - 12)
                    ' Column 13 + (count - 12) is the column after the last quarter. Address
                    ' without absolute markers gives for example "J1" for 9 quarters, and the
                    ' first character gives the column letter "J".
                    objSerCount = ExcelApp.Cells(1, Zeile1Col).Address(False, False).ToString.Substring(0, 1)

                    'Untere Serien-Daten Formeln anpassen
                    xColJ = objGraph.SeriesCollection.Count
                    For xColCount = 1 To xColJ
                        objSeries = objGraph.SeriesCollection(xColCount)
                        xxReplaceThis = objSeries.Formula
                        ' Every occurrence of the old column text in each series formula is
                        ' replaced. Example: "$B$5:$M$5" becomes "$B$5:$J$5" for 9 quarters.
                        xxReplaceThis = xxReplaceThis.Replace(xxValues, "$" & objSerCount)
                        objSeries.Formula = xxReplaceThis
                    Next

                    If lPQ.Count_PROJEKT_LQ < 12 Then
                        ' With fewer than 12 quarters, the chart shrinks by 56.5 points per
                        ' missing quarter. For example, 9 quarters take 169.5 off the width.
                        ExcelSheet.ChartObjects("Diagramm").Width = ExcelSheet.ChartObjects("Diagramm").width + ((lPQ.Count_PROJEKT_LQ - 12) * 56.5)
                    End If

                End If
            Catch ex As Exception
                ' Chart errors are only reported, and the filled workbook is still saved and
                ' shown.
                Me.Cursor = System.Windows.Forms.Cursors.Default
                MsgBox("Fehler beim Anpassen des Diagramms" & vbNewLine & ex.ToString, MsgBoxStyle.Exclamation, "Auswertung Liquidität")

            End Try

' Also the jump target when the workbook could not be opened.
ExcelSchliessen:
            'Vorschau speichern und anzeigen
            Try
                Try
                    ' A1 is selected so the workbook opens at the top. Errors here are ignored so
                    ' they cannot block the save.
                    ExcelApp.Range("A1").Select()
                Catch
                End Try
                ExcelBook.Save()
                ExcelBook.Close()

            Catch ex As Exception
                ' A save error with an open workbook ends the handler without showing the file.
                ' The Finally block still releases Excel.
                If ExcelBook IsNot Nothing Then
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    MsgBox("Fehler beim Speichern von Datei " & xNewFile & "!" & vbNewLine & ex.ToString, MsgBoxStyle.Critical, "Auswertung Liquidität")
                    Exit Sub
                End If
            End Try

            '------------------------------------------------------------------------------------------------------
            'Excel - close
            '------------------------------------------------------------------------------------------------------
            ExcelBook = Nothing
            ' The references are dropped before Excel_Cleanup and GC.Collect so that the runtime
            ' can release the COM objects and the Excel process.
            ExcelSheet = Nothing
            Excel_Cleanup()
            GC.Collect()

            ' P_OpenFile on the next line runs only when every step above got this far, and opens
            ' the saved copy in "VIEW" mode.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            '################################################################

            P_OpenFile(xNewFile, "VIEW")

        Catch ex As Exception
            ' Any other error shows its full text. The preview is not opened in that case.
            Me.Cursor = System.Windows.Forms.Cursors.Default
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Auswertung Liquidität")
        Finally
            ' The Finally block runs after every Exit Sub as well, repeating the release. Each
            ' step has its own Try, so a failure in one step does not skip the others.
            Try
                Try
                    ExcelBook = Nothing
                Catch
                End Try
                Try
                    ExcelSheet = Nothing
                Catch
                End Try

                Try
                    Excel_Cleanup()
                Catch
                End Try

                GC.Collect()
            Catch ex As Exception
            End Try
        End Try

    End Sub


End Class
