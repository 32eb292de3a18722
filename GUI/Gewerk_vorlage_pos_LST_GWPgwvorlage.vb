''' <summary>
''' Shows the positions of one trade template in a grid and drives editing them through a modal
''' detail form. Gewerk_vorlage_pos_LST_GWPgwvorlage_show is the central step: it reads the template
''' header, checks the user's rights, and loads the positions through the shared global WHERE string
''' into a DataTable bound to UltraGrid1. Toolbar clicks, double-clicks and keys lead into
''' Update_Record or Delete_Record, and both call the show method again afterwards to refresh. The
''' rights level in gSec and the template key in lGWPgwvorlage are set by the show method, so it
''' must run before any edit action. Grid layout and toolbar arrangement are saved to and reloaded
''' from per-user XML files.
''' </summary>
Public Class Gewerk_vorlage_pos_LST_GWPgwvorlage

#Region "Declarations"

    ''' <summary>
    ''' Holds the loaded positions. Its 1-based order matches the DataTable row order, so ListIndex
    ''' + 1 of a grid row finds the same position object again.
    ''' </summary>
    Public mGEWERK_VORLAGE_POSListe As New GBO.GEWERK_VORLAGE_POSListe

    ' Daten des angezeigten Datensatzes
    Private lGWPgwvorlage As String
    ''' <summary>
    ''' Rights level from GetSecurity: "0" stops loading, "1" only changes the detail caption to
    ''' display mode, and "2" is needed for new, change and delete.
    ''' </summary>
    Private gSec As String

    ''' <summary>
    ''' Kept between calls so the columns are defined once and only the rows are cleared on each
    ''' reload.
    ''' </summary>
    Private dT As New Data.DataTable()
    ''' <summary>
    ''' Template header. It is needed for its GWKland, which selects the language or country of the
    ''' group descriptions.
    ''' </summary>
    Private rGWK As New GBO.GEWERK_VORLAGE

#End Region

    ''' <summary>
    ''' Rebuilds the grid for template nAnfang. Any exception is shown in a message box, and the
    ''' grid then keeps whatever state it had reached.
    ''' </summary>
    Public Sub Gewerk_vorlage_pos_LST_GWPgwvorlage_show(ByVal nAnfang As String)

