' Shows the change orders (Nachträge) of one work contract in a grid, and lets the user create,
' edit, delete, export and e-mail them. The public show method stores the contract context in
' fields, loads the list for the contract into a reused DataTable and binds it to the grid.
' Toolbar, double-click and key handlers check the security level in gSec and the settled flag
' before they open the detail dialog or delete a record. After a successful change the list is
' reloaded from the stored fields and the Click event is raised so the host can react. Grid and
' toolbar layouts are loaded from per-user files first, then from config files, and user changes
' are saved back to the per-user files.
Imports Infragistics.Win

Public Class Wvertrag_nachtrag_LST_WVNwvnr
    ''' <summary>
    ''' Raised with Nothing for both arguments after a record was saved or deleted, so the
    ''' containing form can refresh dependent data.
    ''' </summary>
    Public Event Wvertrag_nachtrag_LST_WVNwvnr_Click As Wvertrag_nachtrag_LST_WVNwvnr_EventHandler
    ''' <summary>
    ''' Holds the loaded records in the same order as the rows of dT, so a grid row's ListIndex + 1
    ''' gives the 1-based list position of its record.
    ''' </summary>
    Public mWVERTRAG_NACHTRAGListe As New GBO.WVERTRAG_NACHTRAGListe

    ''' <summary>
    ''' These four fields keep the arguments of the last show call, so that edits and deletes can
    ''' reload the same contract and pass its VAT rate and code to the detail dialog.
    ''' </summary>
    Private lWVNwvnr As Long
    Private lWVustproz As Double
    Private lWVwcode As String
    ''' <summary>
    ''' True blocks new, edit and delete actions with the "already settled" message.
    ''' </summary>
    Private lWVstatus As Boolean


    ''' <summary>
    ''' Kept for the whole life of the control; columns are built only on the first load and each
    ''' later load only clears the rows.
    ''' </summary>
    Private dT As New DataTable
    ''' <summary>
    ''' Security level from A_BO.GetSecurity: "0" stops loading, "2" allows new, edit and delete,
    ''' and "1" opens the detail dialog titled as display only.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Set when the icon cell is double-clicked and read and cleared by the row double-click
    ''' handler, so opening a document does not also open the edit dialog.
    ''' </summary>
    Private DocumentClick As Boolean


    ''' <summary>
    ''' nAnfang is the contract number; it is both stored and used in the WHERE clause.
    ''' </summary>
    Public Sub Wvertrag_nachtrag_LST_WVNwvnr_show(ByVal nAnfang As Long, ByVal nWVustproz As Double, ByVal nWVwcode As String, ByVal nWVstatus As Boolean)
        lWVNwvnr = nAnfang
        lWVustproz = nWVustproz
        lWVwcode = nWVwcode
        lWVstatus = nWVstatus

        On Error GoTo lERR
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "WVERTRAG_NACHTRAG")
        ' Returns before the table is cleared, so with level "0" nothing is loaded into the grid
        ' by this call.
        If gSec = "0" Then Exit Sub
        Dim R As DataRow

        dT.Clear()
        ' Clear removes rows but keeps columns, so this check prevents adding duplicate columns on
        ' a reload.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("NT", GetType(System.Drawing.Bitmap))
            dT.Columns.Add("Werkvertrag", GetType(Long))
            dT.Columns.Add("Pos", GetType(Long))
            dT.Columns.Add("Nachtragsart", GetType(String))
            dT.Columns.Add("Angebotsnummer", GetType(String))
            dT.Columns.Add("Angebotsdatum", GetType(Date))
            dT.Columns.Add("Nettobetrag", GetType(Decimal))
            dT.Columns.Add("USt-%", GetType(Decimal))
            dT.Columns.Add("Bruttobetrag", GetType(Decimal))
            dT.Columns.Add("Beschreibung", GetType(String))
            dT.Columns.Add("geändert am", GetType(Date))
            dT.Columns.Add("geändert von", GetType(String))
        End If

        ' The loader reads its limit and filter from these global fields, so they must be set just
        ' before the call.
        VELLENIA.syKonstanten.gSQLlimit = ""
        VELLENIA.syKonstanten.gSQLwhere = "WHERE WVNwvnr = " & nAnfang & " ORDER BY WVNposnr"
        mWVERTRAG_NACHTRAGListe.Load_WVERTRAG_NACHTRAG_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere, False)
        Dim i As Integer
        ' The list is 1-based, from 1 to Count inclusive; an empty result gives an empty grid.
        For i = 1 To mWVERTRAG_NACHTRAGListe.Count_WVERTRAG_NACHTRAG
            Dim xMV As New GBO.WVERTRAG_NACHTRAG
            xMV = mWVERTRAG_NACHTRAGListe.Get_WVERTRAG_NACHTRAG(i)
            R = dT.NewRow
            ' The icon marks a record linked to a business case; the cell stays empty when
            ' WVNgfnummer is 0, and the cell double-click handler relies on that text.
            If xMV.WVNgfnummer <> 0 Then R("NT") = VELLENIA.syKonstanten.gIconNT
            R("Werkvertrag") = xMV.WVNwvnr
            R("Pos") = xMV.WVNposnr
            R("Nachtragsart") = GBO.A_BO.LadeCodebezeichnung("NACHTRAGSART", xMV.WVNnachtragsart, "A")
            R("Angebotsnummer") = xMV.WVNangebotnr
            ' Dates on or before 1/1/1900 are treated as unset and left as DBNull, so for example
            ' a default Date value shows an empty cell instead of 01.01.0001.
            If xMV.WVNangebotdat > #1/1/1900# Then R("Angebotsdatum") = xMV.WVNangebotdat
            R("Nettobetrag") = xMV.WVNnetto
            R("USt-%") = xMV.WVNustproz
            R("Bruttobetrag") = xMV.WVNbrutto
            R("Beschreibung") = xMV.WVNtext
            If xMV.WVNaeda > #1/1/1900# Then R("geändert am") = xMV.WVNaeda
            R("geändert von") = xMV.WVNaeuser
            dT.Rows.Add(R)
        Next

        UltraGrid1.DataSource = dT
        ' Clearing the active row means edit, delete and send actions require the user to pick a
        ' row first.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Exit Sub
lERR:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Fehler in WVERTRAG_NACHTRAG_LST_show")
    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo lERR
        Select Case e.Tool.Key
            Case "Neu"
                ' New and change need level "2"; a settled contract is refused even then.
                If gSec = "2" Then
                    If lWVstatus Then
                        MsgBox("Werkvertrag bereits abgerechnet. Keine Änderung möglich", MsgBoxStyle.OkOnly, "Berechtigung WVERTRAG_NACHTRAG")
                        Exit Sub
                    End If
                    Call Update_Record("NEW")
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung WVERTRAG_NACHTRAG")
                End If
            Case "Ändern"
                If gSec = "2" Then
                    If lWVstatus Then
                        MsgBox("Werkvertrag bereits abgerechnet. Keine Änderung möglich", MsgBoxStyle.OkOnly, "Berechtigung WVERTRAG_NACHTRAG")
                        Exit Sub
                    End If
                    Call Update_Record("UPD")
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung WVERTRAG_NACHTRAG")
                End If
            Case "Löschen"
                ' The permission check for deleting is done inside Delete_Record, so only the
                ' settled flag is tested here.
                If lWVstatus Then
                    MsgBox("Werkvertrag bereits abgerechnet. Keine Änderung möglich", MsgBoxStyle.OkOnly, "Berechtigung WVERTRAG_NACHTRAG")
                    Exit Sub
                End If
                Call Delete_Record()
            Case "Export"
                SaveFileDialog1.InitialDirectory = VELLENIA.syKonstanten.gUserApplPath & "\temp"
                SaveFileDialog1.FileName = VELLENIA.syKonstanten.gUserApplPath & "\temp\Werkverträge_Nachträge.xlsx"
                If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                    If SaveFileDialog1.FileName = Nothing Then Exit Sub
                    ' Appends .xlsx when the chosen name lacks it; for example "Liste" becomes
                    ' "Liste.xlsx" before the export.
                    If SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) = False Then SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                    ' The file is opened for viewing only if the export actually produced it.
                    If VELLENIA.syFunktionen.FileExists(SaveFileDialog1.FileName) = False Then Exit Sub
                    VELLENIA.syFunktionen.P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                End If
            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True
            Case "Senden_PDF"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Fehler in ToolBar")
                Else
                    Call Send_Document("PDF")
                End If
            Case "Senden_WORD"
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Fehler in ToolBar")
                Else
                    Call Send_Document("ORIG")
                End If
        End Select
        Exit Sub
lERR:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' A double click on the icon cell has already opened the document, so the flag is reset
        ' and the edit dialog is skipped.
        If DocumentClick Then
            DocumentClick = False
            Exit Sub
        End If
        If lWVstatus Then
            MsgBox("Werkvertrag bereits abgerechnet. Keine Änderung möglich", MsgBoxStyle.OkOnly, "Berechtigung WVERTRAG_NACHTRAG")
            Exit Sub
        End If
        ' No security check here; Update_Record shows the dialog with a display-only title when
        ' gSec is "1".
        Call Update_Record("UPD")
        Exit Sub
    End Sub

    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        ' Only a non-empty icon cell (a record with a business case) opens the linked document.
        If e.Cell.Column.Key = "NT" Then
            If e.Cell.Text <> "" Then
                DocumentClick = True
                Dim xA As New GBO.WVERTRAG_NACHTRAG
                ' ListIndex is the row's position in dT, which matches the list order, so + 1
                ' picks the right record even when the grid is sorted or filtered.
                xA = mWVERTRAG_NACHTRAGListe.Get_WVERTRAG_NACHTRAG(e.Cell.Row.ListIndex + 1)
                GBO.A_BO.ShowGfallDocument(xA.WVNgfnummer, xA.WVNgfnrpos)
            End If
        End If
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Dim xLayoutFileConfig = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim xLayoutFileUser = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' A per-user layout file wins over the shared config file; neither existing keeps the
        ' default layout.
        If VELLENIA.syFunktionen.FileExists(xLayoutFileUser) Then
            UltraGrid1.DisplayLayout.LoadFromXml(xLayoutFileUser)
        Else
            If VELLENIA.syFunktionen.FileExists(xLayoutFileConfig) Then
                UltraGrid1.DisplayLayout.LoadFromXml(xLayoutFileConfig)
            End If
        End If

        Dim xToolbarFileConfig = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        Dim xToolbarFileUser = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(xToolbarFileUser) Then
            Toolbar.LoadFromXml(xToolbarFileUser)
        Else
            If VELLENIA.syFunktionen.FileExists(xToolbarFileConfig) Then
                Toolbar.LoadFromXml(xToolbarFileConfig)
            End If
        End If
        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader

        ' These appearances and the column settings below are applied after the XML load, so they
        ' override whatever a saved layout contains.
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        Dim ilBand As Infragistics.Win.UltraWinGrid.UltraGridBand = UltraGrid1.DisplayLayout.Bands(0)

        ilBand.Columns("Nettobetrag").Format = "##,###,##0.00"
        ilBand.Columns("Bruttobetrag").Format = "##,###,##0.00"

        ilBand.Columns("NT").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
        ilBand.Columns("NT").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        ilBand.Columns("NT").Width = 25
        ' The icon column has no caption in the header; the chooser caption still names it in the
        ' column selection dialog.
        ilBand.Columns("NT").Header.Caption = ""
        ilBand.Columns("NT").ColumnChooserCaption = "Symbol Nachtrag"
        ilBand.Columns("NT").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
        ilBand.Columns("NT").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled

        ilBand = Nothing
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim xLayoutFileUser = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' Every column move writes the per-user layout file, which InitializeLayout then prefers
        ' on the next load.
        UltraGrid1.DisplayLayout.SaveAsXml(xLayoutFileUser, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim xToolbarFileUser = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Toolbar changes go to the per-user file that InitializeLayout reads first.
        Toolbar.SaveAsXml(xToolbarFileUser, True)
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Copies each grid column's .NET format string, such as the amount format "##,###,##0.00",
        ' to the Excel column.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' Sets the workbook culture to invariant for the export.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    ''' <summary>
    ''' nModus is "NEW" or "UPD". In UPD mode the active row selects the record, and in NEW mode the
    ''' stored contract number with position 0 is passed to Read_WVERTRAG_NACHTRAG.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim xMV As New GBO.WVERTRAG_NACHTRAG
        Dim WVNwvnr As Long
        Dim WVNposnr As Long
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If

            ' WVNwvnr first holds the 1-based list index and is then overwritten with the record's
            ' real contract number.
            WVNwvnr = CInt(UltraGrid1.ActiveRow.ListIndex) + 1
            xMV = mWVERTRAG_NACHTRAGListe.Get_WVERTRAG_NACHTRAG(WVNwvnr)
            WVNwvnr = xMV.WVNwvnr
            WVNposnr = xMV.WVNposnr
        Else
            WVNwvnr = lWVNwvnr
            WVNposnr = 0
        End If
        ' The record is read again by contract and position, so the dialog works on stored data
        ' and not on the list copy.
        xMV = xMV.Read_WVERTRAG_NACHTRAG(WVNwvnr, WVNposnr)
        Dim z_Args = New WVERTRAG_NACHTRAG_Args(xMV)
        Dim z_FW = New GUI.FormWindow
        Dim z_Edit_Label = New GUI.WVERTRAG_NACHTRAG_DTL
        z_Edit_Label.WVERTRAG_NACHTRAG_DTL_show("", z_Args, lWVNwvnr, lWVustproz, lWVwcode)
        z_FW.Controls.Add(z_Edit_Label)
        If nModus = "NEW" Then z_FW.Text = "   Neuanlage"
        If nModus = "UPD" Then z_FW.Text = "   Ändern"
        ' Checked after the mode titles, so level "1" always shows "Anzeige" whatever the mode.
        If gSec = "1" Then z_FW.Text = "   Anzeige"
        z_FW.ShowDialog()
        z_FW.Dispose()
        ' gCmdRC is a global result field; only "ok" after the modal dialog triggers the reload
        ' and the event, and any other value leaves the grid unchanged.
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Call Wvertrag_nachtrag_LST_WVNwvnr_show(lWVNwvnr, lWVustproz, lWVwcode, lWVstatus)
            RaiseEvent Wvertrag_nachtrag_LST_WVNwvnr_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub Delete_Record()
        ' Requires level "2"; both the toolbar and the Delete key reach this check.
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung WVERTRAG_NACHTRAG")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.OkOnly Or MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim xMV As New GBO.WVERTRAG_NACHTRAG
        xMV = mWVERTRAG_NACHTRAGListe.Get_WVERTRAG_NACHTRAG(CInt(UltraGrid1.ActiveRow.ListIndex) + 1)
        VELLENIA.syKonstanten.rC = MsgBox("Datensatz » " & xMV.WVNwvnr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If VELLENIA.syKonstanten.rC = vbYes Then
            ' The linked business case, if any, is deleted before the record itself; the icon
            ' check in the show method uses <> 0, but this deletion runs only for positive
            ' numbers.
            If xMV.WVNgfnummer > 0 Then GBO.A_BO.Geschäftsfall_löschen(xMV.WVNgfnummer, 0)
            xMV.Delete_WVERTRAG_NACHTRAG((xMV))
            ' Reloads with the stored contract context so the grid and the list stay in the same
            ' order for later index lookups.
            Call Wvertrag_nachtrag_LST_WVNwvnr_show(lWVNwvnr, lWVustproz, lWVwcode, lWVstatus)
            RaiseEvent Wvertrag_nachtrag_LST_WVNwvnr_Click(Nothing, Nothing)
        End If

        Exit Sub
    End Sub

    Private Sub UltraGrid1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub

        ' Delete and Enter are both refused on a settled contract before either action is
        ' dispatched.
        If (e.KeyCode = Keys.Delete Or e.KeyCode = Keys.Enter) AndAlso lWVstatus Then
            MsgBox("Werkvertrag bereits abgerechnet. Keine Änderung möglich", MsgBoxStyle.OkOnly, "Berechtigung WVERTRAG_NACHTRAG")
            Exit Sub
        End If

        If e.KeyCode = Keys.Delete Then
            Call Delete_Record()
        End If

        If e.KeyCode = Keys.Enter Then
            Call Update_Record("UPD")
        End If

    End Sub

    ''' <summary>
    ''' nFormat is "PDF" or "ORIG" from the toolbar and is passed unchanged to GFdok2Mail for every
    ''' attachment.
    ''' </summary>
    Private Sub Send_Document(nFormat As String)
        Dim xA As New GBO.WVERTRAG_NACHTRAG
        Dim tCC As New ArrayList
        Dim tFN As New ArrayList

        ' Stops silently when the Outlook check fails, before any record or document is read.
        If VELLENIA.syFunktionen.CHeckOutlook(False) = False Then Exit Sub

        ' Callers check ActiveRow before calling, so it is assumed to be set here.
        xA = mWVERTRAG_NACHTRAGListe.Get_WVERTRAG_NACHTRAG(CInt(UltraGrid1.ActiveRow.ListIndex) + 1)
        Dim xW As New GBO.WVERTRAG
        xW = xW.Read_WVERTRAG(xA.WVNwvnr)
        Dim xGF As GBO.GFALL
        If xA.WVNgfnummer <> 0 Then
            xGF = New GBO.GFALL
            xGF = xGF.Read_GFALL(xA.WVNgfnummer)
            ' GFdok2Mail receives tFN and returns the list, so files from the business case and
            ' from the selected documents add up in one list.
            If xGF Is Nothing = False Then tFN = GBO.A_BO.GFdok2Mail(xGF.GFAstoreid, nFormat, tFN, True, "")
        End If

        ' The current mouse position is stored in global fields before the document selection
        ' dialog is shown.
        VELLENIA.syKonstanten.gMousePosX = Control.MousePosition.X
        VELLENIA.syKonstanten.gMousePosY = Control.MousePosition.Y
        Dim xStL As New GBO.MIVILORListe
        xStL.Load_MIVILOR_Liste("WV", "", "WHERE DWVwvnr = " & xA.WVNwvnr & " ORDER BY DWVstoreid")

        ' The selection dialog appears only when documents are stored for this contract; the
        ' global result "exit" cancels the whole send.
        If xStL.Count_MIVILOR > 0 Then
            Dim z_FA As New Dokumente_auswählen_show(xStL, 0, "")
            If VELLENIA.syKonstanten.gCmdRC = "exit" Then Exit Sub
            ' xST is zero-based, hence i - 1 while the loop runs from 1 to Count.
            For i As Long = 1 To z_FA.xST.Count
                tFN = GBO.A_BO.GFdok2Mail(z_FA.xST(i - 1).ststoreid, nFormat, tFN, True, "")
            Next
        End If

        ' With no business case document and no selected documents, no mail window is opened.
        If tFN.Count = 0 Then MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information, "Werkvertrag-Nachtrag senden") : Exit Sub
        Dim z_FW = New GUI.FormWindow
        Dim x_Mail As New eMailversand
        z_FW.BringToFront()
        ' tCC stays empty, and the contract's project number from Read_WVERTRAG is passed with the
        ' "MAILWL" key and a fixed subject.
        x_Mail.eMailversand_show(Me, "MAILWL", xW.WVprojektnr, tCC, Nothing, tFN, "Nachtrag zum Werkvertrag", "MG:0", "", Nothing, 0, "", Nothing)
        z_FW.Controls.Add(x_Mail)
        z_FW.Text = "   Mailversand"
        z_FW.BringToFront()
        z_FW.ShowDialog()
        z_FW.Dispose()
    End Sub

End Class
