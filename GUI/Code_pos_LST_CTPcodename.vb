' Lists the code positions of one code group in an Infragistics grid and lets the user create,
' change, delete and export them. The show method loads the records into mCODE_POSListe and copies
' them into a DataTable bound to the grid. It then renames or hides the value columns from the
' group's header record. The toolbar, double-click and key handlers open a detail dialog or flag a
' record, and then call the show method again to reload. Update and delete find their record by
' the active row's list index, so the grid rows must stay in the same order as mCODE_POSListe. The
' show method must run first, because it sets the group name and the gSec permission level that
' the other handlers check.
Imports System.Windows.Forms
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports VELLENIA.Systemfunktionen
Imports GBO.A_BO
Imports System.IO

Public Class Code_pos_LST_CTPcodename

    ''' <summary>
    ''' Holds the records from the last load. Its 1-based positions line up with the DataTable rows,
    ''' so row ListIndex + 1 gives the matching record.
    ''' </summary>
    Public mCODE_POSListe As New GBO.CODE_POSListe
    ''' <summary>
    ''' The group name passed to the last show call. It is reused when a new record is created and
    ''' when the list is reloaded after a change or delete.
    ''' </summary>
    Private lCTPcodename As String
    ''' <summary>
    ''' Permission level for CODE_POS, set by the show method. "0" stops the load, "2" allows new,
    ''' change and delete, and "1" titles the detail dialog as display only.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' The same table instance is reused on every reload. It is cleared and refilled, not rebuilt.
    ''' </summary>
    Private dT As New DataTable

    ''' <summary>
    ''' Reloads the grid for the group nAnfang, then applies the group's own column captions. It is
    ''' called again after every successful edit or delete.
    ''' </summary>
    Sub Code_pos_LST_CTPcodename_show(ByVal nAnfang As String)

        lCTPcodename = nAnfang

        ' Any runtime error below jumps to Err_, which shows the error number and text. The grid
        ' may then be only partly filled.
        On Error GoTo Err_

        ' If the level is "0", the method returns before anything is loaded. The grid keeps its
        ' previous contents, and gSec stays "0", which blocks the toolbar's edit functions.
        gSec = GetSecurity(gWinUser, "CODE_POS")
        If gSec = "0" Then Exit Sub


        '>>>>>>>    Suchresultate abholen und einfügen  <<<<<<<<<<<<<<<<<<<<
        dT.Clear()
        ' Columns are added only on the first call. On later reloads, Clear has emptied the rows
        ' and the existing schema is kept.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Bereich", GetType(String))
            dT.Columns.Add("Sort", GetType(Int64))
            dT.Columns.Add("Code", GetType(String))
            dT.Columns.Add("Wert Text 1", GetType(String))
            dT.Columns.Add("Wert Text 2", GetType(String))
            dT.Columns.Add("Wert Text 3", GetType(String))
            dT.Columns.Add("Wert Text 4", GetType(String))
            dT.Columns.Add("Wert Text 5", GetType(String))
            dT.Columns.Add("Wert Text 6", GetType(String))
            dT.Columns.Add("Memo Text 1", GetType(String))
            dT.Columns.Add("Wert  numerisch 1", GetType(Decimal))
            dT.Columns.Add("Wert  numerisch 2", GetType(Decimal))
            dT.Columns.Add("Wert  Datum 1", GetType(DateTime))
            dT.Columns.Add("Wert  Datum 2", GetType(DateTime))
            dT.Columns.Add("Bemerkungen", GetType(String))
            dT.Columns.Add("gelöscht", GetType(String))
            dT.Columns.Add("geändert am", GetType(DateTime))
            dT.Columns.Add("geändert von", GetType(String))

        End If

        ' These are shared globals handed to the list loader. The code group value has its single
        ' quotes doubled before it is placed in the SQL literal; for example O'Neil becomes
        ' O''Neil.
        gSQLlimit = ""
        gSQLwhere = "WHERE CTPcodename = '" & Replace(nAnfang, "'", "''") & "' ORDER BY CTPcodename, CTPsort, CTPtxt1, CTPindex"

        ' The loader returns rows sorted by CTPcodename, CTPsort, CTPtxt1 and CTPindex. The grid
        ' rows are added in this order, which keeps the index mapping used by update and delete.
        mCODE_POSListe.Load_CODE_POS_Liste(gSQLlimit, gSQLwhere)

        Dim intcount As Integer
        ' The list is 1-based, so the loop runs from 1 to Count_CODE_POS. If the list is empty, no
        ' rows are added.
        For intcount = 1 To mCODE_POSListe.Count_CODE_POS
            Dim mCODE_POS As New GBO.CODE_POS
            mCODE_POS = mCODE_POSListe.Get_CODE_POS(intcount)
            Dim row As DataRow = dT.NewRow()
            row("Bereich") = mCODE_POS.CTPcodename
            row("Sort") = mCODE_POS.CTPsort
            row("Code") = mCODE_POS.CTPindex
            row("Wert Text 1") = mCODE_POS.CTPtxt1
            row("Wert Text 2") = mCODE_POS.CTPtxt2
            row("Wert Text 3") = mCODE_POS.CTPtxt3
            row("Wert Text 4") = mCODE_POS.CTPtxt4
            row("Wert Text 5") = mCODE_POS.CTPtxt5
            row("Wert Text 6") = mCODE_POS.CTPtxt6
            row("Memo Text 1") = mCODE_POS.CTPmemo1
            row("Wert  numerisch 1") = mCODE_POS.CTPnum1
            row("Wert  numerisch 2") = mCODE_POS.CTPnum2
            ' A date on or before 1900-01-01 is not copied, so the cell stays DBNull and appears
            ' empty. The same rule applies to the second date and to the change date.
            If mCODE_POS.CTPdat1 > #1/1/1900# Then
                row("Wert  Datum 1") = mCODE_POS.CTPdat1
            End If
            If mCODE_POS.CTPdat2 > #1/1/1900# Then
                row("Wert  Datum 2") = mCODE_POS.CTPdat2
            End If
            row("Bemerkungen") = mCODE_POS.CTPbemerkung
            row("gelöscht") = mCODE_POS.CTPloek
            If mCODE_POS.CTPaeda > #1/1/1900# Then
                row("geändert am") = mCODE_POS.CTPaeda
            End If
            row("geändert von") = mCODE_POS.CTPaeuser

            dT.Rows.Add(row)
        Next

        ' Binding a new DataSource lets the grid raise InitializeLayout, which loads the saved
        ' layout and toolbar. Clearing ActiveRow afterwards means update and delete ask for a
        ' selection until the user picks a row.
        UltraGrid1.DataSource = dT
        UltraGrid1.ActiveRow = Nothing


        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default

        Dim colEnumerator As Infragistics.Win.UltraWinGrid.ColumnEnumerator
        colEnumerator = UltraGrid1.DisplayLayout.Bands(0).Columns.GetEnumerator()
        ' Every column is fitted to its visible rows and its header is left-aligned. This pass
        ' runs before the custom captions exist, and the same pass is repeated at the end with the
        ' final captions.
        Do While (colEnumerator.MoveNext())
            Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
            column = CType(colEnumerator.Current, Infragistics.Win.UltraWinGrid.UltraGridColumn)

            column.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
            column.Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
        Loop

        '>>>>>>>   Userdefinierten Spaltentexte einsetzen      <<<<<<<<<
        Dim mCODE As New GBO.CODE
        ' Reads the group's header record, whose CTK fields hold the captions for the value
        ' columns. If it is not found, the method stops here and the default column names stay.
        mCODE = mCODE.Read_CODE(nAnfang)
        If mCODE Is Nothing Then
            Exit Sub
        End If
        '>>> Spaltenübershcriften einsetzen <<<
        With UltraGrid1.DisplayLayout.Bands(0)
            ' A non-empty caption renames the column in both the header and the column chooser.
            ' The column is un-hidden only when the control has a parent; otherwise its hidden
            ' state is left as it was. An empty caption hides the column and removes it from the
            ' chooser. Each following block applies the same rule to its own column.
            If Len(mCODE.CTKtxt1) > 0 Then
                .Columns("Wert Text 1").Header.Caption = mCODE.CTKtxt1
                .Columns("Wert Text 1").ColumnChooserCaption = mCODE.CTKtxt1
                If Not Me.Parent Is Nothing Then
                    .Columns("Wert Text 1").Hidden = False
                End If
            Else
                .Columns("Wert Text 1").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Wert Text 1").Hidden = True
            End If

            If Len(mCODE.CTKtxt2) > 0 Then
                .Columns("Wert Text 2").Header.Caption = mCODE.CTKtxt2
                .Columns("Wert Text 2").ColumnChooserCaption = mCODE.CTKtxt2
                If Not Me.Parent Is Nothing Then
                    .Columns("Wert Text 2").Hidden = False
                End If
            Else
                .Columns("Wert Text 2").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Wert Text 2").Hidden = True
            End If
            If Len(mCODE.CTKtxt3) > 0 Then
                .Columns("Wert Text 3").Header.Caption = mCODE.CTKtxt3
                .Columns("Wert Text 3").ColumnChooserCaption = mCODE.CTKtxt3
                If Not Me.Parent Is Nothing Then
                    .Columns("Wert Text 3").Hidden = False
                End If
            Else
                .Columns("Wert Text 3").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Wert Text 3").Hidden = True
            End If
            If Len(mCODE.CTKtxt4) > 0 Then
                .Columns("Wert Text 4").Header.Caption = mCODE.CTKtxt4
                .Columns("Wert Text 4").ColumnChooserCaption = mCODE.CTKtxt4
                If Not Me.Parent Is Nothing Then
                    .Columns("Wert Text 4").Hidden = False
                End If
            Else
                .Columns("Wert Text 4").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Wert Text 4").Hidden = True
            End If
            If Len(mCODE.CTKtxt5) > 0 Then
                .Columns("Wert Text 5").Header.Caption = mCODE.CTKtxt5
                .Columns("Wert Text 5").ColumnChooserCaption = mCODE.CTKtxt5
                If Not Me.Parent Is Nothing Then
                    .Columns("Wert Text 5").Hidden = False
                End If
            Else
                .Columns("Wert Text 5").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Wert Text 5").Hidden = True
            End If
            If Len(mCODE.CTKtxt6) > 0 Then
                .Columns("Wert Text 6").Header.Caption = mCODE.CTKtxt6
                .Columns("Wert Text 6").ColumnChooserCaption = mCODE.CTKtxt6
                If Not Me.Parent Is Nothing Then
                    .Columns("Wert Text 6").Hidden = False
                End If
            Else
                .Columns("Wert Text 6").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Wert Text 6").Hidden = True
            End If
            If Len(mCODE.CTKmemo1) > 0 Then
                .Columns("Memo Text 1").Header.Caption = mCODE.CTKmemo1
                .Columns("Memo Text 1").ColumnChooserCaption = mCODE.CTKmemo1
                If Not Me.Parent Is Nothing Then
                    .Columns("Memo Text 1").Hidden = False
                End If
            Else
                .Columns("Memo Text 1").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Memo Text 1").Hidden = True
            End If
            If Len(mCODE.CTKnum1) > 0 Then
                .Columns("Wert  numerisch 1").Header.Caption = mCODE.CTKnum1
                .Columns("Wert  numerisch 1").ColumnChooserCaption = mCODE.CTKnum1
                If Not Me.Parent Is Nothing Then
                    .Columns("Wert  numerisch 1").Hidden = False
                End If
            Else
                .Columns("Wert  numerisch 1").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Wert  numerisch 1").Hidden = True
            End If
            If Len(mCODE.CTKnum2) > 0 Then
                .Columns("Wert  numerisch 2").Header.Caption = mCODE.CTKnum2
                .Columns("Wert  numerisch 2").ColumnChooserCaption = mCODE.CTKnum2
                If Not Me.Parent Is Nothing Then
                    .Columns("Wert  numerisch 2").Hidden = False
                End If
            Else
                .Columns("Wert  numerisch 2").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Wert  numerisch 2").Hidden = True
            End If

            If Len(mCODE.CTKdat1) > 0 Then
                .Columns("Wert  Datum 1").Header.Caption = mCODE.CTKdat1
                .Columns("Wert  Datum 1").ColumnChooserCaption = mCODE.CTKdat1
                If Not Me.Parent Is Nothing Then
                    .Columns("Wert  Datum 1").Hidden = False
                End If
            Else
                .Columns("Wert  Datum 1").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Wert  Datum 1").Hidden = True
            End If
            If Len(mCODE.CTKdat2) > 0 Then
                .Columns("Wert  Datum 2").Header.Caption = mCODE.CTKdat2
                .Columns("Wert  Datum 2").ColumnChooserCaption = mCODE.CTKdat2
                If Not Me.Parent Is Nothing Then
                    .Columns("Wert  Datum 2").Hidden = False
                End If
            Else
                .Columns("Wert  Datum 2").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
                .Columns("Wert  Datum 2").Hidden = True
            End If

            Dim colEnumerator1 As Infragistics.Win.UltraWinGrid.ColumnEnumerator
            colEnumerator1 = .Columns.GetEnumerator()
            ' Widths are fitted again because the new captions can be longer or shorter than the
            ' default column names.
            Do While (colEnumerator1.MoveNext())
                Dim column As Infragistics.Win.UltraWinGrid.UltraGridColumn
                column = CType(colEnumerator1.Current, Infragistics.Win.UltraWinGrid.UltraGridColumn)

                column.PerformAutoResize(Infragistics.Win.UltraWinGrid.PerformAutoSizeType.VisibleRows, True)
                column.Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            Loop

        End With
        ' Ends the normal path so that it does not fall into the error handler below.
        Exit Sub