#Region "Declarations"
        lGWPgwvorlage = nAnfang

        Try
            ' If no header is found, an empty object is used so later GWKland reads do not fail.
            rGWK = rGWK.Read_GEWERK_VORLAGE(lGWPgwvorlage)
            If rGWK Is Nothing Then
                rGWK = New GBO.GEWERK_VORLAGE
            End If

            gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "GEWERK_VORLAGE_POS")
            ' With no rights the method returns before clearing, so the grid still shows its
            ' previous contents.
            If gSec = "0" Then
                Exit Sub
            End If

            dT.Clear()
            ' Columns are added only on the first call, because dT is reused across reloads.
            If dT.Columns.Count = 0 Then
                dT.Columns.Add("Vorlage", GetType(String))
                dT.Columns.Add("Gew.Gruppe", GetType(String))
                dT.Columns.Add("Gew.Gruppe Bez.", GetType(String))
                dT.Columns.Add("Gew.Nr.", GetType(String))
                dT.Columns.Add("Bezeichnung", GetType(String))
                dT.Columns.Add("KoGr", GetType(String))
                dT.Columns.Add("BKP-Nr.", GetType(String))
                dT.Columns.Add("USt-%", GetType(String))
                dT.Columns.Add("Wert", GetType(String))
                dT.Columns.Add("Berechnungsart", GetType(String))

                dT.Columns.Add("geändert am", GetType(Date))
                dT.Columns.Add("geändert von", GetType(String))
            End If

            ' The limit and WHERE clause go through shared global fields that the list loader
            ' reads. Single quotes in the key are doubled, so a key such as O'Neil becomes
            ' 'O''Neil' in the SQL string.
            VELLENIA.syKonstanten.gSQLlimit = ""
            VELLENIA.syKonstanten.gSQLwhere = "WHERE GWPgwvorlage = '" & Replace(nAnfang, "'", "''") & "' ORDER BY GWPgewgruppe, GWPgewgruppeU, GWPart, GWPgewerknr"

            Me.mGEWERK_VORLAGE_POSListe.Load_GEWERK_VORLAGE_POS_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

            Dim i As Integer
            ' The list is 1-based, and each position becomes one DataTable row in the ORDER BY
            ' sequence.
            For i = 1 To CInt(mGEWERK_VORLAGE_POSListe.Count_GEWERK_VORLAGE_POS)
                Dim rGWK_POS As New GBO.GEWERK_VORLAGE_POS
                rGWK_POS = mGEWERK_VORLAGE_POSListe.Get_GEWERK_VORLAGE_POS(i)

                Dim aRow As Data.DataRow
                aRow = dT.NewRow()
                aRow.Item("Vorlage") = rGWK_POS.GWPgwvorlage
                aRow.Item("Gew.Gruppe") = rGWK_POS.GWPgewgruppe
                aRow.Item("Gew.Gruppe Bez.") = GBO.A_BO.LadeCodebezeichnung("GEWGRUPPE", rGWK_POS.GWPgewgruppe, rGWK.GWKland)
                aRow.Item("KoGr") = rGWK_POS.GWPgewgruppeU

                ' The BKP number is filled only when GWPart is "2". Otherwise the cell stays
                ' DBNull.
                If rGWK_POS.GWPart = "2" Then
                    Try
                        ' The zero in "####0###" forces at least four digits: 123 becomes "0123"
                        ' and 21100 stays "21100". A cost value that cannot be converted shows
                        ' "0000".
                        aRow.Item("BKP-Nr.") = Format(Convert.ToInt64(rGWK_POS.GWPkostTr), "####0###")
                    Catch ex As Exception
                        aRow.Item("BKP-Nr.") = "0000"
                    End Try
                End If

                ' For the number "ZZZZZ" the Gew.Nr. cell is left empty, so InitializeRow bolds
                ' such rows just like rows with no number.
                If rGWK_POS.GWPgewerknr <> "ZZZZZ" Then
                    aRow.Item("Gew.Nr.") = rGWK_POS.GWPgewerknr
                End If
                aRow.Item("Bezeichnung") = rGWK_POS.GWPbezeichnung

                ' Tax rate, value and calculation type are shown only for rows with a real trade
                ' number. Other rows stay blank in these columns.
                If rGWK_POS.GWPgewerknr <> "" And rGWK_POS.GWPgewerknr <> "ZZZZZ" Then
                    aRow.Item("USt-%") = Format(rGWK_POS.GWPustproz, "##0.00")

                    aRow.Item("Wert") = Format(rGWK_POS.GWPwert, "##,###,##0.00")
                    aRow.Item("Berechnungsart") = GBO.A_BO.LadeCodebezeichnung("BERECHNUNG", rGWK_POS.GWPberechnung, "A")
                End If
                ' Change dates on or before 1 January 1900 are left as DBNull, so the grid shows
                ' an empty cell.
                If rGWK_POS.GWPaeda > #1/1/1900# Then
                    aRow.Item("geändert am") = rGWK_POS.GWPaeda
                End If
                aRow.Item("geändert von") = rGWK_POS.GWPaeuser

                dT.Rows.Add(aRow)
            Next

            Me.UltraGrid1.DataSource = dT
            ' Clearing the active row means a later Enter or edit action needs the user to pick a
            ' row again.
            Me.UltraGrid1.ActiveRow = Nothing
            Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default

        Catch ex As Exception
            MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GEWERK_VORLAGE_POS_LST_show")
        End Try

