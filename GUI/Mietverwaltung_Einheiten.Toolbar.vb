' Builds and handles the toolbar and grid of a user control that lists unit records in an
' Infragistics grid. The toolbar offers fixed actions (new, change, delete, column choice, Excel
' export, clearing filters, refresh) and two menus that InitLayout rebuilds from data: merge
' documents keyed "E:" and business cases keyed "G:". Toolbar_ToolClick dispatches on those keys,
' and each action on a row maps the grid row to a record in mTOPListe by ListIndex + 1. A single
' click on a row is reported only after a 250 ms BackgroundWorker delay, so a double click can
' cancel it and open the edit instead. Grid layout and toolbar are saved to per-user XML files
' when changed and reloaded in InitializeLayout, with a shared config file as the fallback.
Imports Infragistics.Documents.Excel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports VELLENIA

Partial Public Class Mietverwaltung_Einheiten
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Rebuilds both data-driven menus and can run more than once, for example from
    ''' "Aktualisieren", so each section first removes the tools added before by key prefix. Each
    ''' section has its own Try, so a failure in one still lets the other build; the first only
    ''' logs, the second shows a message.
    ''' </summary>
    Public Sub InitLayout()
        Dim itm As Integer
        Dim i As Integer

        'Mischdokumente
        Try
            Dim md As PopupMenuTool = CType(Toolbar.Tools("Dokumente"), PopupMenuTool)
            Dim btnTool As ButtonTool
            Dim dtToolListe As New DataTable
            Dim ival As Integer

            ' The loop runs backwards so RemoveAt does not shift the indexes still to be checked;
            ' with 5 tools it checks index 4 down to 0.
            itm = Toolbar.Tools.Count
            For ival = itm To 1 Step -1
                If Toolbar.Tools(ival - 1).Key.StartsWith("E:") Then
                    Toolbar.Tools.RemoveAt(ival - 1)
                End If
            Next
            ' The menu stays hidden unless at least one row qualifies below.
            md.Tools.Clear()
            md.SharedProps.Visible = False
            dtToolListe = GBO.A_BO.LadeCodetabelle2("TOPDOKUMENTE")
            If dtToolListe.Rows.Count > 0 Then
                ' Keys use the 1-based row position in the whole table, not a count of matching
                ' rows, so they can have gaps: rows 1 and 3 with "M" give "E:1" and "E:3".
                For i = 1 To dtToolListe.Rows.Count
                    ' Only rows whose CodeText3 is "M" become menu entries.
                    If dtToolListe.Rows(i - 1).Item("CodeText3") = "M" Then
                        btnTool = New ButtonTool("E:" & i.ToString)
                        btnTool.SharedProps.Caption = dtToolListe.Rows(i - 1).Item("CodeText")
                        ' AccessibleName holds CodeText2; Toolbar_ToolClick reads it back and
                        ' passes it to Mischdokument.
                        btnTool.SharedProps.AccessibleName = dtToolListe.Rows(i - 1).Item("CodeText2")
                        ' Every entry reuses the image of the parent menu.
                        btnTool.SharedProps.AppearancesSmall.Appearance.Image = md.SharedProps.AppearancesSmall.Appearance.Image
                        ' The tool is added to the toolbar first, because AddTool on the menu
                        ' refers to it by key.
                        Toolbar.Tools.Add(btnTool)
                        md.Tools.AddTool("E:" & i.ToString)
                        md.SharedProps.Visible = True
                    End If
                Next
            End If
        Catch ex As Exception
            syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try

        'ToolbarGFALL
        Try
            Dim md As PopupMenuTool = CType(Toolbar.Tools("GFALL"), PopupMenuTool)
            Dim btnTool As ButtonTool
            Dim dtToolListe As New DataTable
            Dim ival As Integer

            itm = Toolbar.Tools.Count
            For ival = itm To 1 Step -1
                If Toolbar.Tools(ival - 1).Key.StartsWith("G:") Then
                    Toolbar.Tools.RemoveAt(ival - 1)
                End If
            Next
            md.Tools.Clear()
            ' The list depends on the project number and the selected area, so it must be rebuilt
            ' when either changes, as "Aktualisieren" does.
            dtToolListe = GBO.A_BO.LadeGeschäftsfälle_Kontextmenü("ET", lTOPprojektnr, txtBereich.Value)
            If dtToolListe.Rows.Count > 0 Then
                For i = 1 To dtToolListe.Rows.Count
                    btnTool = New ButtonTool("G:" & i.ToString)
                    btnTool.SharedProps.Caption = dtToolListe.Rows(i - 1).Item("Bezeichnung")
                    ' Tag carries the category and AccessibleName the template; Toolbar_ToolClick
                    ' copies both, and the caption, into the new business case.
                    btnTool.SharedProps.Tag = dtToolListe.Rows(i - 1).Item("Kategorie")
                    btnTool.SharedProps.AccessibleName = dtToolListe.Rows(i - 1).Item("Vorlage")
                    Dim svorlagedokument As String = dtToolListe.Rows(i - 1).Item("Vorlagedokument").ToString
                    ' The icon is chosen by the text after the last "."; "brief.docx" gives
                    ' "docx", and a name without a dot gives LastIndexOf -1, so the whole name is
                    ' passed.
                    btnTool.SharedProps.AppearancesSmall.Appearance.Image = syFunktionen.GetFileIcon(svorlagedokument.Substring(svorlagedokument.LastIndexOf(".") + 1))
                    Toolbar.Tools.Add(btnTool)
                    md.Tools.AddTool("G:" & i.ToString)
                Next
            Else
                ' With no rows a placeholder "G:X" is shown; Toolbar_ToolClick ignores clicks on
                ' it.
                btnTool = New ButtonTool("G:X")
                btnTool.SharedProps.Caption = "Keine Dokumentvorlagen definiert"
                Toolbar.Tools.Add(btnTool)
                md.Tools.AddTool("G:X")
            End If
        Catch ex As Exception
            MsgBox("Fehler beim Erstellen der Dokumentliste" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Hinweis")
        End Try
    End Sub

    ''' <summary>
    ''' Fixed keys are handled in the Select Case; the prefix checks after it handle the dynamic
    ''' "E:" and "G:" entries, which none of the fixed keys match.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        Dim lid As Long

        Try
            Select Case e.Tool.Key
                Case "Neu"
                    ' Only gSec "2" may create or change records; anyone else gets a message and
                    ' the handler ends.
                    If gSec = "2" Then
                        Update_Record("NEW")
                    Else
                        MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung TOP")
                        Exit Sub
                    End If
                Case "Ändern"
                    If gSec = "2" Then
                        Update_Record("UPD")
                    Else
                        MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung TOP")
                        Exit Sub
                    End If
                Case "Löschen"
                    Delete_Record()

                Case "Spalten"
                    Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
                Case "Toolbar anzeigen"
                    Toolbar.Visible = True
                    Toolbar.Toolbars("Toolbar").Visible = True
                Case "Export"
                    ' The dialog starts in the temp folder under the user application path with a
                    ' fixed file name.
                    SaveFileDialog1.InitialDirectory = syKonstanten.gUserApplPath & "\temp"
                    SaveFileDialog1.FileName = syKonstanten.gUserApplPath & "\temp\" & "Einheiten Mietverwaltung.xlsx"
                    If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                        If SaveFileDialog1.FileName = Nothing Then Exit Sub
                        ' A missing extension is appended, compared case-insensitively: "units"
                        ' becomes "units.xlsx", "A.XLSX" is kept.
                        If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                        UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, CType(2, Infragistics.Documents.Excel.WorkbookFormat))
                        ' The file is opened for viewing only if it exists after the export.
                        If syFunktionen.FileExists(SaveFileDialog1.FileName) Then
                            syFunktionen.P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                        Else
                            Exit Sub
                        End If
                    End If
                Case "Filter löschen"
                    ' Painting is suspended while the area text is stashed and emptied, all column
                    ' filters of the top band are cleared, and the original area text is written
                    ' back.
                    UltraGrid1.BeginUpdate()
                    Dim strFilter As String
                    strFilter = txtBereich.Text
                    txtBereich.Text = ""
                    UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                    txtBereich.Text = strFilter
                    UltraGrid1.EndUpdate()
                Case "Aktualisieren"
                    ' Refresh runs in this order: the project field's leave handler, Event2CTL,
                    ' then InitLayout to rebuild the menus for the current project and area, then
                    ' the grid reload.
                    txtPROJEKTNR_Leave(Nothing, Nothing)
                    Event2CTL(txtPROJEKTNR.Value)
                    InitLayout()
                    Mietverwaltung_Einheiten_show(txtPROJEKTNR.Value, txtSUBE.Text)
            End Select
            'Dokumentenvorlage
            If e.Tool.Key.StartsWith("E:") Then
                ' Both dynamic actions need an active row to work on.
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Dim tagTOP As New GBO.TOPS
                ' ListIndex is the row's position in the bound list, so sorting and filtering do
                ' not change which record is fetched; ListIndex 0 maps to Get_TOPS(1).
                lid = UltraGrid1.ActiveRow.ListIndex + 1
                tagTOP = mTOPListe.Get_TOPS(lid)
                Mischdokument(tagTOP, e.Tool.SharedProps.AccessibleName, e.Tool.SharedProps.Caption, True, False, "N", "", 0)
            End If
            'Geschäftsfall
            If e.Tool.Key.StartsWith("G:") Then
                If e.Tool.Key = "G:X" Then
                    Exit Sub
                End If

                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Dim tagTOP As New GBO.TOPS
                tagTOP = mTOPListe.Get_TOPS(UltraGrid1.ActiveRow.ListIndex + 1)
                Dim gFall As New GBO.GFALL
                ' A new ID is drawn and the business case is inserted before the dialog opens, so
                ' the detail view edits an existing record.
                Dim id As Long = GBO.A_BO.GetNewRecordID("GF")
                gFall.GFgfnummer = id
                gFall.GFkategorie = e.Tool.SharedProps.Tag
                gFall.GFgfvorlagenr = e.Tool.SharedProps.AccessibleName
                gFall.GFbezeichnung = e.Tool.SharedProps.Caption
                gFall.GFprojektnr = tagTOP.TOPprojektnr
                gFall.GFeinheitennr = tagTOP.TOPeinheitennr
                gFall.GFsortierung = "0"
                gFall.GFstatus = "PGM"
                gFall.GFvbez = gFall.GFbezeichnung
                gFall.Insert_GFALL(gFall)
                ' The record is read back so the dialog gets the stored values.
                gFall = gFall.Read_GFALL(id)
                Dim args As New GFALL_Args(gFall)
                Dim win As New FormWindow
                Dim ctl As New GUI.GFALL_DTL
                ' The detail control is hosted in a modal window; ShowDialog blocks until it
                ' closes, and the window is disposed afterwards.
                ctl.GFALL_DTL_show("", args, True)
                win.Controls.Add(ctl)
                win.Text = "   Neuanlage"
                win.ShowDialog()
                win.Dispose()
                ' If the shared command result is "exit" after the dialog, the record inserted
                ' above is deleted again.
                If syKonstanten.gCmdRC = "exit" Then GBO.A_BO.Geschäftsfall_löschen(id, 0)

                ' A document path reported by the detail control is opened for viewing under a
                ' wait cursor.
                If ctl.GFdokument <> "" Then
                    Me.Cursor = Windows.Forms.Cursors.WaitCursor
                    syFunktionen.P_OpenFile(ctl.GFdokument, "VIEW")
                    Me.Cursor = Windows.Forms.Cursors.Default
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ToolBar")
        End Try
    End Sub

    Private Sub UltraGrid1_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles UltraGrid1.MouseClick
        Try
            ' Hit-tests the click point and walks up to the row element; clicks on headers, scroll
            ' bars or empty space give Nothing and are ignored.
            Dim row As Object = UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(RowUIElement))
            If row IsNot Nothing Then

                ' A click only starts a 250 ms delay, so a double click can cancel it before the
                ' row is reported. A still running delay is cancelled and replaced, so this click
                ' starts its own run.
                If bw.IsBusy Then
                    bw.CancelAsync() ' Request cancellation.
                    ' A busy worker cannot be started again, so a fresh one takes its place; as bw
                    ' is wired through Handles, the handlers move to the new instance and the old
                    ' run's completion is no longer handled here.
                    bw = New System.ComponentModel.BackgroundWorker With {.WorkerSupportsCancellation = True}
                End If

                ' The row element travels to bw_DoWork as the argument and comes back as the
                ' result.
                bw.RunWorkerAsync(row)
            End If
        Catch ex As Exception
            syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try

    End Sub

    ''' <summary>
    ''' A double click on a row cancels any pending single click report and opens the record for
    ''' change directly.
    ''' </summary>
    Private Sub UltraGrid1_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles UltraGrid1.MouseDoubleClick
        Try
            Dim row As Object = UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(RowUIElement))
            If row IsNot Nothing Then
                If bw.IsBusy Then
                    bw.CancelAsync() ' Request cancellation.
                End If
                Update_Record("UPD")
            End If
        Catch ex As Exception
            syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread: waits 250 ms, passes the argument through as the result, and
    ''' marks the run cancelled if cancellation was requested during the wait.
    ''' </summary>
    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw.DoWork
        Dim worker As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)
        System.Threading.Thread.Sleep(250)
        e.Result = e.Argument
        e.Cancel = worker.CancellationPending
    End Sub

    Private Sub bw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw.RunWorkerCompleted
        Try
            ' Cancelled runs report nothing; reading Result is done only when not cancelled.
            If Not e.Cancelled Then
                Dim rowelement As Infragistics.Win.UltraWinGrid.RowUIElement = TryCast(e.Result, Infragistics.Win.UltraWinGrid.RowUIElement)
                ' If the result is not a row element, row becomes Nothing and SingleClick's
                ' failure is logged.
                Dim row As UltraGridRow = rowelement?.Row
                SingleClick(row)
            End If
        Catch ex As Exception
            syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub

    ''' <summary>
    ''' Maps the row to its record by ListIndex + 1, wraps it with "MV" in TOP_Args and raises
    ''' Mietverwaltung_Einheiten_Click for the hosting code.
    ''' </summary>
    Private Sub SingleClick(ByVal row As UltraGridRow)

        Try
            Dim tagTOP As New GBO.TOPS
            tagTOP = mTOPListe.Get_TOPS(row.ListIndex + 1)
            Dim args As New TOP_Args(tagTOP, "MV")
            RaiseEvent Mietverwaltung_Einheiten_Click(Me, args)
        Catch ex As Exception
            syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim path As String
        Dim path2 As String

        ' The per-user layout file wins over the shared config file; with neither, the grid keeps
        ' its design-time layout. AfterColPosChanged writes the per-user file.
        path = syKonstanten.gPath & "\config\" & Name & ".layout"
        path2 = syKonstanten.gUserApplPath & "\" & Name & ".layout"
        If syFunktionen.FileExists(path2) Then
            UltraGrid1.DisplayLayout.LoadFromXml(path2)
        Else
            If syFunktionen.FileExists(path) Then
                UltraGrid1.DisplayLayout.LoadFromXml(path)
            End If
        End If

        ' Same precedence for the toolbar; Toolbar_ToolbarModified writes the per-user file.
        path = syKonstanten.gPath & "\config\" & Name & ".toolbar"
        path2 = syKonstanten.gUserApplPath & "\" & Name & ".toolbar"
        If syFunktionen.FileExists(path2) Then
            Toolbar.LoadFromXml(path2)
        Else
            If syFunktionen.FileExists(path) Then
                Toolbar.LoadFromXml(path)
            End If
        End If

        'UserFarben
        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        ' Applies the application-wide header and row appearances.
        grpHeader.Appearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        'Grid vorbereiten
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        CHKverfügbar.Checked = False

        ' The full area table is used unless project security is "2" and the user's USRbersystem
        ' is not "2", in which case a restricted list is loaded.
        If syKonstanten.gProjektSicherheit <> "2" Or (syKonstanten.gProjektSicherheit = "2" And GBO.A_BO.gUSR.USRbersystem = "2") Then
            txtBereich.DataSource = GBO.A_BO.LadeCodetabelle("BEREICH", "A")
        Else
            txtBereich.DataSource = GBO.A_BO.LadeCodetabelle_BEREICH("USR0")
        End If
        ' The user's areas are split on "|", so "A|B" gives {"A", "B"}; the user's default area is
        ' then preselected.
        USRbereiche = GBO.A_BO.gUSR.USRbereich.Split("|")
        txtBereich.Text = GBO.A_BO.gUSR.USRbereichStd

        ' Column filtering uses the filter provider through icons in the headers.
        Dim Filter As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
        e.Layout.Override.FilterUIProvider = Filter
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons


        'Filtern
        With UltraGrid1.DisplayLayout.Bands(0)
            ' Only columns still enabled are disabled and hidden; a column already disabled keeps
            ' its current Hidden state.
            If Not .Columns("Vermieter").CellActivation = Activation.Disabled Then
                .Columns("Vermieter").CellActivation = Activation.Disabled : .Columns("Vermieter").Hidden = True
            End If

            If Not .Columns("Baulos").CellActivation = Activation.Disabled Then
                .Columns("Baulos").CellActivation = Activation.Disabled : .Columns("Baulos").Hidden = True
            End If

            If Not .Columns("Web").CellActivation = Activation.Disabled Then
                .Columns("Web").CellActivation = Activation.Disabled : .Columns("Web").Hidden = True
            End If

            If Not .Columns("Schlüssel").CellActivation = Activation.Disabled Then
                .Columns("Schlüssel").CellActivation = Activation.Disabled : .Columns("Schlüssel").Hidden = True
            End If

            If Not .Columns("Kostenstelle").CellActivation = Activation.Disabled Then
                .Columns("Kostenstelle").CellActivation = Activation.Disabled : .Columns("Kostenstelle").Hidden = True
            End If

            ' These columns are always disabled but never hidden here.
            .Columns("Strasse").CellActivation = Activation.Disabled

            If Not .Columns("Bemerkung").CellActivation = Activation.Disabled Then
                .Columns("Bemerkung").CellMultiLine = DefaultableBoolean.True : .Columns("Bemerkung").CellActivation = Activation.Disabled : .Columns("Bemerkung").Hidden = True
            End If

            If Not .Columns("Beschreibung").CellActivation = Activation.Disabled Then
                .Columns("Beschreibung").CellMultiLine = DefaultableBoolean.True : .Columns("Beschreibung").CellActivation = Activation.Disabled : .Columns("Beschreibung").Hidden = True
            End If

            If Not .Columns("Mieter").CellActivation = Activation.Disabled Then
                .Columns("Mieter").CellMultiLine = DefaultableBoolean.True : .Columns("Mieter").CellActivation = Activation.Disabled : .Columns("Mieter").Hidden = True
            End If

            If Not .Columns("Miete+BK netto").CellActivation = Activation.Disabled Then
                .Columns("Miete+BK netto").CellActivation = Activation.Disabled : .Columns("Miete+BK netto").Hidden = True
                ' The format shows 1234.5 as 1,234.50 in a culture with comma grouping and point
                ' decimals, right-aligned.
                .Columns("Miete+BK netto").Format = "##,###,##0.00" : .Columns("Miete+BK netto").CellAppearance.TextHAlign = HAlign.Right
            End If
            If Not .Columns("Miete+BK brutto").CellActivation = Activation.Disabled Then
                .Columns("Miete+BK brutto").CellActivation = Activation.Disabled : .Columns("Miete+BK brutto").Hidden = True
                .Columns("Miete+BK brutto").Format = "##,###,##0.00" : .Columns("Miete+BK brutto").CellAppearance.TextHAlign = HAlign.Right
            End If


            .Columns("Projektbezeichnung").CellActivation = Activation.Disabled
            .Columns("Vermieter").CellMultiLine = DefaultableBoolean.True
            .Columns("Mieter").CellMultiLine = DefaultableBoolean.True

        End With

    End Sub

    ''' <summary>
    ''' Rows whose "gelöscht" cell is "*" get a plain wheat background with no gradient.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        If e.Row.Cells("gelöscht").Value = "*" Then
            e.Row.Appearance.BackColor = System.Drawing.Color.Wheat
            e.Row.Appearance.BackGradientStyle = GradientStyle.None

        End If
    End Sub

    ''' <summary>
    ''' Every column move saves the layout to the per-user file that InitializeLayout prefers on the
    ''' next load.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim path2 As String = syKonstanten.gUserApplPath & "\" & Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(path2, CType(2324, PropertyCategories))
    End Sub

    ''' <summary>
    ''' Any toolbar change is saved to the per-user file that InitializeLayout prefers on the next
    ''' load.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim path2 As String = syKonstanten.gUserApplPath & "\" & Name & ".toolbar"
        Toolbar.SaveAsXml(path2, True)
    End Sub

End Class
