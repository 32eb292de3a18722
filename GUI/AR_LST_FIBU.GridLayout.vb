' Handles the grid, toolbar and filter fields of the AR_LST_FIBU control, plus two bulk actions on
' rows ticked in the Auswahl column. InitializeLayout restores the grid and toolbar layouts, and
' prefers per-user files over the shared config folder. ToolbarModified writes the per-user
' toolbar file that is read back on the next initialisation. The project and user fields reload
' the list through AR_LST_FIBU_show, while txtBereich only swaps a filter on the hidden Bereich
' column. AR_Kontrolliert_ok and AR_weiterleiten first commit pending grid edits, then walk the
' rows by index and update the object held in each selected row's ARobjekt cell.
Imports OleDb
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports VELLENIA.syKonstanten
Imports System.Threading
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinGrid.UltraGrid
Imports System.IO
Imports System.Windows.Forms

Partial Public Class AR_LST_FIBU
    Inherits System.Windows.Forms.UserControl

#Region "Inital"

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        ' File names are built from the control's Name, so each control instance with a different
        ' Name gets its own layout and toolbar files.
        Dim Path As String = gPath & "\config\" & Me.Name & ".layout"
        Dim UserPath As String = gUserApplPath & "\" & Me.Name & ".layout"
        Dim ToolbarPath As String = gPath & "\config\" & Me.Name & ".toolbar"
        Dim UserToolbarPath As String = gUserApplPath & "\" & Me.Name & ".toolbar"

        ' A per-user layout wins outright. The shared file under gPath\config is read only when no
        ' user file exists, and with neither file the designer layout stays.
        If FileExists(UserPath) Then
            UltraGrid1.DisplayLayout.LoadFromXml(UserPath)
        Else
            If FileExists(Path) Then
                UltraGrid1.DisplayLayout.LoadFromXml(Path)
            End If

        End If

        If FileExists(UserToolbarPath) Then
            Toolbar.LoadFromXml(UserToolbarPath)
        Else
            If FileExists(ToolbarPath) Then
                Toolbar.LoadFromXml(ToolbarPath)
            End If

        End If

        ' Appearances are assigned after loading, so they override whatever the loaded layout or
        ' toolbar XML contained.
        Toolbar.DockAreaAppearance = gAppHeader
        grpHeader.Appearance = gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        ' Removes any column filters that came back with a saved layout, so the list always opens
        ' unfiltered before txtBereich applies its own filter.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        ' Bereich stays hidden and out of the column chooser. It is reached only through the
        ' filter that txtBereich_ValueChanged sets on it.
        UltraGrid1.DisplayLayout.Bands(0).Columns("Bereich").Hidden = True
        UltraGrid1.DisplayLayout.Bands(0).Columns("Bereich").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

        ' Because Not binds tighter than Or, the full code table is loaded when gProjektSicherheit
        ' is anything other than "2", or when it is "2" and the user's USRbersystem is "2". Only
        ' the remaining case (security "2" with any other USRbersystem) loads "USR0".
        If Not gProjektSicherheit = "2" Or (gProjektSicherheit = "2" And A_BO.gUSR.USRbersystem = "2") Then
            txtBereich.DataSource = A_BO.LadeCodetabelle_BEREICH("ALL0")
        Else
            txtBereich.DataSource = A_BO.LadeCodetabelle_BEREICH("USR0")
        End If
        ' Chr(124) is the pipe character, so a stored value like "A|B" becomes the array
        ' {"A","B"}.
        USRbereiche = A_BO.gUSR.USRbereich.Split(Chr(124))

        ' Setting the default Bereich text here can raise txtBereich.ValueChanged, which applies
        ' the matching filter right after the filters were cleared above.
        txtBereich.Text = A_BO.gUSR.USRbereichStd

        Dim filterUIProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        e.Layout.Override.FilterUIProvider = filterUIProvider
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons

        ' Set after the toolbar XML is loaded, so a saved toolbar cannot bring back a different
        ' caption for this button.
        DirectCast(Toolbar.Tools("Kontrolliert-OK"), ButtonTool).SharedProps.Caption = "Freigeben"

        With UltraGrid1.DisplayLayout.Bands(0)

            .Columns("Benutzer").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

            ' The image-column setup runs only while the column is still editable, so a loaded
            ' layout that already marks it NoEdit keeps its own width, caption and visibility.
            If .Columns("Docs").CellActivation <> Activation.NoEdit Then
                .Columns("Docs").CellActivation = Activation.NoEdit
                .Columns("Docs").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Docs").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("Docs").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Docs").ColumnChooserCaption = "Anlagen"

                .Columns("Docs").Header.Caption = ""
                ' Width, MinWidth and MaxWidth all equal 25, which pins the icon column so the
                ' user cannot resize it.
                .Columns("Docs").Width = 25
                .Columns("Docs").MinWidth = 25
                .Columns("Docs").MaxWidth = 25
                .Columns("Docs").Hidden = False
            End If

            If .Columns("ARdoc").CellActivation <> Activation.NoEdit Then
                .Columns("ARdoc").CellActivation = Activation.NoEdit
                .Columns("ARdoc").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("ARdoc").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("ARdoc").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("ARdoc").ColumnChooserCaption = "Anhang"

                .Columns("ARdoc").Header.Caption = ""
                .Columns("ARdoc").Width = 25
                .Columns("ARdoc").MinWidth = 25
                .Columns("ARdoc").MaxWidth = 25
                .Columns("ARdoc").Hidden = False
            End If

            .Columns("MwSt").Header.Caption = gMwStTextKurz
            .Columns("MwSt").ColumnChooserCaption = gMwStTextKurz
            .Columns("Auswahl").Header.Caption = "Ausw"
            .Columns("Auswahl").Header.CheckBoxAlignment = HeaderCheckBoxAlignment.Center
            ' With synchronization None the header box does not follow the cells.
            ' AfterHeaderCheckStateChanged copies the header state down to the rows instead.
            .Columns("Auswahl").Header.CheckBoxSynchronization = HeaderCheckBoxSynchronization.None
            .Columns("Auswahl").Header.CheckBoxVisibility = HeaderCheckBoxVisibility.Always



        End With

    End Sub


    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell

        ' Only the AR and ARdoc columns react to a double-click, and an empty cell is ignored.
        If e.Cell.Column.Key = "AR" Then
            If Not e.Cell.Text = "" Then
                Documentclick = True
                Dim tAR As New AR
                Dim tARIndex As Int64
                ' Get_AR is called with ListIndex plus one, so the first list item (ListIndex 0)
                ' is fetched as index 1. The row is taken from ActiveRow, not from e.Cell.
                tARIndex = UltraGrid1.ActiveRow.ListIndex + 1
                tAR = mARListe.Get_AR(tARIndex)
                A_BO.ShowGfallDocument(tAR.ARKgfnummer, tAR.ARKgfnrpos)
            End If
        End If

        If e.Cell.Column.Key = "ARdoc" Then
            If Not e.Cell.Text = "" Then
                Documentclick = True
                Dim tAR As New AR
                Dim tARIndex As Int64
                tARIndex = UltraGrid1.ActiveRow.ListIndex + 1
                tAR = mARListe.Get_AR(tARIndex)
                Dim tSTORE As New MIVILOR
                ' The attachment is found through ARKstoreid2, and nothing opens when Read_MIVILOR
                ' yields Nothing.
                tSTORE = tSTORE.Read_MIVILOR(tAR.ARKstoreid2)
                If Not tSTORE Is Nothing Then
                    P_OpenFile(gFilePath & tSTORE.STfilename, "VIEW")
                End If
            End If
        End If


    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        'Konto ist locked!!!!!
        If e.Row.Cells("gesperrt").Value = True Then
            e.Row.Cells("Auswahl").Activation = Activation.Disabled
            e.Row.Cells("Auswahl").Appearance.BackColor = Color.Red
        Else
            e.Row.Cells("Auswahl").Hidden = False
            e.Row.Cells("Auswahl").Appearance.BackColor = Color.Green
        End If

    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim UserToolbarPath As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Every toolbar change overwrites the per-user file, which InitializeLayout prefers over
        ' the shared config copy.
        Toolbar.SaveAsXml(UserToolbarPath, True)
    End Sub

    Private Sub Txtprojektnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPROJEKTNR.EditorButtonClick
        ' The pointer position is stored in shared globals before the selection object is created.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim tSel As New Projekt_SEL_PJname_show

        ' The selection results are read right after construction. An empty ErgPJname leaves both
        ' fields and the list unchanged.
        If Len(tSel.ErgPJname) <> 0 Then
            txtPROJEKTNR.SelectAll()
            txtPROJEKTNR.Text = tSel.ErgPJprojektnr
            txtPJNAME.Text = tSel.ErgPJname & " (" & tSel.ErgPJprojektcode & ")"
            ' A chosen project shows as name plus code, e.g. "Name (C1)", and the list reloads at
            ' once for that project and the current user field.
            AR_LST_FIBU_show(txtPROJEKTNR.Value, txtUSER.Value)
        End If

    End Sub

    Private Sub Txtprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPROJEKTNR.GotFocus
        txtPROJEKTNR.SelectAll()
    End Sub

    Private Sub txtPROJEKTNR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPROJEKTNR.Leave
        ' A blank project field is normalised to 0, so later reloads always receive a numeric
        ' value and 0 stands for no project restriction.
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If
    End Sub

    Private Sub Txtprojektnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPROJEKTNR.KeyDown
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If

        If e.KeyCode = Keys.Enter Then
            txtPROJEKTNR.SelectAll()
            ' A positive number must resolve to a project name. If GetF_PJname returns "", a
            ' message appears and the list is not reloaded. A value of 0 shows "(alle)" and
            ' reloads.
            If (txtPROJEKTNR.Value > 0) Then
                txtPJNAME.Text = PROJEKT.GetF_PJname(txtPROJEKTNR.Value)
                If txtPJNAME.Text = "" Then
                    MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation, "Auswahl Projekt")
                    Exit Sub
                End If
            Else
                txtPJNAME.Text = "(alle)"
            End If

            AR_LST_FIBU_show(txtPROJEKTNR.Value, txtUSER.Value)

        End If
    End Sub

    Private Sub txtBereich_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBereich.ValueChanged

        Try
            ' The old condition is cleared first, so choosing another entry replaces the filter
            ' rather than adding to it.
            Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Clear()

            If Not txtBereich.SelectedItem Is Nothing Then

                ' DataValue "0" leaves the column unfiltered, "NUL" keeps only rows with an empty
                ' Bereich, and any other value keeps rows whose Bereich equals it exactly.
                If txtBereich.SelectedItem.DataValue <> "0" Then
                    If txtBereich.SelectedItem.DataValue = "NUL" Then

                        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(FilterComparisionOperator.Equals, "")


                    Else
                        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(FilterComparisionOperator.Equals, txtBereich.SelectedItem.DataValue)
                    End If


                End If
            End If

        Catch

        End Try

    End Sub

    Private Sub txtUSER_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtUSER.GotFocus
        txtUSER.SelectAll()
    End Sub

    Private Sub txtUSER_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUSER.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtUSER.SelectAll()
            AR_LST_FIBU_show(txtPROJEKTNR.Value, txtUSER.Value)
        End If
    End Sub

