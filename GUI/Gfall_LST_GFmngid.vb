''' <summary>
''' Lists the business cases (GBO.GFALL) attached to one defect record (GBO.MAENGEL) in an
''' Infragistics grid fed from a DataTable, and lets the user create, edit, copy, delete, mail,
''' export and drag them. Gfall_LST_GFmngid_show must run first, because it stores the defect id,
''' project number and security level that every toolbar action, dialog and reload depends on. Each
''' grid row is built from mGFALLListe in the list's own order, so handlers map a row back to its
''' record with ListIndex + 1. Dialogs report their outcome through the shared VELLENIA.gCmdRC,
''' which decides whether a pending record is deleted and whether the list is reloaded. Row clicks
''' and activations are passed on to the host as GFALL_Args events.
''' </summary>
Public Class Gfall_LST_GFmngid

    ''' <summary>
    ''' Records from the last load; grid rows are added in the same order, so
    ''' Get_GFALL(row.ListIndex + 1) returns the record behind a row.
    ''' </summary>
    Public mGFALLListe As New GBO.GFALLListe
    ''' <summary>
    ''' Defect id given to the show method; -1 yields an empty list. It is reused for new records,
    ''' the "MG:" mail reference and every reload.
    ''' </summary>
    Private lGFmangelId As Long
    Private lProjektnr As Long
    ''' <summary>
    ''' Security level from GetSecurity. "0" stops loading, "2" is required for new, change, copy
    ''' and delete, and "1" makes the detail dialog show the caption "Anzeige". It is Nothing until
    ''' show has run, so every "2" check fails until then.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Kept across reloads; only its rows are cleared, so the columns are defined once.
    ''' </summary>
    Private dT As DataTable = New DataTable
    ''' <summary>
    ''' Set when a double-click lands on an icon cell, so that the DoubleClickRow that follows
    ''' consumes it instead of opening the edit dialog.
    ''' </summary>
    Private DocumentClick As Boolean
    ''' <summary>
    ''' Defect record whose MNGeinheitennr goes into new cases and into the new-mail dialog.
    ''' </summary>
    Private rMNG As New GBO.MAENGEL

    ''' <summary>
    ''' Raised on a mouse click on a row, and by Delete_Record with case number 0 after the list has
    ''' been rebuilt.
    ''' </summary>
    Public Event Gfall_LST_GFmngid_Click As Gfall_LST_GFmngid_EventHandler
    Public Event Gfall_LST_GFmngid_Activated As Gfall_LST_GFmngid_EventHandler

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Loads the cases of defect nAnfang into the grid. The previous rows are dropped, the SQL
    ''' filter is built, the list is loaded and one DataRow is added per record. Later actions and
    ''' reloads reuse the stored parameters.
    ''' </summary>
    Public Sub Gfall_LST_GFmngid_show(ByVal nAnfang As Long, ByVal nProjektnr As Long)
        Me.lGFmangelId = nAnfang
        Me.lProjektnr = nProjektnr
        ' Runs before the On Error handler is set, so a failure here goes to the caller rather
        ' than to the message box below.
        Me.rMNG = Me.rMNG.Read_MAENGEL(Me.lGFmangelId)

        '--- falls aufruf von FIRMA
        If rMNG Is Nothing Then
            ' Empty fallback, so later reads of rMNG.MNGeinheitennr never find Nothing.
            Me.rMNG = New GBO.MAENGEL
        End If

        On Error GoTo err_Gfall_LST_GFmngid_show

        Me.gSec = GBO.A_BO.GetSecurity(VELLENIA.gWinUser, "GFALL")
        ' With level "0" the method returns before the cursor changes and before the rows are
        ' cleared, so the grid keeps its previous contents.
        If Me.gSec = "0" Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Me.dT.Clear()

        ' DB-Tabelle initialisieren
        If dT.Columns.Count = 0 Then
            ' These column keys are also used by InitializeLayout, InitializeRow, the double-click
            ' handler and the saved layout files, so renaming one means renaming it in all of
            ' them. The three Bitmap columns hold icons and are skipped by the Excel export.
            dT.Columns.Add("Symbol", GetType(System.Drawing.Bitmap))
            dT.Columns.Add("Wiedervorlage", GetType(System.Drawing.Bitmap))
            dT.Columns.Add("Docs", GetType(System.Drawing.Bitmap))
            dT.Columns.Add("Projekt", GetType(System.Int64))
            dT.Columns.Add("Projektcode", GetType(System.String))
            dT.Columns.Add("Projektbezeichnung", GetType(System.String))
            dT.Columns.Add("Klasse", GetType(System.String))
            dT.Columns.Add("Geschäftsfall", GetType(System.Int64))
            dT.Columns.Add("Datum", GetType(System.DateTime))
            dT.Columns.Add("Bezeichnung", GetType(System.String))
            dT.Columns.Add("Name", GetType(System.String))
            dT.Columns.Add("Vorlage", GetType(System.String))
            dT.Columns.Add("Bemerkungen", GetType(System.String))
            dT.Columns.Add("geändert am", GetType(System.DateTime))
            dT.Columns.Add("geändert von", GetType(System.String))
            dT.Columns.Add("erstellt am", GetType(System.DateTime))
            dT.Columns.Add("erstellt von", GetType(System.String))
            ' Stays hidden in every row and is read back on a double-click to open the reminder.
            dT.Columns.Add("WiedervorlageId", GetType(System.Int64))
        End If

        If nAnfang = -1 Then
            ' "1=2" matches no row, so -1 gives an empty grid that still has all its columns.
            VELLENIA.gSQLwhere = "WHERE 1=2"
        Else
            ' Selects the cases of this defect, leaves out GFlink 'MG' and rows with nonzero
            ' GFVkopie, and sorts newest first by date, then by case number. The defect id is a
            ' Long, so it is concatenated as digits.
            VELLENIA.gSQLwhere = "WHERE GFMmangelId = " & nAnfang & " AND GFlink <> 'MG' AND GFVkopie = 0" & " ORDER BY GFdatum DESC, GFgfnummer DESC"
        End If
        ' The filter goes through the shared VELLENIA.gSQLwhere, and the row limit comes from
        ' VELLENIA.gSQLlimit.
        mGFALLListe.Load_GFALL_Liste_MNG(VELLENIA.gSQLlimit, VELLENIA.gSQLwhere)

        ' The list accessors are 1-based, so the loop runs from 1 to Count_GFALL.
        For lRow As Integer = 1 To mGFALLListe.Count_GFALL
            Dim gf As New GBO.GFALL
            gf = mGFALLListe.Get_GFALL(lRow)

            Dim row As DataRow = dT.NewRow()
            ' Icon cells are filled only when there is something to show. The double-click handler
            ' treats an empty cell text as "nothing to open".
            If gf.GFfiletype <> "" Then row("Symbol") = VELLENIA.syFunktionen.GetFileIcon(gf.GFfiletype)
            If gf._TMNid <> 0 Then row("Wiedervorlage") = VELLENIA.gIconPin
            If gf.GFdocs > 0 Then row("Docs") = VELLENIA.gIconAtt
            row("WiedervorlageId") = gf._TMNid
            row("Projekt") = gf.GFprojektnr
            row("Projektcode") = gf._PJkurzzeichen
            row("Projektbezeichnung") = gf._PJname
            ' Shows the label of the GFALLKLASSE code instead of the raw class code.
            row("Klasse") = GBO.A_BO.LadeCodebezeichnung("GFALLKLASSE", gf.GFklasse, "A")
            row("Geschäftsfall") = gf.GFgfnummer
            row("Bezeichnung") = gf.GFbezeichnung
            row("Name") = gf._GFVsort
            ' Dates not after 1900-01-01, including an unset DateTime (year 1), stay DBNull and
            ' display as empty. The other dates are written as short-date strings into a DateTime
            ' column.
            If gf.GFdatum > CDate("01.01.1900") Then row("Datum") = Format(gf.GFdatum, "d")
            row("geändert von") = gf.GFaeuser
            If gf.GFaeda > CDate("01.01.1900") Then row("geändert am") = Format(gf.GFaeda, "d")
            row("Vorlage") = gf._GVLbezeichnung
            row("Bemerkungen") = gf.GFbemerkung
            If gf.GFerda > CDate("01.01.1900") Then row("erstellt am") = Format(gf.GFerda, "d")
            row("erstellt von") = gf.GFeruser
            dT.Rows.Add(row)
        Next

        ' Rebinding fires InitializeLayout and InitializeRow. Clearing ActiveRow means no row
        ' starts out activated.
        UltraGrid1.DataSource = dT
        UltraGrid1.ActiveRow = Nothing
        Me.Cursor = Cursors.Default
        Exit Sub

err_Gfall_LST_GFmngid_show:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GFALL_LST_show")
    End Sub
#Region "Toolbar"

    ''' <summary>
    ''' Dispatches on the tool key, so the keys must match the toolbar definition, which may come
    ''' from a saved file. Exceptions from the called helpers also end up in the On Error handler.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo err_Toolbar_ToolClick
        Select Case e.Tool.Key
            Case "Neu"
                ' New, change and copy are checked here; Delete_Record checks its own permission.
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung GFALL")
                    Exit Sub
                End If
                Update_Record("NEW")

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung GFALL")
                    Exit Sub
                End If
                Update_Record("UPD")

            Case "Löschen"
                Delete_Record()

            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)


            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

            Case "Senden_PDF"
                ' If nothing is selected, the active row becomes the selection, so sending works
                ' with a single focused row.
                If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
                If UltraGrid1.Selected.Rows.Count = 0 Then
                    MsgBox("Kein Dokument für Versand ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Send_Document("PDF")

            Case "Senden_Original"
                If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
                If UltraGrid1.Selected.Rows.Count = 0 Then
                    MsgBox("Kein Dokument für Versand ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Send_Document("ORIG")

            Case "Neues eMail"
                If Not VELLENIA.syFunktionen.CHeckOutlook() Then Exit Sub
                Dim Window As New FormWindow
                Dim ctrl As New eMailversand
                Dim xEB As New ArrayList
                Dim xAB As New ArrayList
                ' Opens an empty new mail for the defect: project number, empty recipient and
                ' attachment lists, the reference "MG:" plus the defect id, and the defect's units
                ' number.
                ctrl.eMailversand_show(Me, "MAILWL", lProjektnr, xEB, Nothing, xAB, "", "MG:" & lGFmangelId, "", Nothing, 0, rMNG.MNGeinheitennr, Nothing)
                Window.Controls.Add(ctrl)
                Window.Text = "   Mailversand"
                Window.ShowDialog()
                Window.Dispose()

            Case "Export"
                '/*** Vorbelegungen
                SaveFileDialog1.InitialDirectory = VELLENIA.gUserApplPath & "\temp"
                ' Proposes Geschäftsfälle.xlsx in the user's temp folder.
                SaveFileDialog1.FileName = VELLENIA.gUserApplPath & "\temp\Geschäftsfälle.xlsx"
                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    If SaveFileDialog1.FileName = Nothing Then Exit Sub
                    ' Appends the extension when it is missing, for example "Liste" becomes
                    ' "Liste.xlsx". The check ignores case.
                    If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                    ' Opens the workbook for viewing only if the export actually produced the
                    ' file.
                    If VELLENIA.syFunktionen.FileExists(SaveFileDialog1.FileName) Then VELLENIA.syFunktionen.P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                End If

            Case "Kopieren"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung GFALL")
                    Exit Sub
                End If
                Copy_Record()

            Case "Filter löschen"
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        End Select
        ' Clears the selection after every tool that finishes normally, including the rows that
        ' the send branches added. Branches that leave with Exit Sub keep their selection.
        UltraGrid1.Selected.Rows.Clear()
        Exit Sub

err_Toolbar_ToolClick:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

#End Region
#Region "UltraGrid"

    ''' <summary>
    ''' Passes the newly activated row's record to the host through the Activated event.
    ''' </summary>
    Private Sub UltraGrid1_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.AfterRowActivate
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        Dim gf As New GBO.GFALL
        gf = mGFALLListe.Get_GFALL(UltraGrid1.ActiveRow.ListIndex + 1)
        Dim args As New GFALL_Args(gf)
        RaiseEvent Gfall_LST_GFmngid_Activated(Me, args)
    End Sub

    Private Sub UltraGrid1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraGrid1.MouseClick
        ' Hit-tests the click point up to its row element. Clicks on headers or empty grid space
        ' find no row and raise nothing.
        Dim row As Infragistics.Win.UltraWinGrid.RowUIElement = CType(Me.UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
        If row Is Nothing Then Exit Sub
        Dim index As Long
        Dim gf As New GBO.GFALL
        index = row.Row.ListIndex + 1
        gf = mGFALLListe.Get_GFALL(index)
        Dim args As New GFALL_Args(gf)
        RaiseEvent Gfall_LST_GFmngid_Click(Me, args)
    End Sub

    ''' <summary>
    ''' A double-click on the Symbol icon opens the case's document. A double-click on the pin opens
    ''' the reminder detail dialog. Both use the active row rather than the clicked cell's row.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        If e.Cell.Column.Key = "Symbol" Then
            If e.Cell.Text = "" Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            ' Tells DoubleClickRow to ignore this double-click.
            DocumentClick = True
            Dim gf As New GBO.GFALL
            gf = mGFALLListe.Get_GFALL(UltraGrid1.ActiveRow.ListIndex + 1)
            GBO.A_BO.ShowGfallDocument(gf.GFgfnummer, 1)
            Me.Cursor = Cursors.Default
        End If

        If e.Cell.Column.Key = "Wiedervorlage" Then
            If e.Cell.Text = "" Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            DocumentClick = True
            Dim rWIE As New GBO.WIEDERVORLAGE
            ' Reads the reminder through the hidden WiedervorlageId of the active row.
            rWIE = rWIE.Read_WIEDERVORLAGE(UltraGrid1.ActiveRow.Cells("WiedervorlageId").Value)
            Dim args As New WIEDERVORLAGE_Args(rWIE)
            Dim win As New FormWindow
            Dim ctrl As New WIEDERVORLAGE_DTL
            ' Passes the reminder's own fields to the detail control in addition to the args.
            ctrl.WIEDERVORLAGE_DTL_show("", args, rWIE.TMNart, rWIE.TMNbenutzer, rWIE.TMNdatum, rWIE.TMNsubject, rWIE.TMNtext, rWIE.TMNgfnummer)
            win.Controls.Add(ctrl)
            win.Text = "   Wiedervorlage"
            win.ShowDialog()
            win.Dispose()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Consumes the flag set by an icon double-click. Otherwise the double-click opens the edit
        ' dialog.
        If DocumentClick = True Then
            DocumentClick = False
        Else
            Update_Record("UPD")
            UltraGrid1.Selected.Rows.Clear()
        End If
    End Sub

    ''' <summary>
    ''' The user's layout file in the application path wins over the shared file in the config
    ''' folder; with neither, the grid keeps its designer layout. The fixed settings below are
    ''' applied after loading.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' vorhandenes Layout verwenden, falls es eines gibt
        Dim xFile As String = VELLENIA.gPath & "\config\" & Me.Name & ".layout"
        Dim xUserFile As String = VELLENIA.gUserApplPath & "\" & Me.Name & ".layout"
        If VELLENIA.syFunktionen.FileExists(xUserFile) Then
            UltraGrid1.DisplayLayout.LoadFromXml(xUserFile)
        Else
            If VELLENIA.syFunktionen.FileExists(xFile) Then UltraGrid1.DisplayLayout.LoadFromXml(xFile)
        End If

        ' vorhandenes Layout verwenden, falls es eines gibt
        xFile = VELLENIA.gPath & "\config\" & Me.Name & ".toolbar"
        ' Toolbar layout uses the same rule: the user file first, then the config file.
        xUserFile = VELLENIA.gUserApplPath & "\" & Me.Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(xUserFile) Then
            Toolbar.LoadFromXml(xUserFile)
        Else
            If VELLENIA.syFunktionen.FileExists(xFile) Then Toolbar.LoadFromXml(xFile)
        End If

        ' Appearance
        Toolbar.DockAreaAppearance = VELLENIA.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.gappGridRow

        'Filter löschen
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        ' When PARSY3.x6 is "N", Klasse is hidden and also removed from the column chooser, so the
        ' user can't show it again.
        If GBO.PARSY3.x6 = "N" Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Klasse").Hidden = True
            UltraGrid1.DisplayLayout.Bands(0).Columns("Klasse").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
        End If

        If GBO.PARSY4.x5 = "J" Then
            ' Lets long remarks wrap onto several lines when PARSY4.x5 is "J".
            UltraGrid1.DisplayLayout.Bands(0).Columns("Bemerkungen").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        End If

        ' Runs only while Docs is not yet NoEdit. The block itself sets NoEdit, so these defaults
        ' (hidden, 25 pixels, no header text, no filter) are skipped whenever the layout already
        ' has that setting.
        If UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").ColumnChooserCaption = "Anlagen"
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").Header.Caption = ""
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").Width = 25
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").MinWidth = 25
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").MaxWidth = 25
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").Hidden = True
        End If

        ' Same NoEdit guard: Projektbezeichnung becomes read-only and starts hidden.
        If UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").Hidden = True
        End If

    End Sub

    ''' <summary>
    ''' Runs for each bound row. Klasse is locked only when it is visible, and the reminder id cell
    ''' is hidden in every row.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        If GBO.PARSY3.x6 <> "N" Then
            e.Row.Cells("Klasse").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        End If

        e.Row.Cells("WiedervorlageId").Hidden = True
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        '*** Layout speichern
        Dim xFile As String = VELLENIA.gUserApplPath & "\" & Me.Name & ".layout"
        ' Saves the layout to the user file on every column move, which InitializeLayout prefers
        ' on the next load. The cast number selects which property categories are saved.
        UltraGrid1.DisplayLayout.SaveAsXml(xFile, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

#End Region
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        '*** Toolbar speichern
        Dim xFile As String = VELLENIA.gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Any toolbar customization is saved to the user file that InitializeLayout loads first.
        Toolbar.SaveAsXml(xFile, True)
    End Sub
    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Uses the grid column's .NET format string for the Excel cell format, so the workbook
        ' looks like the grid.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' Invariant culture makes the workbook's formatting independent of the user's regional
        ' settings.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Bitmap columns (the icons) are left out of the export.
        If e.GridColumn.DataType.Name = "Bitmap" Then e.Cancel = True
    End Sub

    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value IsNot Nothing Then
            ' Boolean cell values become text after export: False becomes an empty cell and True
            ' becomes "x".
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
        End If
    End Sub

#Region "Funktionen"

    ''' <summary>
    ''' nModus "NEW" inserts a new case before the dialog opens; "UPD" edits the active row's case.
    ''' Both read the record again from the database, open GFALL_DTL modally and act on
    ''' VELLENIA.gCmdRC afterwards.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Try
            Dim rDAT As New GBO.GFALL
            Dim rNEW As New GBO.GFALL
            Dim lIndex As Long

            If nModus = "UPD" Then
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                    Exit Sub
                End If
                lIndex = UltraGrid1.ActiveRow.ListIndex + 1
                rDAT = mGFALLListe.Get_GFALL(lIndex)
                ' lIndex first holds the list position, then the case number that Read_GFALL needs
                ' below.
                lIndex = rDAT.GFgfnummer
            Else
                ' A new case gets a fresh "GF" id, the current project, defect and units, and sort
                ' value "0". It is inserted at once so the dialog edits an existing row.
                rNEW.GFgfnummer = GBO.A_BO.GetNewRecordID("GF")
                rNEW.GFprojektnr = Me.lProjektnr
                rNEW.GFmangelId = Me.lGFmangelId
                rNEW.GFeinheitennr = rMNG.MNGeinheitennr
                rNEW.GFsortierung = "0"
                rNEW.Insert_GFALL(rNEW)
                lIndex = rNEW.GFgfnummer
            End If

            ' Always reloads from the database, so the dialog never works on the possibly stale
            ' list copy.
            rDAT = rDAT.Read_GFALL(lIndex)
            Dim args As New GFALL_Args(rDAT)
            Dim Window As New FormWindow
            Dim ctrl As New GFALL_DTL
            ctrl.GFALL_DTL_show("", args, True)
            Window.Controls.Add(ctrl)
            If nModus = "NEW" Then Window.Text = "   Neuanlage"
            If nModus = "UPD" Then Window.Text = "   Ändern"
            ' With level "1" the caption changes to display mode, whichever mode was asked for.
            If Me.gSec = "1" Then Window.Text = "   Anzeige"
            Window.ShowDialog()
            Window.Dispose()


            If VELLENIA.gCmdRC = "exit" And nModus = "NEW" Then
                ' Leaving the dialog with "exit" deletes the record inserted just before, so a
                ' cancelled new case leaves nothing behind.
                Call GBO.A_BO.Geschäftsfall_löschen(lIndex)
            End If

            '*** Dokument öffnen
            If ctrl.GFdokument <> "" Then
                Me.Cursor = Cursors.WaitCursor
                VELLENIA.syFunktionen.P_OpenFile(ctrl.GFdokument, "VIEW")
                Me.Cursor = Cursors.Default
            End If

            ' The list is reloaded only when the dialog returns "ok".
            If VELLENIA.gCmdRC = "ok" Then Gfall_LST_GFmngid_show(Me.lGFmangelId, Me.lProjektnr)

        Catch ex As Exception
            ' Rethrows to the caller. When called from ToolClick, the On Error handler there shows
            ' it as a message.
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected cases, or the active row if nothing is selected, after one confirmation
    ''' that states the count. Cases with GFgfvorlagenr -1 are skipped. When PARSY1.x1 is "J", only
    ''' the creator may delete a case, unless a user with systemverwaltung level "2" confirms the
    ''' override. The list is reloaded once at the end.
    ''' </summary>
    Private Sub Delete_Record()
        Dim i As Long
        If Me.gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung GFALL")
            Exit Sub
        End If
        If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
        If UltraGrid1.Selected.Rows.Count = 0 Then
            MsgBox("Kein Dokument zum Löschen ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim rDAT As New GBO.GFALL

        If UltraGrid1.Selected.Rows.Count = 1 Then
            ' The answer is kept in the shared VELLENIA.rC.
            VELLENIA.rC = MsgBox("Geschäftsfall löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        Else
            VELLENIA.rC = MsgBox(UltraGrid1.Selected.Rows.Count & " Geschäftsfälle löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        End If
        If VELLENIA.rC = vbNo Then Exit Sub

        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows
            Dim docl As Boolean
            ' i counts every processed row, skipped ones included. The creator messages and the
            ' override prompt appear only while i is 1, that is, for the first selected row.
            i += 1
            rDAT = mGFALLListe.Get_GFALL(row.ListIndex + 1)
            '*** Test auf Erstellung aus Anwendung
            If rDAT.GFgfvorlagenr = -1 Then
                ' The notice appears only when a single row was selected; in a multi-row delete
                ' these cases are skipped silently.
                If UltraGrid1.Selected.Rows.Count = 1 Then MsgBox("Geschäftsfall aus Anwendung kann nur durch Anwendung gelöscht werden", MsgBoxStyle.Information, "Geschäftsfall löschen")
                Continue For
            Else
                If GBO.PARSY1.x1 = "J" And rDAT.GFeruser <> VELLENIA.gWinUser Then
                    If GBO.A_BO.GetSecurity(VELLENIA.gWinUser, "systemverwaltung") <> "2" And i = 1 Then
                        docl = False
                        MsgBox("Geschäftsfall " & rDAT.GFgfnummer & " kann nur vom Ersteller gelöscht werden", MsgBoxStyle.Information, "Geschäftsfall löschen")
                    End If
                    If GBO.A_BO.GetSecurity(VELLENIA.gWinUser, "systemverwaltung") = "2" And i = 1 Then
                        docl = False
                        If MsgBox("Geschäftsfall " & rDAT.GFgfnummer & " kann nur vom Ersteller gelöscht werden" & vbCrLf & "Geschäftsfall als Systemadministrator trotzdem löschen? ", MsgBoxStyle.YesNo + MsgBoxStyle.Information, "Geschäftsfall löschen") = MsgBoxResult.Yes Then
                            docl = True
                        End If
                    End If
                    If docl = False Then
                        Continue For
                    End If
                End If


                ' Deletes using both the case number and its template number.
                GBO.A_BO.Geschäftsfall_löschen(rDAT.GFgfnummer, rDAT.GFgfvorlagenr)
            End If

        Next
        Call Gfall_LST_GFmngid_show(Me.lGFmangelId, Me.lProjektnr)

        ' After the reload, Click is raised with a record whose GFgfnummer is 0. This is the last
        ' processed record, or an empty one if none was processed.
        rDAT.GFgfnummer = 0
        Dim args As New GFALL_Args(rDAT)
        RaiseEvent Gfall_LST_GFmngid_Click(Me, args)

    End Sub

    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        ' Delete and Enter do nothing unless a row is active; Enter opens the edit dialog.
        If e.KeyCode = Keys.Delete Then Delete_Record()
        If e.KeyCode = Keys.Enter Then Update_Record("UPD")
    End Sub

    ''' <summary>
    ''' Copies the active case through Geschäftsfall_kopieren and opens the copy in GFALL_DTL.
    ''' Leaving the dialog with "exit" deletes the copy, and "ok" reloads the list, as in
    ''' Update_Record for a new case.
    ''' </summary>
    Private Sub Copy_Record()
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
            Exit Sub
        End If

        Dim rDAT As New GBO.GFALL
        rDAT = mGFALLListe.Get_GFALL(UltraGrid1.ActiveRow.ListIndex + 1)

        '*** Test auf Erstellung aus Anwendung
        If rDAT.GFgfvorlagenr = -1 Then
            MsgBox("Geschäftsfall aus Anwendung kann nicht kopiert werden", MsgBoxStyle.Information, "Geschäftsfall kopieren")
            Exit Sub
        End If

        Dim lKopiertIndex As Long = GBO.A_BO.Geschäftsfall_kopieren(rDAT)
        ' A number of zero or less means no copy was made, so no dialog opens.
        If lKopiertIndex <= 0 Then Exit Sub

        Dim args As GFALL_Args
        Dim Window As FormWindow
        Dim ctrl As New GFALL_DTL

        Me.Cursor = Cursors.Default
        rDAT = rDAT.Read_GFALL(lKopiertIndex)
        args = New GFALL_Args(rDAT)
        Window = New FormWindow
        ' Unlike Update_Record, which passes True, the copy dialog gets False as its third
        ' argument.
        ctrl.GFALL_DTL_show("", args, False)
        Window.Controls.Add(ctrl)

        Window.Text = "   Kopieren"
        Window.ShowDialog()
        Window.Dispose()

        If VELLENIA.gCmdRC = "exit" Then
            Call GBO.A_BO.Geschäftsfall_löschen(lKopiertIndex)
        End If
        If ctrl.GFdokument <> "" Then
            Me.Cursor = Cursors.WaitCursor
            VELLENIA.syFunktionen.P_OpenFile(ctrl.GFdokument, "VIEW")
            Me.Cursor = Cursors.Default
        End If
        If VELLENIA.gCmdRC = "ok" Then Call Gfall_LST_GFmngid_show(Me.lGFmangelId, Me.lProjektnr)

    End Sub

    ''' <summary>
    ''' nFormat ("PDF" or "ORIG") is passed on to GFdok2Mail. For each selected case, the record is
    ''' read again, its own stored document is added, and the user may pick more documents from a
    ''' chooser. Everything collected goes into one eMailversand dialog.
    ''' </summary>
    Private Sub Send_Document(ByVal nFormat As String)
        If Not VELLENIA.syFunktionen.CHeckOutlook() Then Exit Sub

        ' Adds the active row even when rows are already selected.
        UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)

        Dim rGFA As New GBO.GFALL
        Dim rst As New GBO.MIVILOR
        Dim lstore As Long
        Dim xEB As New ArrayList
        Dim xAB As New ArrayList

        ' Array füllen
        For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows
            rGFA = mGFALLListe.Get_GFALL(row.ListIndex + 1)
            ' Reads the record again so that GFAstoreid and the other fields are current.
            rGFA = rGFA.Read_GFALL(rGFA.GFgfnummer)

            '*** Dokument hinzufügen
            If rGFA.GFAstoreid <> 0 Then
                ' GFdok2Mail returns the attachment list with the new entries, so xAB is assigned
                ' its result each time.
                xAB = GBO.A_BO.GFdok2Mail(rGFA.GFAstoreid, nFormat, xAB, True)
            End If

            ' Stores the current mouse position in the shared globals before the chooser is
            ' created.
            VELLENIA.gMousePosX = Windows.Forms.Control.MousePosition.X
            VELLENIA.gMousePosY = Windows.Forms.Control.MousePosition.Y
            Dim xST As New GBO.MIVILORListe
            xST.Load_MIVILOR_Liste("GF", "", "WHERE DGFgfnummer = " & rGFA.GFgfnummer & " ORDER BY DGFstoreid")
            If xST.Count_MIVILOR > 0 Then
                Dim ctrl As New Dokumente_auswählen_show(xST)
                ' Leaving the chooser with "exit" stops the whole send, and the selection is not
                ' cleared.
                If VELLENIA.gCmdRC = "exit" Then Exit Sub
                ' The chooser's xST is 0-based, hence lstore - 1.
                For lstore = 1 To ctrl.xST.Count
                    xAB = GBO.A_BO.GFdok2Mail(ctrl.xST(lstore - 1).ststoreid, nFormat, xAB, True)
                Next
            End If

        Next
        ' The count is taken before the selection is cleared, because it decides how the mail is
        ' filled in.
        Dim lSelectedCount As Integer = UltraGrid1.Selected.Rows.Count
        UltraGrid1.Selected.Rows.Clear()

        ' prüfen, ob Dokumente zum senden vorhanden
        If xAB.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Dokumente senden")
            Exit Sub
        End If

        Dim Window As New FormWindow
        Dim ctrl1 As New eMailversand
        Window.BringToFront()

        If lSelectedCount = 1 Then
            ' With one case, the subject is the case's Bezeichnung and its units number is passed.
            ' rGFA is still the last record from the loop.
            ctrl1.eMailversand_show(Me, "MAILWL", rGFA.GFprojektnr, xEB, Nothing, xAB, rGFA.GFbezeichnung, "MG:" & Me.lGFmangelId, "", Nothing, 0, rGFA.GFeinheitennr, Nothing)
        Else
            ' With several cases, the subject and units are left empty, but the project still
            ' comes from the last case.
            ctrl1.eMailversand_show(Me, "MAILWL", rGFA.GFprojektnr, xEB, Nothing, xAB, "", "MG:" & Me.lGFmangelId, "", Nothing, 0, "", Nothing)
        End If
        Window.Controls.Add(ctrl1)

        Window.Text = "   Mailversand"
        Window.BringToFront()
        Window.ShowDialog()
        Window.Dispose()

    End Sub

#End Region

    '*** Drag and Drop
    Private Sub UltraGrid1_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles UltraGrid1.DragEnter
        ' Accepts Explorer file lists and shell virtual-file descriptors (FileGroupDescriptor,
        ' with or without FileContents) as copies; any other data is refused.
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

    Private Sub UltraGrid1_DragDrop(sender As Object, e As DragEventArgs) Handles UltraGrid1.DragDrop
        Dim xDragDropFiles() As String = Nothing
        ' For a Long, Nothing means 0, so a drop is refused until a project number is set.
        If lProjektnr = Nothing Then
            MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "DragAndDrop")
            Exit Sub
        End If

        ' Only the GFALL_DragDrop constructor handles the drop, using the project and defect. Its
        ' result is read from VELLENIA.gCmdRC.
        Dim args As New GFALL_DragDrop(e, 0, lProjektnr, lGFmangelId, 0)
        If VELLENIA.gCmdRC = "ok" Then Call Gfall_LST_GFmngid_show(Me.lGFmangelId, Me.lProjektnr)
    End Sub

    '**** Drag On Row
    Private OutDrag As Boolean
    ''' <summary>
    ''' Starts an outgoing drag of the selected cases. It offers the full paths of each case's
    ''' stored document and of its MIVILOR files, plus the selected grid rows.
    ''' </summary>
    Private Sub UltraGrid1_SelectionDrag(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles UltraGrid1.SelectionDrag
        If UltraGrid1.Selected.Rows.Count > 0 Then

            Dim DataO As New System.Windows.Forms.DataObject
            Dim xObj As New ArrayList
            Dim rGFA As New GBO.GFALL
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows
                rGFA = mGFALLListe.Get_GFALL(row.ListIndex + 1)
                '*** Dokument auf Platte vorhanden
                If rGFA.GFAstoreid <> 0 Then
                    Dim rST As New GBO.MIVILOR
                    rST = rST.Read_MIVILOR(rGFA.GFAstoreid)
                    ' Both the case's own stored document and the files attached through
                    ' MIVILOR are offered as file paths.
                    xObj.Add(VELLENIA.syFunktionen.xFilePath(VELLENIA.gFilePath & rST.STfilename))
                    ' OutDrag records that at least one file was found; without one, no drag
                    ' starts.
                    OutDrag = True
                End If
                Dim xST As New GBO.MIVILORListe
                xST.Load_MIVILOR_Liste("GF", "", "WHERE DGFgfnummer = " & rGFA.GFgfnummer & " ORDER BY DGFstoreid")
                If xST.Count_MIVILOR > 0 Then
                    ' Get_MIVILOR is 1-based.
                    For i As Long = 1 To xST.Count_MIVILOR
                        xObj.Add(VELLENIA.syFunktionen.xFilePath(VELLENIA.gFilePath & xST.Get_MIVILOR(i).STfilename))
                        OutDrag = True
                    Next
                End If
            Next

            If OutDrag = True Then
                ' FileDrop takes a String array, so the ArrayList is converted. This lets targets
                ' such as Explorer receive the files.
                DataO.SetData(DataFormats.FileDrop, xObj.ToArray(GetType(String)))
                ' The selected rows are also stored, keyed by their type, for drop targets that
                ' accept grid rows.
                DataO.SetData(UltraGrid1.Selected.Rows) ' gridrows
                ' Drag and drop!
                UltraGrid1.DoDragDrop(DataO, DragDropEffects.Copy)

                ' OutDrag is a field, so it is reset here; otherwise the next drag would start
                ' even without files. DoDragDrop blocks until the drop ends, so the reload below
                ' runs afterwards.
                OutDrag = False
                Gfall_LST_GFmngid_show(Me.lGFmangelId, Me.lProjektnr)
            End If
        End If

    End Sub

End Class
