' Fills a project status Excel workbook and builds a defect list report table for the selected
' project. Projektstatus_Excel copies a net or gross template into the temp folder and rebuilds
' ZREPORT3. It then opens the copy through Excel automation and writes header, finance and
' per-trade-group figures into named markers with Excel_Textmarke and Excel_Zahlmarke, before it
' saves, releases Excel and opens the file for viewing. The three Mängelliste wrappers pass a sort
' key to Maengelliste_DE, which clears ZREPORT17 and refills it with one row per defect that
' passes the form's filters. Both routines share form selection fields and shared state such as
' rPJ, gSQLwhere, ExcelApp and ExcelBook.
Imports GBO
Imports VELLENIA
Imports System.IO.File
Imports System.IO.Path
Imports Infragistics.Win
Imports QRCoder
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinEditors
Imports GUI.MahnungWesen
Imports Infragistics.Win.UltraWinGrid


Partial Public Class Listendruck
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Runs the whole export in one outer Try, so an unexpected error resets the cursor, closes any
    ''' open workbook without saving and reports the exception.
    ''' </summary>
    Public Sub Projektstatus_Excel()
        syKonstanten.gCmdRC = "exit"
        Try
            ' rPJ is reloaded for the selected project, and every later read of project data,
            ' including the ZREPORT3 rebuild, uses this record.
            rPJ = rPJ.Read_PROJEKT(txtSelProjektnr.Value)
            ' Only the copy in the temp folder is filled and saved, so the template in gDokPath
            ' stays unchanged; the True argument overwrites the file left by an earlier run.
            Dim nFilename As String = gTempPath & "\Projektstatus.xlsx"
            Try
                ' The "Netto" selection chooses both the template here and the ZREPORT3 insert
                ' variant further down, so the sheet layout and the figures match.
                If txtSelBrutto.Text = "Netto" Then
                    My.Computer.FileSystem.CopyFile(gDokPath & "\Projektstatus_Netto.xlsx", nFilename, True)
                Else
                    My.Computer.FileSystem.CopyFile(gDokPath & "\Projektstatus.xlsx", nFilename, True)
                End If
            Catch ex As Exception
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Vorlagedokument kopieren")
                ' A failed copy ends the run before Excel is started, so there is nothing to clean
                ' up.
                Exit Sub
            End Try

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            Try
                ' Excel is created late-bound through COM; if it cannot start, only the cursor
                ' needs resetting.
                ExcelApp = CreateObject("Excel.Application")
            Catch ex As Exception
                Me.Cursor = System.Windows.Forms.Cursors.Default
                MsgBox("Excel kann nicht gestartet werden", MsgBoxStyle.Critical, "Dokument erstellen")
                Exit Sub
            End Try
            Try
                ExcelApp.Visible = False
                ' Excel stays hidden except for one specific Windows user name.
                If gWinUser = "pelvetor" Then ExcelApp.Visible = True
                ExcelBook = ExcelApp.Workbooks.Open(nFilename)
            Catch ex As Exception
                Me.Cursor = System.Windows.Forms.Cursors.Default
                MsgBox("Fehler beim Laden von Datei " & nFilename & "!" & vbCrLf & ex.ToString,
                       MsgBoxStyle.Critical, "Dokument erstellen")
                ' Jumps past all data filling to the save and cleanup block; if no workbook was
                ' opened, the save fails inside its Try without setting the error flag, and the
                ' unfilled copy is still opened for viewing.
                GoTo Fertig
            End Try

            ' ZREPORT3 is emptied completely ("1=1" matches every row) before it is refilled for
            ' this project only, so stale rows from other runs cannot be summed.
            A_BO.Delete_ALL("ZREPORT3", "1=1")
            ' oENS supplies the sold and total usable areas used for the area markers below.
            Dim oENS As New GBO.Einheiten_Summen(rPJ.PJprojektnr, "", "0", "1", "V", "Brutto", True)
            Dim oZR3 As New ZREPORT3
            oZR3.PJprojektnr = rPJ.PJprojektnr
            If txtSelBrutto.Text = "Netto" Then
                oZR3.Insert_ZREPORT3_netto(rPJ, oZR3)
            Else
                oZR3.Insert_ZREPORT3(rPJ, oZR3)
            End If

            ' Kopfdaten
            '----------
            Excel_Textmarke("_Datum", Format(Now.Date, gDatfmt), True)
            Excel_Textmarke("_Projektnummer", rPJ.PJprojektnr, True)
            Excel_Textmarke("_Projektbezeichnung", rPJ.PJname, True)
            Excel_Textmarke("_Projektcode", rPJ.PJkurzzeichen, True)
            Dim rAD As New ADRESSE
            Excel_Textmarke("_Bauherr", IIf(rPJ.PJadbauherr > 0, rAD.Read_ADRESSE(rPJ.PJadbauherr, False).ADsube, ""), True)

            ' Finanzen
            '----------
            Excel_Zahlmarke("_SummeKaufverträge", oZR3.EEINiv + oZR3.EMEP + oZR3.EMIP, True)
            Excel_Zahlmarke("_SummeGUverträge", oZR3.EEINgu, True)
            Excel_Zahlmarke("_NutzflächeVerkauft", oENS.xxFlächeWEverkauft + oENS.xxFlächeGSverkauft, True)
            ' The share is written as a fraction, e.g. 300 sold of 1200 total gives 0.25; with a
            ' total of zero or less the marker is left as in the template.
            If oENS.xxFLges > 0 Then Excel_Zahlmarke("_NutzflächeVerkauftProzent", (oENS.xxFlächeWEverkauft + oENS.xxFlächeGSverkauft) / oENS.xxFLges, True)
            Excel_Zahlmarke("_ErtragPlan", oZR3.EEINPnv + oZR3.EEINiv + oZR3.EMEP + oZR3.EMIP, True)
            Excel_Zahlmarke("_ErtragIST", oZR3.EEIN, True)
            Excel_Zahlmarke("_MwSt", oZR3.EMWST, True)
            Excel_Zahlmarke("_UStVergütung", oZR3.UST, True)

            ' Gewerkegruppen
            '---------------
            Dim xGB, xGN As Double
            ' These six totals are reset for each trade group and hold the chosen, sale (VK) and
            ' cost estimate (KS) sums.
            Dim xGNetto, xGBrutto, xGVKbrutto, xGVKnetto, xGKSbrutto, xGKSnetto As Double
            Dim r As DataRow
            ' The trade groups come from the code table for the project's country, and each code
            ' also forms the suffix of the marker names written below.
            Dim tb As DataTable = A_BO.LadeCodetabelle("GEWGRUPPE", rPJ.PJland3)
            Dim xLst As GBO.GEWERKEListe
            Dim xLstCount As Long
            Dim r0 As Long
            Dim r1 As GEWERKE
            For Each r In tb.Rows
                xGNetto = 0
                xGBrutto = 0
                xGVKnetto = 0
                xGVKbrutto = 0
                xGKSbrutto = 0
                xGKSnetto = 0
                xLst = New GBO.GEWERKEListe
                ' Loads this project's trades in one group; single quotes in the code are doubled
                ' so they stay inside the SQL string literal.
                xLst.Load_GEWERKE_Liste("", "WHERE GEWERKE.GEWprojektnr = " & txtSelProjektnr.Value & " AND GEWERKE.GEWgewgruppe = '" & Strings.Replace(Trim(CStr(r.Item("Code"))), "'", "''") & "'")
                xLstCount = xLst.Count_GEWERKE
                For r0 = 1 To xLstCount
                    r1 = New GEWERKE
                    r1 = xLst.Get_GEWERKE(r0)
                    ' The chosen value starts as the cost estimate and is replaced step by step;
                    ' each later rule overrides the earlier ones, so the order of these blocks
                    ' decides the result.
                    xGB = r1.GEWks_brutto
                    xGN = r1.GEWks_netto
                    ' Awarded trades with a non-zero price use the price when option PARKM8.x4 is
                    ' "J" and _WVvorhanden is positive.
                    If r1.GEWkzvergeben = True And r1.GEWpr_brutto <> 0 And Programmoptionen.PARKM8.x4 = "J" And r1._WVvorhanden > 0 Then
                        xGB = r1.GEWpr_brutto
                        xGN = r1.GEWpr_netto
                    End If
                    ' For a non-negative estimate the largest of estimate, price and invoice wins,
                    ' e.g. ks 100, pr 120, re 110 gives 120; for a negative estimate the smallest
                    ' value wins instead.
                    If r1.GEWks_netto >= 0 Then
                        If r1.GEWpr_netto >= r1.GEWks_netto Then
                            xGB = r1.GEWpr_brutto
                            xGN = r1.GEWpr_netto
                        End If
                        If r1.GEWre_netto >= xGN Then
                            xGB = r1.GEWre_brutto
                            xGN = r1.GEWre_netto
                        End If
                    Else
                        If r1.GEWpr_netto <= r1.GEWks_netto Then
                            xGB = r1.GEWpr_brutto
                            xGN = r1.GEWpr_netto
                        End If
                        If r1.GEWre_netto <= xGN Then
                            xGB = r1.GEWre_brutto
                            xGN = r1.GEWre_netto
                        End If
                    End If

                    ' A settled trade always takes its invoice values at this point, whatever was
                    ' chosen above.
                    If r1.GEWkzabgerechnet = True Then
                        xGB = r1.GEWre_brutto
                        xGN = r1.GEWre_netto
                    End If
                    ' An awarded trade with neither a vs nor an invoice net amount counts as zero
                    ' for now, though the later rules can still replace it.
                    If r1.GEWkzvergeben = True And r1.GEWvs_netto = 0 And r1.GEWre_netto = 0 Then
                        xGB = 0
                        xGN = 0
                    End If
                    ' ANALOGIEPRÜFUNG -- Frist-basiert
                    If Programmoptionen.PARKM2.x6 = "F" Then
                        ' Ermittlung aktuellste Fristenobergrenze aus allen Fristen mit Basis=Ks_netto und
                        ' Fristenobergrenze <= Ks_netto. Übernahme deren Brutto/netto-Werte als Analogiewerte
                        ' -------------------------------------------------------------
                        If r1.GEWks_netto >= 0 Then
                            ' With the deadline-based check (PARKM2.x6 = "F") the fb values
                            ' replace the current choice when they are at least as large, or at
                            ' least as small for negative estimates.
                            If xGN <= r1.GEWfb_netto Then
                                xGN = r1.GEWfb_netto
                                xGB = r1.GEWfb_brutto
                            End If
                        Else
                            If xGN >= r1.GEWfb_netto Then
                                xGN = r1.GEWfb_netto
                                xGB = r1.GEWfb_brutto
                            End If

                        End If
                    Else
                        ' ANALOGIEPRÜFUNG -- Zeitraum-basiert
                        ' Ermittlung des aktuellsten Zeitraum-Endes aus allen Zeiträumen mit Basis=Ks_netto und
                        ' Zeitraum-a-bis <= Ks_netto. Übernahme deren Brutto/netto-Werte als Analogiewerte
                        ' ----------------------------------------------------------------------------
                        If r1.GEWks_netto >= 0 Then
                            ' Otherwise the period-based za values are compared with the same sign
                            ' rule.
                            If xGN <= r1.GEWza_netto Then
                                xGN = r1.GEWza_netto
                                xGB = r1.GEWza_brutto
                            End If
                        Else
                            If xGN >= r1.GEWza_netto Then
                                xGN = r1.GEWza_netto
                                xGB = r1.GEWza_brutto
                            End If

                        End If
                    End If
                    ' A choice that is still zero falls back to the invoice values.
                    If xGN = 0 Then
                        xGN = r1.GEWre_netto
                        xGB = r1.GEWre_brutto
                    End If
                    ' When PARKM9.z1 is 1, the pr_nettoA/pr_bruttoA pair replaces everything
                    ' chosen so far.
                    If Programmoptionen.PARKM9.z1 = 1 Then
                        xGN = r1.GEWpr_nettoA
                        xGB = r1.GEWpr_bruttoA
                    End If
                    ' GEWkzprks is checked last, so for those trades the sale values always win.
                    If r1.GEWkzprks = True Then
                        xGN = r1.GEWka_netto
                        xGB = r1.GEWka_brutto
                    End If
                    ' Only the chosen values depend on the rules above; the VK and KS totals
                    ' always add the raw sale and estimate values.
                    xGBrutto = xGBrutto + xGB
                    xGNetto = xGNetto + xGN
                    xGVKbrutto = xGVKbrutto + r1.GEWka_brutto
                    xGVKnetto = xGVKnetto + r1.GEWka_netto
                    xGKSbrutto = xGKSbrutto + r1.GEWks_brutto
                    xGKSnetto = xGKSnetto + r1.GEWks_netto
                Next
                ' Marker names are a prefix plus the trimmed group code, e.g. code " 2 " gives
                ' "_PRn2"; zero totals are not written, so those cells keep their template
                ' content.
                If xGNetto <> 0 Then Excel_Zahlmarke("_PRn" & Trim(CStr(r.Item("Code"))), xGNetto, True)
                If xGBrutto <> 0 Then Excel_Zahlmarke("_PRb" & Trim(CStr(r.Item("Code"))), xGBrutto, True)
                If xGVKbrutto <> 0 Then Excel_Zahlmarke("_VKb" & Trim(CStr(r.Item("Code"))), xGVKbrutto, True)
                If xGVKnetto <> 0 Then Excel_Zahlmarke("_VKn" & Trim(CStr(r.Item("Code"))), xGVKnetto, True)
                If xGKSbrutto <> 0 Then Excel_Zahlmarke("_KSb" & Trim(CStr(r.Item("Code"))), xGKSbrutto, True)
                If xGKSnetto <> 0 Then Excel_Zahlmarke("_KSn" & Trim(CStr(r.Item("Code"))), xGKSnetto, True)
            Next