#End Region


#Region "Grid"

    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Reuses the grid's .NET format string as the Excel number format, so exported cells keep
        ' the formatting shown on screen.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' An invariant workbook culture keeps the exported number and date formats independent of
        ' the machine's regional settings.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Cells of Bitmap columns, such as the Docs and ARdoc icons, are skipped and stay empty in
        ' the sheet.
        If e.GridColumn.DataType.Name = "Bitmap" Then e.Cancel = True
    End Sub

    'um einen lesbaren text in die UFO zu schreiben
    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported

        ' Boolean cells are rewritten after export: "False" becomes an empty cell and "True"
        ' becomes "x". Other values are left as exported.
        If Not e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value Is Nothing Then

            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            End If

            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
            End If
        End If

    End Sub

    Private Sub UltraGrid1_AfterHeaderCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterHeaderCheckStateChangedEventArgs) Handles UltraGrid1.AfterHeaderCheckStateChanged
        'Auswahl aller Rechnungen in Grid
        Dim mRows As RowEnumerator = UltraGrid1.Rows.GetEnumerator
        ' Only the top-level row collection is walked. Rows that are filtered out or disabled are
        ' forced to False, so a header tick never selects hidden rows and clears them if they were
        ' ticked earlier.
        Do While mRows.MoveNext
            Dim Row As UltraGridRow = mRows.Current

            If Not Row.IsFilteredOut And Not Row.Cells("Auswahl").Activation = Activation.Disabled Then
                Row.Cells("Auswahl").Value = e.Column.GetHeaderCheckedState(Me.UltraGrid1.Rows)
            Else
                Row.Cells("Auswahl").Value = False
            End If
        Loop

    End Sub

