' Lists the business cases of one unit in a project in an Infragistics grid, and handles creating,
' editing, copying, deleting, mailing, exporting and dragging them out.
' Gfall_LST_GFeinheitennr_show loads mGFALLListe with a WHERE clause, copies each entry into the
' DataTable dT in list order and binds dT to UltraGrid1. Because of that order, a grid row's
' ListIndex plus one is its 1-based index in mGFALLListe, and every handler uses this to get back
' to the GFALL object. The show call also stores the unit, project and security level in fields
' that the toolbar and record methods reuse, so it must run before them. Edits run in modal
' FormWindow dialogs, and the shared gCmdRC result then decides whether a new record is deleted
' again or the list is reloaded.
Option Explicit On 

Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.ComponentModel
Imports GBO.A_BO
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports VELLENIA.Systemfunktionen

Public Class Gfall_LST_GFeinheitennr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised with the GFALL under the pointer on a single click. After a delete it is raised with
    ''' a GFALL whose GFgfnummer is 0.
    ''' </summary>
    Public Event Gfall_LST_GFeinheitennr_Click As Gfall_LST_GFeinheitennr_EventHandler

    ''' <summary>
    ''' Filled by Load_GFALL_Liste in the show method and read 1-based through Get_GFALL. Its order
    ''' must match the rows of dT.
    ''' </summary>
    Public mGFALLListe As New GBO.GFALLListe
    ''' <summary>
    ''' Unit and project of the last show call. Reloads, new records and new mails reuse them.
    ''' </summary>
    Dim lGFeinheitennr As String
    Dim lProjektnr As Long
    ''' <summary>
    ''' Security level read in the show method. "0" stops loading, "2" is required for new, change,
    ''' copy and delete, and "1" changes detail dialog titles to "Anzeige".
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Kept across show calls so the columns are only created once and the grid stays bound to the
    ''' same table.
    ''' </summary>
    Dim dT As New DataTable
    ''' <summary>
    ''' Set when a double-click on an icon cell has already opened something, so that the
    ''' DoubleClickRow that follows skips the edit dialog once.
    ''' </summary>
    Dim DocumentClick As Boolean

    Public Sub Gfall_LST_GFeinheitennr_show(ByVal nAnfang As String, ByVal nProjektnr As Long)
        'Geschaeftsfall-Liste GFeinheitennr anzeigen
        lGFeinheitennr = nAnfang
        lProjektnr = nProjektnr
        'On Error GoTo L0
        gSec = GBO.A_BO.GetSecurity(gWinUser, "GFALL")
        ' With level "0" the method returns before dT is cleared, so the grid keeps whatever it
        ' showed before.
        If gSec = "0" Then Exit Sub
        Dim i As Integer
        Me.Cursor = Cursors.WaitCursor
        ' Clear removes only the rows and keeps the columns, which is why the column check below
        ' runs only on the first call.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("AppLink", GetType(Bitmap))
            dT.Columns.Add("Symbol", GetType(Bitmap))
            dT.Columns.Add("Wiedervorlage", GetType(Bitmap))
            dT.Columns.Add("Docs", GetType(Bitmap))
            dT.Columns.Add("Projekt", GetType(Long))
            dT.Columns.Add("Projektcode", GetType(String))
            dT.Columns.Add("Projektbezeichnung", GetType(String))
            dT.Columns.Add("Einheit", GetType(String))
            dT.Columns.Add("Klasse", GetType(String))
            dT.Columns.Add("Geschäftsfall", GetType(Long))
            dT.Columns.Add("Datum", GetType(Date))
            dT.Columns.Add("Bezeichnung", GetType(String))
            dT.Columns.Add("Name", GetType(String))
            dT.Columns.Add("Vorlage", GetType(String))
            dT.Columns.Add("Bemerkungen", GetType(String))
            dT.Columns.Add("geändert am", GetType(Date))
            dT.Columns.Add("geändert von", GetType(String))
            dT.Columns.Add("erstellt am", GetType(Date))
            dT.Columns.Add("erstellt von", GetType(String))
            ' Holds _TMNid so that double-clicking the reminder icon can read that reminder.
            ' InitializeRow hides it in every row.
            dT.Columns.Add("WiedervorlageId", GetType(Long))
        End If
        ' An empty unit gives a condition that matches nothing, so the grid shows an empty table
        ' instead of every record of the project.
        If nAnfang = "" Then
            gSQLwhere = "WHERE 1=2"
        Else
            ' The project number is a Long and is concatenated directly. Single quotes in the unit
            ' text are doubled so it stays one SQL string literal, for example A'1 becomes 'A''1'.
            ' Results are newest first, and records with the same date are ordered by descending
            ' number.
            gSQLwhere = "WHERE GFprojektnr = " & lProjektnr & " AND GFeinheitennr = '" & Replace(nAnfang, "'", "''") & "' ORDER BY GFdatum DESC, GFgfnummer DESC"
        End If
        ' gSQLwhere is a shared global, so the clause built above must be passed on at once.
        Call mGFALLListe.Load_GFALL_Liste(gSQLlimit, gSQLwhere)
        ' The list is 1-based. With zero records the loop does not run and the grid is bound to an
        ' empty table.
        For i = 1 To mGFALLListe.Count_GFALL
            Dim mGFALL As New GBO.GFALL
            ' The new instance created above is replaced right away by the list entry.
            mGFALL = mGFALLListe.Get_GFALL(i)
            Dim r As DataRow = dT.NewRow()
            'Anwendungsverweis
            If mGFALL.GFlink <> "" Then
                r("AppLink") = VELLENIA.syFunktionen.GetFileIcon2(mGFALL.GFlink)
            End If
            If mGFALL.GFfiletype <> "" Then
                r("Symbol") = VELLENIA.syFunktionen.GetFileIcon(mGFALL.GFfiletype)
            End If
            ' The pin icon appears only for a non-zero reminder id. The id itself is stored in
            ' every row, including 0.
            If Not mGFALL._TMNid = 0 Then
                r("Wiedervorlage") = gIconPin
            End If
            If mGFALL.GFdocs > 0 Then
                r("Docs") = gIconAtt
            End If
            r("WiedervorlageId") = mGFALL._TMNid
            r("Projekt") = mGFALL.GFprojektnr
            r("Projektcode") = mGFALL._PJkurzzeichen
            r("Projektbezeichnung") = mGFALL._PJname
            r("Einheit") = mGFALL.GFeinheitennr
            r("Klasse") = GBO.A_BO.LadeCodebezeichnung("GFALLKLASSE", mGFALL.GFklasse, "A")
            r("Geschäftsfall") = mGFALL.GFgfnummer
            r("Bezeichnung") = mGFALL.GFbezeichnung
            r("Name") = mGFALL._GFVsort
            ' Dates on or before 1900-01-01 count as unset and leave the cell empty. The same rule
            ' applies to the change and creation dates below.
            If mGFALL.GFdatum > #1/1/1900# Then
                r("Datum") = Format(mGFALL.GFdatum, "d")
            End If
            r("geändert von") = mGFALL.GFaeuser
            If mGFALL.GFaeda > #1/1/1900# Then
                r("geändert am") = Format(mGFALL.GFaeda, "d")
            End If
            r("Vorlage") = mGFALL._GVLbezeichnung
            r("Bemerkungen") = mGFALL.GFbemerkung
            If mGFALL.GFerda > #1/1/1900# Then
                r("erstellt am") = Format(mGFALL.GFerda, "d")
            End If
            r("erstellt von") = mGFALL.GFeruser
            dT.Rows.Add(r)
        Next i
        ' After binding, no row is active, so change, send and delete need the user to pick a row
        ' first.
        UltraGrid1.DataSource = dT
        UltraGrid1.ActiveRow = Nothing
        Me.Cursor = Cursors.Default
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GFALL_LST_show")
    End Sub

    ''' <summary>
    ''' Dispatches on the tool key. Every branch falls through to the selection clear at the end.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles Toolbar.ToolClick
        'On Error GoTo L0

        Select Case e.Tool.Key
            Case "Neu"
                ' New, change and copy need level "2" here. Delete checks the level inside
                ' Delete_Record.
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL")
                    Exit Sub
                Else
                    Call Update_Record("NEW")
                End If

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL")
                    Exit Sub
                Else
                    Call Update_Record("UPD")
                End If

            Case "Löschen"
                Call Delete_Record()

            Case "Spalten"
                Call VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars.Item("Toolbar").Visible = True

            Case "Senden_PDF"
                ' When nothing is selected but a row is active, that row is selected so a single
                ' active row can be sent. The same applies to the original-format branch below.
                If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then
                    UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
                End If
                If UltraGrid1.Selected.Rows.Count = 0 Then
                    MsgBox("Kein Dokument für Versand ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                Else
                    Call Send_Document("PDF")
                End If

            Case "Senden_Original"
                If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then
                    UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
                End If
                If UltraGrid1.Selected.Rows.Count = 0 Then
                    MsgBox("Kein Dokument für Versand ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                Else
                    Call Send_Document("ORIG")
                End If

            Case "Neues eMail"
                ' Stops quietly if CHeckOutlook reports that no mail client is available.
                If VELLENIA.syFunktionen.CHeckOutlook(False) = False Then Exit Sub
                Dim xForm As New FormWindow
                Dim xMV As New GUI.eMailversand
                Dim xWL As New ArrayList
                Dim xDO As New ArrayList

                ' Opens an empty mail for the current project and unit, with no recipients and no
                ' documents.
                xMV.eMailversand_show(Me, "MAILWL", lProjektnr, xWL, Nothing, xDO, "", "MG:0", "", Nothing, 0, lGFeinheitennr, Nothing)
                xForm.Controls.Add(xMV)
                xForm.Text = "   Mailversand"
                xForm.ShowDialog()
                xForm.Dispose()

            Case "Export"
                ' Suggests a workbook file in the user's temp folder.
                SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                SaveFileDialog1.FileName = gUserApplPath & "\temp\Geschäftsfälle.xlsx"
                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    If SaveFileDialog1.FileName = Nothing Then Exit Sub
                    ' Appends the extension when it is missing, for example "Liste" becomes
                    ' "Liste.xlsx". The name is trimmed only in this case.
                    If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                        SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    End If
                    Me.UltraGridExcelExporter1.Export(Me.UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                    ' The file is opened for viewing only if the export actually created it.
                    If Not FileExists(SaveFileDialog1.FileName) Then Exit Sub
                    Call P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                End If

            Case "Kopieren"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL")
                    Exit Sub
                Else
                    Call Copy_Record()
                End If

            Case "Filter löschen"
                UltraGrid1.DisplayLayout.Bands.Item(0).ColumnFilters.ClearAllFilters()

        End Select
        ' Runs after every tool, which also removes rows that were added to the selection only for
        ' sending.
        UltraGrid1.Selected.Rows.Clear()
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    Private Sub UltraGrid1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraGrid1.MouseClick
        Dim r As RowUIElement
        Dim rowindex As Long
        ' Hit-tests the click point and walks up to the enclosing row element. Clicks on headers
        ' or empty space give Nothing and raise no event.
        r = Me.UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(RowUIElement))
        If r Is Nothing Then Exit Sub
        Dim mGFALL As New GBO.GFALL
        ' ListIndex is 0-based in the bound table and the list is 1-based. For example, the first
        ' row has ListIndex 0 and maps to Get_GFALL(1).
        rowindex = r.Row.ListIndex + 1
        mGFALL = mGFALLListe.Get_GFALL(rowindex)
        Dim myGFALL As New GFALL_Args(mGFALL)
        RaiseEvent Gfall_LST_GFeinheitennr_Click(Me, myGFALL)
    End Sub

    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        ' Only icon cells with content react. Each branch takes the active row as the clicked row.
        If e.Cell.Column.Key = "Symbol" Then
            If e.Cell.Text <> "" Then
                Me.Cursor = Cursors.WaitCursor
                ' Tells the DoubleClickRow that follows that this double-click has already been
                ' handled.
                DocumentClick = True
                Dim mGFALL As New GBO.GFALL
                mGFALL = mGFALLListe.Get_GFALL(UltraGrid1.ActiveRow.ListIndex + 1)
                Call GBO.A_BO.ShowGfallDocument(mGFALL.GFgfnummer, 1)
                Me.Cursor = Cursors.Default
            End If
        End If

        If e.Cell.Column.Key = "Wiedervorlage" Then
            If e.Cell.Text <> "" Then
                Me.Cursor = Cursors.WaitCursor
                DocumentClick = True
                Dim mTMN As New GBO.WIEDERVORLAGE
                ' Reads the reminder through the id stored in the hidden WiedervorlageId cell of
                ' the active row.
                mTMN = mTMN.Read_WIEDERVORLAGE(UltraGrid1.ActiveRow.Cells("WiedervorlageId").Value)
                Dim myTMN As New GUI.WIEDERVORLAGE_Args(mTMN)
                Dim xForm As New FormWindow
                Dim xTMN As New GUI.WIEDERVORLAGE_DTL
                xTMN.WIEDERVORLAGE_DTL_show("", myTMN, mTMN.TMNart, mTMN.TMNbenutzer, mTMN.TMNdatum, mTMN.TMNsubject, mTMN.TMNtext, mTMN.TMNgfnummer, 0, 0, "", 0, 0, Nothing)
                xForm.Controls.Add(xTMN)
                xForm.Text = "   Wiedervorlage"
                xForm.ShowDialog()
                xForm.Dispose()
                Me.Cursor = Cursors.Default
            End If

        End If


        If e.Cell.Column.Key = "AppLink" Then
            If e.Cell.Text <> "" Then
                Me.Cursor = Cursors.WaitCursor
                DocumentClick = True
                Dim mGFALL As New GBO.GFALL
                mGFALL = mGFALLListe.Get_GFALL(UltraGrid1.ActiveRow.ListIndex + 1)
                ' GFlink says which kind of record the case came from. Each branch reads that
                ' record with the key stored on the GFALL and shows its detail dialog modally. Any
                ' other code opens nothing.
                Select Case mGFALL.GFlink
                    Case "KV"
                        Dim mKVERTRAG As New GBO.KVERTRAG
                        mKVERTRAG = mKVERTRAG.Read_KVERTRAG(mGFALL.GFkvertragsnr)
                        Dim myKVERTRAG As New GUI.KVERTRAG_Args(mKVERTRAG)
                        Dim xForm As New FormWindow
                        Dim xKV As New GUI.KVERTRAG_DTL
                        xKV.KVERTRAG_DTL_show("", myKVERTRAG)
                        xForm.Controls.Add(xKV)
                        xForm.Text = "   Ändern"
                        ' With read-only level "1" the title changes to "Anzeige". The other
                        ' branches below do the same.
                        If gSec = "1" Then xForm.Text = "   Anzeige"
                        xForm.ShowDialog()
                        xForm.Dispose()
                    Case "WV"
                        Dim mWVERTRAG As New GBO.WVERTRAG
                        mWVERTRAG = mWVERTRAG.Read_WVERTRAG(mGFALL.GFwvertragsnr)
                        Dim myWVERTRAG As New GUI.WVERTRAG_Args(mWVERTRAG)
                        Dim xForm As New FormWindow
                        Dim xWV As New GUI.WVERTRAG_DTL
                        xWV.WVERTRAG_DTL_show("", myWVERTRAG, mWVERTRAG.WVprojektnr, mWVERTRAG.WVbaulos, mWVERTRAG.WVgewgruppe, mWVERTRAG.WVgewerknr)
                        xForm.Controls.Add(xWV)
                        xForm.Text = "   Ändern"
                        If gSec = "1" Then xForm.Text = "   Anzeige"
                        xForm.ShowDialog()
                        xForm.Dispose()
                    Case "MV"
                        Dim mMVERTRAG As New GBO.MVERTRAG
                        mMVERTRAG = mMVERTRAG.Read_MVERTRAG(mGFALL.GFmvertragsnr)
                        Dim myMVERTRAG As New GUI.MVERTRAG_Args(mMVERTRAG)
                        Dim xForm As New FormWindow
                        Dim xMV As New GUI.Mvertrag_DTL
                        xMV.MVERTRAG_DTL_show("", myMVERTRAG, mGFALL.GFprojektnr)
                        xForm.Controls.Add(xMV)
                        xForm.Text = "   Ändern"
                        If gSec = "1" Then xForm.Text = "   Anzeige"
                        xForm.ShowDialog()
                        xForm.Dispose()
                    Case "ER"
                        Dim mER As New GBO.ER
                        ' This record type is read with two keys taken from the GFALL:
                        ' GFwvertragsnr and GFerposnr.
                        mER = mER.Read_ER(mGFALL.GFwvertragsnr, mGFALL.GFerposnr)
                        Dim myER As New ER_Args(mER)
                        Dim xForm As New FormWindow
                        Dim xER As New GUI.Er_DTL
                        xER.ER_DTL_show("", myER, mER.ERprojektnr, mER.ERwvnr, "", "", "", Nothing)
                        xForm.Controls.Add(xER)
                        xForm.Text = "   Ändern"
                        If gSec = "1" Then xForm.Text = "   Anzeige"
                        xForm.ShowDialog()
                        xForm.Dispose()
                    ' Both codes open the same defect dialog, read by GFmangelId.
                    Case "MNG", "MG"
                        Dim mMAENGEL As New GBO.MAENGEL
                        mMAENGEL = mMAENGEL.Read_MAENGEL(mGFALL.GFmangelId)
                        Dim myMAENGEL As New GUI.MAENGEL_Args(mMAENGEL)
                        Dim xForm As New FormWindow
                        Dim xMG As New GUI.MAENGEL_DTL
                        xMG.MAENGEL_DTL_show("", myMAENGEL, mMAENGEL.MNGprojektnr, mMAENGEL.MNGeinheitennr)
                        xForm.Controls.Add(xMG)
                        xForm.Text = "   Ändern"
                        If gSec = "1" Then xForm.Text = "   Anzeige"
                        xForm.ShowDialog()
                        xForm.Dispose()
                End Select
                Me.Cursor = Cursors.Default
            End If
        End If

    End Sub

    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Takes the flag once, so only the double-click that set it skips the edit dialog.
        If DocumentClick Then
            DocumentClick = False
        Else
            Call Update_Record("UPD")
            UltraGrid1.Selected.Rows.Clear()
        End If
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' The user's saved layout takes precedence over the default in the config folder, and the
        ' toolbar file follows the same order. If neither file exists, the designer layout stays.
        Dim xConfigPfad As String = gPath & "\config\" & Me.Name & ".layout"
        Dim xUserConfigPfad As String = gUserApplPath & "\" & Me.Name & ".layout"
        If FileExists(xUserConfigPfad) Then
            UltraGrid1.DisplayLayout.LoadFromXml(xUserConfigPfad)
        ElseIf FileExists(xConfigPfad) Then
            UltraGrid1.DisplayLayout.LoadFromXml(xConfigPfad)
        End If
        Dim xToolbarPfad As String = gPath & "\config\" & Me.Name & ".toolbar"
        Dim xUserToolbarPfad As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        If FileExists(xUserToolbarPfad) Then
            Toolbar.LoadFromXml(xUserToolbarPfad)
        ElseIf FileExists(xToolbarPfad) Then
            Toolbar.LoadFromXml(xToolbarPfad)
        End If
        ' These appearances are set after the files are loaded, so they override anything the
        ' saved files contain.
        Toolbar.DockAreaAppearance = gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
        ' Clears filters so a filter saved in a layout file cannot hide rows when the control
        ' opens.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        ' When PARSY3.x6 is "N", the class column is hidden and cannot be brought back through the
        ' column chooser.
        If GBO.Programmoptionen.PARSY3.x6 = "N" Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Klasse").Hidden = True
            UltraGrid1.DisplayLayout.Bands(0).Columns("Klasse").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
        End If
        If GBO.Programmoptionen.PARSY4.x5 = "J" Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Bemerkungen").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
        End If
        ' The block runs only while the column is not yet ActivateOnly. It does not run when the
        ' loaded layout already sets ActivateOnly, and then the saved width and visibility are
        ' kept. Otherwise the attachment column starts hidden with a fixed width of 25.
        If UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.ActivateOnly Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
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
        ' Same rule for the project name column. It starts hidden unless the loaded layout already
        ' set ActivateOnly.
        If UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.ActivateOnly Then
            'Projektbez
            UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
            UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").Hidden = True
        End If
    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' When the class column is shown, its cells can be activated but not edited.
        If GBO.Programmoptionen.PARSY3.x6 <> "N" Then
            e.Row.Cells("Klasse").Activation = Infragistics.Win.UltraWinGrid.Activation.ActivateOnly
        End If
        'Wiedervorlage-Id nicht anzeigen
        e.Row.Cells("WiedervorlageId").Hidden = True
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim xUserConfigPfad As String = gUserApplPath & "\" & Me.Name & ".layout"
        ' Saves the layout to the user path that InitializeLayout prefers the next time the
        ' control opens.
        UltraGrid1.DisplayLayout.SaveAsXml(xUserConfigPfad, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim xUserToolbarPfad As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Saves toolbar changes to the user path, which InitializeLayout loads before the config
        ' default.
        Toolbar.SaveAsXml(xUserToolbarPfad, True)
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Reuses each column's .NET format string as its Excel number format.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' The workbook uses the invariant culture.
        e.Workbook.Culture = Global.System.Globalization.CultureInfo.InvariantCulture
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Icon columns are skipped so that no images are written to the workbook.
        If e.GridColumn.DataType.Name = "Bitmap" Then
            e.Cancel = True
        End If
    End Sub

    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        ' Replaces "False" with an empty cell and "True" with "x". The second check reads the
        ' value after the first one, so a cell already changed to "" stays empty.
        If Not e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value Is Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            End If
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
            End If
        End If
    End Sub

    Private Sub Update_Record(ByVal nModus As String)
        Try
            'nModus = UPD - Datensatz aendern - dazu muss in UltraGrid1 ein Datensatz ausgewaehlt sein
            'nModus = NEW - neuer Datensatz mit key = Next_Control_Number anlegen
            Dim mGFALL As New GBO.GFALL
            Dim nGFALL As New GBO.GFALL
            Dim rowindex As Long 'Index Object in GFALLListe
            ' In change mode the active row must exist. rowindex then holds the list index and is
            ' reused for the case number.
            If nModus = "UPD" Then
                If UltraGrid1.ActiveRow Is Nothing Then 'Kein Datensatz ausgewaehlt
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                    Exit Sub
                End If
                rowindex = UltraGrid1.ActiveRow.ListIndex + 1
                mGFALL = mGFALLListe.Get_GFALL(rowindex)
                rowindex = mGFALL.GFgfnummer 'Welcher Datensatz?
            Else
                'Neuen Key lesen
                nGFALL.GFgfnummer = GetNewRecordID("GF") 'neuer Datensatz!
                nGFALL.GFprojektnr = lProjektnr
                nGFALL.GFmangelId = 0
                nGFALL.GFeinheitennr = lGFeinheitennr
                nGFALL.GFsortierung = "0"
                nGFALL.Insert_GFALL(nGFALL)
                rowindex = nGFALL.GFgfnummer 'Welcher Datensatz?
            End If

            'Object lesen

            mGFALL = mGFALL.Read_GFALL(rowindex)
            Dim myGFALL As New GUI.GFALL_Args(mGFALL)
            Dim xForm As New FormWindow
            Dim xGF As New GUI.GFALL_DTL
            Call xGF.GFALL_DTL_show("", myGFALL, True)
            xForm.Controls.Add(xGF)
            If nModus = "NEW" Then xForm.Text = "   Neuanlage"
            If nModus = "UPD" Then xForm.Text = "   Ändern"
            If gSec = "1" Then xForm.Text = "   Anzeige"

            xForm.ShowDialog()
            xForm.Dispose()

            ' If the dialog ends with "exit" in new mode, the record inserted above is deleted
            ' again, so cancelling leaves no empty case behind.
            If gCmdRC = "exit" And nModus = "NEW" Then
                Call GBO.A_BO.Geschäftsfall_löschen(rowindex, 0)
            End If
            ' The dialog may leave a document path, which is opened for viewing even when the
            ' dialog was cancelled.
            If xGF.GFdokument <> "" Then
                Me.Cursor = Cursors.WaitCursor
                Call P_OpenFile(xGF.GFdokument, "VIEW")
                Me.Cursor = Cursors.Default
            End If
            ' The list is reloaded only on "ok".
            If gCmdRC = "ok" Then
                Call Gfall_LST_GFeinheitennr_show(lGFeinheitennr, lProjektnr)
            End If
        Catch ex As System.Exception
            ' Passes any error on to the caller.
            Throw ex
        End Try

    End Sub

    Private Sub Delete_Record()
        Dim i As Long
        Dim fDelete As Boolean
        ' Deleting needs level "2", whether it comes from the toolbar or the Delete key.
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL")
            Exit Sub
        End If
        ' Falls back to the active row when nothing is selected.
        If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then
            UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
        End If
        If UltraGrid1.Selected.Rows.Count = 0 Then
            MsgBox("Kein Dokument zum Löschen ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim xGF As New GBO.GFALL
        ' Confirms once for the whole selection, for example three rows ask "3 Geschäftsfälle
        ' löschen?".
        If UltraGrid1.Selected.Rows.Count = 1 Then
            rC = MsgBox("Geschäftsfall löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        Else
            rC = MsgBox(UltraGrid1.Selected.Rows.Count & " Geschäftsfälle löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        End If

        If rC = vbNo Then
            Exit Sub
        End If
        'Delete GFALL, TMN,TMNlink und STORE sowie AASTORE
        For Each xRow As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows
            ' i counts every visited row, including rows skipped below.
            i = i + 1
            xGF = mGFALLListe.Get_GFALL(xRow.ListIndex + 1)
            ' Cases with GFgfvorlagenr -1 are never deleted here. The notice appears only for a
            ' single selection, and for a larger selection such rows are skipped silently.
            If xGF.GFgfvorlagenr = -1 Then
                If UltraGrid1.Selected.Rows.Count = 1 Then
                    MsgBox("Geschäftsfall aus Anwendung kann nur durch Anwendung gelöscht werden", MsgBoxStyle.Information, "Geschäftsfall löschen")
                End If
                GoTo 200
            End If
            ' When PARSY1.x1 is "J" and the current user did not create the case, the user is
            ' asked only while i is 1. For later rows neither prompt runs, and fDelete keeps the
            ' value it had before.
            If GBO.Programmoptionen.PARSY1.x1 = "J" And xGF.GFeruser <> VELLENIA.syKonstanten.gWinUser Then
                If Not GBO.A_BO.GetSecurity(gWinUser, "systemverwaltung") = "2" And i = 1 Then
                    fDelete = False
                    MsgBox("Geschäftsfall " & xGF.GFgfnummer & " kann nur vom Ersteller gelöscht werden", MsgBoxStyle.Information, "Geschäftsfall löschen")
                End If
                ' A user with level "2" for "systemverwaltung" may confirm the delete anyway.
                ' Other users only get the notice.
                If GBO.A_BO.GetSecurity(gWinUser, "systemverwaltung") = "2" And i = 1 Then
                    fDelete = False
                    If MsgBox("Geschäftsfall " & xGF.GFgfnummer & " kann nur vom Ersteller gelöscht werden" & vbCrLf & "Geschäftsfall als Systemadministrator trotzdem löschen? ", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Geschäftsfall löschen") = MsgBoxResult.Yes Then
                        fDelete = True
                    End If
                End If
                If Not fDelete Then GoTo 200
            End If
            ' Passes the case number and GFgfvorlagenr to the delete routine.
            Call GBO.A_BO.Geschäftsfall_löschen(xGF.GFgfnummer, xGF.GFgfvorlagenr)
200:    Next

        ' Reloads the list before the event below, so listeners see the refreshed grid.
        Call Gfall_LST_GFeinheitennr_show(lGFeinheitennr, lProjektnr)

        ' xGF is the last visited row's object. Its number is set to 0 so that listeners receive a
        ' case with number 0.
        xGF.GFgfnummer = 0
        Dim myGFALL As New GFALL_Args(xGF)
        RaiseEvent Gfall_LST_GFeinheitennr_Click(Me, myGFALL)

    End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        'Return- und Delete-Keys bearbeiten

        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If
        If e.KeyCode = System.Windows.Forms.Keys.Delete Then
            Call Delete_Record()
        End If
        If e.KeyCode = System.Windows.Forms.Keys.Return Then
            'Aenderungen anzeigen
            Call Update_Record("UPD")
        End If
    End Sub

    Private Sub Copy_Record()

        Dim rowindex As Long
        Dim lGFgfnummer As Long
        If UltraGrid1.ActiveRow Is Nothing Then 'Kein Datensatz ausgewaehlt
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
            Exit Sub
        End If

        Dim nGF As New GBO.GFALL
        rowindex = UltraGrid1.ActiveRow.ListIndex + 1
        nGF = mGFALLListe.Get_GFALL(rowindex)
        ' Cases with GFgfvorlagenr -1 cannot be copied.
        If nGF.GFgfvorlagenr = -1 Then
            MsgBox("Geschäftsfall aus Anwendung kann nicht kopiert werden", MsgBoxStyle.Information, "Geschäftsfall kopieren")
            Exit Sub
        End If

        ' The copy routine returns the new case number. A value of 0 or less opens nothing.
        lGFgfnummer = GBO.A_BO.Geschäftsfall_kopieren(nGF)

        If lGFgfnummer > 0 Then
            Dim myDTL As GFALL_DTL
            myDTL = New GFALL_DTL
            Me.Cursor = Cursors.Default

            'Object lesen
            nGF = nGF.Read_GFALL(lGFgfnummer)
            Dim myGFALL As New GUI.GFALL_Args(nGF)
            Dim xForm As New FormWindow
            ' The copy is opened in its own dialog with False as the third argument, unlike the
            ' True used in Update_Record.
            Call myDTL.GFALL_DTL_show("", myGFALL, False)
            xForm.Controls.Add(myDTL)
            xForm.Text = "   Kopieren"
            xForm.ShowDialog()
            xForm.Dispose()

            ' Cancelling with "exit" deletes the copy again, so only confirmed copies stay.
            If gCmdRC = "exit" Then
                Call GBO.A_BO.Geschäftsfall_löschen(lGFgfnummer, 0)
            End If
            If myDTL.GFdokument <> "" Then
                Me.Cursor = Cursors.WaitCursor
                Call P_OpenFile(myDTL.GFdokument, "VIEW")
                Me.Cursor = Cursors.Default
            End If
            ' The list is reloaded only when the dialog ends with "ok".
            If gCmdRC = "ok" Then
                Call Gfall_LST_GFeinheitennr_show(lGFeinheitennr, lProjektnr)
            End If
        End If
    End Sub

    Private Sub Send_Document(ByVal nFormat As String)
        'Dokuemtn in Storage per eMail versenden
        If VELLENIA.syFunktionen.CHeckOutlook(False) = False Then Exit Sub
        ' The active row is added to the selection, which the toolbar has already made non-empty.
        UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
        Dim xGF As New GBO.GFALL
        Dim xST As New GBO.MIVILOR
        Dim j As Long
        Dim xWL As New ArrayList
        Dim xDO As New ArrayList
        For Each xRow As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows
            xGF = mGFALLListe.Get_GFALL(xRow.ListIndex + 1)
            'read transaction w/geaenderten Daten
            xGF = xGF.Read_GFALL(xGF.GFgfnummer)

            'XGF Storedokument
            If xGF.GFAstoreid <> 0 Then
                xDO = GBO.A_BO.GFdok2Mail(xGF.GFAstoreid, nFormat, xDO, True, "")
            End If
            gMousePosX = MousePosition.X
            gMousePosY = MousePosition.Y
            'ST
            Dim xSTlist As New GBO.MIVILORListe
            ' Further store documents linked through DGFgfnummer are offered in a selection
            ' dialog. An "exit" result aborts the whole send, including rows already collected.
            xSTlist.Load_MIVILOR_Liste("GF", "", "WHERE DGFgfnummer = " & xGF.GFgfnummer & " ORDER BY DGFstoreid")
            If xSTlist.Count_MIVILOR > 0 Then
                Dim myST As New Dokumente_auswählen_show(xSTlist, 0, "")
                If gCmdRC = "exit" Then Exit Sub
                ' The chosen list xST is 0-based, so item j-1 is used. For example, with two
                ' chosen documents, j runs 1 to 2 and reads items 0 and 1.
                For j = 1 To myST.xST.Count
                    xDO = GBO.A_BO.GFdok2Mail(myST.xST.Item(j - 1).ststoreid, nFormat, xDO, True, "")
                Next
            End If
        Next
        ' The count is taken before the selection is cleared, because it decides the mail subject
        ' below.
        Dim xAnzahl As Integer = UltraGrid1.Selected.Rows.Count
        UltraGrid1.Selected.Rows.Clear()
        If xDO.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Dokumente senden")
            Exit Sub
        End If
        Dim xForm As New FormWindow
        Dim xMV As New GUI.eMailversand
        xForm.BringToFront()
        ' With exactly one row, the subject is that case's GFbezeichnung. In every case, the
        ' project and unit come from the last row visited.
        If xAnzahl = 1 Then
            xMV.eMailversand_show(Me, "MAILWL", xGF.GFprojektnr, xWL, Nothing, xDO, xGF.GFbezeichnung, "MG:0", "", Nothing, 0, xGF.GFeinheitennr, Nothing)
        Else
            xMV.eMailversand_show(Me, "MAILWL", xGF.GFprojektnr, xWL, Nothing, xDO, "", "MG:0", "", Nothing, 0, xGF.GFeinheitennr, Nothing)
        End If
        xForm.Controls.Add(xMV)
        xForm.Text = "   Mailversand"
        xForm.BringToFront()
        xForm.ShowDialog()
        xForm.Dispose()
        Exit Sub
    End Sub

    Private Sub UltraGrid1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraGrid1.DragEnter

        ' Files from the shell and file-descriptor drags both show the copy cursor. The drop
        ' itself only shows a message.
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") AndAlso e.Data.GetDataPresent("FileContents") Then
            'Notes und Serial
            e.Effect = DragDropEffects.Copy
        ElseIf e.Data.GetDataPresent("FileGroupDescriptor") Then
            'Outlook
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub UltraGrid1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles UltraGrid1.DragDrop
        ' Every drop is rejected with a message and nothing is imported.
        MsgBox("Drag&Drop ist in dieser Übersicht nicht unterstützt", MsgBoxStyle.Critical, "DragAndDrop")
        Exit Sub
    End Sub

    ''' <summary>
    ''' Set when at least one file path was collected, so a drag starts only if some selected case
    ''' has a document.
    ''' </summary>
    Private OutDrag As Boolean
    'DragAndDrop Daten aus Grid in PCspace kopieren
    Private Sub UltraGrid1_SelectionDrag(sender As Object, e As CancelEventArgs) Handles UltraGrid1.SelectionDrag
        If UltraGrid1.Selected.Rows.Count > 0 Then
            Dim xData As New DataObject
            Dim xFDL As New ArrayList
            Dim mGFALL As New GBO.GFALL
            Dim xrowlist As Long
            For Each xRow As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows
                mGFALL = mGFALLListe.Get_GFALL(xRow.ListIndex + 1)
                If mGFALL.GFAstoreid <> 0 Then
                    Dim xStore As New GBO.MIVILOR
                    xStore = xStore.Read_MIVILOR(mGFALL.GFAstoreid)
                    ' The case's own stored file is turned into a full path from gFilePath and the
                    ' stored file name.
                    xFDL.Add(VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & xStore.STfilename))
                    OutDrag = True
                End If
                'look for storedocs
                Dim xSTlist As New GBO.MIVILORListe
                ' Collects every store document linked to the case. Cases without documents add
                ' nothing.
                xSTlist.Load_MIVILOR_Liste("GF", "", "WHERE DGFgfnummer = " & mGFALL.GFgfnummer & " ORDER BY DGFstoreid")
                If xSTlist.Count_MIVILOR > 0 Then
                    ' Get_MIVILOR is 1-based.
                    For xrowlist = 1 To xSTlist.Count_MIVILOR
                        xFDL.Add(VELLENIA.syFunktionen.xFilePath(VELLENIA.syKonstanten.gFilePath & xSTlist.Get_MIVILOR(xrowlist).STfilename))
                        OutDrag = True
                    Next
                End If
            Next
            If OutDrag Then
                ' Offers the collected paths as a file drop and also attaches the selected rows.
                xData.SetData(DataFormats.FileDrop, CType(xFDL.ToArray(GetType(String)), String()))
                xData.SetData(UltraGrid1.Selected.Rows)
                ' DoDragDrop blocks until the drag ends. The flag is then reset and the list
                ' reloaded.
                UltraGrid1.DoDragDrop(xData, DragDropEffects.Copy)
                OutDrag = False
                Call Gfall_LST_GFeinheitennr_show(lGFeinheitennr, lProjektnr)
            End If
        End If
    End Sub

End Class
