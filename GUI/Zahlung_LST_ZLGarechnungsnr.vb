' Shows the ZAHLUNG records whose ZLGarechnungsnr matches a given number (ZLGart 'T' excluded) in
' UltraGrid1 and offers toolbar actions to create, edit, delete and export them.
' Zahlung_LST_ZLGarechnungsnr_show must run first: it stores the number, reads gSec and loads
' mZAHLUNGListe, which every later handler uses. Each grid row is mapped back to its record as
' ListIndex + 1, because the DataTable is filled in list order. After a successful edit or delete
' the list is reloaded and the Click event is raised so the host can react. Grid layout and
' toolbar setup are saved per user and restored from there, or otherwise from the shared config
' folder.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports GBO
Imports VELLENIA.syFunktionen
Imports VELLENIA.syKonstanten
Imports VELLENIA.Systemfunktionen

Public Class Zahlung_LST_ZLGarechnungsnr
    ''' <summary>
    ''' Holds the loaded records in 1-based order, the same order as the DataTable rows, so grid
    ''' ListIndex + 1 addresses the matching record.
    ''' </summary>
    Public mZAHLUNGListe As New ZAHLUNGListe
    ''' <summary>
    ''' Number passed to the last show call; a value of 0 blocks creating a new record.
    ''' </summary>
    Private lZLGarechnungsnr As Long
    Private gSec As String
    Private dT As New DataTable
    Public Event Zahlung_LST_ZLGarechnungsnr_Click As Zahlung_LST_ZLGarechnungsnr_EventHandler

    Public Sub Zahlung_LST_ZLGarechnungsnr_show(ByVal nAnfang As Long)

        ' Stored before the permission check, so a later refresh or new record still uses this
        ' number even when gSec is "0".
        lZLGarechnungsnr = nAnfang
        On Error GoTo L0

        ' "0" ends loading with no rows; only "2" allows new, edit and delete; "1" switches the
        ' detail caption to display mode.
        gSec = A_BO.GetSecurity(gWinUser, "ZAHLUNG")
        If gSec = "0" Then Exit Sub

        ' Clear removes the rows but keeps the columns, so the schema below is built only on the
        ' first call and the table is reused afterwards.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Art", GetType(String))
            dT.Columns.Add("Rechnungsnr.", GetType(Long))
            dT.Columns.Add("Vertragsnr.", GetType(Long))
            dT.Columns.Add("Datum", GetType(Date))
            ' Holds the amount as text formatted by the current culture, e.g. 1234.5 becomes
            ' "1,234.50" with en-US or "1.234,50" with de-DE.
            dT.Columns.Add("Betrag", GetType(String))
            dT.Columns.Add("Bemerkung", GetType(String))
            dT.Columns.Add("IBAN Kunde", GetType(String))
            dT.Columns.Add("Änderungsdatum", GetType(Date))
            dT.Columns.Add("Änderungs-Benutzer", GetType(String))
            dT.Columns.Add("Erstellungsdatum", GetType(Date))
            dT.Columns.Add("Erstellungs-Benutzer", GetType(String))
        End If

        gSQLlimit = ""
        ' The ORDER BY fixes the record order in mZAHLUNGListe, which the row-to-record mapping
        ' relies on.
        gSQLwhere = "WHERE ZLGarechnungsnr = " & nAnfang & " AND ZLGart <> 'T' ORDER BY ZLGdatum"

        mZAHLUNGListe.Load_ZAHLUNG_Liste(gSQLlimit, gSQLwhere)
        ' Get_ZAHLUNG is 1-based, so the loop runs from 1 to Count_ZAHLUNG.
        For I As Integer = 1 To mZAHLUNGListe.Count_ZAHLUNG

            Dim W_ZAHLUNG As New ZAHLUNG
            W_ZAHLUNG = mZAHLUNGListe.Get_ZAHLUNG(I)
            Dim nrow As DataRow = dT.NewRow
            nrow.Item("Art") = W_ZAHLUNG.ZLGart
            nrow.Item("Rechnungsnr.") = W_ZAHLUNG.ZLGarechnungsnr
            nrow.Item("Vertragsnr.") = W_ZAHLUNG.ZLGvertragsnr
            ' Dates on or before 1900-01-01 leave the cell as DBNull, so it shows empty; the
            ' short-date text is converted back by the Date column.
            If W_ZAHLUNG.ZLGdatum > #1/1/1900# Then nrow.Item("Datum") = Format(W_ZAHLUNG.ZLGdatum, "d")
            nrow.Item("Bemerkung") = W_ZAHLUNG.ZLGtext
            nrow.Item("IBAN Kunde") = W_ZAHLUNG._KTAibanDbt

            nrow.Item("Betrag") = Format(W_ZAHLUNG.ZLGbetrag, "#,###,##0.00")

            If W_ZAHLUNG.ZLGaeda > #1/1/1900# Then nrow.Item("Änderungsdatum") = Format(W_ZAHLUNG.ZLGaeda, "d")
            nrow.Item("Änderungs-Benutzer") = W_ZAHLUNG.ZLGaeuser
            If W_ZAHLUNG.ZLGerda > #1/1/1900# Then nrow.Item("Erstellungsdatum") = Format(W_ZAHLUNG.ZLGerda, "d")
            nrow.Item("Erstellungs-Benutzer") = W_ZAHLUNG.ZLGeruser

            dT.Rows.Add(nrow)
        Next
        UltraGrid1.DataSource = dT

        ' Clearing the active row means edit and delete need an explicit selection after every
        ' reload.
        UltraGrid1.ActiveRow = Nothing
        Exit Sub
' Any runtime error while loading lands here and is only reported, leaving the grid as it was.
L0:     MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ZAHLUNG_LST_show")
    End Sub

    ''' <summary>
    ''' Dispatches toolbar actions by tool key; new and edit check gSec here, while delete checks it
    ''' inside Delete_Record.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo L6
        Select Case e.Tool.Key
            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ZAHLUNG")
                    Exit Sub
                End If
                Call Update_Record("NEW")
            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ZAHLUNG")
                    Exit Sub
                End If
                Call Update_Record("UPD")
            Case "Löschen"
                Call Delete_Record()
            Case "Spalten"
                ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            Case "Export"
                ' Suggests a file in the user's temp folder; an entered name without ".xlsx" gets
                ' the extension appended before export.
                SaveFileDialog1.InitialDirectory = gUserApplPath & "\temp"
                SaveFileDialog1.FileName = gUserApplPath & "\temp\Zahlungen.xlsx"
                If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If SaveFileDialog1.FileName = Nothing Then Exit Sub
                    If SaveFileDialog1.FileName.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) = False Then SaveFileDialog1.FileName = Trim(SaveFileDialog1.FileName) & ".xlsx"
                    UltraGridExcelExporter1.Export(UltraGrid1, SaveFileDialog1.FileName, Infragistics.Documents.Excel.WorkbookFormat.Excel2007)
                    ' The exported file is opened for viewing only if it exists on disk after the
                    ' export.
                    If FileExists(SaveFileDialog1.FileName) = False Then Exit Sub
                    P_OpenFile(SaveFileDialog1.FileName, "VIEW")
                End If
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True
        End Select
        Exit Sub

