' Shows the defects of one project unit in an Infragistics grid and lets the user open, create,
' delete and export them, or start a document-based business case from a selected defect.
' Maengel_LST_MNGeinheitennr_show loads the list into mMAENGELListe, copies it into the reused
' table dT and binds that to the grid. Every later action maps the active grid row back into that
' list. After a dialog returns "ok", or after a delete, show runs again with the stored project
' and unit to refresh the grid. InitLayout builds the business-case menu from the project number
' stored by the last show call.
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Public Class Maengel_LST_MNGeinheitennr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised on a single click over a data row, carrying the matching list entry wrapped in
    ''' MAENGEL_Args.
    ''' </summary>
    Public Event Maengel_LST_MNGeinheitennr_Click As Maengel_LST_MNGeinheitennr_EventHandler

    ''' <summary>
    ''' Holds the loaded defects in grid order; Get_MAENGEL is 1-based, so a grid row with ListIndex
    ''' n maps to entry n + 1.
    ''' </summary>
    Public mMAENGELListe As New GBO.MAENGELListe
    ''' <summary>
    ''' Project and unit of the current view, set by show and reused by the refresh calls, the
    ''' detail dialogs and InitLayout.
    ''' </summary>
    Private lMNGprojektnr As Long
    Private lMNGeinheitennr As String
    ''' <summary>
    ''' Rights code from GetSecurity: "0" stops loading, "2" allows new, change and delete, and "1"
    ''' opens the detail dialog titled as display only.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Built once and kept for the life of the control, so later loads only clear its rows and keep
    ''' its columns.
    ''' </summary>
    Private dT As New DataTable
    ''' <summary>
    ''' Fourth pipe-separated field of the project area's code description; it chooses between the
    ''' two detail forms in Update_Record.
    ''' </summary>
    Private MängelVersion As String

    Public Sub New()

        ' Dieser Aufruf ist für den Windows Form-Designer erforderlich.
        InitializeComponent()


        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

    End Sub

    Public Sub Maengel_LST_MNGeinheitennr_show(ByVal nProjektnr As Long, ByVal nEinheitennr As String)
        Dim i As Integer

        ' Filters are kept when only the unit changes and cleared when the project changes.
        If nProjektnr <> lMNGprojektnr Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        End If

        lMNGprojektnr = nProjektnr
        lMNGeinheitennr = nEinheitennr

        Dim objPROJEKT As New GBO.PROJEKT
        objPROJEKT = objPROJEKT.Read_PROJEKT(lMNGprojektnr)
        ' A missing project falls back to an empty PROJEKT, so the lookup below still has an
        ' object to read from.
        If objPROJEKT Is Nothing Then objPROJEKT = New PROJEKT
        Try
            ' Any failure here, such as fewer than four fields, leaves the version empty, and
            ' Update_Record then treats it as not "DE".
            MängelVersion = A_BO.LadeCodebezeichnung_2("BEREICH", objPROJEKT.PJbereich, "A").Split("|"c)(3)
        Catch ex As Exception
            MängelVersion = ""
        End Try


        Try
            gSec = GBO.A_BO.GetSecurity(syKonstanten.gWinUser, "MAENGEL")
            ' With no rights the grid keeps its previous contents, because nothing is cleared
            ' before this exit.
            If gSec = "0" Then Exit Sub


            dT.Clear()
            ' Columns are added only on the first call; later calls find them already there.
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("Id", GetType(Long))
                dT.Columns.Add("Docs", GetType(Bitmap))
                dT.Columns.Add("Unternehmer", GetType(String))
                dT.Columns.Add("Unternehmer (weitere)", GetType(String))
                dT.Columns.Add("Art", GetType(String))
                dT.Columns.Add("Beschreibung", GetType(String))
                dT.Columns.Add("Bemerkungen", GetType(String))
                dT.Columns.Add("erledigt", GetType(Boolean))
            End If

            gSQLlimit = ""
            ' The project number is a Long and goes in unquoted, while the unit is quoted with its
            ' single quotes doubled, so "A'1" becomes 'A''1'.
            gSQLwhere = "WHERE MNGprojektnr = " & lMNGprojektnr & " AND MNGeinheitennr ='" & Replace(lMNGeinheitennr, "'", "''") & "'"
            ' Only when gDBsql is "A" is the list also limited to defects whose trade has no
            ' construction lot.
            If gDBsql = "A" Then gSQLwhere += " AND (GEWERKE.GEWbaulos='' or GEWERKE.GEWbaulos is null)"
            mMAENGELListe.Load_MAENGEL_Liste(gSQLlimit, gSQLwhere)
            For i = 1 To mMAENGELListe.Count_MAENGEL
                Dim objMAENGEL As New MAENGEL
                objMAENGEL = mMAENGELListe.Get_MAENGEL(i)

                Dim row As DataRow = dT.NewRow
                row.Item("Id") = objMAENGEL.MNGid
                'Hier Anzahl Dokumente ermitteln und Bild einfügen
                If objMAENGEL._Docs > 0 Then
                    row.Item("Docs") = gIconAtt
                End If
                row.Item("Unternehmer") = objMAENGEL._ADsubeU
                row.Item("Unternehmer (weitere)") = objMAENGEL.MNGweitere
                row.Item("Art") = A_BO.LadeCodebezeichnung("MÄNGELART", objMAENGEL.MNGmangelart, "A")
                row.Item("Beschreibung") = objMAENGEL.MNGbeschreibung
                row.Item("Bemerkungen") = objMAENGEL.MNGkurztext
                row.Item("erledigt") = objMAENGEL.MNGerledigt

                dT.Rows.Add(row)
            Next
            ' Rows are added in list order, so a row's ListIndex stays aligned with mMAENGELListe
            ' even after the grid is sorted.
            UltraGrid1.DataSource = dT
            ' Clearing the active row makes edit, delete and business-case actions ask for an
            ' explicit selection after each reload.
            UltraGrid1.ActiveRow = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in MAENGEL_LST_show")
        End Try
    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        ' The error handler covers the whole method, including the business-case block, and
        ' reports any failure in a message box.
        On Error GoTo err_
        Select Case e.Tool.Key
            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "Berechtigung MAENGEL")
                    Exit Sub
                End If
                Update_Record("NEW")
            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "Berechtigung MAENGEL")
                    Exit Sub
                End If
                Update_Record("UPD")
            Case "Löschen"
                Delete_Record()
            Case "Spalten"
                Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

            Case "Export"
                SaveFileDialog1.InitialDirectory = syKonstanten.gUserApplPath + "\temp"
                SaveFileDialog1.FileName = syKonstanten.gUserApplPath + "\temp\Mängel.xlsx"

                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    If SaveFileDialog1.FileName = Nothing Then Exit Sub
                    ' A name without the extension gets ".xlsx" added, so "Liste" becomes
                    ' "Liste.xlsx".
                    If SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) = False Then SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                    ' The file is opened only if the export actually wrote it.
                    If syFunktionen.FileExists(SaveFileDialog1.FileName) = False Then Exit Sub
                    syFunktionen.P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                End If

            Case "Filter löschen"
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        End Select
        ' Business-case buttons are created by InitLayout with keys "G:1" to "G:n"; none of them
        ' match a Select case, so they fall through to this block.
        If e.Tool.Key.StartsWith("G:") Then
            ' "G:X" is the placeholder shown when no templates exist, so it does nothing.
            If e.Tool.Key = "G:X" Then Exit Sub
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            End If
            Dim objMAENGEL As New MAENGEL
            objMAENGEL = mMAENGELListe.Get_MAENGEL(UltraGrid1.ActiveRow.ListIndex + 1)
            Dim objGFALL As New GFALL
            Dim lGFgfnummer As Long

            ' The business case is saved with a fresh ID before the dialog opens and then read
            ' back, so the detail form edits the stored record.
            lGFgfnummer = A_BO.GetNewRecordID("GF")
            objGFALL.GFgfnummer = lGFgfnummer
            ' Category, template and caption come from the values InitLayout put on the button.
            objGFALL.GFkategorie = e.Tool.SharedProps.Tag
            objGFALL.GFgfvorlagenr = e.Tool.SharedProps.AccessibleName
            objGFALL.GFbezeichnung = e.Tool.SharedProps.Caption
            objGFALL.GFprojektnr = objMAENGEL.MNGprojektnr
            objGFALL.GFeinheitennr = objMAENGEL.MNGeinheitennr
            objGFALL.GFmangelId = objMAENGEL.MNGid
            objGFALL.GFsortierung = "0"
            objGFALL.GFstatus = "PGM"
            objGFALL.GFlink = "MNG"
            objGFALL.GFvbez = objGFALL.GFbezeichnung

            objGFALL.Insert_GFALL(objGFALL)

            objGFALL = objGFALL.Read_GFALL(lGFgfnummer)

            Dim Args As New GFALL_Args(objGFALL)
            Dim wForm As New FormWindow
            Dim wForm_DTL As New GUI.GFALL_DTL

            wForm_DTL.GFALL_DTL_show("", Args, True)
            wForm.Controls.Add(wForm_DTL)
            wForm.Text = "   Neuanlage"
            wForm.ShowDialog()
            wForm.Dispose()

            ' If the dialog is left with "exit", the record created above is deleted again, so no
            ' empty business case is left behind.
            If gCmdRC = "exit" Then
                A_BO.Geschäftsfall_löschen(lGFgfnummer, 0)
            End If
            ' A document path set by the detail form is opened straight away for viewing.
            If wForm_DTL.GFdokument <> "" Then
                Cursor = Cursors.WaitCursor
                syFunktionen.P_OpenFile(wForm_DTL.GFdokument, "VIEW")
                Cursor = Cursors.Default
            End If
        End If
        Exit Sub
err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    Public Sub InitLayout()
        Try
            Dim i As Integer
            Dim tt As PopupMenuTool = DirectCast(Toolbar.Tools("GFALL"), Infragistics.Win.UltraWinToolbars.PopupMenuTool)
            Dim tnew As ButtonTool
            Dim dtb As New DataTable
            Dim c As Integer = Toolbar.Tools.Count
            ' Walks backwards so that RemoveAt does not shift tools that have not been checked
            ' yet.
            For i = c To 1 Step -1
                If Toolbar.Tools(i - 1).Key.StartsWith("G:") Then
                    Toolbar.Tools.RemoveAt(i - 1)
                End If
            Next
            tt.Tools.Clear()

            ' Templates are loaded for the stored project number, which is 0 if show has not run
            ' yet.
            dtb = A_BO.LadeGeschäftsfälle_Kontextmenü("EM", lMNGprojektnr, "0")
            If dtb.Rows.Count > 0 Then
                For i = 1 To dtb.Rows.Count
                    ' Button i is bound to table row i - 1, so "G:3" carries the third row's
                    ' caption, template and category.
                    tnew = New ButtonTool("G:" & i.ToString)
                    tnew.SharedProps.Caption = dtb.Rows(i - 1)("Bezeichnung")
                    tnew.SharedProps.AccessibleName = dtb.Rows(i - 1)("Vorlage")
                    tnew.SharedProps.Tag = dtb.Rows(i - 1)("Kategorie")
                    Dim vorlage As String = dtb.Rows(i - 1)("Vorlagedokument").ToString
                    ' The icon is chosen by the text after the last dot, so "Brief.docx" gives
                    ' "docx"; with no dot LastIndexOf returns -1 and the whole string is used.
                    tnew.SharedProps.AppearancesSmall.Appearance.Image = syFunktionen.GetFileIcon(vorlage.Substring(vorlage.LastIndexOf(".") + 1))
                    Toolbar.Tools.Add(tnew)
                    tt.Tools.AddTool("G:" & i.ToString)
                Next
            Else
                tnew = New ButtonTool("G:X")
                tnew.SharedProps.Caption = "Keine Dokumentvorlagen definiert"
                Toolbar.Tools.Add(tnew)
                tt.Tools.AddTool("G:X")
            End If


        Catch ex As Exception
            MsgBox("Fehler beim Erstellen der Dokumentliste" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Hinweis")
        End Try
    End Sub

    Private Sub UltraGrid1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraGrid1.MouseClick
        Dim uI As RowUIElement
        Dim lRow As Long

        ' Hit-tests the click point up to its row element; clicks on headers or empty space give
        ' Nothing.
        uI = CType(UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(RowUIElement)), RowUIElement)
        ' The filter row has no defect behind it, so it raises no event.
        If uI Is Nothing OrElse uI.Row.IsFilterRow Then Exit Sub
        Dim objMAENGEL As New MAENGEL
        lRow = uI.Row.ListIndex + 1
        objMAENGEL = CType(mMAENGELListe.Get_MAENGEL(lRow), MAENGEL)
        Dim Args As MAENGEL_Args = New MAENGEL_Args(objMAENGEL)

        RaiseEvent Maengel_LST_MNGeinheitennr_Click(Me, Args)
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Update_Record("UPD")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim lfilename As String
        Dim tfilename As String
        ' A per-user layout file takes priority over the shared default under config; if neither
        ' exists, the designer layout stays.
        lfilename = gPath + "\config\" + Me.Name + ".layout"
        tfilename = gUserApplPath + "\" + Me.Name + ".layout"
        If syFunktionen.FileExists(tfilename) Then
            UltraGrid1.DisplayLayout.LoadFromXml(tfilename)
        Else
            If syFunktionen.FileExists(lfilename) Then UltraGrid1.DisplayLayout.LoadFromXml(lfilename)
        End If

        Dim lToolname As String
        Dim tToolname As String
        lToolname = gPath + "\config\" + Me.Name + ".toolbar"
        tToolname = gUserApplPath + "\" + Me.Name + ".toolbar"
        If syFunktionen.FileExists(tToolname) Then
            Toolbar.LoadFromXml(tToolname)
        Else
            If syFunktionen.FileExists(lToolname) Then Toolbar.LoadFromXml(lToolname)
        End If
        Toolbar.DockAreaAppearance = gAppHeader

        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        Dim filterUIProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
        e.Layout.Override.FilterUIProvider = filterUIProvider
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow

        ' The NoEdit check works as a first-use guard: if a loaded layout already marks the column
        ' NoEdit, its own visibility and width are kept.
        If Not UltraGrid1.DisplayLayout.Bands(0).Columns("Bemerkungen").CellActivation = Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Bemerkungen").CellActivation = Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("Bemerkungen").Hidden = True
        End If

        If Not UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellActivation = Activation.NoEdit Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellActivation = Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").ColumnChooserCaption = "Anlagen"
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").Header.Caption = ""
            ' Width, MinWidth and MaxWidth are all 25, which keeps the icon column at a fixed
            ' width.
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").Width = 25
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").MinWidth = 25
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").MaxWidth = 25
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").Hidden = True
        End If
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim sFilename As String
        sFilename = gUserApplPath + "\" + Me.Name + ".layout"

        ' Saves every layout category except summaries and groups to the per-user file that
        ' InitializeLayout loads first.
        UltraGrid1.DisplayLayout.SaveAsXml(sFilename, Infragistics.Win.UltraWinGrid.PropertyCategories.All And Not Infragistics.Win.UltraWinGrid.PropertyCategories.Summaries And Not Infragistics.Win.UltraWinGrid.PropertyCategories.Groups)
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim sFilename As String
        sFilename = gUserApplPath + "\" + Me.Name + ".toolbar"
        ' Stores the changed toolbar in the per-user file that InitializeLayout prefers over the
        ' config default.
        Toolbar.SaveAsXml(sFilename, True)
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Reuses each column's .NET format string as the Excel format so exported values look as
        ' they do in the grid.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' Sets the workbook to the invariant culture, so its formatting does not depend on the
        ' user's regional settings.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Skips image cells, which means the Docs column, in the export.
        If e.GridColumn.DataType.Name = "Bitmap" Then
            e.Cancel = True
        End If
    End Sub

    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        ' Applies to every exported cell whose text is "True" or "False", so a checked box becomes
        ' "x" and an unchecked one an empty cell.
        If Not e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value Is Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
        End If
    End Sub

    ''' <summary>
    ''' nModus "NEW" reads the record for ID 0 and "UPD" reads the active row's defect fresh from
    ''' the database, and both then open a modal detail form.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim lMNGid As Long
        Dim objMAENGEL As New MAENGEL

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            Dim lRow As Long = UltraGrid1.ActiveRow.ListIndex + 1
            objMAENGEL = CType(mMAENGELListe.Get_MAENGEL(lRow), MAENGEL)
            lMNGid = objMAENGEL.MNGid
        Else
            lMNGid = 0
        End If

        objMAENGEL = objMAENGEL.Read_MAENGEL(lMNGid)
        Dim Args As MAENGEL_Args = New MAENGEL_Args(objMAENGEL)

        Dim wForm As New FormWindow


        ' MAENGEL_DTL is used when PARMNG.x6 is "N", or when it is "J" and the version is "DE";
        ' every other case uses MAENGEL_DTLa.
        If PARMNG.x6 = "N" Or (PARMNG.x6 = "J" And MängelVersion = "DE") Then
            Dim wForm_DTL As New MAENGEL_DTL
            wForm_DTL.MAENGEL_DTL_show("", Args, lMNGprojektnr, lMNGeinheitennr)
            wForm.Controls.Add(wForm_DTL)
            If nModus = "NEW" Then wForm.Text = "   Neuanlage"
            If nModus = "UPD" Then wForm.Text = "   Ändern"
            ' Double-click and Enter reach this method without a rights check, so users with code
            ' "1" get the form titled as display only.
            If gSec = "1" Then wForm.Text = "   Anzeige"
            wForm.ShowDialog()
            ' When a new defect is cancelled, the number counter is stepped back only if it still
            ' equals the ID shown in the form; with counter 57 and form ID 57 it returns to 56,
            ' and if another user has drawn 58 meanwhile it stays unchanged.
            If nModus = "NEW" And gCmdRC = "exit" Then
                If PARMNG.x2 <> "J" Then
                    Dim objCTP As New CODE_POS
                    objCTP = objCTP.Read_CODE_POS("NUMBERS", "MNG")
                    If Not objCTP Is Nothing Then
                        If objCTP.CTPnum1 = wForm_DTL.TxtMNGid.Value Then
                            objCTP.CTPnum1 -= 1
                            objCTP.Update_CODE_POS(objCTP)
                        End If
                    End If
                End If
            End If
        Else
            Dim wForm_DTL As New MAENGEL_DTLa
            wForm_DTL.MAENGEL_DTLa_show("", Args, lMNGprojektnr, lMNGeinheitennr)
            wForm.Controls.Add(wForm_DTL)
            If nModus = "NEW" Then wForm.Text = "   Neuanlage"
            If nModus = "UPD" Then wForm.Text = "   Ändern"
            If gSec = "1" Then wForm.Text = "   Anzeige"
            wForm.ShowDialog()
            ' Same counter rollback as in the other branch, read from the MAENGEL_DTLa form.
            If nModus = "NEW" And gCmdRC = "exit" Then
                If PARMNG.x2 <> "J" Then
                    Dim objCTP As New CODE_POS
                    objCTP = objCTP.Read_CODE_POS("NUMBERS", "MNG")
                    If Not objCTP Is Nothing Then
                        If objCTP.CTPnum1 = wForm_DTL.TxtMNGid.Value Then
                            objCTP.CTPnum1 -= 1
                            objCTP.Update_CODE_POS(objCTP)
                        End If
                    End If
                End If
            End If
        End If

        wForm.Dispose()

        ' Only an "ok" result reloads the grid, and the reload also clears the active row.
        If gCmdRC = "ok" Then
            Maengel_LST_MNGeinheitennr_show(lMNGprojektnr, lMNGeinheitennr)
        End If

    End Sub

    Private Sub Delete_Record()
        ' Delete needs rights code "2" whether it comes from the toolbar or the Delete key.
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly + MsgBoxStyle.OkOnly, "Berechtigung MAENGEL")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim objMAENGEL As New MAENGEL
        objMAENGEL = mMAENGELListe.Get_MAENGEL(UltraGrid1.ActiveRow.ListIndex + 1)
        ' Shows the defect's ID in the prompt, and only a Yes answer deletes the record and
        ' reloads the list.
        rC = MsgBox("Datensatz » " & objMAENGEL.MNGid & " « löschen?", vbYesNo, "Löschen bestätigen")
        If rC = vbYes Then
            objMAENGEL.Delete_MAENGEL(objMAENGEL)
            Call Maengel_LST_MNGeinheitennr_show(lMNGprojektnr, lMNGeinheitennr)
        End If
    End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' A missing active row or the filter row makes both keys do nothing.
        If UltraGrid1.ActiveRow Is Nothing OrElse UltraGrid1.ActiveRow.IsFilterRow Then Exit Sub
        ' Delete and Enter act only when a defect row is active, and Delete still checks the rights.
        If e.KeyCode = Keys.Delete Then Delete_Record()
        If e.KeyCode = Keys.Enter Then Update_Record("UPD")
    End Sub

End Class
