' Event handlers for a user control that lists incoming invoices in a grid and lets the user
' filter, select, open and export them. When the grid initialises, it loads a saved layout and
' toolbar, with the user's own files taking precedence over the shared config files. It then
' forces a set of column and toolbar settings that depend on the current status value lStatus. The
' project, user and status fields each reload the list through Er_LST_FIBU_show. The supplier and
' area fields only change grid column filters, and the Documentclick flag lets a cell double-click
' open a document without also opening the row for editing.
Imports GBO.Versionen.Version_1.ER
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports GBO.A_BO
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports VELLENIA

Partial Public Class Er_LST_FIBU
    Inherits System.Windows.Forms.UserControl

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' Only one layout file is loaded: the per-user file if present, otherwise the standard
        ' config file, otherwise the grid keeps its built-in defaults. The settings below run
        ' after the load, so they override anything the file contains.
        Dim layoutStd As String = gPath & "\config\" & Me.Name & ".layout"
        Dim layoutUser As String = gUserApplPath & "\" & Me.Name & ".layout"
        If FileExists(layoutUser) Then
            UltraGrid1.DisplayLayout.LoadFromXml(layoutUser)
        Else
            If FileExists(layoutStd) Then UltraGrid1.DisplayLayout.LoadFromXml(layoutStd)
        End If
        Dim toolbarStd As String = gPath & "\config\" & Me.Name & ".toolbar"
        Dim toolbarUser As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        If FileExists(toolbarUser) Then
            Toolbar.LoadFromXml(toolbarUser)
        Else
            If FileExists(toolbarStd) Then Toolbar.LoadFromXml(toolbarStd)
        End If
        ' Header appearances come from shared globals and are reapplied after every load, so a
        ' saved layout cannot change them.
        Toolbar.DockAreaAppearance = gAppHeader
        grpHeader.Appearance = gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
        ' Filters stored in a loaded layout are discarded, so the grid always opens unfiltered
        ' before the header-icon filter UI is attached.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        Dim filterProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        e.Layout.Override.FilterUIProvider = filterProvider
        e.Layout.Override.FilterUIType = FilterUIType.HeaderIcons
        ' VB evaluates And before Or, so this reads (security <> "2") Or (security = "2" And
        ' USRbersystem = "2"). Only security "2" with any other USRbersystem value takes the
        ' per-user area list.
        If gProjektSicherheit <> "2" Or gProjektSicherheit = "2" And gUSR.USRbersystem = "2" Then
            txtBereich.DataSource = LadeCodetabelle("BEREICH", "A")
        Else
            txtBereich.DataSource = LadeCodetabelle_BEREICH("USR0")
        End If
        ' The user's area string is split on "|", so "A|B" becomes the two entries "A" and "B".
        USRbereiche = gUSR.USRbereich.Split("|"c)
        txtBereich.Text = gUSR.USRbereichStd
        With UltraGrid1.DisplayLayout.Bands(0)
            ' The header checkbox is not synchronised with the cells; selection of rows is instead
            ' driven by the AfterHeaderCheckStateChanged handler at the end of this file.
            .Columns("Auswahl").Header.Caption = "Ausw"
            .Columns("Auswahl").Header.CheckBoxAlignment = HeaderCheckBoxAlignment.Center
            .Columns("Auswahl").Header.CheckBoxSynchronization = HeaderCheckBoxSynchronization.None
            .Columns("Auswahl").Header.CheckBoxVisibility = HeaderCheckBoxVisibility.Always
            .Columns("Bereich").Hidden = True
            .Columns("Bereich").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
            .Columns("fällig Skonto").CellActivation = Activation.NoEdit
            .Columns("fällig Skonto").CellAppearance.TextHAlign = HAlign.Center
            .Columns("int. Rechnungsnr.").CellActivation = Activation.NoEdit
            ' Clearing the format shows the internal invoice number without any numeric formatting
            ' a layout may have applied.
            .Columns("int. Rechnungsnr.").Format = Nothing
            ' Each guarded block runs only while the column is still editable, which is the case
            ' when no saved layout has set it to NoEdit. On the first run these columns are set up
            ' and hidden. Once a saved layout carries NoEdit, the user's own visibility choice for
            ' them is kept.
            If Not .Columns("Prüffrist").CellActivation = Activation.NoEdit Then
                .Columns("Prüffrist").CellActivation = Activation.NoEdit
                .Columns("Prüffrist").CellAppearance.TextHAlign = HAlign.Center
                .Columns("Prüffrist").Hidden = True
            End If
            If Not .Columns("Projektbezeichnung").CellActivation = Activation.NoEdit Then
                .Columns("Projektbezeichnung").CellActivation = Activation.NoEdit
                .Columns("Projektbezeichnung").Hidden = True
            End If
            If Not .Columns("überwiesen").CellActivation = Activation.NoEdit Then
                .Columns("überwiesen").CellActivation = Activation.NoEdit
                .Columns("überwiesen").CellAppearance.TextHAlign = HAlign.Center
                .Columns("überwiesen").Hidden = True
            End If
            If Not .Columns("BereichAnzeige").CellActivation = Activation.NoEdit Then
                .Columns("BereichAnzeige").CellActivation = Activation.NoEdit
                .Columns("BereichAnzeige").Header.Caption = "Bereich"
                .Columns("BereichAnzeige").ColumnChooserCaption = "Bereich"
                .Columns("BereichAnzeige").Hidden = True
                .Columns("BereichAnzeige").AllowRowFiltering = DefaultableBoolean.False
            End If
            If Not .Columns("WV offen Brutto").CellActivation = Activation.NoEdit Then
                .Columns("WV offen Brutto").CellActivation = Activation.NoEdit
                .Columns("WV offen Brutto").Hidden = True
                ' This format gives two decimals with thousands grouping, e.g. 1234.5 shows as
                ' 1,234.50, with separators following the current culture.
                .Columns("WV offen Brutto").Format = "##,###,##0.00"
                .Columns("WV offen Brutto").CellAppearance.TextHAlign = HAlign.Right
            End If
            If Not .Columns("WV offen Netto").CellActivation = Activation.NoEdit Then
                .Columns("WV offen Netto").CellActivation = Activation.NoEdit
                .Columns("WV offen Netto").Hidden = True
                .Columns("WV offen Netto").Format = "##,###,##0.00"
                .Columns("WV offen Netto").CellAppearance.TextHAlign = HAlign.Right
            End If
            If Not .Columns("Mandant").CellActivation = Activation.NoEdit Then
                .Columns("Mandant").CellActivation = Activation.NoEdit
                .Columns("Mandant").CellAppearance.TextHAlign = HAlign.Center
                .Columns("Mandant").AutoSizeMode = ColumnAutoSizeMode.AllRowsInBand
                .Columns("Mandant").Hidden = True
            End If
            ' When this program option is "J", the internal invoice number column is relabelled
            ' Barcode and right-aligned.
            If GBO.Programmoptionen.PARKM8.x6 = "J" Then
                .Columns("int. Rechnungsnr.").Header.Caption = "Barcode"
                .Columns("int. Rechnungsnr.").ColumnChooserCaption = "Barcode"
                .Columns("int. Rechnungsnr.").CellAppearance.TextHAlign = HAlign.Right
            End If
        End With
        ' Statuses P, F and Z relabel the confirm tool and hide tools that do not apply to them;
        ' any other status leaves the toolbar as loaded.
        Select Case lStatus
            Case "P"
                Toolbar.Tools("Kontrolliert-OK").SharedProps.Caption = "Geprüft"
                Toolbar.Tools("Zahlungsavis").SharedProps.Visible = False
                Toolbar.Tools("Status").SharedProps.Visible = False
                Toolbar.Tools("Nicht übergeben").SharedProps.Visible = False
            Case "F"
                Toolbar.Tools("Kontrolliert-OK").SharedProps.Caption = "Freigeben"
                Toolbar.Tools("Zahlungsavis").SharedProps.Visible = False
            Case "Z"
                Toolbar.Tools("Kontrolliert-OK").SharedProps.Caption = "Erledigt"
                Toolbar.Tools("Weiterleiten").SharedProps.Visible = False
                Toolbar.Tools("Status").SharedProps.Visible = False
                Toolbar.Tools("Wiedervorlage").SharedProps.Visible = False
                Toolbar.Tools("Nicht übergeben").SharedProps.Visible = False
        End Select
        ' These six columns are put back into the column chooser even if a saved layout excluded
        ' them.
        UltraGrid1.DisplayLayout.Bands(0).Columns("Gewerk").ExcludeFromColumnChooser = ExcludeFromColumnChooser.False
        UltraGrid1.DisplayLayout.Bands(0).Columns("Gew.Bezeichnung").ExcludeFromColumnChooser = ExcludeFromColumnChooser.False
        UltraGrid1.DisplayLayout.Bands(0).Columns("Netto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.False
        UltraGrid1.DisplayLayout.Bands(0).Columns("Netto geprüft").ExcludeFromColumnChooser = ExcludeFromColumnChooser.False
        UltraGrid1.DisplayLayout.Bands(0).Columns("Brutto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.False
        UltraGrid1.DisplayLayout.Bands(0).Columns("Brutto geprüft").ExcludeFromColumnChooser = ExcludeFromColumnChooser.False
    End Sub

    Private Sub UltraGrid1_DoubleClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        ' The ZF column opens the document stored under the invoice's first document number and
        ' position. Empty cells do nothing.
        If e.Cell.Column.Key = "ZF" Then
            If e.Cell.Text <> "" Then
                ' Setting the flag tells the row double-click handler to skip editing. This only
                ' works if the grid raises the cell event before the row event for the same
                ' double-click.
                Documentclick = True
                Dim erBeleg As New GBO.ER
                ' The active row's zero-based list index is passed plus one, so the first grid row
                ' asks the list for entry 1.
                erBeleg = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)
                ShowGfallDocument(erBeleg.ERgfnummer, erBeleg.ERgfnrpos)
            End If
        End If
        If e.Cell.Column.Key = "ER" Then
            If e.Cell.Text <> "" Then
                Documentclick = True
                Dim erRechnung As New GBO.ER
                erRechnung = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)
                ' A non-zero second document number takes precedence; otherwise the invoice is
                ' opened from the archive by its id, and an empty id opens nothing.
                If erRechnung.ERgfnummer2 <> 0 Then
                    ShowGfallDocument(erRechnung.ERgfnummer2, erRechnung.ERgfnrpos2)
                Else
                    If erRechnung._ELOid <> "" Then GBO.ELO.ShowELOdoc(erRechnung._ELOid)
                End If
            End If
        End If
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' The flag is reset here so that only the double-click that set it is suppressed; the next
        ' plain row double-click opens the record for update again.
        If Documentclick Then
            Documentclick = False
        Else
            Update_Record("UPD")
        End If
    End Sub

    Private Sub UltraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Locked rows get a red, disabled selection cell. Unlocked rows hide the checkbox when
        ' FBstatus is "2" and show it green otherwise. Under status Z the cell of an unlocked row
        ' is left untouched.
        If e.Row.Cells("gesperrt").Value = True Then
            e.Row.Cells("Auswahl").Activation = Activation.Disabled
            e.Row.Cells("Auswahl").Appearance.BackColor = Color.Red
        Else
            If lStatus <> "Z" Then
                If e.Row.Cells("FBstatus").Value = "2" Then
                    e.Row.Cells("Auswahl").Hidden = True
                Else
                    e.Row.Cells("Auswahl").Hidden = False
                    e.Row.Cells("Auswahl").Appearance.BackColor = Color.Green
                End If
            End If
        End If
    End Sub

    Private Sub Toolbar_ToolbarModified(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        ' The toolbar is saved to the per-user file on every change, and InitializeLayout prefers
        ' that file over the standard one when the control is next initialised.
        Dim toolbarUser As String = gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(toolbarUser, True)
    End Sub

    ''' <summary>
    ''' F4 opens the lookup of whichever field has focus. Every key is then passed on to the base
    ''' processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            ' The project handler reads neither argument, so an empty sender and Nothing are
            ' enough to invoke it from the keyboard.
            If txtPROJEKTNR.Focused Then Txtprojektnr_EditorButtonClick("", Nothing)
            If txtUSER.Focused Then txtUSER_EditorButtonClick("", Nothing)
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub Txtprojektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPROJEKTNR.EditorButtonClick
        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y
        ' The selection's result properties are read as soon as it is constructed. An empty
        ' project name leaves the field and the list unchanged.
        Dim auswahl As New Projekt_SEL_PJname_show
        If Len(auswahl.ErgPJname) <> 0 Then
            txtPROJEKTNR.SelectAll()
            txtPROJEKTNR.Text = CStr(auswahl.ErgPJprojektnr)
            txtPJNAME.Text = auswahl.ErgPJname & " (" & auswahl.ErgPJprojektcode & ")"
            ' The list is reloaded with the current project, user and status values, so all three
            ' fields must hold convertible values at this point.
            Er_LST_FIBU_show(CLng(txtPROJEKTNR.Value), CStr(txtUSER.Value), CStr(txtStatus.SelectedItem.DataValue))
        End If
    End Sub

    Private Sub Txtprojektnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtPROJEKTNR.GotFocus
        txtPROJEKTNR.SelectAll()
    End Sub

    Private Sub txtPROJEKTNR_Leave(sender As Object, e As System.EventArgs) Handles txtPROJEKTNR.Leave
        ' A blank or "0" entry is normalised to 0, which the Return handling below treats as all
        ' projects.
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If
    End Sub

    Private Sub Txtprojektnr_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPROJEKTNR.KeyDown
        ' The same normalisation runs on every key press, so a cleared field already holds 0
        ' before Return is checked.
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If
        If e.KeyCode = Keys.Return Then
            txtPROJEKTNR.SelectAll()
            ' A positive number is accepted only if a project name is found for it. An empty name
            ' shows a warning and exits without reloading, leaving the previous list on screen.
            If txtPROJEKTNR.Value > 0 Then
                txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(CLng(txtPROJEKTNR.Value))
                If txtPJNAME.Text = "" Then
                    MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation, "Auswahl Projekt")
                    Exit Sub
                End If
            Else
                ' Zero or less shows "(alle)" in the name field and reloads without narrowing to a
                ' project.
                txtPJNAME.Text = "(alle)"
            End If
            Er_LST_FIBU_show(CLng(txtPROJEKTNR.Value), CStr(txtUSER.Value), CStr(txtStatus.SelectedItem.DataValue))
        End If
    End Sub

    Private Sub txtUSER_GotFocus(sender As Object, e As System.EventArgs) Handles txtUSER.GotFocus
        txtUSER.SelectAll()
    End Sub

    Private Sub txtUSER_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtUSER.KeyDown
        If e.KeyCode = Keys.Return Then
            txtUSER.SelectAll()
            Er_LST_FIBU_show(CLng(txtPROJEKTNR.Value), CStr(txtUSER.Value), CStr(txtStatus.SelectedItem.DataValue))
        End If
    End Sub

    Private Sub txtStatus_ValueChanged(sender As Object, e As System.EventArgs) Handles txtStatus.ValueChanged
        ' xLoaded keeps status changes made while the control is still being set up from
        ' triggering a reload.
        If xLoaded Then Er_LST_FIBU_show(CLng(txtPROJEKTNR.Value), CStr(txtUSER.Value), CStr(txtStatus.SelectedItem.DataValue))
    End Sub

    Private Sub txtLIEF_GotFocus(sender As Object, e As System.EventArgs) Handles txtLIEF.GotFocus
        txtLIEF.SelectAll()
    End Sub

    Private Sub txtLIEF_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtLIEF.KeyDown
        If e.KeyCode = Keys.Return Then
            txtLIEF.SelectAll()
            ' Clearing first means each Return replaces the previous supplier filter instead of
            ' stacking conditions. The match is a substring match on the Unternehmer column.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Clear()
            If txtLIEF.Value <> Nothing Then UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(FilterComparisionOperator.Contains, txtLIEF.Value)
        End If
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' The Excel cell format is copied from the grid column's .NET format string, so numbers
        ' such as the WV columns keep their grid formatting in the workbook.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' The workbook uses invariant culture so formats and values do not depend on the exporting
        ' machine's regional settings.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Image columns are skipped entirely, since cancelling stops the cell from being written.
        If e.GridColumn.DataType.Name = "Bitmap" Then e.Cancel = True
    End Sub

    Private Sub UltraGridExcelExporter1_CellExported(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        ' Boolean cells are rewritten after export: False becomes an empty cell and True becomes
        ' "x". Any cell whose text is exactly "True" or "False" is treated the same way.
        If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value IsNot Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString() = "False" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString() = "True" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
        End If
    End Sub

    Private Sub txtBereich_ValueChanged(sender As Object, e As System.EventArgs) Handles txtBereich.ValueChanged
        Try
            ' Reading DataValue throws when nothing is selected, in which case the log entry is
            ' written with an empty area.
            PelvetorLog("Bereich = " & txtBereich.SelectedItem.DataValue, "ERFREI")
        Catch ex As Exception
            PelvetorLog("Bereich = ", "ERFREI")
        End Try
        Try
            ' The filter targets the hidden Bereich column, not the visible BereichAnzeige. "0"
            ' means no filter, "NUL" matches rows with an empty area, and any other value must
            ' match exactly. Errors while filtering are ignored, leaving the grid with whatever
            ' filter state was reached.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Clear()
            If txtBereich.SelectedItem IsNot Nothing Then
                If txtBereich.SelectedItem.DataValue <> "0" Then
                    If txtBereich.SelectedItem.DataValue = "NUL" Then
                        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(FilterComparisionOperator.Equals, "")
                    Else
                        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(FilterComparisionOperator.Equals, txtBereich.SelectedItem.DataValue)
                    End If
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UltraGrid1_AfterHeaderCheckStateChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterHeaderCheckStateChangedEventArgs) Handles UltraGrid1.AfterHeaderCheckStateChanged
        ' Ticking the header applies its state to every visible, enabled row. Rows that are
        ' filtered out or locked are always unticked, so a bulk selection never includes rows the
        ' user cannot see or change.
        For Each row As UltraGridRow In UltraGrid1.Rows
            If Not row.IsFilteredOut And Not row.Cells("Auswahl").Activation = Activation.Disabled Then
                row.Cells("Auswahl").Value = e.Column.GetHeaderCheckedState(UltraGrid1.Rows)
            Else
                row.Cells("Auswahl").Value = False
            End If
        Next
    End Sub
End Class
