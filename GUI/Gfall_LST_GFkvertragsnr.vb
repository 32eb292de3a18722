' Lists the business cases linked to one contract number in a grid and lets the user create, edit,
' copy, delete, mail, export and drag them. Gfall_LST_GFkvertragsnr_show loads the cases into
' mGFALLListe and copies them into the DataTable bound to the grid; the handlers map a grid row
' back to its case through ListIndex + 1 into that list. Detail and drop dialogs report back
' through the global gCmdRC, and a result of "ok" makes the caller reload the list by running the
' show method again. The show method sets the security level, the contract record and the contract
' and project numbers that the other handlers read. Grid and toolbar layouts come from a per-user
' file first and a shared config file second, and are saved back to the per-user file when the
' user changes them.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Net.Mail
Imports System.Text

Public Class Gfall_LST_GFkvertragsnr

    ''' <summary>
    ''' Raised when a grid row is clicked, carrying that case, and after a delete, carrying a record
    ''' whose GFgfnummer has been set to 0.
    ''' </summary>
    Public Event Gfall_LST_GFkvertragsnr_Click As Gfall_LST_GFkvertragsnr_EventHandler
    ''' <summary>
    ''' Filled by the show method; its 1-based positions match the order of the rows added to dT, so
    ''' grid row ListIndex n is item n + 1.
    ''' </summary>
    Public mGFALLListe As New GBO.GFALLListe

    ''' <summary>
    ''' Contract number the list is filtered by; 0 makes the show method load an empty list.
    ''' </summary>
    Private lGFkvertragsnr As Long
    ''' <summary>
    ''' Project number used for new cases, the mail dialog and drops; a value of 0 blocks drag and
    ''' drop onto the grid.
    ''' </summary>
    Private lProjektnr As Long
    ''' <summary>
    ''' Security level for "GFALL": "0" stops the show method before loading, "2" is required for
    ''' new, change, copy and delete, and "1" only changes the edit dialog title.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Reused across reloads: rows are cleared each time, while the columns are created only once.
    ''' </summary>
    Private dT As New DataTable
    ''' <summary>
    ''' Set when a cell double-click has already opened a document or follow-up, so the row
    ''' double-click handler skips the edit dialog once and resets the flag.
    ''' </summary>
    Private DocumentClick As Boolean
    ''' <summary>
    ''' Contract record read in the show method; its address numbers prefill the new-mail dialog and
    ''' its project, lot and addresses build the export mail subject.
    ''' </summary>
    Private rKVK As New GBO.KVERTRAG
    ''' <summary>
    ''' Becomes True while building a drag when at least one file path was found, so a drag starts
    ''' only if there is something to hand over.
    ''' </summary>
    Private OutDrag As Boolean


    Public Sub New()
        MyBase.New()

        'Dieser Aufruf ist für den Komponenten-Designer erforderlich.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Reloads the whole list for contract nAnfang and project nProjektnr; the other methods call
    ''' it again after each change so the grid reflects the database.
    ''' </summary>
    Public Sub Gfall_LST_GFkvertragsnr_show(ByVal nAnfang As Long, ByVal nProjektnr As Long)

        lGFkvertragsnr = nAnfang
        lProjektnr = nProjektnr

        ' An unknown contract gives Nothing, which is replaced by an empty record so later reads
        ' such as KVKadnr find 0 instead of failing.
        rKVK = rKVK.Read_KVERTRAG(lGFkvertragsnr)
        If rKVK Is Nothing Then rKVK = New GBO.KVERTRAG

        ' The error handler covers only the steps from here on; a failure while reading the
        ' contract reaches the caller.
        On Error GoTo Err_Def

        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "GFALL")
        ' With level "0" the method leaves before clearing dT, so the grid keeps whatever it
        ' showed before.
        If gSec = "0" Then Exit Sub

        Cursor = Cursors.WaitCursor

        ' Clear drops rows but keeps the column schema; the column count check keeps the columns
        ' from being added a second time, which would fail on duplicate names.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Symbol", GetType(Bitmap))
            dT.Columns.Add("Wiedervorlage", GetType(Bitmap))
            dT.Columns.Add("Docs", GetType(Bitmap))
            dT.Columns.Add("Projekt", GetType(Long))
            dT.Columns.Add("Projektcode", GetType(String))
            dT.Columns.Add("Projektbezeichnung", GetType(String))
            dT.Columns.Add("Klasse", GetType(String))
            dT.Columns.Add("Geschäftsfall", GetType(Long))
            dT.Columns.Add("Datum", GetType(DateTime))
            dT.Columns.Add("Bezeichnung", GetType(String))
            dT.Columns.Add("Name", GetType(String))
            dT.Columns.Add("Vorlage", GetType(String))
            dT.Columns.Add("Bemerkungen", GetType(String))
            dT.Columns.Add("geändert am", GetType(DateTime))
            dT.Columns.Add("geändert von", GetType(String))
            dT.Columns.Add("erstellt am", GetType(DateTime))
            dT.Columns.Add("erstellt von", GetType(String))
            ' Holds the follow-up id for the double-click handler; InitializeRow hides this cell
            ' in every row.
            dT.Columns.Add("WiedervorlageId", GetType(Long))
        End If

        ' A contract number of 0 uses a condition that matches no row, so the grid is emptied but
        ' keeps its columns and layout.
        If nAnfang = 0 Then
            VELLENIA.syKonstanten.gSQLwhere = "WHERE 1=2"
        Else
            ' Only rows with GFVkopie = 0 are loaded, with the highest case numbers first and,
            ' within one number, the latest date first.
            VELLENIA.syKonstanten.gSQLwhere = "WHERE GFkvertragsnr = " & nAnfang & " AND GFVkopie = 0 ORDER BY GFgfnummer DESC, GFdatum DESC"
        End If

        ' The condition is also left in the shared global gSQLwhere, where other code reading that
        ' global will see it.
        mGFALLListe.Load_GFALL_Liste_MVK(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

        Dim i_idx As Integer
        ' Rows are appended in list order, which is what lets ListIndex + 1 find the matching case
        ' elsewhere in this class.
        For i_idx = 1 To mGFALLListe.Count_GFALL

            Dim rLSTGf As New GBO.GFALL
            rLSTGf = mGFALLListe.Get_GFALL(i_idx)

            Dim dr As DataRow = dT.NewRow
            ' The three icon cells stay empty when there is no file type, follow-up or attachment;
            ' the double-click handler relies on empty cell text to ignore them.
            If rLSTGf.GFfiletype <> "" Then dr("Symbol") = VELLENIA.syFunktionen.GetFileIcon(rLSTGf.GFfiletype)
            If rLSTGf._TMNid <> 0 Then dr("Wiedervorlage") = VELLENIA.syKonstanten.gIconPin
            If rLSTGf.GFdocs > 0 Then dr("Docs") = VELLENIA.syKonstanten.gIconAtt
            dr("WiedervorlageId") = rLSTGf._TMNid
            dr("Projekt") = rLSTGf.GFprojektnr
            dr("Projektcode") = rLSTGf._PJkurzzeichen
            dr("Projektbezeichnung") = rLSTGf._PJname
            dr("Klasse") = GBO.A_BO.LadeCodebezeichnung("GFALLKLASSE", rLSTGf.GFklasse, "A")
            dr("Geschäftsfall") = rLSTGf.GFgfnummer
            dr("Bezeichnung") = rLSTGf.GFbezeichnung
            dr("Name") = rLSTGf._GFVsort
            ' Dates on or before 1/1/1900 count as unset and leave the cell empty; formatting with
            ' "d" keeps only the short date, so any time of day is dropped.
            If rLSTGf.GFdatum > #1/1/1900# Then dr("Datum") = Format(rLSTGf.GFdatum, "d")
            dr("geändert von") = rLSTGf.GFaeuser
            If rLSTGf.GFaeda > #1/1/1900# Then dr("geändert am") = Format(rLSTGf.GFaeda, "d")
            dr("Vorlage") = rLSTGf._GVLbezeichnung
            dr("Bemerkungen") = rLSTGf.GFbemerkung
            If rLSTGf.GFerda > #1/1/1900# Then dr("erstellt am") = Format(rLSTGf.GFerda, "d")
            dr("erstellt von") = rLSTGf.GFeruser

            dT.Rows.Add(dr)
        Next

        ' Binding makes the grid run InitializeLayout and InitializeRow; clearing ActiveRow means
        ' no case is preselected, so Update and Copy report that nothing is chosen until the user
        ' picks a row.
        UltraGrid1.DataSource = dT
        UltraGrid1.ActiveRow = Nothing
        Cursor = Cursors.Default
        Exit Sub
Err_Def:
        ' Any error after the handler was set is shown with its number and text and the method
        ' ends without rebinding the grid.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GFALL_LST_show")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Dispatches on the tool key; after any tool the selection is cleared, and exceptions,
    ''' including those rethrown by Update_Record, end in the message box below.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Neu"
                    ' New, change and copy need level "2"; Delete_Record makes the same check
                    ' itself.
                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung GFALL")
                        Exit Sub
                    End If
                    Call Update_Record("NEW")
                Case "Ändern"
                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung GFALL")
                        Exit Sub
                    End If
                    Call Update_Record("UPD")
                Case "Löschen"
                    Call Delete_Record()
                Case "Spalten"
                    Call VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
                Case "Toolbar anzeigen"
                    Toolbar.Visible = True
                    Toolbar.Toolbars("Toolbar").Visible = True
                Case "Senden_PDF"
                    ' If no row is selected but one is active, the active row is selected, so a
                    ' single highlighted row counts as a selection for sending and export.
                    If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
                    If UltraGrid1.Selected.Rows.Count = 0 Then
                        MsgBox("Kein Dokument für Versand ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                        Exit Sub
                    End If
                    ' "PDF" and "ORIG" are handed to GFdok2Mail as the format for the mailed
                    ' documents.
                    Call Send_Document("PDF")
                Case "Senden_Original"
                    If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
                    If UltraGrid1.Selected.Rows.Count = 0 Then
                        MsgBox("Kein Dokument für Versand ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                        Exit Sub
                    End If
                    Call Send_Document("ORIG")
                Case "Dokument exportieren"
                    If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
                    If UltraGrid1.Selected.Rows.Count = 0 Then
                        MsgBox("Kein Dokument für Versand ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                        Exit Sub
                    End If
                    Call Send_Document_Directory()
                Case "Neues eMail"
                    ' If the mail client check fails the tool does nothing.
                    If VELLENIA.syFunktionen.CHeckOutlook(False) = False Then Exit Sub
                    Dim fNeu As New FormWindow
                    Dim eMail As New eMailversand
                    Dim xADR As New ArrayList
                    Dim xDOC As New ArrayList
                    ' Only address numbers above 0 are passed; with the empty contract record both
                    ' are 0 and the mail starts without recipients.
                    If rKVK.KVKadnr > 0 Then xADR.Add(rKVK.KVKadnr)
                    If rKVK.KVKadnr2 > 0 Then xADR.Add(rKVK.KVKadnr2)
                    ' The reference "MV:" plus the contract number links the new mail to this
                    ' contract, for example "MV:42" for contract 42.
                    eMail.eMailversand_show(Me, "MAILWL", lProjektnr, xADR, Nothing, xDOC, "", "MV:" & lGFkvertragsnr, "", Nothing, 0, "", Nothing)
                    fNeu.Controls.Add(eMail)
                    fNeu.Text = "   Mailversand"
                    fNeu.ShowDialog()
                    fNeu.Dispose()
                Case "Export"
                    SaveFileDialog1.InitialDirectory = VELLENIA.syKonstanten.gUserApplPath & "\temp"
                    ' Proposes a workbook in the user's temp folder as the default target.
                    SaveFileDialog1.FileName = VELLENIA.syKonstanten.gUserApplPath & "\temp\" & "Geschäftsfälle.xlsx"

                    If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        If SaveFileDialog1.FileName = Nothing Then Exit Sub
                        ' Adds the extension when missing, for example "Liste" becomes
                        ' "Liste.xlsx"; "Liste.XLSX" is kept because the check ignores case.
                        If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                            SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                        End If
                        ' Exports the grid as displayed; the exporter event handlers below skip
                        ' icon columns and adjust formats and values.
                        UltraGridExcelExporter1.Export(Me.UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                        ' The file is opened for viewing only if it was really written.
                        If Not VELLENIA.syFunktionen.FileExists(SaveFileDialog1.FileName) Then Exit Sub
                        VELLENIA.syFunktionen.P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                    End If
                Case "Kopieren"
                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung GFALL")
                        Exit Sub
                    End If
                    Call Copy_Record()
                Case "Filter löschen"
                    UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
            End Select
            ' Removes any row that the fallback above added, so the selection does not carry over
            ' into the next tool.
            UltraGrid1.Selected.Rows.Clear()


        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Hit-tests the click point; clicks on headers or empty space have no row element ancestor and
    ''' are ignored.
    ''' </summary>
    Private Sub UltraGrid1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraGrid1.MouseClick
        Dim row As Infragistics.Win.UltraWinGrid.RowUIElement = CType(UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
        If row Is Nothing Then Exit Sub
        Dim lListIndex As Long
        Dim rCLS As New GBO.GFALL
        ' ListIndex is the row's position in the bound table and is 0-based while the list is
        ' 1-based, e.g. ListIndex 2 gives Get_GFALL(3).
        lListIndex = row.Row.ListIndex + 1
        rCLS = mGFALLListe.Get_GFALL(lListIndex)
        Dim e1 As New GFALL_Args(rCLS)
        RaiseEvent Gfall_LST_GFkvertragsnr_Click(Me, e1)
    End Sub

    ''' <summary>
    ''' Handles only the icon columns; other cells fall through to the row double-click, which opens
    ''' the edit dialog.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        If e.Cell.Column.Key = "Symbol" Then
            ' An empty icon cell means there is no document, so nothing opens and the flag stays
            ' unset.
            If e.Cell.Text = "" Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            ' Marks the double-click as used so the row double-click that follows does not also
            ' open the edit dialog.
            DocumentClick = True
            Dim rCLS As New GBO.GFALL
            rCLS = mGFALLListe.Get_GFALL(UltraGrid1.ActiveRow.ListIndex + 1)
            GBO.A_BO.ShowGfallDocument(rCLS.GFgfnummer, 1)
            Me.Cursor = Cursors.Default
        End If
        If e.Cell.Column.Key = "Wiedervorlage" Then
            If e.Cell.Text = "" Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            DocumentClick = True
            Dim rWV As New GBO.WIEDERVORLAGE
            ' The follow-up is read by the id stored in the hidden WiedervorlageId cell, not
            ' through the case list.
            rWV = rWV.Read_WIEDERVORLAGE(UltraGrid1.ActiveRow.Cells("WiedervorlageId").Value)
            Dim xArgs As New WIEDERVORLAGE_Args(rWV)
            Dim fNeu As New FormWindow
            Dim xDTL As New WIEDERVORLAGE_DTL
            ' Opens the follow-up detail dialog with the type, user, date, subject, text and case
            ' number read from that record.
            Call xDTL.WIEDERVORLAGE_DTL_show("", xArgs, rWV.TMNart, rWV.TMNbenutzer, rWV.TMNdatum, rWV.TMNsubject, rWV.TMNtext, rWV.TMNgfnummer, 0, 0, "", 0, 0, Nothing)
            fNeu.Controls.Add(xDTL)
            fNeu.Text = "   Wiedervorlage"
            fNeu.ShowDialog()
            fNeu.Dispose()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Opens the edit dialog for the row unless a cell double-click has just opened a document or
    ''' follow-up; in that case it only resets the flag.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        If DocumentClick = True Then
            DocumentClick = False
        Else
            Call Update_Record("UPD")
            UltraGrid1.Selected.Rows.Clear()
        End If

    End Sub


    ''' <summary>
    ''' Runs when the table is bound; saved layouts are applied first, then the fixed settings below
    ''' adjust the result.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim gridLayoutFile As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim gridTempFile As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"

        ' The per-user layout written by AfterColPosChanged wins over the shared file in the
        ' config folder.
        If VELLENIA.syFunktionen.FileExists(gridTempFile) Then
            UltraGrid1.DisplayLayout.LoadFromXml(gridTempFile)
        ElseIf VELLENIA.syFunktionen.FileExists(gridLayoutFile) Then
            UltraGrid1.DisplayLayout.LoadFromXml(gridLayoutFile)
        End If


        Dim xmlFile As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        Dim xmlBenutzer As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"

        ' Toolbar layout follows the same order; the per-user file is written by
        ' Toolbar_ToolbarModified.
        If VELLENIA.syFunktionen.FileExists(xmlBenutzer) Then
            Toolbar.LoadFromXml(xmlBenutzer)
        ElseIf VELLENIA.syFunktionen.FileExists(xmlFile) Then
            Toolbar.LoadFromXml(xmlFile)
        End If

        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        ' Filters loaded from a saved layout are cleared, so each load starts unfiltered.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        ' When option PARSY3.x6 is "N" the Klasse column is hidden and also removed from the
        ' column chooser, so the user cannot show it again.
        If GBO.Programmoptionen.PARSY3.x6 = "N" Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Klasse").Hidden = True
            UltraGrid1.DisplayLayout.Bands(0).Columns("Klasse").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        End If

        If GBO.Programmoptionen.PARSY4.x5 = "J" Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Bemerkungen").CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        End If

        ' Runs only while the column is not yet NoEdit; once a saved layout carries NoEdit, this
        ' block is skipped and the column's width and visibility come from that layout, so a user
        ' who shows it keeps it shown.
        If UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").ColumnChooserCaption = "Anlagen"
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").Header.Caption = ""
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").Width = 25
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").MinWidth = 25
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").MaxWidth = 25
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").Hidden = True
        End If

        ' Same pattern: the description column starts hidden and read-only until a saved layout
        ' takes over.
        If UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").Hidden = True
        End If

        ' When gTHpgm is set, four tools are hidden; the empty catch ignores a toolbar layout in
        ' which one of these keys does not exist.
        If VELLENIA.syKonstanten.gTHpgm Then
            Try
                With Toolbar
                    .Tools("Neu").SharedProps.Visible = False
                    .Tools("Neues eMail").SharedProps.Visible = False
                    .Tools("Kopieren").SharedProps.Visible = False
                    .Tools("Export").SharedProps.Visible = False
                End With
            Catch ex As Exception
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Runs per row: Klasse cells are read-only whenever the column may be shown, and the follow-up
    ''' id cell is hidden in each row.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        If GBO.Programmoptionen.PARSY3.x6 <> "N" Then
            e.Row.Cells("Klasse").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        End If
        e.Row.Cells("WiedervorlageId").Hidden = True

    End Sub

    ''' <summary>
    ''' Saves the full layout to the per-user file after each column move; InitializeLayout prefers
    ''' this file on the next load.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim xmlFile As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(xmlFile, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
    End Sub

    ''' <summary>
    ''' Saves the toolbar to the per-user file after each change, which InitializeLayout loads
    ''' before the shared file.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim xmlFile As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(xmlFile, True)
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Keep original data format. 
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' The workbook uses the invariant culture, so number and date formatting in the file does
        ' not depend on the user's regional settings.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Cells of Bitmap columns, the three icon columns here, are left out of the export.
        If e.GridColumn.DataType.Name = "Bitmap" Then e.Cancel = True

    End Sub

    ''' <summary>
    ''' Boolean cell values are rewritten after export: "False" becomes an empty cell and "True"
    ''' becomes "x".
    ''' </summary>
    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        If Not e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value Is Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = String.Empty
            End If
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
            End If

        End If
    End Sub

    ''' <summary>
    ''' nModus "UPD" edits the active row's case; "NEW" first inserts an empty case and then opens
    ''' it, deleting it again if the dialog ends with "exit".
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Try

            Dim rGFALL As New GBO.GFALL
            Dim rGFnew As New GBO.GFALL
            Dim lGFgfnummer As Long

            If nModus = "UPD" Then
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                    Exit Sub
                End If

                ' The variable first holds the list position and is then replaced by the case
                ' number of that entry.
                lGFgfnummer = UltraGrid1.ActiveRow.ListIndex + 1
                rGFALL = mGFALLListe.Get_GFALL(lGFgfnummer)
                lGFgfnummer = rGFALL.GFgfnummer
            Else
                ' The new case is inserted before the dialog opens, so the dialog edits an
                ' existing record and Read_GFALL below can find it.
                rGFnew.GFgfnummer = GBO.A_BO.GetNewRecordID("GF")
                rGFnew.GFprojektnr = lProjektnr
                rGFnew.GFkvertragsnr = lGFkvertragsnr
                rGFnew.GFlink = ""
                rGFnew.GFeinheitennr = ""
                rGFnew.GFsortierung = "0"
                rGFnew.Insert_GFALL(rGFnew)
                lGFgfnummer = rGFnew.GFgfnummer
            End If

            ' Reads the case again from the database so the dialog shows current data rather than
            ' the list copy.
            rGFALL = rGFALL.Read_GFALL(lGFgfnummer)

            Dim e1 As New GFALL_Args(rGFALL)
            Dim fNeu As New FormWindow
            Dim xDTL As New GFALL_DTL
            Call xDTL.GFALL_DTL_show("", e1, True)
            fNeu.Controls.Add(xDTL)

            If nModus = "NEW" Then fNeu.Text = "   Neuanlage"
            If nModus = "UPD" Then fNeu.Text = "   Ändern"
            ' Level "1" overrides the title set above, whatever the mode.
            If gSec = "1" Then fNeu.Text = "   Anzeige"

            fNeu.ShowDialog()
            fNeu.Dispose()


            ' gCmdRC is set by the dialog; "exit" on a new case removes the placeholder inserted
            ' above, with 0 as the template number.
            If VELLENIA.syKonstanten.gCmdRC = "exit" And nModus = "NEW" Then
                Call GBO.A_BO.Geschäftsfall_löschen(lGFgfnummer, 0)
            End If

            ' When the dialog left a document path in GFdokument, that file is opened for viewing.
            If xDTL.GFdokument <> "" Then
                Cursor = Cursors.WaitCursor
                VELLENIA.syFunktionen.P_OpenFile(xDTL.GFdokument, "VIEW")
                Cursor = Cursors.Default
            End If

            ' Only "ok" reloads the list; other results leave the grid unchanged.
            If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                Call Gfall_LST_GFkvertragsnr_show(lGFkvertragsnr, lProjektnr)
            End If

        Catch ex1 As Exception
            ' The exception goes to the caller; from the toolbar it ends in that handler's message
            ' box.
            Throw ex1
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the selected cases after a confirmation, skipping cases with template number -1 and,
    ''' when option PARSY1.x1 is "J", cases created by another user unless released below.
    ''' </summary>
    Private Sub Delete_Record()

        Dim rGFALL As New GBO.GFALL
        Dim lcount As Long
        Dim lDEL As Boolean

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung GFALL")
            Exit Sub
        End If

        If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
        If UltraGrid1.Selected.Rows.Count = 0 Then
            MsgBox("Kein Dokument zum Löschen ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        ' The prompt names the number of cases when more than one row is selected.
        If UltraGrid1.Selected.Rows.Count = 1 Then
            VELLENIA.syKonstanten.rC = MsgBox("Geschäftsfall löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        Else
            VELLENIA.syKonstanten.rC = MsgBox(UltraGrid1.Selected.Rows.Count & " Geschäftsfälle löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        End If
        ' The answer is kept in the shared global rC.
        If VELLENIA.syKonstanten.rC = MsgBoxResult.No Then Exit Sub


        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows


            lcount = lcount + 1
            rGFALL = mGFALLListe.Get_GFALL(row.ListIndex + 1)

            ' Cases with template number -1 are skipped; the message appears only when a single
            ' row is selected, so in a multi-row delete they are passed over silently.
            If rGFALL.GFgfvorlagenr = -1 Then
                If UltraGrid1.Selected.Rows.Count = 1 Then MsgBox("Geschäftsfall aus Anwendung kann nur durch Anwendung gelöscht werden", MsgBoxStyle.Information, "Geschäftsfall löschen")
            Else

                ' Applies when option PARSY1.x1 is "J" and the case was created by someone else.
                If GBO.Programmoptionen.PARSY1.x1 = "J" And rGFALL.GFeruser <> VELLENIA.syKonstanten.gWinUser Then
                    ' Both prompts run only for the first row (lcount = 1), and lDEL keeps its
                    ' value for later rows: an administrator answering Yes on a first foreign case
                    ' lets later foreign cases be deleted without asking, while a first row
                    ' created by the user leaves lDEL False and later foreign cases are skipped.
                    If GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "systemverwaltung") <> "2" And lcount = 1 Then
                        lDEL = False
                        MsgBox("Geschäftsfall " & rGFALL.GFgfnummer & " kann nur vom Ersteller gelöscht werden", MsgBoxStyle.Information, "Geschäftsfall löschen")
                    End If
                    If GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "systemverwaltung") = "2" And lcount = 1 Then
                        lDEL = False
                        If MsgBox("Geschäftsfall " & rGFALL.GFgfnummer & " kann nur vom Ersteller gelöscht werden" & Chr(13) & Chr(10) & _
                        "Geschäftsfall als Systemadministrator trotzdem löschen? ", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Geschäftsfall löschen") = MsgBoxResult.Yes Then
                            lDEL = True
                        End If

                    End If

                    ' A foreign case is skipped unless lDEL is True.
                    If lDEL = False Then Continue For
                End If

                ' The template number of the case is passed along with the case number.
                GBO.A_BO.Geschäftsfall_löschen(rGFALL.GFgfnummer, rGFALL.GFgfvorlagenr)
            End If


        Next

        ' Reloads the list first; the event then passes the last processed record with its number
        ' set to 0.
        Call Gfall_LST_GFkvertragsnr_show(lGFkvertragsnr, lProjektnr)

        rGFALL.GFgfnummer = 0
        Dim e1 As New GFALL_Args(rGFALL)
        RaiseEvent Gfall_LST_GFkvertragsnr_Click(Me, e1)

    End Sub

    ''' <summary>
    ''' Delete deletes the selected or active rows and Enter opens the active case for editing; both
    ''' need an active row.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown

        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            Call Delete_Record()
        End If

        If e.KeyCode = Keys.Enter Then
            Call Update_Record("UPD")
        End If

    End Sub

    ''' <summary>
    ''' Creates a copy of the active case, opens it in the detail dialog and deletes the copy again
    ''' if the dialog ends with "exit".
    ''' </summary>
    Private Sub Copy_Record()

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
            Exit Sub
        End If

        Dim rGFALL As New GBO.GFALL
        rGFALL = mGFALLListe.Get_GFALL(UltraGrid1.ActiveRow.ListIndex + 1)

        ' Kontrolle ob Original aus Anwendung
        If rGFALL.GFgfvorlagenr = -1 Then
            MsgBox("Geschäftsfall aus Anwendung kann nicht kopiert werden", MsgBoxStyle.Information, "Geschäftsfall kopieren")
            Exit Sub
        End If

        ' Returns the new case number; 0 or less means no copy was made and nothing else happens.
        Dim lGFgfnummer As Long = GBO.A_BO.Geschäftsfall_kopieren(rGFALL)

        If lGFgfnummer <= 0 Then Exit Sub

        Dim xDTL As New GFALL_DTL

        Cursor = Cursors.Default
        rGFALL = rGFALL.Read_GFALL(lGFgfnummer)
        Dim e1 As New GFALL_Args(rGFALL)
        Dim fNeu As New FormWindow
        ' Unlike Update_Record, False is passed as the last argument of the dialog.
        Call xDTL.GFALL_DTL_show("", e1, False)
        fNeu.Controls.Add(xDTL)

        fNeu.Text = "   Kopieren"
        fNeu.ShowDialog()
        fNeu.Dispose()

        ' Closing with "exit" deletes the copy, so a cancelled copy leaves nothing behind.
        If VELLENIA.syKonstanten.gCmdRC = "exit" Then
            Call GBO.A_BO.Geschäftsfall_löschen(lGFgfnummer, 0)
        End If

        If xDTL.GFdokument <> "" Then
            Cursor = Cursors.WaitCursor
            VELLENIA.syFunktionen.P_OpenFile(xDTL.GFdokument, "VIEW")
            Cursor = Cursors.Default
        End If

        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Call Gfall_LST_GFkvertragsnr_show(lGFkvertragsnr, lProjektnr)
        End If

    End Sub


    ''' <summary>
    ''' Collects the main document and chosen attachments of every selected case into xDOC in format
    ''' nFormat and opens the mail dialog with them; no recipient addresses are prefilled.
    ''' </summary>
    Private Sub Send_Document(ByVal nFormat As String)

        If VELLENIA.syFunktionen.CHeckOutlook(False) = False Then Exit Sub

        ' Adds the active row to the selection; the toolbar handler has already made sure at least
        ' one row is selected.
        UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)

        Dim rGFALL As New GBO.GFALL
        Dim rST As New GBO.MIVILOR
        Dim xADR As New ArrayList
        Dim xDOC As New ArrayList

        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows
            rGFALL = mGFALLListe.Get_GFALL(row.ListIndex + 1)
            ' Reads the case again so the current GFAstoreid is used.
            rGFALL = rGFALL.Read_GFALL(rGFALL.GFgfnummer)
            ' GFdok2Mail receives the current list and its result replaces xDOC, so documents from
            ' earlier rows are carried along.
            If rGFALL.GFAstoreid <> 0 Then xDOC = GBO.A_BO.GFdok2Mail(rGFALL.GFAstoreid, nFormat, xDOC, True, "")

            'Anlagen
            VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
            VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y

            Dim rSTL As New GBO.MIVILORListe
            rSTL.Load_MIVILOR_Liste("GF", "", "WHERE DGFgfnummer = " & rGFALL.GFgfnummer & " ORDER BY DGFstoreid")
            If rSTL.Count_MIVILOR > 0 Then
                ' The attachment dialog opens only when the case has attachments; "exit" ends the
                ' whole send, so documents gathered for earlier rows are not mailed.
                Dim fDocs As New Dokumente_auswählen_show(rSTL, 0, "")
                If VELLENIA.syKonstanten.gCmdRC = "exit" Then Exit Sub
                ' xST is 0-based, so position i_idx - 1 is used; each chosen attachment is
                ' appended in format nFormat.
                For i_idx As Long = 1 To fDocs.xST.Count
                    xDOC = GBO.A_BO.GFdok2Mail(fDocs.xST(i_idx - 1).ststoreid, nFormat, xDOC, True, "")
                Next
            End If
        Next

        ' The count is taken before clearing, because it decides below whether the single case's
        ' title and unit number prefill the mail.
        Dim lSelected As Integer = UltraGrid1.Selected.Rows.Count
        UltraGrid1.Selected.Rows.Clear()

        If xDOC.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Dokumente senden")
            Exit Sub
        End If

        Dim fNeu As New FormWindow
        Dim eMail As New eMailversand
        fNeu.BringToFront()
        ' With exactly one selected row, the case title and unit number prefill the mail; with
        ' more, both stay empty and only the project and contract reference are used.
        If lSelected = 1 Then
            eMail.eMailversand_show(Me, "MAILWL", rGFALL.GFprojektnr, xADR, Nothing, xDOC, rGFALL.GFbezeichnung, "MV:" & lGFkvertragsnr, "", Nothing, 0, rGFALL.GFeinheitennr, Nothing)
        Else
            eMail.eMailversand_show(Me, "MAILWL", rGFALL.GFprojektnr, xADR, Nothing, xDOC, "", "MV:" & lGFkvertragsnr, "", Nothing, 0, "", Nothing)
        End If

        fNeu.Controls.Add(eMail)
        fNeu.Text = "   Mailversand"
        fNeu.BringToFront()
        fNeu.ShowDialog()
        fNeu.Dispose()
    End Sub
    ''' <summary>
    ''' Copies the document and attachments of each selected case into the folder gTHdir under
    ''' readable names and, when gTHmail is "J", mails all copied files to the current user.
    ''' </summary>
    Private Sub Send_Document_Directory()

        Dim rGFALL As New GBO.GFALL
        Dim xADR As New ArrayList
        Dim xDOC As New ArrayList
        Dim zDOC As New ArrayList
        Dim lCount As Long
        Dim lAnlage As Long
        Dim sDatei As String

        Try

            ' Adds the active row to the selection; the toolbar handler has already made sure at
            ' least one row is selected.
            UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)

            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows
                rGFALL = mGFALLListe.Get_GFALL(row.ListIndex + 1)
                rGFALL = rGFALL.Read_GFALL(rGFALL.GFgfnummer)

                ' Removes tabs and line breaks, shortens runs of spaces, then strips characters
                ' not allowed in Windows file names, e.g. "Plan A:" + tab + "B" becomes "Plan A:B"
                ' and then "Plan AB".
                sDatei = rGFALL.GFbezeichnung.Replace(vbTab, "").Replace(vbCr, "").Replace(vbLf, "").Replace("   ", " ").Replace("  ", " ")
                sDatei = System.Text.RegularExpressions.Regex.Replace(sDatei, "[\\/:*?""<>|]", String.Empty)

                If rGFALL.GFAstoreid <> 0 Then
                    Dim rST As New GBO.MIVILOR
                    rST = rST.Read_MIVILOR(rGFALL.GFAstoreid)

                    ' The target is contract number, "_", cleaned title, "_", the case date as six
                    ' digits year-month-day, "." and the file type, e.g. "42_Plan AB_" + date +
                    ' ".pdf"; the same name is added to zDOC and used for the copy, so the mail
                    ' attaches exactly the copied files.
                    zDOC.Add(VELLENIA.syKonstanten.gTHdir & rGFALL.GFkvertragsnr & "_" & sDatei & "_" & rGFALL.GFdatum.ToString("yyMMdd") & "." & rGFALL.GFfiletype)
                    FileCopy(VELLENIA.syKonstanten.gFilePath & rST.STfilename, VELLENIA.syKonstanten.gTHdir & rGFALL.GFkvertragsnr & "_" & sDatei & "_" & rGFALL.GFdatum.ToString("yyMMdd") & "." & rGFALL.GFfiletype)
                    lCount = lCount + 1
                End If

                'Anlagen
                Dim rSTL As New GBO.MIVILORListe
                ' Attachments get their 1-based position in brackets and keep the extension of the
                ' stored file, e.g. "42_Plan AB[1]_" + date + ".docx".
                rSTL.Load_MIVILOR_Liste("GF", "", "WHERE DGFgfnummer = " & rGFALL.GFgfnummer & " ORDER BY DGFstoreid")
                For lAnlage = 1 To rSTL.Count_MIVILOR
                    Dim rSTx As New GBO.MIVILOR
                    rSTx = rSTL.Get_MIVILOR(lAnlage)
                    zDOC.Add(VELLENIA.syKonstanten.gTHdir & rGFALL.GFkvertragsnr & "_" & sDatei & "[" & lAnlage & "]_" & rGFALL.GFdatum.ToString("yyMMdd") & System.IO.Path.GetExtension(rSTx.STfilename))
                    FileCopy(VELLENIA.syKonstanten.gFilePath & rSTx.STfilename, VELLENIA.syKonstanten.gTHdir & rGFALL.GFkvertragsnr & "_" & sDatei & "[" & lAnlage & "]_" & rGFALL.GFdatum.ToString("yyMMdd") & System.IO.Path.GetExtension(rSTx.STfilename))
                    lCount = lCount + 1
                Next
            Next

            UltraGrid1.Selected.Rows.Clear()

            ' Builds the subject from the names of the contract's two addresses; a missing address
            ' leaves its name empty because the read failure is caught.
            If VELLENIA.syKonstanten.gTHmail = "J" Then 'Wird mit dem GATEWAY mitgeliefert
                Dim rADR As New GBO.ADRESSE
                Dim sMandant As String = ""
                Dim sMandant2 As String = ""
                Dim sBetreff As String = ""

                Try
                    sMandant = rADR.Read_ADRESSE(rKVK.KVKadnr, False).ADznf1
                Catch
                End Try

                Try
                    sMandant2 = rADR.Read_ADRESSE(rKVK.KVKadnr2, False).ADznf1
                Catch
                End Try

                ' A subject is built only for project numbers 809 and 807; for other projects the
                ' subject is "Dokumente für: " with nothing after it.
                If rKVK.KVKprojektnr = 809 Then
                    ' For project 809, a KVKbaulos between "1" and "3" is placed after "AG"; any
                    ' other value gives plain "AG-".
                    If rKVK.KVKbaulos >= "1" And rKVK.KVKbaulos <= "3" Then
                        ' German umlauts are spelled out, e.g. "Ä" becomes "Ae".
                        sBetreff = ("AG" & rKVK.KVKbaulos & "-" & sMandant & "/" & sMandant2).Replace("ä", "ae").Replace("ü", "ue").Replace("ö", "oe").Replace("Ä", "Ae").Replace("Ö", "Oe").Replace("Ü", "Ue")
                    Else
                        sBetreff = ("AG-" & sMandant & "/" & sMandant2).Replace("ä", "ae").Replace("ü", "ue").Replace("ö", "oe").Replace("Ä", "Ae").Replace("Ö", "Oe").Replace("Ü", "Ue")
                    End If
                End If

                If rKVK.KVKprojektnr = 807 Then
                    sBetreff = ("R-" & sMandant & "/" & sMandant2).Replace("ä", "ae").Replace("ü", "ue").Replace("ö", "oe").Replace("Ä", "Ae").Replace("Ö", "Oe").Replace("Ü", "Ue")
                End If

                ' When the second name is empty the subject ends in "/", which is removed, e.g.
                ' "R-ABC/" becomes "R-ABC"; then it is cut to its first 20 characters.
                If sBetreff.EndsWith("/") Then sBetreff = sBetreff.Substring(0, sBetreff.Length - 1)
                If Len(sBetreff) > 20 Then sBetreff = sBetreff.Substring(0, 20)


                Dim myMail As New System.Net.Mail.MailMessage

                ' PARPC4.x3 is split at "|": part 0 is the sender address, parts 1 and 2 the SMTP
                ' login name and password used below.
                myMail.From = New MailAddress(GBO.Programmoptionen.PARPC4.x3.Split("|")(0), "Pelvetor")
                myMail.To.Add(GBO.A_BO.gUSR.USRemail)
                myMail.Subject = "Dokumente für: " & sBetreff
                myMail.Body = "Dokumente für: " & sBetreff
                myMail.BodyEncoding = Encoding.UTF8
                For Each attachment As String In zDOC
                    myMail.Attachments.Add(New System.Net.Mail.Attachment(attachment))
                Next

                Dim smtp As New System.Net.Mail.SmtpClient
                ' The timeout is in milliseconds, so the send waits up to 50 seconds.
                smtp.Timeout = 50000
                ' PARPC4.x1 is split at "|": host, port, and "J" in part 2 to turn on SSL.
                smtp.Host = GBO.Programmoptionen.PARPC4.x1.Split("|")(0)
                smtp.Port = GBO.Programmoptionen.PARPC4.x1.Split("|")(1)
                smtp.EnableSsl = IIf(GBO.Programmoptionen.PARPC4.x1.Split("|")(2) = "J", True, False)

                smtp.Credentials = New System.Net.NetworkCredential(GBO.Programmoptionen.PARPC4.x3.Split("|")(1), GBO.Programmoptionen.PARPC4.x3.Split("|")(2))
                Try
                    ' A send failure is shown in a message box and the method goes on, so the
                    ' count message below still follows.
                    smtp.Send(myMail)
                Catch ex As Exception
                    MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler Email senden")
                End Try
                ' Disposing the message releases the attachment files it opened.
                myMail.Dispose()
                smtp.Dispose()
            End If

            ' lCount counts main documents and attachments together.
            If VELLENIA.syKonstanten.gTHmail = "J" Then
                If lCount = 1 Then
                    MsgBox("1 Dokument wurde exportiert und an " & vbCrLf & GBO.A_BO.gUSR.USRemail & " gesendet.", MsgBoxStyle.Information, "Dokumente exportieren")
                Else
                    MsgBox(lCount & " Dokumente wurden exportiert und an " & vbCrLf & GBO.A_BO.gUSR.USRemail & " gesendet.", MsgBoxStyle.Information, "Dokumente exportieren")
                End If
            Else
                If lCount = 1 Then
                    MsgBox("1 Dokument wurde exportiert", MsgBoxStyle.Information, "Dokumente exportieren")
                Else
                    MsgBox(lCount & " Dokumente wurden exportiert", MsgBoxStyle.Information, "Dokumente exportieren")
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Send_Document_Directory")
        End Try

    End Sub

    ''' <summary>
    ''' Accepts ordinary file drops and the shell's virtual-file formats with or without file
    ''' contents; anything else is refused.
    ''' </summary>
    Private Sub UltraGrid1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraGrid1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub


    ''' <summary>
    ''' Dropped items are handled by the GFALL_DragDrop constructor for this project and contract;
    ''' its "ok" result in gCmdRC reloads the list.
    ''' </summary>
    Private Sub UltraGrid1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraGrid1.DragDrop
        Dim s() As String = Nothing

        If lProjektnr = 0 Then
            MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "DragAndDrop")
            Exit Sub
        End If

        Dim xx As New GFALL_DragDrop(e, 0, lProjektnr, 0, lGFkvertragsnr)

        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Call Gfall_LST_GFkvertragsnr_show(lGFkvertragsnr, lProjektnr)
        End If

    End Sub

    ''' <summary>
    ''' Starts a drag of the stored files of the selected cases, main documents and attachments, as
    ''' a file list that other applications can take as a copy.
    ''' </summary>
    Private Sub UltraGrid1_SelectionDrag(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles UltraGrid1.SelectionDrag

        Dim xSTORE As GBO.MIVILOR
        Dim lMAX As Long
        Dim i_idx As Long

        If UltraGrid1.Selected.Rows.Count > 0 Then

            Dim ob As New System.Windows.Forms.DataObject
            Dim xx As New ArrayList
            Dim rGFALL As New GBO.GFALL
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows
                rGFALL = mGFALLListe.Get_GFALL(row.ListIndex + 1)
                If rGFALL.GFAstoreid <> 0 Then
                    Dim rST As New GBO.MIVILOR
                    rST = rST.Read_MIVILOR(rGFALL.GFAstoreid)
                    ' Each stored file path is passed through xFilePath before it goes into the
                    ' drag list.
                    xx.Add(VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & rST.STfilename))
                    OutDrag = True
                End If

                'Anlagen
                Dim rSTL As New GBO.MIVILORListe
                rSTL.Load_MIVILOR_Liste("GF", "", "WHERE DGFgfnummer = " & rGFALL.GFgfnummer & " ORDER BY DGFstoreid")
                If rSTL.Count_MIVILOR > 0 Then
                    For i_idx = 1 To rSTL.Count_MIVILOR
                        xSTORE = rSTL.Get_MIVILOR(i_idx)
                        xx.Add(VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & xSTORE.STfilename))
                        OutDrag = True
                    Next
                End If
            Next

            If OutDrag = True Then
                ' The file list is offered as a string array, and the selected rows are added as a
                ' second data format.
                ob.SetData(DataFormats.FileDrop, CType(xx.ToArray(GetType(String)), String()))
                ob.SetData(UltraGrid1.Selected.Rows)
                ' DoDragDrop returns only when the drag ends, so OutDrag is reset and the list
                ' reloaded after the drop.
                UltraGrid1.DoDragDrop(ob, DragDropEffects.Copy)
                OutDrag = False
                Call Gfall_LST_GFkvertragsnr_show(lGFkvertragsnr, lProjektnr)
            End If
        End If
    End Sub


End Class
