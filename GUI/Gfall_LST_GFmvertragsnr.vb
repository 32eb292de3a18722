' Lists the Geschäftsfälle that belong to one GFmvertragsnr value in an Infragistics grid and
' drives the create, change, copy, delete, mail, export and drag-and-drop actions on them.
' Gfall_LST_GFmvertragsnr_show fills mGFALLListe and copies each entry into the DataTable dT bound
' to UltraGrid1. Every handler then maps a grid row back to its list entry through ListIndex + 1,
' so the table rows and the list must stay in the same order. The key and project number kept by
' the show call are reused by every reload after a change. Rights come from gSec, which is read
' once per show call, and the grid layout and toolbar are read from and saved to per-user XML
' files.
Imports MsgKit
Imports Infragistics.Win.UltraWinToolbars
Imports System.Collections
Imports System.IO
Imports WinSCP
Imports Microsoft.VisualBasic.CompilerServices
Imports GBO
Imports VELLENIA

Public Class Gfall_LST_GFmvertragsnr

    ''' <summary>
    ''' Raised with the GFALL of a clicked row, and after deleting with a GFALL whose GFgfnummer is
    ''' 0, so a listener can either show that case or clear its view.
    ''' </summary>
    Public Event Gfall_LST_GFmvertragsnr_Click As Gfall_LST_GFmvertragsnr_EventHandler

    '___________________________________________________
    '
    ' BO-Definitionen für Formular 
    '___________________________________________________
    Public mGFALLListe As New GFALLListe
    ''' <summary>
    ''' Key passed to the last show call; every reload after an edit, copy, delete or drop calls
    ''' show again with this value and lProjektnr.
    ''' </summary>
    Dim lGFmvertragsnr As Long
    Dim lProjektnr As Long
    ''' <summary>
    ''' Rights level read in the show call: "0" ends the show before loading, "2" is required for
    ''' new, change, copy and delete, and "1" only changes the edit dialog caption to display mode.
    ''' </summary>
    Dim gSec As String
    ''' <summary>
    ''' Grid data source kept across show calls, so its columns are created once and only its rows
    ''' are cleared on each reload.
    ''' </summary>
    Dim dT As New System.Data.DataTable
    '
    Dim DocumentClick As Boolean
    ''' <summary>
    ''' Record read for the current key and used only for the recipients of a new mail; when the
    ''' read returns Nothing a new empty record is used, so the later property reads do not hit
    ''' Nothing.
    ''' </summary>
    Dim rMVK As New GBO.MVERTRAG
    ''' <summary>
    ''' Set while building a drag as soon as any file path is collected; DoDragDrop is started only
    ''' when it is True, and it is reset afterwards.
    ''' </summary>
    Dim OutDrag As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Loads the cases for nAnfang into mGFALLListe, rebuilds the rows of dT from them and binds
    ''' the table to the grid; errors end in a message box under the label Err_Control.
    ''' </summary>
    Public Sub Gfall_LST_GFmvertragsnr_show(ByVal nAnfang As Long, ByVal nProjektnr As Long)
        '--------------------------------------
        ' Anzeige Geschäftsfaelle
        '--------------------------------------

        lGFmvertragsnr = nAnfang
        lProjektnr = nProjektnr
        ' The record is read before the rights check, so rMVK already follows the new key even
        ' when a "0" right ends the method and the grid keeps its old rows.
        rMVK = rMVK.Read_MVERTRAG(lGFmvertragsnr)
        If rMVK Is Nothing Then rMVK = New GBO.MVERTRAG

        On Error GoTo Err_Control
        gSec = A_BO.GetSecurity(syKonstanten.gWinUser, "GFALL")
        If gSec = "0" Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor

        '++++++++++++++++++++++++++++++++++++++++++++=
        ' Default-DataTable
        dT.Clear()
        ' Columns are created only on the first call; their order here is the grid's default
        ' column order unless a saved layout changes it.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Symbol", GetType(Bitmap))
            dT.Columns.Add("Wiedervorlage", GetType(Bitmap))
            dT.Columns.Add("Docs", GetType(Bitmap))
            dT.Columns.Add("Projekt", GetType(Long))
            dT.Columns.Add("Projektcode", GetType(String))
            dT.Columns.Add("Projektbezeichnung", GetType(String))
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
            ' Holds the reminder id used by the double-click lookup; UltraGrid1_InitializeRow
            ' hides this cell in each row.
            dT.Columns.Add("WiedervorlageId", GetType(Long))
        End If

        '
        ' Liste der Geschäftsfälle einlesen
        '
        If nAnfang = 0 Then
            ' A condition that no row can meet, so key 0 gives an empty list and an empty grid
            ' instead of every record.
            gSQLwhere = "WHERE 1=2"
        Else
            ' Entries with GFVkopie other than 0 are left out, and the newest date comes first
            ' with ties ordered by case number descending. Example: key 4711 gives "WHERE
            ' GFmvertragsnr = 4711 AND GFVkopie = 0 ORDER BY GFdatum DESC, GFgfnummer DESC".
            gSQLwhere = "WHERE GFmvertragsnr = " & nAnfang & " AND GFVkopie = 0" & _
                        " ORDER BY GFdatum DESC, GFgfnummer DESC"
        End If
        mGFALLListe.Load_GFALL_Liste_MVK(gSQLlimit, gSQLwhere)

        Dim i As Int32
        ' The list is 1-based and rows are appended in list order, so the grid row with ListIndex
        ' k holds list entry k + 1; all handlers below rely on this.
        For i = 1 To mGFALLListe.Count_GFALL
            Dim mGFALL_ = New GFALL
            mGFALL_ = mGFALLListe.Get_GFALL(i)

            Dim r As System.Data.DataRow = dT.NewRow
            ' Icons are set only when there is a file type, a reminder id or a document count;
            ' otherwise the bitmap cell stays DBNull, shows empty, and the double-click handler
            ' ignores it through its empty text.
            If mGFALL_.GFfiletype <> "" Then
                r("Symbol") = GetFileIcon(mGFALL_.GFfiletype)
            End If
            If mGFALL_._TMNid <> 0 Then
                r("Wiedervorlage") = gIconPin
            End If
            If mGFALL_.GFdocs > 0 Then
                r("Docs") = gIconAtt
            End If

            r("WiedervorlageId") = mGFALL_._TMNid

            r("Projekt") = mGFALL_.GFprojektnr
            r("Projektcode") = mGFALL_._PJkurzzeichen
            r("Projektbezeichnung") = mGFALL_._PJname
            ' The class column shows the description loaded for the code value, not the raw
            ' GFklasse value.
            r("Klasse") = LadeCodebezeichnung("GFALLKLASSE", mGFALL_.GFklasse, "A")


            r("Geschäftsfall") = mGFALL_.GFgfnummer
            r("Bezeichnung") = mGFALL_.GFbezeichnung
            r("Name") = mGFALL_._GFVsort
            ' Dates on or before 1.1.1900 count as unset and leave the cell empty; later dates are
            ' written as short-date text, which the Date column stores as a date.
            If mGFALL_.GFdatum > #1/1/1900# Then r("Datum") = Format(mGFALL_.GFdatum, "d")
            r("geändert von") = mGFALL_.GFaeuser
            If mGFALL_.GFaeda > #1/1/1900# Then r("geändert am") = Format(mGFALL_.GFaeda, "d")
            r("Vorlage") = mGFALL_._GVLbezeichnung
            r("Bemerkungen") = mGFALL_.GFbemerkung
            If mGFALL_.GFerda > #1/1/1900# Then r("erstellt am") = Format(mGFALL_.GFerda, "d")
            r("erstellt von") = mGFALL_.GFeruser
            dT.Rows.Add(r)
        Next i
        ' Setting the data source lets the grid raise InitializeLayout and InitializeRow, which
        ' apply the saved layout and the per-row settings.
        UltraGrid1.DataSource = dT
        '
        UltraGrid1.ActiveRow = Nothing
        Me.Cursor = Cursors.Default
        Exit Sub
Err_Control:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GFALL_LST_show")

    End Sub

    ''' <summary>
    ''' Runs the action behind the clicked tool key; any error in an action shows a message box
    ''' instead of leaving the handler with an exception.
    ''' </summary>
    Private Sub Toolbar_ToolClick(sender As Object, e As ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo Err_Control
        Select Case e.Tool.Key

            Case "Neu"
                ' The right is checked per case because only new, change and copy test it here;
                ' "Löschen" tests it inside Delete_Record, and the other tools need no right.
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL")
                    Exit Sub
                End If
                Update_Record("NEW")

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL")
                    Exit Sub
                End If
                Update_Record("UPD")

            Case "Löschen"
                Delete_Record()

            Case "Spalten"
                ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars.Item("Toolbar").Visible = True

            Case "Senden_PDF"
                ' With nothing selected, the active row becomes the selection so a single focused
                ' row can be sent; the selection is cleared again after the Select block.
                If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then
                    UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
                End If
                If UltraGrid1.Selected.Rows.Count = 0 Then
                    MsgBox("Kein Dokument für Versand ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Send_Document("PDF")

            Case "Senden_Original"
                If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then
                    UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
                End If
                If UltraGrid1.Selected.Rows.Count = 0 Then
                    MsgBox("Kein Dokument für Versand ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                    Exit Sub
                End If
                Send_Document("ORIG")

            Case "Neues eMail"
                ' Ends without opening a mail when CHeckOutlook returns False.
                If Not CHeckOutlook(False) Then Exit Sub

                Dim mWin As New FormWindow
                Dim mControl As New eMailversand
                Dim cAdnr As New ArrayList
                Dim ccAdnr As New ArrayList


                ' Only address numbers above zero from rMVK become recipients, so with none the
                ' dialog opens without any. The key is passed as "MV:" plus the number, for
                ' example "MV:4711".
                If rMVK.MVKadnr > 0 Then cAdnr.Add(rMVK.MVKadnr)
                If rMVK.MVKadnr2 > 0 Then cAdnr.Add(rMVK.MVKadnr2)

                mControl.eMailversand_show(Me, "MAILWL", lProjektnr, cAdnr, Nothing, ccAdnr, "", "MV:" & lGFmvertragsnr, "", Nothing, 0, "", Nothing)
                mWin.Controls.Add(mControl)
                mWin.Text = "   Mailversand"
                mWin.ShowDialog()
                mWin.Dispose()

            Case "Export"
                ' Suggests a fixed file name in the temp folder under the user path; the user may
                ' pick any other name.
                SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                SaveFileDialog1.FileName = gUserApplPath & "\temp\Geschäftsfälle.xlsx"
                If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                    If SaveFileDialog1.FileName = Nothing Then Exit Sub
                    ' A name without the extension gets ".xlsx" appended, so "Liste" becomes
                    ' "Liste.xlsx"; the test ignores case, so "Liste.XLSX" is kept as it is.
                    If (Not (SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase))) Then
                        SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    End If
                    UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                    ' The file is opened for viewing only when the export actually created it.
                    If FileExists(SaveFileDialog1.FileName) Then
                        P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                    End If
                End If

            Case "Kopieren"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL")
                    Exit Sub
                End If
                Copy_Record()

            Case "Filter löschen"
                ' Filter löschen
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        End Select
        ' Runs after every tool, including the row added from ActiveRow for sending, so no
        ' selection is left over for the next action.
        UltraGrid1.Selected.Rows.Clear()

        Exit Sub
Err_Control:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    ''' <summary>
    ''' Hit-tests the click point and walks up to the enclosing row element; clicks on headers,
    ''' scrollbars or empty space find no row and raise no event.
    ''' </summary>
    Private Sub UltraGrid1_MouseClick(sender As Object, e As MouseEventArgs) Handles UltraGrid1.MouseClick
        Dim row As Infragistics.Win.UltraWinGrid.RowUIElement
        row = UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
        If row Is Nothing Then Exit Sub
        '
        Dim lZeile As Long
        Dim rGFALL As New GFALL
        ' ListIndex is zero-based and the list is 1-based, so the first grid row (0) reads entry
        ' 1.
        lZeile = row.Row.ListIndex + 1
        rGFALL = mGFALLListe.Get_GFALL(lZeile)
        '
        Dim newE As New GFALL_Args(rGFALL)
        RaiseEvent Gfall_LST_GFmvertragsnr_Click(Me, newE)

    End Sub

    ''' <summary>
    ''' Opens the document or the reminder of a row when its icon cell is double-clicked; clicks on
    ''' any other column fall through both tests.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell

        '
        ' Dokument aufrufen
        If e.Cell.Column.Key = "Symbol" Then
            ' The icon cell is empty when the row has no file type, so the double-click does
            ' nothing there.
            If e.Cell.Text <> "" Then
                ' Dokument aufrufen
                Me.Cursor = Cursors.WaitCursor
                ' Tells UltraGrid1_DoubleClickRow to skip its edit dialog for this double-click
                ' and reset the flag, so the document does not open together with the editor.
                DocumentClick = True

                Dim rGfall As New GFALL
                rGfall = mGFALLListe.Get_GFALL(UltraGrid1.ActiveRow.ListIndex + 1)
                ShowGfallDocument(rGfall.GFgfnummer, 1)

                Me.Cursor = Cursors.Default
            End If
        End If


        '
        ' Wiedervorlage aufrufen
        If e.Cell.Column.Key = "Wiedervorlage" Then
            If e.Cell.Text <> "" Then
                ' Tmnotiz aufrufen
                Me.Cursor = Cursors.WaitCursor
                DocumentClick = True

                Dim rW_VL As New WIEDERVORLAGE
                ' The reminder is read through the hidden WiedervorlageId cell of the active row,
                ' not through mGFALLListe.
                rW_VL = rW_VL.Read_WIEDERVORLAGE(UltraGrid1.ActiveRow.Cells("WiedervorlageId").Value)

                Dim newE As New WIEDERVORLAGE_Args(rW_VL)
                Dim nWin As New FormWindow
                Dim mControl As New WIEDERVORLAGE_DTL
                mControl.WIEDERVORLAGE_DTL_show("", newE, rW_VL.TMNart, rW_VL.TMNbenutzer, rW_VL.TMNdatum, _
                                                rW_VL.TMNsubject, rW_VL.TMNtext, rW_VL.TMNgfnummer, 0, 0, "", 0, 0, Nothing)
                nWin.Controls.Add(mControl)
                nWin.Text = "   Wiedervorlage"
                nWin.ShowDialog()
                nWin.Dispose()
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' A double-click on a row opens the editor unless a cell handler already used the click
    ''' through DocumentClick. No gSec test is made here; with right "1" the dialog caption shows
    ''' display mode.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        If DocumentClick Then
            DocumentClick = False
        Else
            ' Update-Record
            Update_Record("UPD")
            UltraGrid1.Selected.Rows.Clear()
        End If
    End Sub

    '*******************************************************************************************
    '******************************** NICHT ÄNDERN *********************************************
    '*******************************************************************************************

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        '
        ' Layout lesen aus dem config-Verzeichnis bzw. aus dem Benutzerverzeichnis
        ' Datei im Benutzerverzeichnis hat Vorrang, wenn vorhanden
        ' Datei im Benutzerverzeichnis wird geschrieben, wenn Anwender das Layout im Grid verändert (s.u. UltraGrid1_AfterColPosChanged)
        Dim mFilePath As String = gPath & "\config\" & Me.Name & ".layout"
        Dim mFilePath_user As String = gUserApplPath & "\" & Me.Name & ".layout"
        ' When neither the user file nor the config file exists, the layout set in the designer
        ' stays in use.
        If FileExists(mFilePath_user) Then
            UltraGrid1.DisplayLayout.LoadFromXml(mFilePath_user)
        Else
            If FileExists(mFilePath) Then
                UltraGrid1.DisplayLayout.LoadFromXml(mFilePath)
            End If
        End If

        '
        ' Toolbar auf Formularebene aus config lesen
        '
        Dim mFilePath_Toolbar As String = gPath & "\config\" & Me.Name & ".toolbar"
        Dim mFilePath_user_toolbar As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        If FileExists(mFilePath_user_toolbar) Then
            Toolbar.LoadFromXml(mFilePath_user_toolbar)
        Else
            If FileExists(mFilePath_Toolbar) Then
                Toolbar.LoadFromXml(mFilePath_Toolbar)
            End If
        End If
        ' The global appearances are applied after loading, so they replace whatever the saved
        ' files contain for these areas.
        Toolbar.DockAreaAppearance = gAppHeader
        '
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        '
        ' Filter löschen
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        '
        ' Spalte Klasse ausblenden falls PARSY3.x6 = N
        If PARSY3.x6 = "N" Then
            ' Besides hiding the column, it is removed from the column chooser so the user cannot
            ' show it again.
            UltraGrid1.DisplayLayout.Bands(0).Columns("Klasse").Hidden = True
            UltraGrid1.DisplayLayout.Bands(0).Columns("Klasse").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        End If
        '
        ' Bemerkungen mehrzeilig falls PARSY4.X5 = J
        If PARSY4.x5 = "J" Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Bemerkungen").CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        End If
        '
        ' Spalteneinstellungen setzen, falls sie im geladenen Layout fehlen
        If UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
        Else
            'Docs
            UltraGrid1.DisplayLayout.Bands(0).Columns("Docs").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            ' Reached only when the loaded layout lacks NoEdit on Docs, which is taken as the sign
            ' that no saved settings exist for this column; it then gets a fixed 25-pixel width,
            ' no filter, an empty header and is hidden.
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
        ' Same marker test as for Docs: a layout that already has NoEdit keeps its own visibility
        ' for Projektbezeichnung, otherwise the column starts hidden.
        If UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
        Else
            'Projektbezeichnung
            UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").Hidden = True
       End If

    End Sub

    Private Sub UltraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow

        ' Class cells are read-only whenever the column is shown; when PARSY3.x6 is "N" the column
        ' is hidden anyway.
        If PARSY3.x6 <> "N" Then e.Row.Cells("Klasse").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        ' Hidden per row because the cell only carries the id for the reminder lookup.
        e.Row.Cells("WiedervorlageId").Hidden = True
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        '
        ' Layout speichern
        Dim mFilePath_user As String = gUserApplPath & "\" & Me.Name & ".layout"
        ' Runs on every column move, so from then on the user file wins over the config file in
        ' UltraGrid1_InitializeLayout; only the property categories given by the numeric value are
        ' written.
        UltraGrid1.DisplayLayout.SaveAsXml(mFilePath_user, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))

    End Sub

    Private Sub Toolbar_ToolbarModified(sender As Object, e As ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        '
        'Toolbar speichern
        Dim mFilePath_user As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Saved on each change, so the user file replaces the config toolbar the next time the
        ' layout is initialised.
        Toolbar.SaveAsXml(mFilePath_user, True)
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Each exported column uses the grid's .NET format string as its Excel format.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' The invariant culture keeps the workbook's number and date handling independent of the
        ' local settings.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Icon columns are not exported; their cells stay empty in the sheet.
        If e.GridColumn.DataType.Name = "Bitmap" Then
            e.Cancel = True
        End If
    End Sub

    Private Sub UltraGridExcelExporter1_CellExported(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        ' Boolean values become "" for False and "x" for True; empty cells are skipped so ToString
        ' is not called on Nothing.
        If Not e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value Is Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
        End If
    End Sub

    ''' <summary>
    ''' "UPD" edits the case of the active row; any other value creates a new case first. Both then
    ''' open GFALL_DTL in a modal window and reload the grid when the dialog ends with "ok".
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        '
        ' Geschäftsfall anlegen oder ändern
        '
        Try

            Dim xGfall As New GFALL
            Dim newGfall As New GFALL

            Dim lGfanfang As Long

            If nModus = "UPD" Then
                If UltraGrid1.ActiveRow Is Nothing Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                    Exit Sub
                End If

                ' lGfanfang first holds the 1-based list position and is then replaced by the case
                ' number read from that entry.
                lGfanfang = UltraGrid1.ActiveRow.ListIndex + 1
                xGfall = mGFALLListe.Get_GFALL(lGfanfang)
                lGfanfang = xGfall.GFgfnummer

            Else

                ' The new record is inserted before the dialog opens, so GFALL_DTL always works on
                ' a stored record; if the dialog is left with "exit" it is deleted again below.
                newGfall.GFgfnummer = A_BO.GetNewRecordID("GF")
                newGfall.GFprojektnr = lProjektnr
                newGfall.GFmvertragsnr = lGFmvertragsnr
                newGfall.GFlink = ""
                newGfall.GFeinheitennr = ""
                newGfall.GFsortierung = "0"
                newGfall.Insert_GFALL(newGfall)
                lGfanfang = newGfall.GFgfnummer

            End If
            ' Read again from storage so the dialog gets the full current record, not the list
            ' entry.
            xGfall = xGfall.Read_GFALL(lGfanfang)

            '
            ' FormWindow öffnen
            Dim newE As New GFALL_Args(xGfall)
            Dim nWin As New FormWindow
            Dim mControl As New GFALL_DTL
            mControl.GFALL_DTL_show("", newE, True)
            nWin.Controls.Add(mControl)
            If nModus = "NEW" Then nWin.Text = "   Neuanlage"
            If nModus = "UPD" Then nWin.Text = "   Ändern"
            ' The display caption overrides the new or change caption whenever the right is "1".
            If gSec = "1" Then nWin.Text = "   Anzeige"
            nWin.ShowDialog()
            nWin.Dispose()

            '
            ' falls abgebrochen -> löschen
            '
            If gCmdRC = "exit" And nModus = "NEW" Then
                ' Removes the record inserted above when the dialog for a new case was left with
                ' "exit".
                A_BO.Geschäftsfall_löschen(lGfanfang, 0)
            End If

            ' A document named by the dialog is opened for viewing after the window closes.
            If mControl.GFdokument <> "" Then
                Me.Cursor = Cursors.WaitCursor
                P_OpenFile(mControl.GFdokument, "VIEW")
                Me.Cursor = Cursors.Default
            End If

            ' Only "ok" reloads; any other result keeps the grid as it is.
            If gCmdRC = "ok" Then
                ' 
                ' aufrufendes Formular neu laden
                ' 
                Gfall_LST_GFmvertragsnr_show(lGFmvertragsnr, lProjektnr)
            End If

        Catch ex As Exception
            Throw ex
        End Try

    End Sub
    ''' <summary>
    ''' Deletes the selected cases, or the active row when nothing is selected, after one
    ''' confirmation, then reloads and raises the click event with case number 0.
    ''' </summary>
    Private Sub Delete_Record()

        '
        ' Zähler der bearbeiteten Zeilen
        Dim n As Long
        Dim lDeleteOK As Boolean

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL")
            Exit Sub
        End If


        ' Same fallback as for sending: a focused row alone counts as the selection.
        If UltraGrid1.Selected.Rows.Count = 0 And Not UltraGrid1.ActiveRow Is Nothing Then
            UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)
        End If
        If UltraGrid1.Selected.Rows.Count = 0 Then
            MsgBox("Kein Dokument zum Löschen ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim rGfall As New GFALL
        '
        ' Rückfrage
        If UltraGrid1.Selected.Rows.Count = 1 Then
            rC = MsgBox("Geschäftsfall löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

        Else
            rC = MsgBox(UltraGrid1.Selected.Rows.Count & " Geschäftsfälle löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

        End If
        If rC = MsgBoxResult.No Then Exit Sub


        '
        Dim xRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        For Each xRow In UltraGrid1.Selected.Rows
            n = n + 1
            rGfall = mGFALLListe.Get_GFALL(xRow.ListIndex + 1)
            ' A template number of -1 marks a case created by the application; it is skipped, with
            ' a message only when it is the sole selected row.
            If rGfall.GFgfvorlagenr = -1 Then
                If UltraGrid1.Selected.Rows.Count = 1 Then
                    MsgBox("Geschäftsfall aus Anwendung kann nur durch Anwendung gelöscht werden", MsgBoxStyle.Information, "Geschäftsfall löschen")
                End If
                Continue For
            End If
            '
            ' nur der Ersteller oder ein Systemadministrator darf löschen
            '
            If PARSY1.x1 = "J" And rGfall.GFeruser <> gWinUser Then
                ' With PARSY1.x1 = "J" a case created by another user is checked, and the user
                ' asked, only while n is 1; for any later row lDeleteOK keeps the value left by
                ' earlier rows.
                If GetSecurity(gWinUser, "systemverwaltung") <> "2" And n = 1 Then
                    lDeleteOK = False
                    MsgBox("Geschäftsfall " & rGfall.GFgfnummer & " kann nur vom Ersteller gelöscht werden", MsgBoxStyle.Information, "Geschäftsfall löschen")
                End If

                If GetSecurity(gWinUser, "systemverwaltung") = "2" And n = 1 Then
                    lDeleteOK = False
                    If MsgBox("Geschäftsfall " & rGfall.GFgfnummer & " kann nur vom Ersteller gelöscht werden" & vbNewLine _
                              & "Geschäftsfall als Systemadministrator trotzdem löschen? ", MsgBoxStyle.Information Or MsgBoxStyle.YesNo, "Geschäftsfall löschen") = MsgBoxResult.Yes Then lDeleteOK = True
                End If

                If Not lDeleteOK Then Continue For

            End If
            ' The template number of the case is passed along with its number.
            A_BO.Geschäftsfall_löschen(rGfall.GFgfnummer, rGfall.GFgfvorlagenr)

        Next

        ' The grid is reloaded first, so the selected rows are gone before the listener is told.
        Gfall_LST_GFmvertragsnr_show(lGFmvertragsnr, lProjektnr)

        ' rGfall holds the last processed case; only its number is set to 0 before it is raised.
        rGfall.GFgfnummer = 0
        Dim newE As New GFALL_Args(rGfall)
        RaiseEvent Gfall_LST_GFmvertragsnr_Click(Me, newE)


    End Sub

    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Keys are ignored while no row is active; Delete and Enter reuse the toolbar actions.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then Delete_Record()
        If e.KeyCode = Keys.Enter Then Update_Record("UPD")
    End Sub

    ''' <summary>
    ''' Copies the case of the active row, opens the copy for editing and removes it again if the
    ''' dialog is left with "exit".
    ''' </summary>
    Private Sub Copy_Record()

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
            Exit Sub
        End If

        Dim xGfall As New GFALL
        xGfall = mGFALLListe.Get_GFALL(UltraGrid1.ActiveRow.ListIndex + 1)
        ' Cases created by the application (template number -1) cannot be copied.
        If xGfall.GFgfvorlagenr = -1 Then
            MsgBox("Geschäftsfall aus Anwendung kann nicht kopiert werden", MsgBoxStyle.Information, "Geschäftsfall kopieren")
            Exit Sub
        End If

        Dim lGfanfang As Long
        ' Returns the new case number; zero or less means no copy exists and nothing is opened.
        lGfanfang = A_BO.Geschäftsfall_kopieren(xGfall)
        If lGfanfang > 0 Then
            Dim mControl As New GFALL_DTL
            Me.Cursor = Cursors.Default
            xGfall = xGfall.Read_GFALL(lGfanfang)
            '
            Dim newE As New GFALL_Args(xGfall)
            Dim nWin As New FormWindow
            mControl.GFALL_DTL_show("", newE, False)
            nWin.Controls.Add(mControl)
            nWin.Text = "   Kopieren"
            nWin.ShowDialog()
            nWin.Dispose()

            '
            ' falls abgebrochen -> löschen
            '
            If gCmdRC = "exit" Then A_BO.Geschäftsfall_löschen(lGfanfang, 0)
            '
            If mControl.GFdokument <> "" Then
                Me.Cursor = Cursors.WaitCursor
                P_OpenFile(mControl.GFdokument, "VIEW")
                Me.Cursor = Cursors.Default
            End If

            '
            ' aufrufendes Formular neu laden
            If gCmdRC = "ok" Then
                Gfall_LST_GFmvertragsnr_show(lGFmvertragsnr, lProjektnr)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Collects the documents of every selected case in the format given by nFormat, plus addresses
    ''' from the first case that has any, and opens one mail dialog with them.
    ''' </summary>
    Private Sub Send_Document(ByVal nFormat As String)

        If Not CHeckOutlook(False) Then Exit Sub
        ' The active row is added to the selection in every case, including when rows are already
        ' selected.
        UltraGrid1.Selected.Rows.Add(UltraGrid1.ActiveRow)

        Dim xGfall As New GFALL
        Dim rSTore As New MIVILOR
        Dim i As Long
        Dim CC_Adnr As New ArrayList
        Dim DocumentList As New ArrayList

        For Each xRow As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows

            ' 
            ' Geschäftsfall lesen
            ' 
            xGfall = mGFALLListe.Get_GFALL(xRow.ListIndex + 1)
            ' Read again from storage so GFAstoreid and GFeinheitennr come from the stored record,
            ' not from the list entry.
            xGfall = xGfall.Read_GFALL(xGfall.GFgfnummer)
            '
            ' zunächst das Dokument zum GFALL aufnehmen (falls vorhanden)
            If xGfall.GFAstoreid <> 0 Then
                ' The case's own document is added first, ahead of the attached documents.
                DocumentList = GFdok2Mail(xGfall.GFAstoreid, nFormat, DocumentList, True, "")
            End If

            gMousePosX = Windows.Forms.Control.MousePosition.X
            gMousePosY = Windows.Forms.Control.MousePosition.Y
            ' die Gfall-Dokumentliste aufrufen, falls Dok vorhanden und auswählen
            ' falls nur ein Dokument vorhanden -> Rückgabe listindex = 1
            ' das ausgewählte Dok kann mehrfach sein
            '
            Dim ddl As New MIVILORListe
            ' Loads all stored documents of this case, sorted by store id.
            ddl.Load_MIVILOR_Liste("GF", "", "WHERE DGFgfnummer = " & xGfall.GFgfnummer & " ORDER BY DGFstoreid")
            If ddl.Count_MIVILOR > 0 Then
                ' A picker is shown for the attached documents; leaving it with "exit" ends the
                ' whole send, with no mail and the selection still set.
                Dim ad As New Dokumente_auswählen_show(ddl, 0, "")
                If gCmdRC = "exit" Then Exit Sub

                ' xST is zero-based while i runs from 1, so entry i - 1 is read.
                For i = 1 To ad.xST.Count
                    DocumentList = GFdok2Mail(ad.xST.Item(i - 1).ststoreid, nFormat, DocumentList, True, "")
                Next
            End If

            '
            ' CC adnr vorbereiten
            If CC_Adnr.Count = 0 Then
                ' Reached only while CC_Adnr is still empty, so the addresses come from the first
                ' processed case that has any.
                Dim avl As New GFALL_VTLListe
                avl.Load_GFALL_VTL_Liste_kurz("", " WHERE GFVgfnummer = " & xGfall.GFgfnummer, True)
                For i = 1 To avl.Count_GFALL_VTL
                    CC_Adnr.Add(avl.Get_GFALL_VTL(i).GFVadnr)
                Next
            End If
        Next

        ' Counted before clearing, because the count decides whether the mail gets the case's
        ' title and GFeinheitennr.
        Dim nSelected As Integer = UltraGrid1.Selected.Rows.Count
        UltraGrid1.Selected.Rows.Clear()

        If DocumentList.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Dokumente senden")
        Else
            Dim mWin As New FormWindow
            Dim mControl As New eMailversand

            mWin.BringToFront()


            ' With one row the title and GFeinheitennr of that case are passed; with several they
            ' stay empty. The address list goes in the slot the "Neues eMail" tool fills with
            ' recipients, and the document list in the slot it leaves as an empty list.
            If nSelected = 1 Then
                mControl.eMailversand_show(Me, "MAILWL", xGfall.GFprojektnr, CC_Adnr, Nothing, DocumentList,
                                           xGfall.GFbezeichnung, "MV:" & lGFmvertragsnr, "", Nothing, 0, xGfall.GFeinheitennr, Nothing)
            Else
                mControl.eMailversand_show(Me, "MAILWL", xGfall.GFprojektnr, CC_Adnr, Nothing, DocumentList,
                                           "", "MV:" & lGFmvertragsnr, "", Nothing, 0, "", Nothing)

            End If

            mWin.Controls.Add(mControl)
            mWin.Text = "   Mailversand"
            mWin.BringToFront()
            '
            mWin.ShowDialog()
            mWin.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Accepts files from the shell and any data carrying FileGroupDescriptor, whether or not
    ''' FileContents is present; everything else is refused.
    ''' </summary>
    Private Sub UltraGrid1_DragEnter(sender As Object, e As DragEventArgs) Handles UltraGrid1.DragEnter
        'Return if the file is not acceptable.
        If (e.Data.GetDataPresent(DataFormats.FileDrop)) Then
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
        Dim mfilenames As String() = Nothing
        ' A drop needs a project number; without it only a message appears.
        If lProjektnr = 0 Then
            MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "DragAndDrop")
        Else

            ' The constructor handles the dropped data with the project and key; the grid is
            ' reloaded only when it reports "ok".
            Dim newDD As New GUI.GFALL_DragDrop(e, 0, lProjektnr, 0, lGFmvertragsnr)
            If gCmdRC = "ok" Then
                Gfall_LST_GFmvertragsnr_show(lGFmvertragsnr, lProjektnr)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts a drag of the files behind the selected rows: each case's own document and all its
    ''' attached documents.
    ''' </summary>
    Private Sub UltraGrid1_SelectionDrag(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles UltraGrid1.SelectionDrag
        If UltraGrid1.Selected.Rows.Count > 0 Then
            Dim FilesDataObject As New DataObject
            Dim pathNameList As New ArrayList
            Dim mGfall As New GFALL
            Dim i As Long

            '
            ' je selektierter Row
            '
            For Each xRow As Infragistics.Win.UltraWinGrid.UltraGridRow In UltraGrid1.Selected.Rows

                ' 
                ' Geschäftsfall lesen anhand des listindex
                ' 
                mGfall = mGFALLListe.Get_GFALL(xRow.ListIndex + 1)
                '
                ' das Dokument zur Geschäftsfall-Row aufnehmen (falls vorhanden)
                If mGfall.GFAstoreid <> 0 Then
                    Dim mStore As New MIVILOR
                    mStore = mStore.Read_MIVILOR(mGfall.GFAstoreid)
                    ' The path is built from gFilePath and the stored file name.
                    pathNameList.Add(xFilePath(gFilePath & mStore.STfilename))
                    OutDrag = True
                End If
                '
                ' alle Dokumente holen, die zu diesem Geschäftsfall vorhanden sind 
                '
                Dim ddl As New MIVILORListe
                ddl.Load_MIVILOR_Liste("GF", "", "WHERE DGFgfnummer = " & mGfall.GFgfnummer & " ORDER BY DGFstoreid")
                If ddl.Count_MIVILOR > 0 Then
                    For i = 1 To ddl.Count_MIVILOR
                        pathNameList.Add(xFilePath(gFilePath & ddl.Get_MIVILOR(i).STfilename))
                        OutDrag = True
                    Next
                End If
            Next
            '
            ' Liste der Dateien aufbauen und DragDrop aufrufen
            '
            If OutDrag Then
                ' The data object carries the file list as FileDrop and also the selected rows
                ' collection.
                FilesDataObject.SetData(DataFormats.FileDrop, CType(pathNameList.ToArray(GetType(String)), String()))
                FilesDataObject.SetData(UltraGrid1.Selected.Rows)
                ' DoDragDrop returns when the drag ends; the flag is then reset and the grid
                ' reloaded.
                UltraGrid1.DoDragDrop(FilesDataObject, DragDropEffects.Copy)
                OutDrag = False
                Gfall_LST_GFmvertragsnr_show(lGFmvertragsnr, lProjektnr)
            End If

        End If

    End Sub

End Class