' Reached after normal filling or by the jump from a failed open, so save and cleanup run in both
' cases.
Fertig:
            Dim AnzahlSheets As Long
            Dim icnt As Long
            Dim bSpeicherfehler As Boolean = False
            Try
                AnzahlSheets = CLng(ExcelBook.Sheets.Count)
                ' Each sheet is activated with A1 selected so the saved file opens at the
                ' top-left, ending on the first sheet; errors here are ignored because they do not
                ' affect the data.
                For icnt = 1 To AnzahlSheets
                    ExcelBook.Worksheets(icnt).Activate()
                    ExcelApp.Range("A1").Select()
                Next
                ExcelBook.Worksheets(1).Activate()
            Catch ex As Exception

            End Try
            Try
                Try
                    ExcelApp.Range("A1").Select()
                Catch ex As Exception
                End Try
                ' If saving or closing fails, the workbook is closed without saving and the flag
                ' stops the file from being opened.
                ExcelBook.Save()
                ExcelBook.Close()
            Catch ex As Exception
                If ExcelBook IsNot Nothing Then
                    bSpeicherfehler = True
                    Try
                        ExcelBook.Close(False)
                    Catch ex2 As Exception
                    End Try
                    MsgBox("Fehler beim Speichern von Datei " & nFilename & "!" & vbCrLf & ex.ToString,
                           MsgBoxStyle.Critical, "Dokument erstellen")
                End If
            End Try
            ' The COM references are dropped before Excel_Cleanup and a forced collection so the
            ' Excel process can exit.
            ExcelBook = Nothing
            ExcelSheet = Nothing
            Excel_Cleanup()
            GC.Collect()

            Me.Cursor = System.Windows.Forms.Cursors.Default

            ' Only a successfully saved file is opened for viewing.
            If Not bSpeicherfehler Then P_OpenFile(nFilename, "VIEW")

        Catch ex As Exception
            Me.Cursor = System.Windows.Forms.Cursors.Default
            If ExcelBook IsNot Nothing Then
                Try
                    ExcelBook.Close(False)
                Catch ex2 As Exception
                End Try
                ExcelBook = Nothing
                ExcelSheet = Nothing
                Excel_Cleanup()
            End If
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Auswertung Projektstatus")
        End Try
    End Sub

    ''' <summary>
    ''' These three entries differ only in the sort key passed on; it chooses both the ORDER BY
    ''' clause and what is stored in ZREPORT17.Art.
    ''' </summary>
    Public Sub Mängelliste_DE_Einheit()
        Maengelliste_DE("Einheit")
    End Sub
    Public Sub Mängelliste_DE_Frist()
        Maengelliste_DE("Frist")
    End Sub
    Public Sub Mängelliste_DE_Gewerk()
        Maengelliste_DE("Gewerk")
    End Sub

    ''' <summary>
    ''' Rebuilds ZREPORT17 from scratch, so each call replaces the rows of the previous one whatever
    ''' its sort order.
    ''' </summary>
    Public Sub Maengelliste_DE(ByVal nSort As String)
        A_BO.Delete_ALL("ZREPORT17", "1=1")
        Dim i As Long
        Dim lstM As New GBO.MAENGELListe

        ' The filter is kept in the shared gSQLwhere; when gDBsql is "A", only defects without a
        ' construction lot (empty or null GEWbaulos) are loaded.
        gSQLwhere = "WHERE MNGprojektnr = " & txtSelProjektnr.Value
        If gDBsql = "A" Then
            gSQLwhere = gSQLwhere & " AND (GEWERKE.GEWbaulos='' or GEWERKE.GEWbaulos is null)"
        End If

        ' Any other key leaves the list unsorted, and Art stays unset for every row.
        Select Case nSort
            Case "Einheit"
                gSQLwhere = gSQLwhere & " ORDER BY MNGeinheitennr, AD1sube"
            Case "Frist"
                gSQLwhere = gSQLwhere & " ORDER BY MNGfr1, AD1sube, MNGeinheitennr"
            Case "Gewerk"
                gSQLwhere = gSQLwhere & " ORDER BY MNGgewgruppe, MNGgewerknr, AD1sube, MNGeinheitennr"
        End Select
        lstM.Load_MAENGEL_Liste("", gSQLwhere)
        Dim xt As GBO.MAENGEL
        Dim ii As Long = lstM.Count_MAENGEL
        For i = 1 To ii
            xt = New GBO.MAENGEL
            xt = lstM.Get_MAENGEL(i)
            ' A defect counts as open when its acceptance date is on or before 1 January 1900; any
            ' text other than "alle" or "nur offene" excludes every defect.
            If txtSELnuroffen.Text = "alle" Or (txtSELnuroffen.Text = "nur offene" And xt.MNGabnahmedatum <= #1/1/1900#) Then
                ' The unit filter applies only when SelEinheitennr is set and a unit number was
                ' entered.
                If SelEinheitennr = True Then
                    If txtSelEinheitennr.Text <> "" Then
                        If xt.MNGeinheitennr <> txtSelEinheitennr.Text Then
                            GoTo Skip
                        End If
                    End If
                End If
                If Not txtSelGewerk.SelectedItem Is Nothing Then
                    ' A selected trade value of "0" means all trades; otherwise the defect's
                    ' "group.trade" key must match it exactly.
                    If SelArbeiten And txtSelGewerk.SelectedItem.DataValue <> "0" Then
                        If Trim(xt.MNGgewgruppe & "." & xt.MNGgewerknr) <> txtSelGewerk.SelectedItem.DataValue.ToString Then GoTo Skip
                    End If
                End If
                ' Defect types whose second code description is "S" are left out of the list.
                If A_BO.LadeCodebezeichnung_2("MÄNGELART", xt.MNGmangelart, "A") = "S" Then GoTo Skip
                Dim x As New ZREPORT17
                With x
                    Select Case nSort
                        Case "Einheit"
                            .Art = xt.MNGeinheitennr
                        Case "Frist"
                            ' Year, month and day are joined with padding, e.g. 5 March 2024
                            ' gives "20240305".
                            .Art = Format(xt.MNGfr1, "yyyyMMdd")
                        Case "Gewerk"
                            .Art = Trim(xt.MNGgewgruppe & "." & xt.MNGgewerknr)
                    End Select
                    .Liste = ""
                    .MNGprojektnr = xt.MNGprojektnr
                    .MNGmangelid = xt.MNGid
                    .MNGadnr = xt.MNGadnrWV
                    .MNGadsube = xt._ADsubeU
                    .MNGarbeiten = IIf(xt.MNGgewgruppe <> "", Trim(xt.MNGgewgruppe & "." & xt.MNGgewerknr) & " - " & xt._GEWbezeichnung, "")
                    .MNGlage = xt.MNGlage
                    .MNGeinheitennr = xt.MNGeinheitennr
                    .MNGraum = A_BO.LadeCodebezeichnung("RAUM", xt.MNGraum, "A")
                    .MNGart = A_BO.LadeCodebezeichnung("MÄNGELART", xt.MNGmangelart, "A")
                    .MNGart2 = ""
                    .MNGbeschreibung = xt.MNGbeschreibung
                    .MNGkurztext = xt.MNGkurztext
                    .MNGgeschoss = A_BO.LadeCodebezeichnung("GESCHOSS", xt.MNGgeschoss, "A")
                    ' The contact comes from the defect's own address number if it has one,
                    ' otherwise from MNGadnrEH, as name plus first phone number.
                    If xt.MNGadnr > 0 Then
                        Dim xxx As New GBO.Adresse_aufbereitet(xt.MNGadnr, "P", False, True)
                        .MNGkontakt = xxx.aaNameoA & " " & xxx.aaTelefon1f
                    Else
                        Dim xxx As New GBO.Adresse_aufbereitet(xt.MNGadnrEH, "P", False, True)
                        .MNGkontakt = xxx.aaNameoA & " " & xxx.aaTelefon1f
                    End If
                    .MNGerda = xt.MNGerda.ToShortDateString
                    ' Dates on or before 1 January 1900 count as unset and leave the report fields
                    ' as they are.
                    If xt.MNGfd1 > #1/1/1900# Then .MNGfd1 = xt.MNGfd1.ToShortDateString
                    If xt.MNGfr1 > #1/1/1900# Then .MNGfr1 = xt.MNGfr1.ToShortDateString
                    If xt.MNGfd2 > #1/1/1900# Then .MNGfd2 = xt.MNGfd2.ToShortDateString
                    If xt.MNGfr2 > #1/1/1900# Then .MNGfr2 = xt.MNGfr2.ToShortDateString
                    If xt.MNGfd3 > #1/1/1900# Then .MNGfd3 = xt.MNGfd3.ToShortDateString
                    If xt.MNGfd4 > #1/1/1900# Then .MNGfd4 = xt.MNGfd4.ToShortDateString
                    If xt.MNGfd5 > #1/1/1900# Then .MNGfd5 = xt.MNGfd5.ToShortDateString
                    If xt.MNGfd6 > #1/1/1900# Then .MNGfd6 = xt.MNGfd6.ToShortDateString
                    ' Each defect that passes the filters is written as one ZREPORT17 row.
                    .Insert_ZREPORT17(x)
                End With
            End If
Skip:
        Next
        xWhere = ""
    End Sub

End Class