Err_:
        MsgBox(Err().Number & " " & Err().Description, MsgBoxStyle.Critical, "Fehler in CODE_POS_LST_show")
    End Sub


    ''' <summary>
    ''' Dispatches the toolbar buttons by tool key. Any exception raised in a branch is shown with
    ''' its full text by the outer Catch.
    ''' </summary>
    Private Sub Toolbar_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Neu"
                    ' Creating and changing records need level "2". Lower levels only get a
                    ' message.
                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung CODE_POS")
                        Exit Sub
                    Else
                        Update_Record("NEW")
                    End If

                Case "Ändern"
                    If gSec <> "2" Then
                        MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung CODE_POS")
                        Exit Sub
                    Else
                        Update_Record("UPD")
                    End If
                Case "Löschen"
                    ' Delete_record checks the permission itself.
                    Call Delete_record()
                Case "Spalten"
                    Call ShowSpaltenAuswahlDialog(Me.ParentForm, Me.UltraGrid1)
                Case "Toolbar anzeigen"
                    Toolbar.Visible = True
                    Toolbar.Toolbars("Toolbar").Visible = True
                    Try
                        ' Removing the user's toolbar file means the next InitializeLayout falls
                        ' back to the shared config file. An error here, such as a missing file,
                        ' is ignored, and the toolbar is still shown.
                        File.Delete(gUserApplPath & "\" & Me.Name & ".toolbar")
                    Catch ex As Exception
                    End Try

                Case "Export"
                    ' The dialog starts in the user's temp folder with Codetabelle.xlsx as the
                    ' proposed name.
                    SaveFileDialog1.InitialDirectory = gUserApplPath & "\" & "temp"
                    SaveFileDialog1.FileName = gUserApplPath & "\" & "temp\" & "Codetabelle.xlsx"
                    If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
                        If SaveFileDialog1.FileName = Nothing Then Exit Sub
                        ' The check ignores case: "Liste.XLSX" keeps its name.
                        If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                            ' When the extension is missing, it is appended and the name is
                            ' trimmed; for example "Liste " becomes "Liste.xlsx". A name that
                            ' already ends in .xlsx is left untrimmed.
                            SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) + ".xlsx"
                        End If

                        ' Exports what the grid currently shows. Hidden columns, captions and
                        ' formats come from the grid layout and the two exporter events below.
                        UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)

                        ' Opens the file for viewing only if the export actually wrote it.
                        If FileExists(SaveFileDialog1.FileName) Then
                            P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                        End If
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in ToolBar")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the record under the double-clicked row in change mode. This path does not check gSec
    ''' here; with level "1" the dialog is titled as display only.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Update_Record("UPD")
    End Sub

    ''' <summary>
    ''' Runs when the grid sets up its layout after binding. A per-user layout in the user
    ''' application folder takes precedence over the shared layout in gPath\config. If neither file
    ''' exists, the defaults stay. The toolbar file is chosen by the same rule.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Dim xLayoutFile As String = gPath & "\config\" & Me.Name & ".layout"
        Dim xLayoutFileUser = gUserApplPath & "\" & Me.Name & ".layout"
        Trace.WriteLine("xLayoutFile = " & xLayoutFile)
        Trace.WriteLine("xLayoutFileUser = " & xLayoutFileUser)

        If FileExists(xLayoutFileUser) Then
            UltraGrid1.DisplayLayout.LoadFromXml(xLayoutFileUser)
        Else
            If FileExists(xLayoutFile) Then
                UltraGrid1.DisplayLayout.LoadFromXml(xLayoutFile)
            End If
        End If

        'Toolbar laden und Appearance setzen *****************************
        Dim xToolbarFile As String = gPath & "\config\" & Me.Name & ".toolbar"
        Dim xToolbarFileUser = gUserApplPath & "\" & Me.Name & ".toolbar"

        If FileExists(xToolbarFileUser) Then
            Toolbar.LoadFromXml(xToolbarFileUser)
        Else
            If FileExists(xToolbarFile) Then
                Toolbar.LoadFromXml(xToolbarFile)
            End If
        End If
        ' The shared appearances are applied after loading the XML, so they override any
        ' appearance stored in those files.
        Toolbar.DockAreaAppearance = gAppHeader

        'Appearance von gappGridHdr einlesen
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        '###### Eigenschaften der Grids setzen ##########

        With UltraGrid1.DisplayLayout.Bands(0)
            ' If a column is not yet NoEdit, it is made read-only and hidden. If a loaded layout
            ' already marks it NoEdit, this block is skipped and the column keeps the visibility
            ' the layout gave it.
            If Not .Columns("Wert Text 5").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns("Wert Text 5").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("Wert Text 5").Hidden = True
            End If

            If Not .Columns("Wert Text 6").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns("Wert Text 6").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("Wert Text 6").Hidden = True
            End If

        End With
    End Sub

    ''' <summary>
    ''' Rows whose gelöscht cell holds "*" get a plain Wheat background. The gradient is switched
    ''' off so the color shows evenly.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        'einfärben gelöscht
        If e.Row.Cells("gelöscht").Value = "*" Then
            e.Row.Appearance.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Wheat)
            e.Row.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

        End If
    End Sub

    ''' <summary>
    ''' Saves the per-user layout each time a column is moved, resized or otherwise repositioned,
    ''' using the given set of property categories. InitializeLayout picks this file first on the
    ''' next load.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        ' Layout merken
        Dim xLayoutFileUser = gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(xLayoutFileUser, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    ''' <summary>
    ''' Saves the per-user toolbar file with every toolbar change. "Toolbar anzeigen" deletes this
    ''' file again.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, _
    ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified

        Dim xToolbarFileUser = gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(xToolbarFileUser, True)

    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Gives each Excel column the grid column's .NET format string, so numbers and dates keep
        ' their grid formatting in the workbook.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' Sets the workbook culture to invariant so that the copied format strings are read the
        ' same way on every machine.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    ''' <summary>
    ''' Opens the detail dialog for a record. In "UPD" mode the record comes from the active row; in
    ''' "NEW" mode it uses the current group with an empty index. The list is reloaded when the
    ''' dialog reports success.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim introw As String
        Dim xCTPcodename As String
        Dim xCTPindex As String
        Dim mCODE_POS As New GBO.CODE_POS

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' ListIndex is 0-based and the list is 1-based; for example, the first row (ListIndex
            ' 0) maps to Get_CODE_POS(1).
            introw = UltraGrid1.ActiveRow.ListIndex + 1
            mCODE_POS = CType(mCODE_POSListe.Get_CODE_POS(introw), GBO.CODE_POS)
            xCTPcodename = mCODE_POS.CTPcodename
            xCTPindex = mCODE_POS.CTPindex
        Else
            If Len(lCTPcodename) = 0 Then
                MsgBox("Zuerst muß eine Codegruppe ausgewählt werden", MsgBoxStyle.Critical, "Code erstellen")
                Exit Sub
            End If
            xCTPcodename = lCTPcodename
            xCTPindex = ""
        End If

        ' Records of code type "S" need the user to pass ChkBERsystem before they can be opened.
        If mCODE_POS.CTPcodeart = "S" Then
            If ChkBERsystem(gWinUser) = False Then
                MsgBox("Keine Berechtigung für Codeart SYSTEM", MsgBoxStyle.OkOnly, "Berechtigung")
                Exit Sub
            End If
        End If

        ' Reads a fresh copy from the database by group and index instead of using the list entry,
        ' and hands it to the detail control through CODE_POS_Args.
        mCODE_POS = mCODE_POS.Read_CODE_POS(xCTPcodename, xCTPindex)
        Dim EA As New CODE_POS_Args(mCODE_POS)

        Dim TestForm As New FormWindow

        Dim CT As New CODE_POS_DTL
        CT.CODE_POS_DTL_show("", EA, xCTPcodename)
        TestForm.Controls.Add(CT)

        If nModus = "NEW" Then
            TestForm.Text = "   Neuanlage"
        End If
        If nModus = "UPD" Then
            TestForm.Text = "   Ändern"
        End If
        ' Level "1" overrides the title set by the mode, so the dialog is labeled as display only
        ' in both modes.
        If gSec = "1" Then
            TestForm.Text = "   Anzeige"
        End If
        ' The dialog is modal. gCmdRC is read after it closes to decide whether to reload.
        TestForm.ShowDialog()
        TestForm.Dispose()

        If gCmdRC = "ok" Then
            Call Code_pos_LST_CTPcodename_show(lCTPcodename)
        End If

    End Sub

    ''' <summary>
    ''' Flags the record under the active row as deleted after the permission, type and confirmation
    ''' checks. It then reloads the list so the change is visible.
    ''' </summary>
    Private Sub Delete_record()
        'Löschen
        Dim introw As String
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung CODE_POS")
            Exit Sub
        End If
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        ' Uses the same 0-based to 1-based mapping as Update_Record.
        introw = UltraGrid1.ActiveRow.ListIndex + 1

        Dim mCODE_POS As New GBO.CODE_POS
        mCODE_POS = CType(mCODE_POSListe.Get_CODE_POS(introw), GBO.CODE_POS)
        If mCODE_POS.CTPcodeart = "S" Then
            If ChkBERsystem(gWinUser) = False Then
                MsgBox("Keine Berechtigung für Codeart SYSTEM", MsgBoxStyle.OkOnly, "Berechtigung")
                Exit Sub
            End If
        End If

        rC = MsgBox("Code » " & mCODE_POS.CTPcodename & " - " & mCODE_POS.CTPindex & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If rC <> MsgBoxResult.Yes Then Exit Sub

        ' Index "0" is handled specially. A user whose USRbersystem level is "2" must confirm
        ' again; the style value 36 gives a Yes/No box with a question icon. Every other user is
        ' refused. Leading and trailing spaces are ignored, so " 0 " also counts.
        If Trim(mCODE_POS.CTPindex) = "0" Then
            If GetSecurity(gWinUser, "USRbersystem") = "2" Then
                If MsgBox("ACHTUNG: Code 0 wird von Pelvetor intern verwendet" & vbCrLf &
                           "und darf nicht ohne Rücksprache gelöscht werden!" & vbCrLf &
                           "Datensatz trotzdem löschen?", 36, "Löschen bestätigen") = vbNo Then
                    Exit Sub
                End If
            Else
                MsgBox("ACHTUNG: Code 0 wird von Pelvetor intern verwendet und kann " & vbCrLf &
                       "nur von einem Benutzer mit Systemberechtigung gelöscht werden!", vbInformation, "Datensatz löschen")
                Exit Sub
            End If
        End If
        ' Marks the record through SetLoeschKz using a WHERE clause on group and index, with both
        ' values' quotes doubled. Afterwards the list is reloaded for the group remembered from
        ' the last show.
        SetLoeschKz("CODE_POS", "CTP", "CTPcodename ='" & Replace(mCODE_POS.CTPcodename, "'", "''") & "' AND CTPindex = '" & Replace(mCODE_POS.CTPindex, "'", "''") & "'")
        Call Code_pos_LST_CTPcodename_show(lCTPcodename)
    End Sub

    ''' <summary>
    ''' Keyboard shortcuts for the selected row. Delete removes it and Enter opens it for change.
    ''' Nothing happens when no row is active.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown

        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Delete Then
            Call Delete_record()
        End If

        If e.KeyCode = Keys.Enter Then
            Call Update_Record("UPD")
        End If

    End Sub

End Class