#End Region


    Private Function AR_Kontrolliert_ok() As Boolean
        Dim i, j, mCnt As Int64
        Dim tst_AR As New AR

        Try

            ' UpdateData commits the edit in progress, so a tick the user just made in Auswahl is
            ' seen by the loop.
            UltraGrid1.UpdateData()
            mCnt = UltraGrid1.Rows.Count

            For i = 1 To mCnt

                If UltraGrid1.Rows(i - 1).Cells("Auswahl").Value = True Then
                    Me.Cursor = Cursors.WaitCursor

                    j = j + 1
                    ' The ARobjekt cell holds the record object itself. Changing it here and
                    ' calling Update_AR_FB updates that same object.
                    tst_AR = UltraGrid1.Rows(i - 1).Cells("ARobjekt").Value


                    ' The Word-to-PDF conversion runs only when PARVK6.m1 is "F" and the stored
                    ' file type starts with "doc". Other rows go straight to setting ARKbuchkz.
                    If Programmoptionen.PARVK6.m1 = "F" Then
                        Dim tSTORE As New MIVILOR
                        tSTORE = tSTORE.Read_MIVILOR(tst_AR.ARKstoreid)
                        If Not tSTORE Is Nothing Then
                            If tSTORE.STfiletype.ToLower.StartsWith("doc") Then
                                Dim mFILE As String = gFilePath & tSTORE.STfilename

                                ' An open file stops the whole run. Rows handled before this one
                                ' keep their updates, and no count message is shown.
                                If IsFileInUse(mFILE) Then
                                    Me.Cursor = Cursors.Default
                                    MsgBox("Fehler: Die Datei ist bereits geöffnet", MsgBoxStyle.Critical, "Rechnungen freigeben")
                                    Exit Function
                                End If
                                Try
                                    If WordApp Is Nothing Then
                                        WordApp = CreateObject("Word.Application") 'Command kann nicht ausgeführt werden, wenn das Object Word nicht bekannt ist
                                        Thread.Sleep(100)
                                    End If
                                Catch ex As Exception
                                    Me.Cursor = Cursors.Default
                                    MsgBox("Word kann nicht gestartet werden", MsgBoxStyle.Critical, "Rechnungen freigeben")
                                    Exit Function
                                End Try

                                ' Word is started once per converted document and shut down again
                                ' after export, so the next selected row creates a fresh instance.
                                WordDoc = WordApp.Documents.Open(mFILE)
                                Try
                                    WordDoc.ActiveWindow.View.Type = 3
                                Catch
                                End Try
                                ' Only one rename applies: "a.doc" (length 5) becomes
                                ' Substring(0,1) & ".pdf" = "a.pdf". "a.docx" fails the first test
                                ' and drops 5 characters to give "a.pdf".
                                If tSTORE.STfilename.ToLower.EndsWith(".doc") Then
                                    tSTORE.STfilename = tSTORE.STfilename.Substring(0, tSTORE.STfilename.Length - 4) & ".pdf"
                                End If
                                If tSTORE.STfilename.ToLower.EndsWith(".docx") Then
                                    tSTORE.STfilename = tSTORE.STfilename.Substring(0, tSTORE.STfilename.Length - 5) & ".pdf"
                                End If

                                ' The export target is the renamed file next to the original,
                                ' under gFilePath.
                                WordDoc.ExportAsFixedFormat(gFilePath & tSTORE.STfilename, 17, False, , , , , , , , , , , True)


                                ' The document closes without saving before Word quits, so the
                                ' source file is no longer held open when it is deleted below.
                                WordDoc.Close(False)
                                WordDoc = Nothing
                                WordApp.Quit()
                                WordApp = Nothing

                                ' The store record and the matching GFALL record both switch their
                                ' file type to "pdf" before the original document file is deleted.
                                tSTORE.STfiletype = "pdf"
                                tSTORE.Update_MIVILOR(tSTORE)

                                Dim dt As New GBO.GFALL
                                dt = dt.Read_GFALL(tst_AR.ARKgfnummer)
                                dt.GFfiletype = "pdf"
                                dt.Update_GFALL_GFfiletype(dt)

                                System.IO.File.Delete(mFILE)

                            End If

                        End If

                    End If
                    ' Every selected row is given ARkbuchkz "1", whether or not a conversion took
                    ' place.
                    tst_AR.ARKbuchkz = "1"


                    tst_AR.Update_AR_FB(tst_AR)

                End If

            Next

            Me.Cursor = Cursors.Default
            ' j counts the ticked rows. With none ticked the method reports it and returns False.
            If j = 0 Then
                MsgBox("Keine Rechnungen ausgewählt", MsgBoxStyle.Critical, "Rechnungen freigeben")
                Return False
            End If
            MsgBox(j & " Rechnungen freigegeben", MsgBoxStyle.Critical, "Rechnungen freigeben")
            Return True


        Catch ex As Exception
            Me.Cursor = Cursors.Default
            ' On any exception the shared Word references are released and Word is asked to quit,
            ' so a failed row does not leave an instance behind for the next call.
            WordDoc = Nothing
            If Not WordApp Is Nothing Then
                Try
                    WordApp.Quit(False)
                Catch
                End Try
                WordApp = Nothing
            End If
            MsgBox("Fehler aufgetreten" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Rechnungen freigeben")
            Return True
        End Try


    End Function

    Private Function AR_weiterleiten() As Boolean

        Dim i, j, mCnt As Int64
        Dim tst_AR As New AR

        Try

            UltraGrid1.UpdateData()

            Dim tAR As AR
            ' A first pass only counts ticked rows, so the user dialog is skipped when nothing is
            ' selected.
            mCnt = UltraGrid1.Rows.Count
            For i = 1 To mCnt
                If UltraGrid1.Rows(i - 1).Cells("Auswahl").Value = True Then
                    j = j + 1
                End If
            Next

            If j = 0 Then
                MsgBox("Keine Rechnungen ausgewählt", MsgBoxStyle.Critical, "Rechnungen weiterleiten")
                Return False
            End If

            Dim tForm As New Benutzer_weiterleiten_show("F")
            ' The reassignment goes ahead only if the dialog left gCmdRC at "ok" and a non-empty
            ' sBenutzer. Otherwise no record is touched.
            If gCmdRC <> "ok" Or tForm.sBenutzer = "" Then
                Return False
            End If

            Me.Cursor = Cursors.WaitCursor

            ' A second pass writes the chosen user into each ticked row's object and saves it with
            ' Update_AR_user.
            For i = 1 To UltraGrid1.Rows.Count
                If UltraGrid1.Rows(i - 1).Cells("Auswahl").Value = True Then
                    tAR = UltraGrid1.Rows(i - 1).Cells("ARobjekt").Value
                    tAR.ARKuser = tForm.sBenutzer
                    tAR.Update_AR_user(tAR)
                End If
            Next

            Me.Cursor = Cursors.Default
            Return True
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox("Fehler aufgetreten" & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Rechnungen freigeben")
            Return True
        End Try

    End Function

End Class
