' Shows log entries for one selected function within a date range in a grid, and lets the user
' filter, export and rearrange it. Logdatei_anzeigen_show builds a WHERE clause from the function
' and dates, loads the entries through mLOGliste, copies them into the reused DataTable dT and
' binds that to UltraGrid1. The combo and date-picker handlers call it again whenever the
' selection changes. Grid layout and toolbar are saved to per-user XML files on change and loaded
' at layout time, with files under the config folder as fallback.
Imports System.Globalization
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Public Class Abfrage_MELLATRA_Journal
    ''' <summary>
    ''' Filled by Load_PGMLOG_Liste and then read by 1-based index from 1 to Count_PGMLOG.
    ''' </summary>
    Public mLOGliste As New GBO.PGMLOGListe
    Private lStatus As String
    Private lDatvon As Date
    Private lDatbis As Date
    Private gSec As String
    ''' <summary>
    ''' Reused on every reload: its columns are created once, its rows are cleared each time, and it
    ''' stays the grid's DataSource.
    ''' </summary>
    Private dT As New DataTable
    ''' <summary>
    ''' Set after the first successful load; it limits the combo setup to the first call and makes
    ''' the date pickers' AfterCloseUp handlers ignore events before that.
    ''' </summary>
    Private xLoaded As Boolean
    ''' <summary>
    ''' Set by ValueChanged and cleared after each load, so closing the function dropdown reloads
    ''' only when the selection really changed.
    ''' </summary>
    Private txtFunktionChanged As Boolean

    Public Sub Logdatei_anzeigen_show(nFunktion As String, nDatvon As Date, nDatbis As Date)
        lDatvon = nDatvon
        lDatbis = nDatbis

        ' On the first call the first function is preselected; a non-empty nFunktion then
        ' overrides it by text and locks the combo, so the user cannot switch to another function.
        If Not xLoaded Then
            txtFunktion.SelectedIndex = 0

            If nFunktion <> "" Then
                txtFunktion.Text = nFunktion
                txtFunktion.Enabled = False
                txtFunktion.Appearance = gAppDisabled
                txtFunktion.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
            End If
        End If

        Dim xI, xe As Integer
        Dim s1, s2 As String

        Try
            grpHeader.Appearance = gAppHeader
            Me.Cursor = Cursors.WaitCursor

            ' A Date that was never set defaults to year 1, which fails this test, so the picker
            ' keeps its current value instead.
            If nDatvon > #1/12/1900# Then txtDATvon.Value = nDatvon
            If nDatbis > #1/12/1900# Then txtDATbis.Value = nDatbis

            ' Clear removes rows but keeps the columns, so the column block below runs only on the
            ' first call.
            dT.Clear()
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("Funktion", GetType(String))
                dT.Columns.Add("Benutzer", GetType(String))
                dT.Columns.Add("Datum", GetType(DateTime))
                dT.Columns.Add("Uhrzeit", GetType(String))
                dT.Columns.Add("Eintrag", GetType(String))
            End If

            gSQLlimit = ""

            ' s2 is the lower bound and is set only for a real start date; otherwise it stays
            ' Nothing, Len returns 0 and no lower-bound clause is added.
            If lDatvon > #1/1/1900# Then
                If gDBsql = "S" Then
                    ' When gDBsql is "S" the date is written as a quoted string in the local short
                    ' format; otherwise it is a #MM/dd/yyyy# literal in invariant culture.
                    s2 = "'" & lDatvon.ToShortDateString & "'"
                Else
                    s2 = lDatvon.ToString("#MM/dd/yyyy#",
                                                     DateTimeFormatInfo.InvariantInfo)
                End If
            End If

            ' An end date of day 5 is turned into day 6 here, so entries logged during day 5
            ' itself still pass the upper bound.
            If lDatbis > #1/1/1900# Then
                If gDBsql = "S" Then
                    s1 = "'" & DateAdd(DateInterval.Day, 1, lDatbis).ToShortDateString & "'"
                Else
                    s1 = DateAdd(DateInterval.Day, 1, lDatbis).ToString("#MM/dd/yyyy#",
                                                     DateTimeFormatInfo.InvariantInfo)
                End If
            Else
                ' Without an end date the bound is the day after the current date, so entries up
                ' to today are included.
                If gDBsql = "S" Then
                    s1 = "'" & DateAdd(DateInterval.Day, 1, Now).ToShortDateString & "'"
                Else
                    s1 = DateAdd(DateInterval.Day, 1, Now).ToString("#MM/dd/yyyy#",
                                                     DateTimeFormatInfo.InvariantInfo)
                End If
            End If

            ' s1 holds the day after the end date, computed above, and limits the query through the
            ' "LOGtime <=" clause below, so the end date itself is included.

            gSQLwhere = " WHERE LOGfunction = '" & txtFunktion.SelectedItem.DataValue & "'"
            If (Len(s1) > 0) Then gSQLwhere += " AND LOGtime <= " & s1
            If (Len(s2) > 0) Then gSQLwhere += " AND LOGtime >= " & s2
            ' ORDER BY is appended last, so any further condition has to be added before this
            ' line.
            gSQLwhere += " ORDER BY LOGtime, LOGuser"

            mLOGliste.Load_PGMLOG_Liste(gSQLlimit, gSQLwhere)

            xI = mLOGliste.Count_PGMLOG

            ' Items are fetched 1-based; when the loader returns no entries, Count_PGMLOG is 0 and
            ' the loop does not run.
            For xe = 1 To xI
                Dim xObj As New GBO.PGMLOG
                xObj = mLOGliste.Get_PGMLOG(xe)

                Dim yDataRow As DataRow = dT.NewRow

                ' Entries with an empty function name are shown as "LOG".
                yDataRow("Funktion") = IIf(xObj.LOGfunction = "", "LOG", xObj.LOGfunction)
                yDataRow("Benutzer") = xObj.LOGuser
                ' Only the date part is stored here; the time of day goes into Uhrzeit as a
                ' separate string.
                yDataRow("Datum") = xObj.LOGtime.ToShortDateString
                yDataRow("Uhrzeit") = xObj.LOGtime.ToLongTimeString
                yDataRow("Eintrag") = xObj.LOGentry

                dT.Rows.Add(yDataRow)
            Next xe

            UltraGrid1.DataSource = dT

            ' Leaves no row active after the reload, so no row is preselected.
            UltraGrid1.ActiveRow = Nothing

            xLoaded = True

            txtFunktionChanged = False

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "Fehler in Logdatei_anzeigen_show")
        Finally
            ' Runs on both the success and the error path, so the wait cursor is always reset.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the clicked tool's key; any runtime error in a branch is reported in a message
    ''' box instead of propagating.
    ''' </summary>
    Private Sub Toolbar_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo Err_Toolbar
        Dim x As String = e.Tool.Key

        Select Case x

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True
            Case "Filter löschen"
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
            Case "Export"
                ' The export suggests a file in the user's temp folder, adds .xlsx if missing and
                ' opens the written file for viewing only if it exists afterwards.
                SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                SaveFileDialog1.FileName = gUserApplPath & "\temp\Logdatei.xlsx"
                If SaveFileDialog1.ShowDialog = DialogResult.OK Then
                    If SaveFileDialog1.FileName = vbNullString Then Exit Sub
                    If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                    If FileExists(SaveFileDialog1.FileName) Then
                        P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                    End If
                End If
        End Select

        Exit Sub

Err_Toolbar:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    ''' <summary>
    ''' Every column move saves the layout to the per-user file, which InitializeLayout prefers over
    ''' the config default the next time.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim lFILENAME As String = gUserApplPath + "\" + Me.Name + ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(lFILENAME, CType(2324, PropertyCategories))
    End Sub

    ''' <summary>
    ''' For both layout and toolbar the per-user file takes precedence and the config file is loaded
    ''' only when no per-user file exists; the appearances below are assigned after loading, so they
    ''' replace whatever the loaded layout held.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim x As String = gPath + "\config\" + Me.Name + ".layout"
        Dim y As String = gUserApplPath + "\" + Me.Name + ".layout"

        If FileExists(y) Then
            UltraGrid1.DisplayLayout.LoadFromXml(y)
        Else
            If FileExists(x) Then UltraGrid1.DisplayLayout.LoadFromXml(x)
        End If

        Dim t As String = gPath + "\config\" + Me.Name + ".toolbar"
        Dim u As String = gUserApplPath + "\" + Me.Name + ".toolbar"

        If FileExists(u) Then
            Toolbar.LoadFromXml(u)
        Else
            If FileExists(t) Then Toolbar.LoadFromXml(t)
        End If

        Toolbar.DockAreaAppearance = gAppHeader
        grpHeader.Appearance = gAppHeader

        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        Dim filterProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
        e.Layout.Override.FilterUIProvider = filterProvider
        e.Layout.Override.FilterUIType = FilterUIType.HeaderIcons
    End Sub

    ''' <summary>
    ''' Saves the toolbar to the same per-user file that InitializeLayout loads first.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim lToolbar As String = gUserApplPath + "\" + Me.Name + ".toolbar"
        Toolbar.SaveAsXml(lToolbar, True)
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Reuses the grid column's .NET format string as the Excel cell format, so exported values
        ' are formatted like the grid.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub


    Private Sub txtFunktion_AfterCloesUp(sender As Object, e As EventArgs) Handles txtFunktion.AfterCloseUp
        ' Reloads only when ValueChanged fired since the last load.
        If txtFunktionChanged Then Logdatei_anzeigen_show(txtFunktion.SelectedItem.DataValue, txtDATvon.Value, txtDATbis.Value)
    End Sub

    Private Sub txtFunktion_ValueChanged(sender As Object, e As EventArgs) Handles txtFunktion.ValueChanged
        txtFunktionChanged = True
    End Sub

    Private Sub txtDATvon_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDATvon.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter reloads right away and, unlike AfterCloseUp, does not wait for xLoaded.
            Logdatei_anzeigen_show(txtFunktion.SelectedItem.DataValue, txtDATvon.Value, txtDATbis.Value)
        End If
    End Sub

    Private Sub txtDATvon_AfterCloseUp(sender As Object, e As EventArgs) Handles txtDATvon.AfterCloseUp
        If Not xLoaded Then Exit Sub
        Logdatei_anzeigen_show(txtFunktion.SelectedItem.DataValue, txtDATvon.Value, txtDATbis.Value)
    End Sub

    Private Sub txtDATvon_GotFocus(sender As Object, e As EventArgs) Handles txtDATvon.GotFocus
        ' Selecting the whole text on focus lets typing replace the date rather than insert into
        ' it.
        txtDATvon.SelectAll()
    End Sub

    Private Sub txtDATbis_KeyDown(sender As Object, e As KeyEventArgs) Handles txtDATbis.KeyDown
        If e.KeyCode = Keys.Enter Then
            Logdatei_anzeigen_show(txtFunktion.SelectedItem.DataValue, txtDATvon.Value, txtDATbis.Value)
        End If
    End Sub

    Private Sub txtDATbis_AfterCloseUp(sender As Object, e As EventArgs) Handles txtDATbis.AfterCloseUp
        If Not xLoaded Then Exit Sub
        Logdatei_anzeigen_show(txtFunktion.SelectedItem.DataValue, txtDATvon.Value, txtDATbis.Value)
    End Sub

    Private Sub txtDATbis_GotFocus(sender As Object, e As EventArgs) Handles txtDATbis.GotFocus
        txtDATbis.SelectAll()
    End Sub
End Class
