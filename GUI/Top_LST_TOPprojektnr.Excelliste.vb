' Exports the units listed in UltraGrid2 for the project in txtPROJEKTNR into a copy of an Excel
' template chosen through OpenFileDialog1, and returns the copy's path, or an empty string when
' the export stops. It first opens the template itself to find which of three list layouts it
' uses, builds a "Liste" sheet where needed and saves the template. It then copies the template to
' the temp folder and reopens the copy. For each grid row it reads the unit, plus any linked
' second and third unit, passes their values by name to Excel_Textmarke, and moves the active cell
' down one row. ExcelApp, ExcelBook and ExcelSheet are shared members, and every failure caught
' after Excel starts jumps to LBL_Save, which saves, closes and releases them.
Imports GBO
Imports GBO.A_BO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class Top_LST_TOPprojektnr
    Inherits System.Windows.Forms.UserControl

#Region "Export EXCEL"

    ''' <summary>
    ''' Returns xlDatei1 only when the whole export runs through; every path that stops early
    ''' returns "".
    ''' </summary>
    Private Function Export_Excelliste() As String
        Dim xlDatei1 As String
        Dim Inhalt As String
        ' xlPelvetor marks layouts whose leftover template rows are deleted after the loop; xlX
        ' marks the "Daten" layout, which is filled directly in "Pelvetor" without building a
        ' "Liste" copy.
        Dim xlPelvetor, xlX As Boolean
        Dim TOP As GBO.TOPS
        Dim TOPN As GBO.TOPS
        Dim TOPK As GBO.TOPS
        Dim Proj As GBO.PROJEKT
        Dim TOPinh As String
        Dim TOPflaechen As String

        ' A project number of 0 stops before Excel is touched, so nothing needs cleaning up on
        ' this path.
        If (txtPROJEKTNR.Value = 0) Then
            MsgBox("Projektnummer fehlt", MsgBoxStyle.Critical, "Dokument erstellen")
            Return ""
        End If

        Me.Cursor = Cursors.WaitCursor

        Try

        Catch ex As System.Exception
        End Try

        Try
            ' A running ExcelApp is reused, and IstGeladen records whether an instance already
            ' existed before this call.
            If ExcelApp Is Nothing Then
                ExcelApp = CreateObject("Excel.Application")
                IstGeladen = False
            Else
                IstGeladen = True
            End If
        Catch ex As System.Exception
            Me.Cursor = Cursors.Default
            MsgBox("Excel kann nicht gestartet werden", MsgBoxStyle.Critical, "Dokument erstellen")
            Return ""
        End Try

        Try
            ExcelApp.Visible = False
            ' This opens the template file itself, not a copy, so the sheet changes made below are
            ' saved into the template at the Save call further down.
            ExcelBook = ExcelApp.Workbooks.Open(OpenFileDialog1.FileName)
        Catch ex As Exception
            MsgBox("Fehler beim Laden von Datei " & OpenFileDialog1.FileName & "!" & vbNewLine &
            ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
            Inhalt = ""
            GoTo LBL_Save
        End Try

        Try
            ' A template without a "Pelvetor" sheet ends the export with an empty result and no
            ' message.
            ExcelSheet = ExcelBook.Worksheets.Item("Pelvetor")
            ExcelSheet.Activate()
        Catch ex As Exception
            Inhalt = ""
            GoTo LBL_Save
        End Try

        ' The list range is tried in a fixed order: "Pelvetor_Liste" (no row cleanup),
        ' "Pelvetor_ListeD" (row cleanup), then "Daten" (rows written straight into "Pelvetor"). If
        ' none exists, the export is abandoned.
        Try
            ExcelApp.goto("Pelvetor_Liste")
            xlPelvetor = False
        Catch ex As Exception
            Try
                ExcelApp.goto("Pelvetor_ListeD")
                xlPelvetor = True
            Catch ex2 As Exception
                Try
                    ExcelApp.goto("Daten")
                    xlX = True
                    xlPelvetor = True
                Catch ex3 As Exception
                    Inhalt = ""
                    GoTo LBL_Save
                End Try
            End Try
        End Try

        ' Except in the "Daten" layout, a fresh "Liste" sheet is built as the first sheet from
        ' "Pelvetor". Any old "Liste" is deleted first with alerts off so Excel shows no
        ' confirmation prompt. If there is no old sheet, the error is ignored.
        If Not xlX Then
            Try
                ExcelApp.DisplayAlerts = False
                ExcelApp.Sheets("Liste").Delete
                ExcelApp.DisplayAlerts = True
            Catch ex As Exception
            End Try

            ExcelApp.Sheets("Pelvetor").Select()
            ' Copying before Sheets(1) puts the copy at index 1, so the next two lines act on that
            ' new sheet and name it "Liste".
            ExcelApp.Sheets("Pelvetor").Copy(Before:=ExcelApp.Sheets(1))
            ExcelApp.Sheets(1).Select()
            ExcelApp.Sheets(1).Name = "Liste"
        Else
            ExcelApp.Sheets("Pelvetor").Select()
        End If

        Try
            ' Saving keeps the new "Liste" sheet and the current selection in the template, and
            ' the copy below is taken from that saved file. If the save fails, the error is
            ' ignored, and the copy then has no "Liste" sheet, so the sheet lookup further down
            ' ends the export.
            ExcelBook.Save()
            ExcelBook.Close()
        Catch ex As Exception

        End Try

        ' For "Plan.xlsx" only the first test matches and gives Einheiten_Export.xlsx; ".xls"
        ' matches only the second. Any other ending leaves xlDatei1 unassigned, so the copy step
        ' fails and the export ends.
        If (OpenFileDialog1.FileName.EndsWith("xlsx", StringComparison.OrdinalIgnoreCase)) Then xlDatei1 = gTempPath & "\Einheiten_Export.xlsx"
        If (OpenFileDialog1.FileName.EndsWith("xls", StringComparison.OrdinalIgnoreCase)) Then xlDatei1 = gTempPath & "\Einheiten_Export.xls"

        Try
            'Vorlage kopieren
            FileIO.FileSystem.CopyFile((OpenFileDialog1.FileName), xlDatei1, True)
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation, "Vorlagedokument kopieren")
            Inhalt = ""
            GoTo LBL_Save
        End Try

        Try
            'Arbeitsdatei öffnen
            ExcelBook = ExcelApp.Workbooks.Open(xlDatei1)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Fehler beim Laden von Datei " & xlDatei1 & "!" & vbNewLine &
            ex.ToString, MsgBoxStyle.Critical, "Dokument erstellen")
            Inhalt = ""
            GoTo LBL_Save
        End Try

        ' The sheet chosen here must match the layout detected above. A copy without it, for
        ' example when the template could not be saved, ends the export.
        Try
            If Not xlX Then
                ExcelSheet = ExcelBook.Worksheets.Item("Liste")
            Else
                ExcelSheet = ExcelBook.Worksheets.Item("Pelvetor")
            End If
            ExcelSheet.Activate()
        Catch ex As Exception
            Inhalt = ""
            GoTo LBL_Save
        End Try

        Proj = New GBO.PROJEKT
        ' Proj is replaced by the object Read_PROJEKT returns; the first instance serves only to
        ' make the call.
        Proj = Proj.Read_PROJEKT(txtPROJEKTNR.Value)

        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid2.Rows
            TOP = New GBO.TOPS
            TOPN = New GBO.TOPS
            TOPK = New GBO.TOPS

            ' A row whose unit cannot be read is skipped entirely, including the row step at the
            ' end, so it leaves no blank line in the sheet.
            TOP = TOP.Read_TOPS(row.Cells("Projekt").Value, row.Cells("Einheit").Value, "")

            If Not TOP Is Nothing Then
                Dim BAULOS As New GBO.BAULOS
                BAULOS = BAULOS.Read_BAULOS(TOP.TOPprojektnr, TOP.TOPbaulos)

                ' An empty linked unit number sets TOPN to Nothing, which skips the whole "Top2…"
                ' block below; TOPK follows the same rule for the "Top3…" block.
                If TOP.TOPeinheitennrTG.Length > 0 Then
                    TOPN = TOPN.Read_TOPS(TOP.TOPprojektnr, TOP.TOPeinheitennrTG, "")
                Else
                    TOPN = Nothing
                End If

                If TOP.TOPeinheitennrKE.Length > 0 Then
                    TOPK = TOPK.Read_TOPS(TOP.TOPprojektnr, TOP.TOPeinheitennrKE, "")
                Else
                    TOPK = Nothing
                End If

                Excel_Textmarke("Baulos", TOP.TOPbaulos, True)
                Excel_Textmarke("Top", TOP.TOPeinheitennr, True)
                Excel_Textmarke("TopParifizierung", TOP.TOPparifizierung, True)

                Excel_Textmarke("Käufer", CheckDBNull(row.Cells("Käufer").Value, CType(0, enumObjectType)), True)

                Excel_Textmarke("Einheitenart", A_BO.LadeCodebezeichnung_2("EINHEITENART", TOP.TOPeinheitenart, "A"), True)
                Excel_Textmarke("Geschoss", A_BO.LadeCodebezeichnung("GESCHOSS", TOP.TOPgeschoss, "A"), True)
                Excel_Textmarke("GeschossLang", A_BO.LadeCodebezeichnung_2("GESCHOSS", TOP.TOPgeschoss, "A"), True)
                Excel_Textmarke("Zimmer", TOP.TOPzimmer, True)
                Excel_Textmarke("Ausrichtung", TOP.TOPausrichtung, False)

                ' Both the sales-area mark and the living-area mark receive TOPwohnflaeche.
                Excel_Textmarke("TopVerkaufsfläche", TOP.TOPwohnflaeche, True)
                Excel_Textmarke("TopWohnfläche", TOP.TOPwohnflaeche, True)
                Excel_Textmarke("TopNutzwerte", TOP.TOPnutzwert, True)
                Excel_Textmarke("TopNutzfläche", TOP.TOPnutzflaeche, True)
                Excel_Textmarke("TopTerrasse", TOP.TOPterasse, True)
                Excel_Textmarke("TopTerrassenBox", TOP.TOPterrbox, True)
                Excel_Textmarke("TopBalkon", TOP.TOPbalkon, True)
                Excel_Textmarke("TopLoggia", TOP.TOPloggia, True)
                Excel_Textmarke("TopGarten", TOP.TOPgarten, True)
                Excel_Textmarke("TopKeller", TOP.TOPkellerabteil, True)

                Excel_Textmarke("TopSonstigeText", A_BO.LadeCodebezeichnung("SONSTFLAECHE", TOP.TOPsonstflaeche, "A"), True)
                Excel_Textmarke("TopSonstige", TOP.TOPsonstige, True)

                Excel_Textmarke("TopBrutto", TOP.TOPvkpreisbrutto, True)
                Excel_Textmarke("TopNetto", TOP.TOPvkpreisnetto, True)
                Excel_Textmarke("TopBruttoIst", TOP.TOPvkISTbrutto, True)
                Excel_Textmarke("TopNettoIst", TOP.TOPvkISTnetto, True)
                Excel_Textmarke("Status", A_BO.LadeCodebezeichnung("EHSTATUS", TOP.TOPehstatus, "A"), True)
                Excel_Textmarke("Bemerkung", TOP.TOPvkbemnetto, True)

                ' Each per-m² value is skipped when the area is 0, which avoids dividing by zero.
                ' For example, 300000 brutto on 75 m² gives 4000.
                If TOP.TOPwohnflaeche <> 0 Then Excel_Textmarke("TopPreisM2", MathRound(TOP.TOPvkpreisbrutto / TOP.TOPwohnflaeche, 0), True)
                If TOP.TOPwohnflaeche <> 0 Then Excel_Textmarke("TopPreisM2netto", MathRound(TOP.TOPvkpreisnetto / TOP.TOPwohnflaeche, 0), True)
                If TOP.TOPwohnflaeche <> 0 Then Excel_Textmarke("TopPreisM2Ist", MathRound(TOP.TOPvkISTbrutto / TOP.TOPwohnflaeche, 0), True)
                If TOP.TOPwohnflaeche <> 0 Then Excel_Textmarke("TopPreisM2IstNetto", MathRound(TOP.TOPvkISTnetto / TOP.TOPwohnflaeche, 0), True)

                If TOP.TOPwbf = True Then
                    Excel_Textmarke("TopWBF", Proj.PJwbf, True)
                    ' A stored TOPwbfauto other than 0 is used as it is. Otherwise a nonzero
                    ' PJwbffix is used, or else PJwbf times the area, where the area is capped at
                    ' PJwbfmax when a max is set and the area reaches it. The product minus 49 is
                    ' rounded to hundreds. For example, PJwbf 500 on 80 m² with no max gives
                    ' (40000 − 49) / 100 = 399.51, which rounds to 400, so the result is 40000.
                    If TOP.TOPwbfauto = 0 Then
                        If Proj.PJwbffix = 0 Then
                            If Proj.PJwbfmax = 0 Or Proj.PJwbfmax > TOP.TOPwohnflaeche Then
                                ' The result is assigned to the in-memory TOP before it is written
                                ' out.
                                TOP.TOPwbfauto = MathRound((Proj.PJwbf * TOP.TOPwohnflaeche - 49) / 100, 0) * 100
                            Else
                                TOP.TOPwbfauto = MathRound((Proj.PJwbf * Proj.PJwbfmax - 49) / 100, 0) * 100
                            End If
                        Else
                            TOP.TOPwbfauto = Proj.PJwbffix
                        End If
                    End If
                    Excel_Textmarke("TopWBFbetrag", TOP.TOPwbfauto, True)
                End If

                Excel_Textmarke("TopSonstigeFörderung", TOP.TOPwbfB, True)

                ' This builds text such as "Name  |  Top 5  |  3-Zi-Wohnung" for flats, and uses
                ' the unit-type label for other units.
                TOPinh = Proj.PJname & "  |  Top " & TOP.TOPparifizierung & "  |  "

                If TOP.TOPeinheitenart = "W" Then
                    ' When ceiling equals floor the room count is whole and is printed without
                    ' decimals, so 3 gives "3". A count of 2.5 gives "2.5" with the current
                    ' culture's decimal separator, and 0 gives an empty number because of the "#"
                    ' format.
                    If Math.Ceiling(TOP.TOPzimmer) = Math.Floor(TOP.TOPzimmer) Then
                        TOPinh = TOPinh & Format(TOP.TOPzimmer, "#") & "-Zi-Wohnung"
                    Else
                        TOPinh = TOPinh & Format(TOP.TOPzimmer, "#.0") & "-Zi-Wohnung"
                    End If
                Else
                    TOPinh = TOPinh & A_BO.LadeCodebezeichnung_2("EINHEITENART", TOP.TOPeinheitenart, "A")
                End If
                Excel_Textmarke("TopLangbezeichnung", TOPinh, True)

                TOPflaechen = ""
                ' Each area above 0 is appended with a leading ", ". When the sales area is 0, the
                ' text starts with ", ", which the strip below removes, so a lone 8 m² balcony
                ' gives "8m² Balkon". With no area above 0, the text stays "".
                If TOP.TOPwohnflaeche > 0 Then TOPflaechen = TOP.TOPwohnflaeche & "m² Verkaufsfläche"
                If TOP.TOPnutzflaeche > 0 Then TOPflaechen = TOPflaechen & ", " & TOP.TOPnutzflaeche & "m² Nutzfläche"
                If TOP.TOPterasse > 0 Then TOPflaechen = TOPflaechen & ", " & TOP.TOPterasse & "m² Terrasse"
                If TOP.TOPterrbox > 0 Then TOPflaechen = TOPflaechen & ", " & TOP.TOPterrbox & "m² Terrassenbox"
                If TOP.TOPbalkon > 0 Then TOPflaechen = TOPflaechen & ", " & TOP.TOPbalkon & "m² Balkon"
                If TOP.TOPgarten > 0 Then TOPflaechen = TOPflaechen & ", " & TOP.TOPgarten & "m² Garten"
                If TOP.TOPkellerabteil > 0 Then TOPflaechen = TOPflaechen & ", " & TOP.TOPkellerabteil & "m² Kellerabteil"
                If TOP.TOPsonstige > 0 Then TOPflaechen = TOPflaechen & ", " & TOP.TOPsonstige & "m² " & A_BO.LadeCodebezeichnung("SONSTFLAECHE", TOP.TOPsonstflaeche, "A")
                If TOPflaechen.StartsWith(", ") Then TOPflaechen = TOPflaechen.Substring(2)
                Excel_Textmarke("TopFlächen", TOPflaechen, True)

                ' The linked unit number is written under both names, even when TOPN could not be
                ' read.
                Excel_Textmarke("TopG", TOP.TOPeinheitennrTG, True)
                Excel_Textmarke("Top_2", TOP.TOPeinheitennrTG, True)  'Für altes Formular
                If Not TOPN Is Nothing Then
                    Excel_Textmarke("Top2Parifizierung", TOPN.TOPparifizierung, True)
                    Excel_Textmarke("Einheitenart2", A_BO.LadeCodebezeichnung_2("EINHEITENART", TOPN.TOPeinheitenart, "A"), True)
                    Excel_Textmarke("Top2verkaufsfläche", TOPN.TOPwohnflaeche, True)
                    Excel_Textmarke("Top2wohnfläche", TOPN.TOPwohnflaeche, True)
                    Excel_Textmarke("Top2Nutzfläche", TOPN.TOPnutzflaeche, True)
                    Excel_Textmarke("Top2Brutto", TOPN.TOPvkpreisbrutto, True)
                    Excel_Textmarke("Top2Netto", TOPN.TOPvkpreisnetto, True)
                    Excel_Textmarke("Top2BruttoIst", TOPN.TOPvkISTbrutto, True)
                    Excel_Textmarke("Top2NettoIst", TOPN.TOPvkISTnetto, True)
                End If

                Excel_Textmarke("TopK", TOP.TOPeinheitennrKE, True)
                Excel_Textmarke("Top_3", TOP.TOPeinheitennrKE, True)  'Für altes Formular
                If Not TOPK Is Nothing Then
                    Excel_Textmarke("Top3", TOPK.TOPeinheitennr, True)
                    Excel_Textmarke("Top3Parifizierung", TOPK.TOPparifizierung, True)
                    Excel_Textmarke("Einheitenart3", A_BO.LadeCodebezeichnung_2("EINHEITENART", TOPK.TOPeinheitenart, "A"), True)
                    Excel_Textmarke("Top3verkaufsfläche", TOPK.TOPwohnflaeche, True)
                    Excel_Textmarke("Top3wohnfläche", TOPK.TOPwohnflaeche, True)
                    Excel_Textmarke("Top3Nutzfläche", TOPK.TOPnutzflaeche, True)
                    Excel_Textmarke("Top3Brutto", TOPK.TOPvkpreisbrutto, True)
                    Excel_Textmarke("Top3Netto", TOPK.TOPvkpreisnetto, True)
                    Excel_Textmarke("Top3BruttoIst", TOPK.TOPvkISTbrutto, True)
                    Excel_Textmarke("Top3NettoIst", TOPK.TOPvkISTnetto, True)
                End If
                ' This steps the active cell one row down, so the next unit's values are placed
                ' one row lower.
                ExcelApp.ActiveCell.Offset(1).Select()
            End If
        Next

        ' For the Pelvetor layouts, this deletes 500 rows starting at the row after the last unit,
        ' which removes unused template rows.
        If xlPelvetor Then
            Dim xi As Long
            For xi = 1 To 500
                ' Deleting a row shifts the rows below it up, so the same row index is selected
                ' again on each pass.
                ExcelApp.Rows(ExcelApp.ActiveCell.Row).Select()
                ExcelApp.Selection.Delete()
            Next
        End If
        ' The project, user and date values are written once, after the unit rows and the row
        ' deletion.
        Excel_Textmarke("Projektnummer", Proj.PJprojektnr, True)
        Excel_Textmarke("Projektcode", Proj.PJkurzzeichen, True)
        Excel_Textmarke("Projekt", Proj.PJname, True)
        Excel_Textmarke("ProjektLang", Proj.PJname & " | " & Proj.PJprojektnr, True)
        Excel_Textmarke("Benutzer", A_BO.gUSR.USRname, True)
        Excel_Textmarke("BenutzerKurz", A_BO.gUSR.USRkurzz, True)
        Excel_Textmarke("Datum", Format(Date.Now, gDatfmt), True)
        ExcelApp.Range("A1").select

        ' Inhalt receives the path only here; every jump to LBL_Save sets it to "" first.
        Inhalt = xlDatei1

    LBL_Save:

        ' Errors here are swallowed so the release steps below always run. The inner Try keeps a
        ' failed selection from stopping the save, and the save acts on whichever workbook
        ' ExcelBook last opened.
        Try
            Try
                ExcelApp.Range("A1").select
            Catch ex As Exception
            End Try
            ExcelBook.Save()
            ExcelBook.Close()
        Catch ex As Exception
        End Try

        ' Dropping the workbook and sheet references before Excel_Cleanup and GC.Collect lets
        ' their COM wrappers be collected.
        ExcelBook = Nothing
        ExcelSheet = Nothing
        Excel_Cleanup()
        GC.Collect()
        Me.Cursor = Cursors.Default
        Return Inhalt

    End Function

#End Region

End Class