#End Region

    End Sub


    ''' <summary>
    ''' Routes toolbar buttons. Any runtime error jumps to L_Error and is reported in a message box.
    ''' </summary>
    Private Sub Toolbar_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

#Region "Toolbar"
        On Error GoTo L_Error

        Select Case e.Tool.Key

            Case Is = "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GEWERK_VORLAGE_POS")
                Else
                    Update_Record("NEW")
                End If

            Case Is = "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GEWERK_VORLAGE_POS")
                Else
                    Update_Record("UPD")
                End If

            Case Is = "Löschen"
                ' Delete_Record does its own row and rights checks.
                Delete_Record()

            Case Is = "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Me.UltraGrid1)

            Case Is = "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

            Case Is = "Export"
                SaveFileDialog1.InitialDirectory = VELLENIA.syKonstanten.gUserApplPath & "\temp"
                SaveFileDialog1.FileName = VELLENIA.syKonstanten.gUserApplPath & "\temp\Gewerke.xlsx"
                ' The export writes the grid, with its current columns and filters, to an xlsx
                ' workbook and opens it if the file exists afterwards.
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If SaveFileDialog1.FileName = vbNullString Then
                        Exit Sub
                    End If
                    ' The check ignores case, so a name ending in ".XLSX" keeps its extension.
                    If Not SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                        SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    End If
                    UltraGridExcelExporter1.Export(Me.UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)

                    If VELLENIA.syFunktionen.FileExists(SaveFileDialog1.FileName) Then
                        VELLENIA.syFunktionen.P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                    End If
                End If
        End Select

        Exit Sub
L_Error:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

#End Region

    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Update_Record("UPD")
    End Sub


    ''' <summary>
    ''' Loads the grid layout and the toolbar from the per-user file if one exists, otherwise from
    ''' the shared config folder, then applies the global colours and sets up the BKP-Nr. column.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

#Region "Init Layout"
        Dim layoutFile As String
        Dim ToolbarFile As String
        Dim appToolbarFile As String
        Dim applayoutFile As String

        layoutFile = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        applayoutFile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        If VELLENIA.syFunktionen.FileExists(applayoutFile) Then
            UltraGrid1.DisplayLayout.LoadFromXml(applayoutFile)
        Else
            If VELLENIA.syFunktionen.FileExists(layoutFile) Then
                UltraGrid1.DisplayLayout.LoadFromXml(layoutFile)
            End If
        End If

        ToolbarFile = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        appToolbarFile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(appToolbarFile) Then
            Toolbar.LoadFromXml(appToolbarFile)
        Else
            If VELLENIA.syFunktionen.FileExists(ToolbarFile) Then
                Toolbar.LoadFromXml(ToolbarFile)
            End If
        End If

        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        With Me.UltraGrid1.DisplayLayout.Bands(0)

            ' This block runs only while the column is still editable, so a loaded layout that
            ' already marks it NoEdit keeps its own width, caption and visibility.
            If .Columns("BKP-Nr.").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns("BKP-Nr.").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("BKP-Nr.").ColumnChooserCaption = "BKP-Nr."
                .Columns("BKP-Nr.").Header.Caption = "BKP-Nr."
                .Columns("BKP-Nr.").Width = 60
                .Columns("BKP-Nr.").Hidden = True
            End If

            ' When the program option is "N", the column is hidden and removed from the column
            ' chooser, whatever the layout says.
            If GBO.Programmoptionen.PARFB1.x1 = "N" Then
                .Columns("BKP-Nr.").Hidden = True
                .Columns("BKP-Nr.").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            End If
        End With

#End Region

    End Sub


    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged

#Region "after col position changed"
        Dim LayoutFile As String

        LayoutFile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"

        ' Saves the changed column order to the per-user file, which InitializeLayout then prefers
        ' over the shared config on the next load.
        Me.UltraGrid1.DisplayLayout.SaveAsXml(LayoutFile, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
#End Region

    End Sub


    Private Sub Toolbar_ToolbarModified(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified

#Region "after toolbar position changed"
        Dim ToolbarFile As String
        ToolbarFile = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Toolbar changes go to the per-user file, which InitializeLayout prefers on the next
        ' load.
        Toolbar.SaveAsXml(ToolbarFile, True)
#End Region

    End Sub


    Private Sub UltraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow

        ' Rows whose Gew.Nr. is empty, including "ZZZZZ" rows, get a bold description.
        If VELLENIA.syFunktionen.CheckDBNull(e.Row.Cells.Item("Gew.Nr.").Value, VELLENIA.syKonstanten.enumObjectType.[String]) = "" Then
            e.Row.Cells("Bezeichnung").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        End If

    End Sub


    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Each Excel column uses the grid's .NET format string, and ExportStarted sets the
        ' workbook to the invariant culture.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    ''' <summary>
    ''' Opens the detail form for a new position ("NEW") or for the active row ("UPD"). It loops
    ''' while the dialog leaves "next" or "prev" in gCmdRC, so the user can step through the list
    ''' without closing the form.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)

#Region "Declarations"

        Dim rGWK_POS As New GBO.GEWERK_VORLAGE_POS
        Dim lGWPgwvorlage As String
        Dim lGWPgewgruppe As String
        Dim lGWPgewgruppeU As String
        Dim lGWPgewerknr As String

        Dim act_index As Integer = -1
        Dim i As Long

#End Region

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            act_index = UltraGrid1.ActiveRow.Index
            ' The string variable briefly holds the 1-based list position, not a template key. It
            ' is then replaced by the real key fields of that position.
            lGWPgwvorlage = CStr(UltraGrid1.ActiveRow.ListIndex + 1)
            ' i tracks the current list position for next/prev stepping. In NEW mode it stays 0,
            ' so "next" moves to position 1.
            i = CLng(lGWPgwvorlage)
            rGWK_POS = Me.mGEWERK_VORLAGE_POSListe.Get_GEWERK_VORLAGE_POS(CLng(lGWPgwvorlage))
            lGWPgwvorlage = rGWK_POS.GWPgwvorlage
            lGWPgewgruppe = rGWK_POS.GWPgewgruppe
            lGWPgewgruppeU = rGWK_POS.GWPgewgruppeU
            lGWPgewerknr = rGWK_POS.GWPgewerknr
        Else
            ' A new position needs a loaded template, because it is created under
            ' Me.lGWPgwvorlage.
            If Len(Me.lGWPgwvorlage) = 0 Then
                MsgBox("Zuerst muß eine Gewerk-Vorlage ausgewählt werden", MsgBoxStyle.Critical, "Position erstellen")
                Exit Sub
            End If
            lGWPgwvorlage = Me.lGWPgwvorlage
            lGWPgewgruppe = ""
            lGWPgewgruppeU = ""
            lGWPgewerknr = ""
        End If
        Do
            ' Each pass reads the position fresh by its four key fields, not from the cached list
            ' object.
            rGWK_POS = rGWK_POS.Read_GEWERK_VORLAGE_POS(lGWPgwvorlage, lGWPgewgruppe, lGWPgewgruppeU, lGWPgewerknr)
            Dim GWK_POS_arg As New GEWERK_VORLAGE_POS_Args(rGWK_POS)
            Dim myForm = New FormWindow
            Dim myDetail = New GEWERK_VORLAGE_POS_DTL
            myDetail.GEWERK_VORLAGE_POS_DTL_show("", GWK_POS_arg, Me.lGWPgwvorlage)
            myForm.Controls.Add(myDetail)
            If nModus = "NEW" Then myForm.Text = "   Neuanlage"
            If nModus = "UPD" Then myForm.Text = "   Ändern"
            ' Rights level "1" overrides the caption with display mode, after the mode caption has
            ' been set.
            If gSec = "1" Then myForm.Text = "   Anzeige"
            myForm.ShowDialog()
            myForm.Dispose()
            ' gCmdRC is read after the dialog closes. "ok" reloads the grid and reactivates the
            ' same row index: if the fourth row was active, act_index is 3 and row 3 is activated
            ' again. In NEW mode act_index stays -1.
            If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                Me.Gewerk_vorlage_pos_LST_GWPgwvorlage_show(Me.lGWPgwvorlage)
                If act_index >= 0 Then
                    Me.UltraGrid1.Rows(act_index).Activate()
                End If
            End If

            If VELLENIA.syKonstanten.gCmdRC = "next" Then
                i = i + 1
                ' Stepping past the last position reloads the grid and ends the loop instead of
                ' wrapping around.
                If i <= mGEWERK_VORLAGE_POSListe.Count_GEWERK_VORLAGE_POS Then
                    rGWK_POS = Me.mGEWERK_VORLAGE_POSListe.Get_GEWERK_VORLAGE_POS(CLng(i))
                    lGWPgwvorlage = rGWK_POS.GWPgwvorlage
                    lGWPgewgruppe = rGWK_POS.GWPgewgruppe
                    lGWPgewgruppeU = rGWK_POS.GWPgewgruppeU
                    lGWPgewerknr = rGWK_POS.GWPgewerknr
                Else
                    Me.Gewerk_vorlage_pos_LST_GWPgwvorlage_show(Me.lGWPgwvorlage)
                    Exit Sub
                End If
            End If

            If VELLENIA.syKonstanten.gCmdRC = "prev" Then
                i = i - 1
                ' Stepping before position 1 likewise reloads the grid and ends.
                If i > 0 Then
                    rGWK_POS = Me.mGEWERK_VORLAGE_POSListe.Get_GEWERK_VORLAGE_POS(CLng(i))
                    lGWPgwvorlage = rGWK_POS.GWPgwvorlage
                    lGWPgewgruppe = rGWK_POS.GWPgewgruppe
                    lGWPgewgruppeU = rGWK_POS.GWPgewgruppeU
                    lGWPgewerknr = rGWK_POS.GWPgewerknr
                Else
                    Me.Gewerk_vorlage_pos_LST_GWPgwvorlage_show(Me.lGWPgwvorlage)
                    Exit Sub
                End If
            End If

        Loop While VELLENIA.syKonstanten.gCmdRC = "next" Or VELLENIA.syKonstanten.gCmdRC = "prev"
    End Sub

    ''' <summary>
    ''' Deletes the active row's position after a yes/no prompt that shows its group, sub-group and
    ''' trade number, then reloads the grid. A selected row is checked before rights.
    ''' </summary>
    Private Sub Delete_Record()

#Region "Delete Record"
        Dim rGWK_POS As New GBO.GEWERK_VORLAGE_POS

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GEWERK_VORLAGE_POS")
            Exit Sub
        End If
        rGWK_POS = mGEWERK_VORLAGE_POSListe.Get_GEWERK_VORLAGE_POS(UltraGrid1.ActiveRow.ListIndex + 1)
        VELLENIA.syKonstanten.rC = MsgBox("Position » " & rGWK_POS.GWPgewgruppe & " | " & rGWK_POS.GWPgewgruppeU & " | " & rGWK_POS.GWPgewerknr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If VELLENIA.syKonstanten.rC = vbYes Then
            rGWK_POS.Delete_GEWERK_VORLAGE_POS(rGWK_POS)
            Me.Gewerk_vorlage_pos_LST_GWPgwvorlage_show(Me.lGWPgwvorlage)
        End If
#End Region

    End Sub


#Region "Keydown"
    ''' <summary>
    ''' Keyboard shortcuts act only on an active row: Delete removes it, and Enter opens it for
    ''' change.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown

        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Delete_Record()
        End If
        If e.KeyCode = Keys.Enter Then
            Update_Record("UPD")
        End If
    End Sub

#End Region

End Class
