' Configures and drives a grid of GBO.MVERTRAG records, with filters for project number, search
' text, area and active status. When the grid lays itself out, the user's own layout and toolbar
' files under gUserApplPath are used ahead of the defaults under gPath\config. The column-move and
' toolbar-change handlers write those user files back, so the choices carry over to the next
' session. The project and search fields call Mvertrag_LST_MVKvertragsnr_show, while the area
' combo and the active checkbox only change column filters on rows the grid already holds. Rows
' are coloured by their end and bank-guarantee dates, cells are adjusted during Excel export, and
' Update_Record opens the detail dialog and reloads the list when gCmdRC comes back as "ok".
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO.A_BO
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class Mvertrag_LST_MVKvertragsnr
	Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs when the grid builds its layout. The saved XML is loaded first, and the code settings
    ''' below are applied on top of it, so a saved layout cannot undo the hidden Bereich column, the
    ''' captions or the added summaries.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

		' The default file name comes from the control's Name, so every instance of this control
		' shares the same pair of layout files.
		Dim strFile As String = gPath & "\config\" & Me.Name & ".layout"
		Dim strFileUser As String = gUserApplPath & "\" & Me.Name & ".layout"

		'// User   Config/Layout
		If VELLENIA.syFunktionen.FileExists(strFileUser) Then
			' A user file takes precedence, and the default is read only when no user file exists.
			' If neither file exists, the grid keeps its designer layout.
			UltraGrid1.DisplayLayout.LoadFromXml(strFileUser)
		Else
			If VELLENIA.syFunktionen.FileExists(strFile) Then
				UltraGrid1.DisplayLayout.LoadFromXml(strFile)
			End If
		End If

		' The toolbar follows the same rule: the user file first, then the default file under
		' config.
		Dim strToolbar As String = gPath & "\config\" & Me.Name & ".toolbar"
		Dim strToolbarUser As String = gUserApplPath & "\" & Me.Name & ".toolbar"
		'// Toolbar
		If VELLENIA.syFunktionen.FileExists(strToolbarUser) Then
			Toolbar.LoadFromXml(strToolbarUser)
		Else
			If VELLENIA.syFunktionen.FileExists(strToolbar) Then
				Toolbar.LoadFromXml(strToolbar)
			End If
		End If

		' The shared appearance globals are applied after loading, so the grid and toolbar colours
		' always come from these globals and never from the XML.
		Toolbar.DockAreaAppearance = gAppHeader
		grpHeader.Appearance = gAppHeader

		UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
		UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

		'// Filter loeschen
		UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

		'// Bereich nicht sichtbar
		UltraGrid1.DisplayLayout.Bands(0).Columns("Bereich").Hidden = True
		' The Bereich column holds the value that txtBereich_ValueChanged filters on. It stays
		' hidden and is left out of the column chooser, so users can filter on it but cannot show
		' it.
		UltraGrid1.DisplayLayout.Bands(0).Columns("Bereich").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

		'// Bereich
        If gProjektSicherheit <> "2" Or gProjektSicherheit = "2" And GBO.A_BO.gUSR.USRbersystem = "2" Then
            ' VB's And binds tighter than Or. The full BEREICH code table is therefore loaded
            ' unless gProjektSicherheit is "2" and USRbersystem is not "2". In that case the
            ' per-user list for "USR0" is loaded instead.
            txtBereich.DataSource = GBO.A_BO.LadeCodetabelle("BEREICH", "A")
        Else
            txtBereich.DataSource = GBO.A_BO.LadeCodetabelle_BEREICH("USR0")
        End If
        ' Stores the user's areas, split at '|', in the class field USRbereiche. For example,
        ' "A|B" gives two entries, and an empty string gives one empty entry.
        USRbereiche = GBO.A_BO.gUSR.USRbereich.Split("|"c)

		' Setting the text preselects the user's default area, which can raise ValueChanged and
		' apply the area filter straight away.
		txtBereich.Text = GBO.A_BO.gUSR.USRbereichStd

		'// Aktiv
		CHKaktive.Checked = True

		'// zusätzliche Hilfeoptionen setzen
		Dim colFilterUIProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
		' Replaces the standard filter drop-down with the dialog-based filter UI, opened from
		' icons in the column headers.
		e.Layout.Override.FilterUIProvider = colFilterUIProvider
		e.Layout.Override.FilterUIType = FilterUIType.HeaderIcons

        Dim band = UltraGrid1.DisplayLayout.Bands(0)

		'// Spaltenbreitenkorrektur für längeren Text
		band.Columns("Einheiten").CellMultiLine = DefaultableBoolean.True

        '' Bezeichnung der Spalte
        band.Columns("Eigentümer").ColumnChooserCaption = "Vermieter"
		' Both the chooser caption and the header caption are set. Without the first line, the
		' column chooser would still list the column by its key "Eigentümer".
		band.Columns("Eigentümer").Header.Caption = "Vermieter"

		'// Spaltenbreitenkorrektur für längeren Text
        band.Columns("Eigentümer").CellMultiLine = DefaultableBoolean.True


        '// 20180309 diverse Spalten deaktivieren
        If band.Columns("BK abgerechnet").CellActivation <> Activation.Disabled Then
            ' Each block below runs only while its column is not yet disabled. If the loaded XML
            ' already marks a column as disabled, its whole block is skipped, and its visibility
            ' and format stay as the XML has them.
            band.Columns("BK abgerechnet").CellActivation = Activation.Disabled
            band.Columns("BK abgerechnet").CellAppearance.TextHAlign = HAlign.Center
        End If

        If band.Columns("Kaution").CellActivation <> Activation.Disabled Then
            band.Columns("Kaution").CellActivation = Activation.Disabled
            ' The pattern "###,##0.00" shows two decimals with group separators, for example
            ' 1234.5 as 1,234.50 in an English culture.
            band.Columns("Kaution").Format = "###,##0.00"
            band.Columns("Kaution").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            band.Columns("Kaution").Hidden = True
        End If
        If band.Columns("Kaution-Art").CellActivation <> Activation.Disabled Then
            band.Columns("Kaution-Art").CellActivation = Activation.Disabled
            band.Columns("Kaution-Art").Hidden = True
        End If
        If band.Columns("Kaution-bei").CellActivation <> Activation.Disabled Then
            band.Columns("Kaution-bei").CellActivation = Activation.Disabled
            band.Columns("Kaution-bei").Hidden = True
        End If

        If band.Columns("Intervall").CellActivation <> Activation.Disabled Then
            band.Columns("Intervall").CellActivation = Activation.Disabled
            band.Columns("Intervall").Hidden = True
        End If

        If band.Columns("Konto FIBU").CellActivation <> Activation.Disabled Then
            band.Columns("Konto FIBU").CellActivation = Activation.Disabled
            band.Columns("Konto FIBU").Hidden = True
        End If

        If band.Columns("nächste VS").CellActivation <> Activation.Disabled Then
            band.Columns("nächste VS").CellActivation = Activation.Disabled
            band.Columns("nächste VS").CellAppearance.TextHAlign = HAlign.Center
            band.Columns("nächste VS").Hidden = True
        End If
        If band.Columns("Bankgarantie bis").CellActivation <> Activation.Disabled Then
            band.Columns("Bankgarantie bis").CellActivation = Activation.Disabled
            band.Columns("Bankgarantie bis").CellAppearance.TextHAlign = HAlign.Center
            band.Columns("Bankgarantie bis").Hidden = True
        End If
        '// Miete dezimal
        If band.Columns("Miete+BK netto").CellActivation <> Activation.Disabled Then
            band.Columns("Miete+BK netto").CellActivation = Activation.Disabled
            band.Columns("Miete+BK netto").Format = "###,##0.00"
            band.Columns("Miete+BK netto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            band.Columns("Miete+BK netto").Hidden = True
        End If
        If band.Columns("Miete+BK brutto").CellActivation <> Activation.Disabled Then
            band.Columns("Miete+BK brutto").CellActivation = Activation.Disabled
            band.Columns("Miete+BK brutto").Format = "###,##0.00"
            band.Columns("Miete+BK brutto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            band.Columns("Miete+BK brutto").Hidden = True
        End If

        If band.Columns("Mietminderung netto").CellActivation <> Activation.Disabled Then
            band.Columns("Mietminderung netto").CellActivation = Activation.Disabled
            band.Columns("Mietminderung netto").Format = "###,##0.00"
            band.Columns("Mietminderung netto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            band.Columns("Mietminderung netto").Hidden = True
        End If
        If band.Columns("Mietminderung brutto").CellActivation <> Activation.Disabled Then
            band.Columns("Mietminderung brutto").CellActivation = Activation.Disabled
            band.Columns("Mietminderung brutto").Format = "###,##0.00"
            band.Columns("Mietminderung brutto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            band.Columns("Mietminderung brutto").Hidden = True
        End If

        If band.Columns("Stromakonto").CellActivation <> Activation.Disabled Then
            band.Columns("Stromakonto").CellActivation = Activation.Disabled
            band.Columns("Stromakonto").Format = "###,##0.00"
            band.Columns("Stromakonto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            band.Columns("Stromakonto").Hidden = True
        End If
        If band.Columns("Vertragsart").CellActivation <> Activation.Disabled Then
            band.Columns("Vertragsart").CellActivation = Activation.Disabled
            band.Columns("Vertragsart").Hidden = True
        End If

        ' When customer option 46 is not "J", these three columns are hidden and removed from the
        ' column chooser on every load. This overrides any saved layout and the guarded blocks
        ' above.
        If gCustOpt46 <> "J" Then
            band.Columns("Stromakonto").Hidden = True
            band.Columns("Stromakonto").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

            band.Columns("Konto FIBU").Hidden = True
            band.Columns("Konto FIBU").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

            '// Vertragsart --> Couponmodul
            band.Columns("Vertragsart").Hidden = True
            band.Columns("Vertragsart").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

        End If

        ' Saved layouts may already contain summaries. Each summary is added only if none exists
        ' for its column, so reloading never stacks duplicate totals.
        Dim sumfound As Boolean = False
        For Each sum As SummarySettings In band.Summaries
            If sum.SourceColumn.Key = "Mietminderung netto" Then
                sumfound = True
            End If
        Next

        If Not sumfound Then
            ' Adds a sum of the column, shown at the right of the summary area, with the look
            ' repeated for the other two sums below.
            Dim summary As SummarySettings = band.Summaries.Add(SummaryType.Sum, band.Columns("Mietminderung netto"), SummaryPosition.Right)
            '' Format string
            summary.DisplayFormat = "{0:#,###,##0.00}"
            summary.Appearance.BackColor = System.Drawing.Color.LightYellow
            summary.Appearance.FontData.Name = "Verdana"
            summary.Appearance.FontData.Bold = DefaultableBoolean.True
            summary.Appearance.TextHAlign = HAlign.Right
        End If

        sumfound = False
        For Each sum As SummarySettings In band.Summaries
            If sum.SourceColumn.Key = "Mietminderung brutto" Then
                sumfound = True
            End If
        Next

        If Not sumfound Then
            Dim summary As SummarySettings = band.Summaries.Add(SummaryType.Sum, band.Columns("Mietminderung brutto"), SummaryPosition.Right)
            '' Format string
            summary.DisplayFormat = "{0:#,###,##0.00}"
            summary.Appearance.BackColor = System.Drawing.Color.LightYellow
            summary.Appearance.FontData.Name = "Verdana"
            summary.Appearance.FontData.Bold = DefaultableBoolean.True
            summary.Appearance.TextHAlign = HAlign.Right
        End If

        sumfound = False
        For Each sum As SummarySettings In band.Summaries
            If sum.SourceColumn.Key = "Stromakonto" Then
                sumfound = True
            End If
        Next

        If Not sumfound Then
            Dim summary As SummarySettings = band.Summaries.Add(SummaryType.Sum, band.Columns("Stromakonto"), SummaryPosition.Right)
            '' Format string
            summary.DisplayFormat = "{0:#,###,##0.00}"
            summary.Appearance.BackColor = System.Drawing.Color.LightYellow
            summary.Appearance.FontData.Name = "Verdana"
            summary.Appearance.FontData.Bold = DefaultableBoolean.True
            summary.Appearance.TextHAlign = HAlign.Right
        End If

        band = Nothing

    End Sub

	Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged

		Dim strFileUser As String = gUserApplPath & "\" & Me.Name & ".layout"
		' Writes the current layout to the user file each time a column is moved. This is the file
		' InitializeLayout prefers next time. The number passed selects which property categories
		' are saved.
		UltraGrid1.DisplayLayout.SaveAsXml(strFileUser, CType(2324, PropertyCategories))

	End Sub

	''' <summary>
	''' Colours each row from two dates. Later rules overwrite earlier ones, so the bank-guarantee
	''' rule wins over the end-date rules.
	''' </summary>
	Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow

        Dim datTerm As Date

        ' The Ende value is passed through CheckDBNull, which is asked for a date type, before
        ' being converted with CDate.
        datTerm = CDate(CheckDBNull(e.Row.Cells("Ende").Value, enumObjectType.DatTypeDAT))
        ' Rot: Ende erreicht
        If datTerm > #1/1/2000# And datTerm <= Now.Date Then
            e.Row.Appearance.BackColor = System.Drawing.Color.Salmon
            e.Row.Appearance.ForeColor = System.Drawing.Color.White
        End If
        ' Gelb  Ende < 6Mon 
        If datTerm >= Now.Date And datTerm <= DateAdd(DateInterval.Month, 6, Now.Date) Then
            e.Row.Appearance.BackColor = System.Drawing.Color.LightYellow
            e.Row.Appearance.ForeColor = System.Drawing.Color.Black
        End If

        ' The same variable is reused for the bank-guarantee date.
        datTerm = CDate(CheckDBNull(e.Row.Cells("Bankgarantie bis").Value, enumObjectType.DatTypeDAT))
        '' Rosa == BG abgelaufen oder in den nächsten 3 Monaten 
        If datTerm >= Now.Date And datTerm <= DateAdd(DateInterval.Month, 3, Now.Date) Or
            datTerm > #1/1/2000# And datTerm < Now.Date Then
            ' Pink marks a bank guarantee that runs out within the next three months, including
            ' today, or that has already run out but is dated after 1 Jan 2000.
            e.Row.Appearance.BackColor = System.Drawing.Color.Pink
            e.Row.Appearance.ForeColor = System.Drawing.Color.Black
        End If

	End Sub

	Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified

		Dim strFileUser As String = gUserApplPath & "\" & Me.Name & ".toolbar"
		' Saves the toolbar to the user file on every change, so the customisation is loaded ahead
		' of the default at the next initialisation.
		Toolbar.SaveAsXml(strFileUser, True)

	End Sub

	Private Sub txtSUBE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSUBE.KeyDown

		If e.KeyCode = Keys.Enter Then
			txtSUBE.SelectAll()
			' Enter reloads the list with the current project number and search text. The text is
			' selected first, so the next typed search replaces it.
			Mvertrag_LST_MVKvertragsnr_show(CLng(txtPROJEKTNR.Value), txtSUBE.Text)
		End If

	End Sub

	Private Sub txtSUBE_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSUBE.GotFocus

		txtSUBE.SelectAll()

	End Sub

	''' <summary>
	''' Intercepts F4 before the focused control handles it, so that F4 on the project field opens
	''' the same picker as its editor button.
	''' </summary>
	Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean

		Select Case keyData
			Case Keys.F4
				If txtPROJEKTNR.Focused Then
					' F4 still goes on to the base key processing after the picker opens.
					txtPROJEKTNR_EditorButtonClick("", Nothing)
				End If
		End Select

		Return MyBase.ProcessCmdKey(msg, keyData)
	End Function

	Private Sub txtPROJEKTNR_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPROJEKTNR.EditorButtonClick

		' Stores the mouse position in the globals gMousePosX and gMousePosY before the picker is
		' created.
		gMousePosX = Control.MousePosition.X
		gMousePosY = Control.MousePosition.Y

		Dim tmpPro As New Projekt_SEL_PJname_show

		' Len gives a nonzero number only when a project was picked, so an empty name leaves the
		' field and the list unchanged.
		If Len(tmpPro.ErgPJname) Then
			txtPROJEKTNR.SelectAll()
			txtPROJEKTNR.Text = CStr(tmpPro.ErgPJprojektnr)

            ' Shows the project name with its code, for example "Name (P01)".
            txtPJNAME.Text = tmpPro.ErgPJname & " (" & tmpPro.ErgPJprojektcode & ")"

            '' select
            Mvertrag_LST_MVKvertragsnr_show(CLng(txtPROJEKTNR.Value), txtSUBE.Text)
        End If

	End Sub

	Private Sub txtPROJEKTNR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPROJEKTNR.KeyDown

		' Runs on every key press before the Enter check. It turns a blank field or "0" into the
		' value 0, which later means all projects.
		If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
			txtPROJEKTNR.Text = "0"
			txtPROJEKTNR.Value = 0
		End If

		If e.KeyCode = Keys.Enter Then
			txtPROJEKTNR.SelectAll()
			If txtPROJEKTNR.Value > 0 Then
				' A number with no project name is reported as invalid, and the list is not
				' reloaded.
				txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(CLng(txtPROJEKTNR.Value))
				If txtPJNAME.Text = "" Then
					MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation, "Auswahl Projekt")
					Exit Sub
				End If
			Else
				' Project 0 shows "(alle)" and is passed on to the list loader as 0.
				txtPJNAME.Text = "(alle)"
			End If

			Mvertrag_LST_MVKvertragsnr_show(CLng(txtPROJEKTNR.Value), txtSUBE.Text)
		End If

	End Sub

	Private Sub txtPROJEKTNR_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPROJEKTNR.GotFocus

		txtPROJEKTNR.SelectAll()

	End Sub

	Private Sub txtPROJEKTNR_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPROJEKTNR.Leave

		' Applies the same blank-to-0 rule when focus leaves the field, so CLng on Value elsewhere
		' sees 0 rather than an empty field.
		If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
			txtPROJEKTNR.Text = "0"
			txtPROJEKTNR.Value = 0
		End If

	End Sub

	Private Sub txtBereich_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBereich.ValueChanged

		Try
			' Painting is suspended while the filter is rebuilt, and EndUpdate comes after the Try
			' so that painting resumes even if a filter step throws.
			UltraGrid1.BeginUpdate()

			' Any earlier area condition is removed first, so at most one Bereich condition is
			' active at a time.
			UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Clear()

			If Not txtBereich.SelectedItem Is Nothing Then
				' A DataValue of "0" means no area restriction, so the column is left unfiltered.
				' Any other value keeps only rows whose Bereich equals it.
				If txtBereich.SelectedItem.DataValue <> "0" Then UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(FilterComparisionOperator.Equals, txtBereich.SelectedItem.DataValue)
			End If

		Catch
		End Try
		UltraGrid1.EndUpdate()

    End Sub

#Region "Excel Export"

    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Reuses each grid column's .NET format string in Excel, so amounts formatted as
        ' "###,##0.00" keep their decimals in the workbook.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' Sets the workbook to the invariant culture, so the exported format strings do not depend
        ' on the exporting user's regional settings.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting

        If e.GridColumn.DataType.Name = "Bitmap" Then
            ' Cells in Bitmap columns are skipped, because image values cannot be written as plain
            ' cell values.
            e.Cancel = True
        End If

    End Sub

    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported

        '' boolschen Wert umsetzen nach Excel
        If Not e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value Is Nothing Then
            ' Boolean cells arrive as the text "False" or "True". False becomes an empty cell and
            ' True becomes "x".
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            End If
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
            End If
        End If

    End Sub
#End Region

    Private Sub CHKaktive_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHKaktive.CheckedValueChanged

        If CHKaktive.Checked Then
            ' Checking the box keeps only rows whose Status equals "aktiv". Unchecking it removes
            ' all Status conditions, so every status shows again.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Add(FilterComparisionOperator.Equals, "aktiv")
        Else
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Clear()
        End If

    End Sub

    ''' <summary>
    ''' nModus "UPD" edits the selected row, and any other value opens an empty record for creation.
    ''' Either way the detail control is hosted in a modal FormWindow.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)

        Dim tmpmvertragList As New GBO.MVERTRAG
        Dim lMVKvertragsnr As Long

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' ListIndex is the row's position in the bound list and starts at 0, while
            ' Get_MVERTRAG is given that position plus one. For example, the third list entry,
            ' ListIndex 2, is fetched as 3.
            lMVKvertragsnr = UltraGrid1.ActiveRow.ListIndex + 1
            '// Key ermitteln
            tmpmvertragList = mMvertragListe.Get_MVERTRAG(lMVKvertragsnr)
            ' The list entry provides the contract key, and Read_MVERTRAG is then called with that
            ' key to get the record passed to the dialog.
            lMVKvertragsnr = tmpmvertragList.MVKvertragsnr

            tmpmvertragList = tmpmvertragList.Read_MVERTRAG(lMVKvertragsnr)

            Dim args As New MVERTRAG_Args(tmpmvertragList)

            Dim fw As New FormWindow()

            Dim dlg As New Mvertrag_DTL()
            '// Open Form
            dlg.MVERTRAG_DTL_show("", args, tmpmvertragList.MVKprojektnr)
            fw.Controls.Add(dlg)

            If nModus = "UPD" Then fw.Text = "   Ändern"

            ' When gSec is "1", this title overrides "Ändern".
            If gSec = "1" Then fw.Text = "   Anzeige"

            fw.ShowDialog()
            fw.Dispose()
        Else
            lMVKvertragsnr = 0
            ' Key 0 is passed for a new record, and the dialog receives the field lMVKprojektnr as
            ' its project.
            tmpmvertragList = tmpmvertragList.Read_MVERTRAG(lMVKvertragsnr)
            Dim args As New MVERTRAG_Args(tmpmvertragList)

            Dim fw As New FormWindow()

            Dim dlg As New Mvertrag_DTL()
            '// Open Form
            dlg.MVERTRAG_DTL_show("", args, lMVKprojektnr)
            fw.Controls.Add(dlg)

            If nModus = "NEW" Then fw.Text = "   Neuanlage"

            fw.ShowDialog()
            fw.Dispose()
        End If

        '// refresh required
        If gCmdRC = "ok" Then Mvertrag_LST_MVKvertragsnr_show(lMVKprojektnr, lSuchbegriff)

    End Sub

End Class
