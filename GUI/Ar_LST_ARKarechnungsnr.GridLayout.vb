' Sets up and drives a user control that lists billing records in an UltraGrid, with net, VAT,
' due-date and open-amount columns. When the grid lays itself out, the grid and toolbar layouts
' are loaded from per-user XML files, falling back to shared config files, and fixed column rules
' and total rows are then applied on top. Moving a column or changing the toolbar writes the
' per-user files back, so the next load picks up those changes. The project and invoice-date
' controls reload the list through Ar_LST_ARKarechnungsnr_show, while the area, recipient, open
' and due controls only filter the rows already loaded. The Excel exporter handlers adjust
' formats, culture and boolean cells during export.
Imports Microsoft.VisualBasic
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.SupportDialogs
Imports Infragistics.Shared
Imports Infragistics.Documents.Excel
Imports VELLENIA


Partial Public Class Ar_LST_ARKarechnungsnr
    Inherits System.Windows.Forms.UserControl


    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        ' sPath is the shared default under the program's config folder, and sUserPath is the
        ' per-user copy that the handlers below write.
        Dim sPath As String = syKonstanten.gPath & "\config\Ar_LST_ARKarechnungsnr.layout"
        Dim sUserPath As String = syKonstanten.gUserApplPath & "\Ar_LST_ARKarechnungsnr.layout"

        ' The user file wins over the shared one. If neither exists, the grid keeps the layout it
        ' already has.
        If syFunktionen.FileExists(sUserPath) = True Then
            ' user layout
            UltraGrid1.DisplayLayout.LoadFromXml(sUserPath)
        Else
            ' Default Layout
            If syFunktionen.FileExists(sPath) Then
                UltraGrid1.DisplayLayout.LoadFromXml(sPath)
            End If
        End If

        Dim sPath_t As String = syKonstanten.gPath & "\config\Ar_LST_ARKarechnungsnr.toolbar"
        Dim sUserPath_t As String = syKonstanten.gUserApplPath & "\Ar_LST_ARKarechnungsnr.toolbar"

        ' The toolbar uses the same order of lookup as the grid: the user file first, then the
        ' shared default.
        If syFunktionen.FileExists(sUserPath_t) = True Then
            ' user layout
            Toolbar.LoadFromXml(sUserPath_t)
        Else
            ' Default Layout
            If syFunktionen.FileExists(sPath_t) Then
                Toolbar.LoadFromXml(sPath_t)
            End If
        End If


        ' These appearances are set after the XML is loaded, so a loaded layout cannot replace the
        ' shared header and row styling.
        Toolbar.DockAreaAppearance = syKonstanten.gAppHeader
        grpHeader.Appearance = syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = syKonstanten.gappGridRow

        ' Any column filters brought in by a loaded layout are dropped, so the grid starts
        ' unfiltered and only the filter controls add conditions.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        ' Bereich stays hidden and out of the column chooser even if a saved layout shows it.
        ' txtBereich_ValueChanged still filters on it.
        UltraGrid1.DisplayLayout.Bands(0).Columns("Bereich").Hidden = True
        UltraGrid1.DisplayLayout.Bands(0).Columns("Bereich").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

        ' The change-audit columns are read-only.
        UltraGrid1.DisplayLayout.Bands(0).Columns("geändert am").CellActivation = Activation.Disabled
        UltraGrid1.DisplayLayout.Bands(0).Columns("geändert von").CellActivation = Activation.Disabled

        ' The full area list ("ALL0") is loaded unless project security is "2" and the user's
        ' USRbersystem is not "2". For example, security "2" with USRbersystem "1" loads the
        ' "USR0" list.
        If syKonstanten.gProjektSicherheit <> "2" Or (syKonstanten.gProjektSicherheit = "2" And GBO.A_BO.gUSR.USRbersystem = "2") Then
            txtBereich.DataSource = GBO.A_BO.LadeCodetabelle_BEREICH("ALL0")
        Else
            txtBereich.DataSource = GBO.A_BO.LadeCodetabelle_BEREICH("USR0")
        End If
        ' User Bereiche aufteilen
        USRbereiche = GBO.A_BO.gUSR.USRbereich.Split("|"c)
        ' default Bereich
        txtBereich.Text = GBO.A_BO.gUSR.USRbereichStd


        ' A custom filter UI provider replaces the grid's built-in filter dropdowns, which are
        ' opened through icons in the column headers.
        Dim _UIprov As New FilterUIProvider.UltraGridFilterUIProvider
        e.Layout.Override.FilterUIProvider = _UIprov
        ' Use optimized dropdown style
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons

        With UltraGrid1.DisplayLayout.Bands(0)
            ' Disabled activation works as a marker in each of these blocks. The defaults are only
            ' applied while the column is not yet Disabled, so a column that arrives already
            ' Disabled, for example from a loaded layout, keeps its loaded visibility.
            If .Columns("Mandant").CellActivation <> Activation.Disabled Then
                .Columns("Mandant").CellActivation = Activation.Disabled
                .Columns("Mandant").Hidden = True
            End If

            ' Docs is an image-only column: it is centred, cannot be filtered, has no header text
            ' and is fixed at 25 pixels. It is named "Anlagen" only in the column chooser.
            If .Columns("Docs").CellActivation <> Activation.Disabled Then
                .Columns("Docs").CellActivation = Activation.Disabled
                .Columns("Docs").CellAppearance.ImageHAlign = HAlign.Center
                .Columns("Docs").CellAppearance.ImageVAlign = VAlign.Middle
                .Columns("Docs").AllowRowFiltering = DefaultableBoolean.False
                .Columns("Docs").ColumnChooserCaption = "Anlagen"
                .Columns("Docs").Header.Caption = ""

                .Columns("Docs").Width = 25
                .Columns("Docs").MinWidth = 25
                .Columns("Docs").MaxWidth = 25

                .Columns("Docs").Hidden = False
            End If

            ' ARdoc gets the same fixed 25-pixel image treatment as Docs, under the chooser name
            ' "Anhang".
            If .Columns("ARdoc").CellActivation <> Activation.Disabled Then
                .Columns("ARdoc").CellActivation = Activation.Disabled
                .Columns("ARdoc").CellAppearance.ImageHAlign = HAlign.Center
                .Columns("ARdoc").CellAppearance.ImageVAlign = VAlign.Middle
                .Columns("ARdoc").AllowRowFiltering = DefaultableBoolean.False
                .Columns("ARdoc").ColumnChooserCaption = "Anhang"
                .Columns("ARdoc").Header.Caption = ""

                .Columns("ARdoc").Width = 25
                .Columns("ARdoc").MinWidth = 25
                .Columns("ARdoc").MaxWidth = 25

                .Columns("ARdoc").Hidden = False
            End If

            If .Columns("Leistungszeitraum").CellActivation <> Activation.Disabled Then
                .Columns("Leistungszeitraum").CellActivation = Activation.Disabled
                .Columns("Leistungszeitraum").Hidden = True
            End If

            If .Columns("Projektbezeichnung").CellActivation <> Activation.Disabled Then
                .Columns("Projektbezeichnung").CellActivation = Activation.Disabled
                .Columns("Projektbezeichnung").Hidden = True
            End If

            If .Columns("Sachbearbeiter").CellActivation <> Activation.Disabled Then
                .Columns("Sachbearbeiter").CellActivation = Activation.Disabled
                .Columns("Sachbearbeiter").Hidden = True
            End If
            ' These captions sit outside the guard, so Sachbearbeiter is always labelled
            ' "Ersteller", whatever layout was loaded.
            .Columns("Sachbearbeiter").Header.Caption = "Ersteller"
            .Columns("Sachbearbeiter").ColumnChooserCaption = "Ersteller"


            ' The VAT caption comes from a global setting and replaces whatever caption the loaded
            ' layout had.
            UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").Header.Caption = syKonstanten.gMwStTextKurz
            UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").ColumnChooserCaption = syKonstanten.gMwStTextKurz

            ' Existing summaries are scanned by their source column key, so a layout that already
            ' holds the VAT or net totals does not get a second copy.
            Dim blMWST, blNETTO As Boolean
            For Each summary As SummarySettings In .Summaries
                If summary.SourceColumn.Key = "Mwst#" Then
                    blMWST = True
                End If
                If summary.SourceColumn.Key = "Netto#" Then
                    blNETTO = True
                End If
            Next

            If blMWST = False Then
                Dim sums As SummarySettings

                ' The total sums the "Mwst#" column but is drawn under the "Mwst" column. The
                ' format always shows two decimals, so 0.5 shows as 0.50 and 1234567.891 as
                ' 1,234,567.89 with English separators.
                sums = .Summaries.Add(SummaryType.Sum, .Columns("Mwst#"), SummaryPosition.Right)
                sums.SummaryPositionColumn = .Columns("Mwst")
                sums.DisplayFormat = "{0:#,###,##0.00}"
                sums.Appearance.BackColor = System.Drawing.Color.LightYellow
                sums.Appearance.FontData.Name = "Verdana"
                sums.Appearance.FontData.Bold = DefaultableBoolean.True
                sums.Appearance.TextHAlign = HAlign.Right
            End If

            If blNETTO = False Then
                Dim sums As SummarySettings

                ' The net total likewise sums "Netto#" and is displayed under "Nettobetrag", with
                ' the same styling as the VAT total.
                sums = .Summaries.Add(SummaryType.Sum, .Columns("Netto#"), SummaryPosition.Right)
                sums.SummaryPositionColumn = .Columns("Nettobetrag")
                sums.DisplayFormat = "{0:#,###,##0.00}"
                sums.Appearance.BackColor = System.Drawing.Color.LightYellow
                sums.Appearance.FontData.Name = "Verdana"
                sums.Appearance.FontData.Bold = DefaultableBoolean.True
                sums.Appearance.TextHAlign = HAlign.Right
            End If
        End With


        ' TH
        If syKonstanten.gTHpgm = True Then
            ' In TH mode, five toolbar tools are hidden. If a loaded toolbar lacks one of these
            ' keys, the exception is swallowed: tools before the missing one stay hidden and the
            ' later ones stay visible.
            Try
                With Toolbar
                    .Tools.Item("Zahlungseingang").SharedProps.Visible = False
                    .Tools.Item("Wiedervorlage").SharedProps.Visible = False
                    .Tools.Item("Kopieren").SharedProps.Visible = False
                    .Tools.Item("Ausbuchen").SharedProps.Visible = False
                    .Tools.Item("Sofortfaktura").SharedProps.Visible = False
                End With
            Catch ex As Exception

            End Try
        End If
    End Sub


    ''' <summary>
    ''' InitializeRow runs for each row as it is bound or refreshed, so the colouring follows the
    ''' current cell values.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles UltraGrid1.InitializeRow

        ' Rows with status "storniert" get a flat wheat background.
        If e.Row.Cells("Status").Text = "storniert" Then
            e.Row.Appearance.BackColor = Color.FromKnownColor(KnownColor.Wheat)
            e.Row.Appearance.BackGradientStyle = GradientStyle.None
        End If
        ' CheckDBNull converts a database null into a date, so rows without a due date can still
        ' be compared below.
        Dim fallig As DateTime = syFunktionen.CheckDBNull(e.Row.Cells("fällig").Value, syKonstanten.enumObjectType.VT_DATE) 'Datum

        ' The due cell turns salmon only when the due date is today or earlier and an amount is
        ' still open. For example, a row due yesterday with 50 open is marked, but the same row
        ' with 0 open is not.
        If fallig <= Now.Date And syFunktionen.CheckDBNull(e.Row.Cells("offen").Value, syKonstanten.enumObjectType.VT_STRING) > 0 Then
            e.Row.Cells("fällig").Appearance.BackColor = Color.Salmon
            e.Row.Cells("fällig").Appearance.ForeColor = Color.White
        End If

    End Sub


    ''' <summary>
    ''' Every column move overwrites the per-user layout file. Only the categories passed here are
    ''' saved, and the shared default is never written.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim sUserPath As String = syKonstanten.gUserApplPath & "\Ar_LST_ARKarechnungsnr.layout"

        UltraGrid1.DisplayLayout.SaveAsXml(sUserPath, CType(2324, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Key handling needs an active row. Delete calls Delete_record, and Return opens the
        ' update path with mode "UPD".
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub

        If e.KeyCode = Keys.Delete Then Call Delete_record()

        If e.KeyCode = Keys.Return Then
            Call Update_Record("UPD")
        End If
    End Sub


    ''' <summary>
    ''' Any toolbar customisation is written to the per-user toolbar file, which InitializeLayout
    ''' prefers on the next load.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim sUserPath_t As String = syKonstanten.gUserApplPath & "\Ar_LST_ARKarechnungsnr.toolbar"
        Toolbar.SaveAsXml(sUserPath_t, True)
    End Sub


    '################################# FILTER
    Private Sub txtPROJEKTNR_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPROJEKTNR.EditorButtonClick
        ' The click position is stored in global settings before the project selection object is
        ' created.
        syKonstanten.gMousePosX = Control.MousePosition.X
        syKonstanten.gMousePosY = Control.MousePosition.Y

        Dim fSel As New Projekt_SEL_PJname_show()

        ' The fields and the list change only when the selection returned a project name.
        ' Otherwise the current project filter is left as it was.
        If Len(fSel.ErgPJname) <> 0 Then
            txtPROJEKTNR.SelectAll()
            txtPROJEKTNR.Text = fSel.ErgPJprojektnr
            txtPJNAME.Text = fSel.ErgPJname & " (" & fSel.ErgPJprojektcode & ")"

            ' The list is reloaded for the chosen project number and the current invoice-date
            ' value.
            Ar_LST_ARKarechnungsnr_show(txtPROJEKTNR.Value, txtREDAT.Value)
        End If
    End Sub

    Private Sub txtPROJEKTNR_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPROJEKTNR.GotFocus
        txtPROJEKTNR.SelectAll()
    End Sub

    Private Sub txtPROJEKTNR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPROJEKTNR.Leave
        ' An empty or "0" entry is normalised to the value 0, which the Return handling below
        ' treats as all projects.
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If
    End Sub

    Private Sub txtPROJEKTNR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPROJEKTNR.KeyDown
        ' In TH mode typed keys are suppressed, but the rest of this handler still runs, so Return
        ' still reloads the list.
        If syKonstanten.gTHpgm = True Then e.SuppressKeyPress = True

        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If

        If e.KeyCode = Keys.Return Then
            txtPROJEKTNR.SelectAll()

            ' A positive number is checked by looking up its name. An unknown number shows a
            ' message and stops before any reload.
            If txtPROJEKTNR.Value > 0 Then
                txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(txtPROJEKTNR.Value)

                If txtPJNAME.Text = "" Then
                    MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation, "Auswahl Projekt")
                    Exit Sub
                End If
            Else
                ' The value 0 shows "(alle)" and reloads the list without restricting it to one
                ' project.
                txtPJNAME.Text = "(alle)"
            End If

            Ar_LST_ARKarechnungsnr_show(txtPROJEKTNR.Value, txtREDAT.Value)
        End If
    End Sub


    Private Sub txtBereich_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBereich.ValueChanged
        ' Any error while filtering is swallowed, which leaves the grid as it is.
        Try
            ' The Bereich conditions are cleared first, so at most one condition is ever active.
            ' The value "0" means no filter, and "NUL" matches rows whose Bereich is empty.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Clear()

            If Not txtBereich.SelectedItem Is Nothing Then
                If txtBereich.SelectedItem.DataValue <> "0" Then
                    If txtBereich.SelectedItem.DataValue = "NUL" Then
                        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(FilterComparisionOperator.Equals, "")
                    Else
                        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(FilterComparisionOperator.Equals, txtBereich.SelectedItem.DataValue)
                    End If
                End If
            End If

        Catch
        End Try
    End Sub

    Private Sub txtSUBE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSUBE.KeyDown
        If e.KeyCode = Keys.Return Then
            txtSUBE.SelectAll()
            ' Return replaces the recipient filter with a "contains" match on the typed text. An
            ' empty value leaves the filter cleared, so all rows show.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Rechnungsempfänger").FilterConditions.Clear()
            If txtSUBE.Value <> Nothing Then
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Rechnungsempfänger").FilterConditions.Add(FilterComparisionOperator.Contains, txtSUBE.Value)
            End If

        End If
    End Sub
    Private Sub txtSUBE_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSUBE.GotFocus
        txtSUBE.SelectAll()
    End Sub

    Private Sub txtREDAT_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtREDAT.KeyDown
        ' Return in the invoice-date field reloads the list from the data source rather than
        ' filtering the rows already loaded.
        If e.KeyCode = Keys.Return Then Ar_LST_ARKarechnungsnr_show(txtPROJEKTNR.Value, txtREDAT.Value)
    End Sub

    Private Sub txtREDAT_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtREDAT.GotFocus
        txtREDAT.SelectAll()
    End Sub

    Private Sub txtREDAT_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtREDAT.AfterCloseUp
        ' Choosing a date from the dropdown reloads the list the same way the Return key does.
        Ar_LST_ARKarechnungsnr_show(txtPROJEKTNR.Value, txtREDAT.Value)
    End Sub


    Private Sub CHKoffene_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHKoffene.CheckedChanged
        ' When checked, only rows with an open amount greater than 0 are shown. Unchecking clears
        ' every condition on "offen".
        If CHKoffene.Checked = True Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("offen").FilterConditions.Add(FilterComparisionOperator.GreaterThan, 0)
        Else
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("offen").FilterConditions.Clear()
        End If
    End Sub
    Private Sub txtFAELLIG_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFAELLIG.GotFocus
        txtFAELLIG.SelectAll()
    End Sub

    Private Sub txtFAELLIG_AfterCloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFAELLIG.AfterCloseUp
        ' Picking a date from the dropdown shows only rows due exactly on that date.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("fällig").FilterConditions.Clear()
        If txtFAELLIG.Value <> Nothing Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("fällig").FilterConditions.Add(FilterComparisionOperator.Equals, txtFAELLIG.Value)
        End If
    End Sub
    Private Sub txtFAELLIG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFAELLIG.KeyDown
        ' Pressing Return instead shows rows due on or before the entered date. In both cases the
        ' previous due-date condition is cleared first.
        If e.KeyCode = Keys.Return Then
            txtFAELLIG.SelectAll()
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("fällig").FilterConditions.Clear()
            If txtFAELLIG.Value <> Nothing Then
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("fällig").FilterConditions.Add(FilterComparisionOperator.LessThanOrEqualTo, txtFAELLIG.Value)
            End If
        End If
    End Sub

#Region "Excel"
    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Each Excel column takes the grid's .NET format string, so exported numbers and dates
        ' keep the grid's formats.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' The invariant culture makes the workbook's formatting independent of the exporting
        ' machine's regional settings.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Cells from Bitmap-typed columns, such as image columns, are not exported.
        If e.GridColumn.DataType.Name = "Bitmap" Then 'Vermeiden der Anzeige Falsch
            e.Cancel = True
        End If
    End Sub
    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        ' Boolean cell text is rewritten after export: "False" becomes empty and "True" becomes
        ' "x". Other values are left unchanged.
        If (e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value) IsNot Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString() = "False" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            End If
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString() = "True" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
            End If
        End If
    End Sub

#End Region


End Class