L6:     MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' Reports a single click on a data row to the host by raising the Click event with that row's
    ''' record; clicks outside a row or on the filter row are ignored.
    ''' </summary>
    Private Sub UltraGrid1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles UltraGrid1.MouseClick

        'hole das angeklickte row-Object aus der Grid
        Dim lRowElement As RowUIElement = _
            UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(RowUIElement))
        If lRowElement Is Nothing OrElse lRowElement.Row.IsFilterRow Then Exit Sub

        Dim i As Long
        Dim W_ZAHLUNG As New ZAHLUNG

        ' ListIndex is 0-based and the list is 1-based, e.g. the first data row (ListIndex 0) maps
        ' to Get_ZAHLUNG(1).
        i = lRowElement.Row.ListIndex + 1

        W_ZAHLUNG = mZAHLUNGListe.Get_ZAHLUNG(i)
        Dim args As New ZAHLUNG_Args(W_ZAHLUNG)
        ' Event auslösen
        RaiseEvent Zahlung_LST_ZLGarechnungsnr_Click(Me, args)
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) _
   Handles UltraGrid1.DoubleClickRow

        ' A double-click opens the active row in edit mode, the same as the "Ändern" tool.
        Call Update_Record("UPD")

    End Sub

    ''' <summary>
    ''' The per-user layout file takes precedence over the one in the shared config folder; if
    ''' neither exists, the default grid layout is kept.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim path_old As String = gPath & "\config\" & Me.Name & ".layout"
        Dim path_new As String = gUserApplPath & "\" & Me.Name & ".layout"

        If FileExists(path_new) Then
            UltraGrid1.DisplayLayout.LoadFromXml(path_new)
        Else
            If FileExists(path_old) Then UltraGrid1.DisplayLayout.LoadFromXml(path_old)
        End If
        path_old = gPath & "\config\" & Me.Name & ".toolbar"
        path_new = gUserApplPath & "\" & Me.Name & ".toolbar"

        If FileExists(path_new) Then
            Toolbar.LoadFromXml(path_new)
        Else
            If FileExists(path_old) Then Toolbar.LoadFromXml(path_old)
        End If

        '-----> Appearance setzen 
        Toolbar.DockAreaAppearance = gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
        Dim FilterUIProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        e.Layout.Override.FilterUIProvider = FilterUIProvider

        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
        ' The NoEdit setting works as a marker: only a layout that does not yet lock the IBAN
        ' column gets it locked and hidden, so a user's later choice saved in the layout survives.
        With UltraGrid1.DisplayLayout.Bands(0)
            ' Column hidden initial setzen
            If .Columns("IBAN Kunde").CellActivation <> Activation.NoEdit Then
                .Columns("IBAN Kunde").CellActivation = Activation.NoEdit
                .Columns("IBAN Kunde").Hidden = True
            End If

        End With

    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) _
    Handles UltraGrid1.AfterColPosChanged
        ' Any column move writes the whole grid layout to the per-user file read by
        ' InitializeLayout.
        Dim path_new As String = gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(path_new)
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim path_new As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(path_new, True)
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Reuses each column's .NET format string as the Excel number format, so exported cells
        ' look like the grid.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub


    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' Setting the workbook culture to invariant makes cell formatting independent of the
        ' machine culture.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub
    ''' <summary>
    ''' "UPD" looks up the active row's record to get its ZLGzahlungsnr, "NEW" uses id 0; the record
    ''' is then read again by id and passed to a Zahlung_DTL shown modally.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)

        Dim nZAHLUNG As New ZAHLUNG
        Dim lId As Long

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            Else
                lId = UltraGrid1.ActiveRow.ListIndex + 1
                nZAHLUNG = mZAHLUNGListe.Get_ZAHLUNG(lId)
                lId = nZAHLUNG.ZLGzahlungsnr
            End If
        Else
            If lZLGarechnungsnr = 0 Then
                MsgBox("Zuerst muß eine Rechnung ausgewählt werden", MsgBoxStyle.Critical, "Zahlung erstellen")
                Exit Sub
            End If
            lId = 0
        End If

        ' If the read returns Nothing, an empty ZAHLUNG is used, so the detail view still opens.
        nZAHLUNG = nZAHLUNG.Read_ZAHLUNG(lId)
        If nZAHLUNG Is Nothing Then nZAHLUNG = New ZAHLUNG

        Dim args As New ZAHLUNG_Args(nZAHLUNG)

        Dim mywindow As New FormWindow()
        Dim myUserControl As New Zahlung_DTL

        myUserControl.ZAHLUNG_DTL_show("", args, lZLGarechnungsnr, nZAHLUNG.ZLGart)

        mywindow.Controls.Add(myUserControl)

        ' Later assignments override earlier ones: a record with ZLGeruser "*Auto" always gets the
        ' import caption, ahead of gSec "1", ahead of the mode.
        If nModus = "NEW" Then mywindow.Text = "   Neuanlage"
        If nModus = "UPD" Then mywindow.Text = "   Ändern"
        If gSec = "1" Then mywindow.Text = "   Anzeige"
        If nZAHLUNG.ZLGeruser = "*Auto" Then mywindow.Text = "   Anzeige (Kontoauszug importiert)"

        mywindow.ShowDialog()
        mywindow.Dispose()

        ' Only when the global gCmdRC is "ok" after the dialog closes is the list reloaded and the
        ' host notified.
        If gCmdRC = "ok" Then

            Call Zahlung_LST_ZLGarechnungsnr_show(lZLGarechnungsnr)
            ' The event carries a fresh ZAHLUNG with only ZLGarechnungsnr set, not the edited
            ' record.
            nZAHLUNG = New ZAHLUNG
            nZAHLUNG.ZLGarechnungsnr = lZLGarechnungsnr
            Dim argsX As New ZAHLUNG_Args(nZAHLUNG)
            ' Event auslösen
            RaiseEvent Zahlung_LST_ZLGarechnungsnr_Click(Me, argsX)
        End If
    End Sub
    ''' <summary>
    ''' Deletes the active row's record after a yes/no prompt, then reloads the list and raises the
    ''' Click event; it requires gSec "2" and a data row other than the filter row.
    ''' </summary>
    Private Sub Delete_Record()
        Dim nZAHLUNG As ZAHLUNG
        Dim lID As Long

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung ZAHLUNG")
            Exit Sub
        End If
        If UltraGrid1.ActiveRow Is Nothing OrElse UltraGrid1.ActiveRow.IsFilterRow Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        nZAHLUNG = New ZAHLUNG
        lID = UltraGrid1.ActiveRow.ListIndex + 1
        nZAHLUNG = mZAHLUNGListe.Get_ZAHLUNG(lID)
        rC = MsgBox("Zahlung löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If rC = MsgBoxResult.Yes Then
            nZAHLUNG.Delete_ZAHLUNG(nZAHLUNG)
            ' Records with ZLGart "T" skip the A_BO.AR_BetragOffen call for the current number.
            If nZAHLUNG.ZLGart <> "T" Then A_BO.AR_BetragOffen(lZLGarechnungsnr)
            Call Zahlung_LST_ZLGarechnungsnr_show(lZLGarechnungsnr)
            ' Sets the current number on the deleted record before raising the event, so the host
            ' receives it with this number.
            nZAHLUNG.ZLGarechnungsnr = lZLGarechnungsnr
            Dim args As New ZAHLUNG_Args(nZAHLUNG)
            ' Event auslösen
            RaiseEvent Zahlung_LST_ZLGarechnungsnr_Click(Me, args)

        End If


    End Sub

    Private Sub UltraGrid1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Keys act only on a selected data row: Delete removes it and Enter opens it for editing.
        If UltraGrid1.ActiveRow Is Nothing OrElse UltraGrid1.ActiveRow.IsFilterRow Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Call Delete_Record()
        End If
        If e.KeyCode = Keys.Enter Then
            Call Update_Record("UPD")
        End If
    End Sub


End Class
