' Handles every button of the unit-list toolbar in one ToolClick handler, routing by the tool's
' Key string. Most keys are handled in a Select Case: create and change records (gated on gSec),
' Excel exports, modal dialogs for table maintenance and bulk creation, filter reset, batch
' document generation and layout reset. Keys starting with "E:" or "G:" match no Case and are
' handled after the Select, acting on the active grid row. State is shared through globals such as
' gCmdRC, which the modal dialogs leave behind and which decides whether the list is reloaded or a
' new record kept.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports VELLENIA.Systemfunktionen


Partial Public Class Top_LST_TOPprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs for every toolbar click; the whole body is wrapped in one Try, so any exception ends
    ''' the click with a message box showing the full exception text.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        Try
            Dim i As Long
            ' The event args are cast to ToolEventArgs to read Tool.Key; the same cast is repeated
            ' below for the prefix checks and for SharedProps.
            Select Case DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.Key
                Case "Neu"
                    ' Only a gSec value of "2" may create a record; any other value gets the
                    ' permission message and nothing else happens.
                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP")
                    Else
                        Update_Record("NEW")
                    End If
                Case "Ändern"
                    ' Same permission gate as for "Neu"; only the mode string passed to
                    ' Update_Record differs.
                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP")
                    Else
                        Update_Record("UPD")
                    End If
                Case "Löschen"
                    Call Delete_Record()
                Case "Spalten"
                    ' The column chooser is opened with the parent form as owner and acts on
                    ' UltraGrid1.
                    ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
                Case "Toolbar anzeigen"
                    ' Both the toolbar manager and the toolbar named "Toolbar" inside it are made
                    ' visible, so a toolbar hidden at either level reappears.
                    Toolbar.Visible = True
                    Toolbar.Toolbars("Toolbar").Visible = True

                Case "Export Anzeige"
                    SaveFileDialog1.Title = "Aktuelle Ansicht exportieren"
                    ' The dialog starts in the user's temp folder with a fixed default file name.
                    SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                    SaveFileDialog1.FileName = gUserApplPath & "\temp\Einheiten.xlsx"
                    If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        ' In VB, comparing a String to Nothing is also true for an empty string,
                        ' so an empty name ends the handler.
                        If SaveFileDialog1.FileName = Nothing Then Exit Sub
                        ' ".xlsx" is appended when the name lacks that ending in any case. For
                        ' example, "Liste" becomes "Liste.xlsx".
                        If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                        ' Exports UltraGrid1 as it is currently displayed, in the xlsx workbook
                        ' format.
                        UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                        ' The file is opened for viewing only if it exists after the export.
                        If FileExists(SaveFileDialog1.FileName) = True Then
                            P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                        End If
                    End If
                Case "Export Selektion"
                    ' LadeDatenExport runs before the dialog, and the grid exported afterwards is
                    ' UltraGrid2, not the displayed UltraGrid1.
                    Call LadeDatenExport()
                    SaveFileDialog1.Title = "Aktuelle Selektion mit allen Spalten exportieren"
                    SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                    SaveFileDialog1.FileName = gUserApplPath & "\temp\Einheiten.xlsx"
                    If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        If SaveFileDialog1.FileName = Nothing Then Exit Sub
                        If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                        UltraGridExcelExporter1.Export(UltraGrid2, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                        If FileExists(SaveFileDialog1.FileName) = True Then
                            P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                        End If
                    End If
                Case "Export formatiert"
                    ' LadeDatenExport runs here as well before the template is picked.
                    Call LadeDatenExport()
                    OpenFileDialog1.Title = "Aktuelle Selektion in Excel-Vorlage exportieren"
                    OpenFileDialog1.InitialDirectory = gDokPath
                    OpenFileDialog1.FileName = ""
                    If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        If OpenFileDialog1.FileName = Nothing Then Exit Sub
                        ' Both endings are tested because ".xlsx" does not end with ".xls"; a name
                        ' with neither gets ".xls", so "Vorlage" becomes "Vorlage.xls".
                        If Not OpenFileDialog1.FileName.EndsWith(".xls", StringComparison.OrdinalIgnoreCase) And Not OpenFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then OpenFileDialog1.FileName = Trim(OpenFileDialog1.FileName) & ".xls"
                        ' Export_Excelliste returns the path of the created file; an empty string
                        ' means the chosen file is not set up for export, and the handler stops
                        ' with a message.
                        Dim xDatei As String = Export_Excelliste()
                        If xDatei = "" Then
                            MsgBox("Datei ist nicht für Export eingerichtet", MsgBoxStyle.OkOnly, "Export formatiert")
                            Exit Sub
                        End If
                        P_OpenFile(xDatei, "VIEW")
                    End If
                Case "Tabelle"
                    ' Table maintenance needs a selected project, at least one loaded unit, and
                    ' area "VK" with a project type other than "M"; each failed check shows its
                    ' own message and leaves.
                    If lTOPprojektnr = 0 Then
                        MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Einheiten ändern")
                        Exit Sub
                    End If
                    If mTOPListe.Count_TOPS = 0 Then
                        MsgBox("Es sind keine Einheiten vorhanden.", MsgBoxStyle.Information, "Tabellenwartung")
                        Exit Sub
                    End If
                    ' With Or, either a non-"VK" area or project type "M" alone blocks the dialog.
                    If lBereich <> "VK" Or xxProjektart = "M" Then
                        MsgBox("Tabellenwartung ist für diesen Bereich bzw. diese Projektart nicht möglich.", MsgBoxStyle.Information, "Toolbar")
                        Exit Sub
                    End If
                    Dim form1 As New FormWindow
                    Dim ctl1 As New Top_UPL_TOPprojektnr
                    Dim vFormHeight As Integer
                    Dim vFormWidth As Integer
                    Try
                        ' GetSetting returns a string that is converted to Integer; a stored value
                        ' that cannot be converted throws and the Catch falls back to 600 by 800.
                        vFormHeight = GetSetting("Pelvetor", "Tops", "Size.Height", 600)
                        vFormWidth = GetSetting("Pelvetor", "Tops", "Size.Width", 800)
                        ' Sizes below the minimum are replaced, not clamped: a stored height of
                        ' 250 becomes 600, not 300.
                        If vFormHeight < 300 Then vFormHeight = 600
                        If vFormWidth < 500 Then vFormWidth = 800
                    Catch ex As Exception
                        vFormHeight = 600
                        vFormWidth = 800
                    End Try
                    form1.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
                    form1.FormBorderStyle = FormBorderStyle.Sizable
                    form1.Controls.Add(ctl1)
                    ' The maintenance control gets the project number and area before it is docked
                    ' and the form is sized.
                    ctl1.Top_UPL_TOPprojektnr_show(lTOPprojektnr, lBereich)
                    ctl1.Dock = DockStyle.Fill
                    form1.Height = vFormHeight
                    form1.Width = vFormWidth
                    form1.StartPosition = FormStartPosition.CenterScreen
                    form1.Text = "  Einheiten verwalten "
                    ' ShowDialog blocks until the maintenance window closes; only then is its
                    ' final size read back and stored.
                    form1.ShowDialog()
                    Try

                        ' The size the user left the window at is saved, so the next opening uses
                        ' it; a save failure only shows a message and the flow continues.
                        SaveSetting("Pelvetor", "Tops", "Size.Height", form1.Height)
                        SaveSetting("Pelvetor", "Tops", "Size.Width", form1.Width)
                    Catch ex As Exception
                        MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler bei SaveSetting")
                    End Try
                    form1.Dispose()
                    ' After maintenance the header controls and the list are reloaded, so changes
                    ' made in the dialog show up here.
                    Call Event2CTL(Me.txtPROJEKTNR.Value)

                    Call Top_LST_TOPprojektnr_show(lTOPprojektnr, lBereich, lSuchbegriff)

                Case "Mehrere"
                    If lTOPprojektnr = 0 Then
                        MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Einheiten erstellen")
                        Exit Sub
                    End If
                    Dim form1 As New FormWindow
                    Dim ctl1 As New TOP_NEW

                    ' The creation control is initialised with this list and the project before it
                    ' is placed in the window.
                    Call ctl1.TOP_NEW_show(Me, Nothing, lTOPprojektnr)

                    form1.Controls.Add(ctl1)
                    form1.StartPosition = FormStartPosition.CenterScreen
                    form1.Text = "  Mehrere Einheiten erstellen "
                    form1.ShowDialog()
                    form1.Dispose()
                    ' gCmdRC is set by the creation dialog; the list is reloaded only when it
                    ' reports "ok".
                    If gCmdRC = "ok" Then
                        Top_LST_TOPprojektnr_show(lTOPprojektnr, lBereich, lSuchbegriff)
                    End If

                Case "Filter löschen"
                    Dim xText As String
                    Dim xBool As Boolean
                    ' BeginUpdate and EndUpdate hold grid repainting while the filters change.
                    UltraGrid1.BeginUpdate()
                    ' The area text and the availability checkbox are blanked while the column
                    ' filters are cleared, then set back to their earlier values, so after this
                    ' step they look as before.
                    xText = Me.txtBereich.Text
                    Me.txtBereich.Text = ""
                    xBool = CHKverfügbar.Checked
                    CHKverfügbar.Checked = False
                    UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
                    Me.txtBereich.Text = xText
                    CHKverfügbar.Checked = xBool
                    UltraGrid1.EndUpdate()

                Case "DokumentePJ"
                    Dim k As Long
                    Dim xOK As Boolean = True
                    Dim xCount As Long

                    ' Document generation needs a selected project; it stops if there is neither a
                    ' "TOPDOKUMENTE" code-table entry nor a project template of area "ZTD".
                    If lTOPprojektnr = 0 Then
                        MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Dokumente generieren")
                        Exit Sub
                    End If
                    Dim mDOKARTListe As New DataTable
                    mDOKARTListe = GBO.A_BO.LadeCodetabelle2("TOPDOKUMENTE")
                    Dim mDOKVariableListe As New GBO.DOKVLListe
                    Call mDOKVariableListe.Load_DOKVL_Liste("", "WHERE DVLprojektnr = " & lTOPprojektnr & " AND DVLbereich = 'ZTD'")
                    ' The handler only stops when both sources are empty; one non-empty source is
                    ' enough.
                    If mDOKARTListe.Rows.Count = 0 And mDOKVariableListe.Count_DOKVL = 0 Then
                        MsgBox("Keine Dokumentvorlagen definiert." & vbNewLine & "(Projektstammdaten-Vorlagen bzw. Codetabelle)", MsgBoxStyle.Critical, "Dokumente generieren")
                        Exit Sub
                    End If

                    ' The mouse position is put in globals before the selection object is created.
                    gMousePosX = MousePosition.X
                    gMousePosY = MousePosition.Y

                    Dim form2 As New DOKVL_select_show(lTOPprojektnr)

                    ' gCmdRC is read right after the selection object is constructed; any value
                    ' other than "ok" ends the case with nothing generated.
                    If gCmdRC = "ok" Then
                        xDB = New PDFtextParms
                        Dim mToplist As New GBO.TOPSListe
                        ' An empty unit selection loads all units of the project ordered by unit
                        ' number; a non-empty one loads only that unit, with single quotes doubled
                        ' for the SQL literal, so "A'1" is sent as 'A''1'.
                        If form2.xEinheit = "" Then Call mToplist.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & lTOPprojektnr & " ORDER BY TOPeinheitennr", False)
                        If form2.xEinheit > "" Then Call mToplist.Load_TOPS_Liste("", "WHERE TOPprojektnr = " & lTOPprojektnr & " AND TOPeinheitennr = '" & form2.xEinheit.Replace("'", "''") & "'", False)
                        xCount = 0
                        ' The document value picks the mode: "*E*" generates per unit with
                        ' MischdokumentExpose, "*S*" passes the whole loaded list to
                        ' MischdokumentMappe in one call, and any other value is a document merged
                        ' per unit with Mischdokument.
                        Select Case form2.xDatei
                            Case "*E*"
                                For k = 1 To mToplist.Count_TOPS
                                    ' A unit passes the lot filter when the selection is blank or
                                    ' a single space, or when the unit has a lot and the selection
                                    ' string contains it; with selection "1,2" a unit of lot "2"
                                    ' passes.
                                    If form2.xBaulos = " " Or form2.xBaulos = "" Or (mToplist.Get_TOPS(k).TOPbaulos <> "" And form2.xBaulos.Contains(mToplist.Get_TOPS(k).TOPbaulos)) Then
                                        ' Without a single selected unit the unit type must equal
                                        ' the selected type; a selected unit skips the type check.
                                        If (form2.xEinheit = "" And form2.xArt = mToplist.Get_TOPS(k).TOPeinheitenart) Or form2.xEinheit <> "" Then
                                            ' "alle" includes every status; otherwise units with
                                            ' status "4" are left out.
                                            If (form2.xSelect = "alle") Or (mToplist.Get_TOPS(k).TOPehstatus <> "4") Then
                                                ' A room count of 0 means any room count; otherwise
                                                ' it must match exactly.
                                                If (form2.xZimmer = 0) Or (form2.xZimmer = mToplist.Get_TOPS(k).TOPzimmer) Then
                                                    Trace.WriteLine("Mischdokument " & mToplist.Get_TOPS(k).TOPeinheitennr)
                                                    xOK = MischdokumentExpose(mToplist.Get_TOPS(k), form2.xDatei, form2.xListe, False, form2.xPelvetor, form2.xPrint, form2.xPrinter, form2.xCopies, form2.xEXPdoc, form2.xEXPdir, form2.xEXPname, form2.xPortal, form2.xDeckblatt)

                                                    ' The first failed merge stops the loop, so xCount
                                                    ' only counts units generated before the failure.
                                                    If xOK = False Then
                                                        Exit For
                                                    End If
                                                    xCount = xCount + 1
                                                End If
                                            End If
                                        End If
                                    End If

                                Next
                                Cursor = Cursors.Default
                                ' The placeholders "&P", "&B", "&T", "&G" and "&Z" are stripped
                                ' from the export name for the message only.
                                If xCount > 0 Then MsgBox("Datei " & form2.xEXPname.Replace("&P", "").Replace("&B", "").Replace("&T", "").Replace("&G", "").Replace("&Z", "") & " wurde für " & xCount & " Einheiten erstellt",
                                           MsgBoxStyle.Information, "Dokumente generieren")
                                If xCount = 0 Then MsgBox("Keine Einheiten entsprechen den Selektionen.", MsgBoxStyle.Information, "Dokumente generieren")
                            Case "*S*"
                                xOK = MischdokumentMappe(mToplist, form2, form2.xDatei, form2.xListe, False, form2.xPelvetor, form2.xPrint, form2.xPrinter, form2.xCopies, form2.xEXPdoc, form2.xEXPdir, form2.xEXPname, form2.xPortal, form2.xDeckblatt)
                                Cursor = Cursors.Default

                                ' Here "&P" is replaced by the project number, so "Mappe_&P" for
                                ' project 1234 reads "Mappe_1234"; the other placeholders are
                                ' removed.
                                If xOK = True Then MsgBox("Datei " & Trim(form2.xEXPname.Replace("&P", lTOPprojektnr).Replace("&B", "").Replace("&T", "").Replace("&G", "").Replace("&Z", "")) & " wurde erstellt",
                                           MsgBoxStyle.Information, "Dokumente generieren")
                            Case Else
                                ' Same four filters as the "*E*" branch, but each unit is merged
                                ' with Mischdokument.
                                For k = 1 To mToplist.Count_TOPS
                                    If form2.xBaulos = " " Or form2.xBaulos = "" Or (mToplist.Get_TOPS(k).TOPbaulos <> "" And form2.xBaulos.Contains(mToplist.Get_TOPS(k).TOPbaulos)) Then
                                        If (form2.xEinheit = "" And form2.xArt = mToplist.Get_TOPS(k).TOPeinheitenart) Or form2.xEinheit <> "" Then
                                            If (form2.xSelect = "alle") Or (mToplist.Get_TOPS(k).TOPehstatus <> "4") Then
                                                If (form2.xZimmer = 0) Or (form2.xZimmer = mToplist.Get_TOPS(k).TOPzimmer) Then
                                                    Trace.WriteLine("Mischdokument " & mToplist.Get_TOPS(k).TOPeinheitennr)
                                                    xOK = Mischdokument(mToplist.Get_TOPS(k), form2.xDatei, form2.xListe, False, form2.xPelvetor, form2.xPrint, form2.xPrinter, form2.xCopies, form2.xEXPdoc, form2.xEXPdir, form2.xEXPname, form2.xPortal, form2.xDeckblatt)

                                                    If xOK = False Then
                                                        Exit For
                                                    End If
                                                    xCount = xCount + 1
                                                End If
                                            End If
                                        End If
                                    End If

                                Next
                                Cursor = Cursors.Default
                                If xCount > 0 Then MsgBox("Dokument " & form2.xDatei & " wurde für " & xCount & " Einheiten erstellt",
                                           MsgBoxStyle.Information, "Dokumente generieren")
                                If xCount = 0 Then MsgBox("Keine Einheiten entsprechen den Selektionen.", MsgBoxStyle.Information, "Dokumente generieren")
                        End Select

                    End If


                Case "Aktualisieren"
                    ' Unlike the other reloads, this one takes the project number and search term
                    ' from the text boxes, not from lTOPprojektnr and lSuchbegriff, and runs
                    ' InitLayout first.
                    Call Event2CTL(Me.txtPROJEKTNR.Value)
                    Call InitLayout()
                    Call Top_LST_TOPprojektnr_show(Me.txtPROJEKTNR.Value, lBereich, Me.txtSUBE.Text)

                Case "Ansicht zurücksetzen"
                    Dim path As String
                    Dim pathU As String
                    ' The layout file pair is chosen by area first: "MV" wins, then project type
                    ' "M", otherwise the default name.
                    If lBereich = "MV" Then
                        path = gPath & "\config\Top_LST_TOPprojektnr_MV.layout"
                        pathU = gUserApplPath & "\Top_LST_TOPprojektnr_MV.layout"
                    Else
                        If xxProjektart = "M" Then
                            path = gPath & "\config\Top_LST_TOPprojektnr_M.layout"
                            pathU = gUserApplPath & "\Top_LST_TOPprojektnr_M.layout"
                        Else
                            path = gPath & "\config\Top_LST_TOPprojektnr.layout"
                            pathU = gUserApplPath & "\Top_LST_TOPprojektnr.layout"
                        End If
                    End If
                    ' Only a saved user layout triggers a reset; it is deleted, the shared layout
                    ' from the config folder is loaded, and InitializeLayout runs again with
                    ' Nothing as event args. Without a user file nothing happens.
                    If FileExists(pathU) Then
                        System.IO.File.Delete(pathU)
                        UltraGrid1.DisplayLayout.LoadFromXml(path)
                        Call UltraGrid1_InitializeLayout(UltraGrid1, Nothing)
                    End If

            End Select

            ' Keys starting with "E:" merge a single document for the active row, using the tool's
            ' AccessibleName as document and its Caption as list.
            If DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.Key.StartsWith("E:") Then
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Dim mTOPS As New GBO.TOPS
                ' ListIndex counts from 0 while the unit list counts from 1, so the first grid row
                ' (index 0) reads Get_TOPS(1).
                i = UltraGrid1.ActiveRow.ListIndex + 1
                mTOPS = mTOPListe.Get_TOPS(i)
                ' The flag True and the fixed values after it replace the options the batch
                ' generation takes from its selection dialog.
                Call Mischdokument(mTOPS, DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.SharedProps.AccessibleName, DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.SharedProps.Caption, True, "belassen", "N", "", 0, New DataTable, "", "", False, "")

            End If

            If DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.Key.StartsWith("G:") Then
                ' The key "G:X" ends the handler without action.
                If DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.Key = "G:X" Then
                    Exit Sub
                End If
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Dim mTOPS As New GBO.TOPS
                Dim xID As Long
                mTOPS = mTOPListe.Get_TOPS(UltraGrid1.ActiveRow.ListIndex + 1)
                Dim mGFALL As New GBO.GFALL
                ' A new ID is fetched first so the record can be inserted and then read back by
                ' that same number.
                xID = GBO.A_BO.GetNewRecordID("GF")
                mGFALL.GFgfnummer = xID
                ' Category, template number and description come from the clicked tool's Tag,
                ' AccessibleName and Caption; the record is tied to the active row's project and
                ' unit.
                mGFALL.GFkategorie = DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.SharedProps.Tag
                mGFALL.GFgfvorlagenr = DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.SharedProps.AccessibleName

                mGFALL.GFbezeichnung = DirectCast(e, Infragistics.Win.UltraWinToolbars.ToolEventArgs).Tool.SharedProps.Caption
                mGFALL.GFprojektnr = mTOPS.TOPprojektnr
                mGFALL.GFeinheitennr = mTOPS.TOPeinheitennr
                mGFALL.GFsortierung = "0"
                mGFALL.GFstatus = "PGM"
                mGFALL.GFvbez = mGFALL.GFbezeichnung

                Call mGFALL.Insert_GFALL(mGFALL)
                ' Re-reading after the insert gives the detail form the record as stored.
                mGFALL = mGFALL.Read_GFALL(xID)
                Dim arg1 As New GFALL_Args(mGFALL)
                Dim form2 As New FormWindow
                Dim ctl1 As New GFALL_DTL
                ctl1.GFALL_DTL_show("", arg1, True)
                form2.Controls.Add(ctl1)
                form2.Text = "   Neuanlage"
                form2.ShowDialog()
                form2.Dispose()
                ' The record already exists when the form opens, so an "exit" result deletes it
                ' again through Geschäftsfall_löschen.
                If gCmdRC = "exit" Then
                    Call GBO.A_BO.Geschäftsfall_löschen(xID, 0)
                End If
                ' If the detail control reports a document path, it is opened for viewing with the
                ' wait cursor shown meanwhile.
                If Not ctl1.GFdokument = "" Then
                    Cursor = Cursors.WaitCursor
                    P_OpenFile(ctl1.GFdokument, "VIEW")
                    Cursor = Cursors.Default
                End If
            End If


        Catch ex As Exception
            ' Every error inside the handler ends here with the full exception text.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ToolBar")
        End Try

    End Sub

End Class
