' Sets up and drives a grid of records for one user control: loading the saved grid and toolbar
' layout, setting column visibility and captions, and handling the filter inputs above the grid.
' Saved layout and toolbar files are read first from the per-user folder and otherwise from the
' shared config folder, and toolbar changes are written back to the per-user folder only. Project,
' date and code inputs reload the list through Er_LST_ERdatum_show. The supplier, due-date and
' open-items inputs only add or clear column filters on band 0 without reloading. Double-clicks
' either open a linked document or edit the row, and the shared Documentclick flag keeps a single
' double-click from doing both.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO

Partial Public Class Er_LST_ERdatum
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs when the grid layout is initialized. Saved layout is applied before the code settings
    ''' below, so any column setting made unconditionally here overrides whatever the layout file
    ''' stored for it.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim Filename As String
        Dim PSUFilename As String

        ' The per-user file takes precedence. The shared file under gPath\config is used only when
        ' no per-user file exists, and if neither exists the designer layout stays unchanged.
        PSUFilename = (gPath & "\config\" & Me.Name & ".layout")
        Filename = gUserApplPath & "\" & Me.Name & ".layout"
        If FileExists(Filename) Then
            UltraGrid1.DisplayLayout.LoadFromXml(Filename)
        Else
            If FileExists(PSUFilename) Then
                UltraGrid1.DisplayLayout.LoadFromXml(PSUFilename)
            End If
        End If

        ' Same lookup order as for the layout. The toolbar file is written back by
        ' Toolbar_ToolbarModified, so once a user changes the toolbar their own file wins from
        ' then on.
        PSUFilename = (gPath & "\config\" & Me.Name & ".toolbar")
        Filename = gUserApplPath & "\" & Me.Name & ".toolbar"
        If FileExists(Filename) Then
            Toolbar.LoadFromXml(Filename)
        Else
            If FileExists(PSUFilename) Then
                Toolbar.LoadFromXml(PSUFilename)
            End If
        End If

        ' Appearances come from shared global objects and are set after loading, so saved files
        ' cannot change these colours.
        Toolbar.DockAreaAppearance = gAppHeader
        grpHeader.Appearance = gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        ' Clearing here drops any column filters that a loaded layout file carried over, so every
        ' session starts unfiltered until the filter inputs add conditions again.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        Dim filterUIProvider2 As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider

        ' Set the custom filter UI onto the control's override
        e.Layout.Override.FilterUIProvider = filterUIProvider2

        ' Set the filter UI type for the override to be based on the custom filter UI
        e.Layout.Override.FilterUIType = FilterUIType.HeaderIcons

        ' The full code table is loaded unless gProjektSicherheit is "2" and the user's
        ' USRbersystem is not "2". For example, gProjektSicherheit "1" gives the full table, "2"
        ' with USRbersystem "2" gives the full table, and "2" with any other USRbersystem gives
        ' LadeCodetabelle_BEREICH("USR0").
        If gProjektSicherheit <> "2" Or (gProjektSicherheit = "2" And A_BO.gUSR.USRbersystem = "2") Then
            txtBereich.DataSource = GBO.A_BO.LadeCodetabelle("BEREICH", "A")
        Else
            txtBereich.DataSource = A_BO.LadeCodetabelle_BEREICH("USR0")
        End If
        ' The user's area string is split on "|", so "A|B" yields the two entries "A" and "B"; an
        ' empty string yields one empty entry.
        USRbereiche = GBO.A_BO.gUSR.USRbereich.Split("|")


        txtBereich.Text = A_BO.gUSR.USRbereichStd

        ' Bereich is hidden and kept out of the column chooser every time, regardless of the
        ' loaded layout.
        UltraGrid1.DisplayLayout.Bands(0).Columns("Bereich").Hidden = True
        UltraGrid1.DisplayLayout.Bands(0).Columns("Bereich").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

        ' Each of these blocks runs only while the column is not yet Disabled. If the loaded
        ' layout already has the column Disabled, the block is skipped, and that layout's Hidden
        ' and alignment values stay as saved. Otherwise the column becomes read-only and is hidden
        ' by default.
        If UltraGrid1.DisplayLayout.Bands(0).Columns("fällig Skonto").CellActivation <> Activation.Disabled Then    ' ergänzt am 15.5.2013
            UltraGrid1.DisplayLayout.Bands(0).Columns("fällig Skonto").CellActivation = Activation.Disabled
            UltraGrid1.DisplayLayout.Bands(0).Columns("fällig Skonto").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid1.DisplayLayout.Bands(0).Columns("fällig Skonto").Hidden = True
        End If

        If UltraGrid1.DisplayLayout.Bands(0).Columns("bezahlt").CellActivation <> Activation.Disabled Then    ' ergänzt am 15.5.2013
            UltraGrid1.DisplayLayout.Bands(0).Columns("bezahlt").CellActivation = Activation.Disabled
            UltraGrid1.DisplayLayout.Bands(0).Columns("bezahlt").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid1.DisplayLayout.Bands(0).Columns("bezahlt").Hidden = True
        End If

        If UltraGrid1.DisplayLayout.Bands(0).Columns("int. Rechnungsnr.").CellActivation <> Activation.Disabled Then    ' ergänzt am 15.5.2013
            UltraGrid1.DisplayLayout.Bands(0).Columns("int. Rechnungsnr.").CellActivation = Activation.Disabled
            UltraGrid1.DisplayLayout.Bands(0).Columns("int. Rechnungsnr.").Hidden = True
        End If
        ' Format is cleared on every load, outside the If, so no display format from a layout file
        ' applies to this column.
        UltraGrid1.DisplayLayout.Bands(0).Columns("int. Rechnungsnr.").Format = Nothing

        If UltraGrid1.DisplayLayout.Bands(0).Columns("Eingangsdatum").CellActivation <> Activation.Disabled Then    ' ergänzt am 15.5.2013
            UltraGrid1.DisplayLayout.Bands(0).Columns("Eingangsdatum").CellActivation = Activation.Disabled
            UltraGrid1.DisplayLayout.Bands(0).Columns("Eingangsdatum").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid1.DisplayLayout.Bands(0).Columns("Eingangsdatum").Hidden = True
        End If

        If UltraGrid1.DisplayLayout.Bands(0).Columns("Buchungsmonat").CellActivation <> Activation.Disabled Then    ' ergänzt am 15.5.2013
            UltraGrid1.DisplayLayout.Bands(0).Columns("Buchungsmonat").CellActivation = Activation.Disabled
            UltraGrid1.DisplayLayout.Bands(0).Columns("Buchungsmonat").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid1.DisplayLayout.Bands(0).Columns("Buchungsmonat").Hidden = True
        End If

        If UltraGrid1.DisplayLayout.Bands(0).Columns("Prüffrist").CellActivation <> Activation.Disabled Then    ' ergänzt am 15.5.2013
            UltraGrid1.DisplayLayout.Bands(0).Columns("Prüffrist").CellActivation = Activation.Disabled
            UltraGrid1.DisplayLayout.Bands(0).Columns("Prüffrist").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid1.DisplayLayout.Bands(0).Columns("Prüffrist").Hidden = True
        End If

        If UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").CellActivation <> Activation.Disabled Then    ' ergänzt am 15.5.2013
            UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").CellActivation = Activation.Disabled
            UltraGrid1.DisplayLayout.Bands(0).Columns("Projektbezeichnung").Hidden = True
        End If

        If UltraGrid1.DisplayLayout.Bands(0).Columns("überwiesen").CellActivation <> Activation.Disabled Then    ' ergänzt am 15.5.2013
            UltraGrid1.DisplayLayout.Bands(0).Columns("überwiesen").CellActivation = Activation.Disabled
            UltraGrid1.DisplayLayout.Bands(0).Columns("überwiesen").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid1.DisplayLayout.Bands(0).Columns("überwiesen").Hidden = True
        End If

        If UltraGrid1.DisplayLayout.Bands(0).Columns("Freigabe").CellActivation <> Activation.Disabled Then    ' ergänzt am 15.5.2013
            UltraGrid1.DisplayLayout.Bands(0).Columns("Freigabe").CellActivation = Activation.Disabled
            UltraGrid1.DisplayLayout.Bands(0).Columns("Freigabe").Hidden = True
        End If

        If UltraGrid1.DisplayLayout.Bands(0).Columns("Freigabe am").CellActivation <> Activation.Disabled Then    ' ergänzt am 15.5.2013
            UltraGrid1.DisplayLayout.Bands(0).Columns("Freigabe am").CellActivation = Activation.Disabled
            UltraGrid1.DisplayLayout.Bands(0).Columns("Freigabe am").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid1.DisplayLayout.Bands(0).Columns("Freigabe am").Hidden = True
        End If

        If UltraGrid1.DisplayLayout.Bands(0).Columns("Mandant").CellActivation <> Activation.Disabled Then    ' ergänzt am 15.5.2013
            UltraGrid1.DisplayLayout.Bands(0).Columns("Mandant").CellActivation = Activation.Disabled
            UltraGrid1.DisplayLayout.Bands(0).Columns("Mandant").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid1.DisplayLayout.Bands(0).Columns("Mandant").Hidden = True
        End If

        ' Captions for the two check columns are set unconditionally and so replace any caption
        ' stored in a layout file.
        UltraGrid1.DisplayLayout.Bands(0).Columns("geprüft durch").ColumnChooserCaption = "Geprüft"
        UltraGrid1.DisplayLayout.Bands(0).Columns("geprüft durch").Header.Caption = "Geprüft"

        UltraGrid1.DisplayLayout.Bands(0).Columns("geprüft am").ColumnChooserCaption = "Geprüft am"
        UltraGrid1.DisplayLayout.Bands(0).Columns("geprüft am").Header.Caption = "Geprüft am"

        If UltraGrid1.DisplayLayout.Bands(0).Columns("BereichAnzeige").CellActivation <> Activation.Disabled Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("BereichAnzeige").CellActivation = Activation.Disabled
            UltraGrid1.DisplayLayout.Bands(0).Columns("BereichAnzeige").Header.Caption = "Bereich"
            UltraGrid1.DisplayLayout.Bands(0).Columns("BereichAnzeige").ColumnChooserCaption = "Bereich"
            UltraGrid1.DisplayLayout.Bands(0).Columns("BereichAnzeige").Hidden = True
            ' Row filtering is switched off for BereichAnzeige inside the same skip rule as the
            ' columns above, so it is applied only while the column is not yet Disabled.
            UltraGrid1.DisplayLayout.Bands(0).Columns("BereichAnzeige").AllowRowFiltering = DefaultableBoolean.False
        End If

        ' With the option value "N", Haftrücklass is hidden and cannot be brought back through the
        ' column chooser. Any other value leaves the column as the layout has it.
        If Programmoptionen.PARKM6.x6 = "N" Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("Haftrücklass").Hidden = True
            UltraGrid1.DisplayLayout.Bands(0).Columns("Haftrücklass").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
        End If

        ' A non-empty option text replaces both the header and the chooser caption of bezahlt; an
        ' empty text keeps the existing caption.
        If Programmoptionen.PARKM5.x5 <> "" Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("bezahlt").Header.Caption = Programmoptionen.PARKM5.x5
            UltraGrid1.DisplayLayout.Bands(0).Columns("bezahlt").ColumnChooserCaption = Programmoptionen.PARKM5.x5
        End If
        ' With "J", the column keeps its key "int. Rechnungsnr.", so the filters and code that
        ' address it by key still work while the user sees "Barcode".
        If Programmoptionen.PARKM8.x6 = "J" Then
            UltraGrid1.DisplayLayout.Bands(0).Columns("int. Rechnungsnr.").Header.Caption = "Barcode"
            UltraGrid1.DisplayLayout.Bands(0).Columns("int. Rechnungsnr.").ColumnChooserCaption = "Barcode"
            UltraGrid1.DisplayLayout.Bands(0).Columns("int. Rechnungsnr.").CellAppearance.TextHAlign = HAlign.Center
        End If

        ' The column stays in the band but is hidden and not offered in the chooser, because
        ' CHKoffene_CheckedChanged filters on it.
        UltraGrid1.DisplayLayout.Bands(0).Columns("intern offen").Hidden = True
        UltraGrid1.DisplayLayout.Bands(0).Columns("intern offen").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True

    End Sub

    ''' <summary>
    ''' Only the ZF and ER columns react, and only when the cell shows text. The record is taken
    ''' from mERListe by the active row's ListIndex plus one, so the row with ListIndex 0 maps to
    ''' Get_ER(1).
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        Dim lER As ER
        If e.Cell.Column.Key = "ZF" Then
            If e.Cell.Text <> "" Then
                ' Setting the flag makes the row double-click that follows skip opening the edit.
                Documentclick = True
                lER = New ER
                lER = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)
                A_BO.ShowGfallDocument(lER.ERgfnummer, lER.ERgfnrpos)
            End If
        End If
        If e.Cell.Column.Key = "ER" Then
            If e.Cell.Text <> "" Then
                Documentclick = True
                lER = New ER
                lER = mERListe.Get_ER(UltraGrid1.ActiveRow.ListIndex + 1)
                ' A non-zero ERgfnummer2 takes precedence. _ELOid is used only when that number is
                ' 0 and the id is not empty, and if both are missing nothing is opened.
                If lER.ERgfnummer2 <> 0 Then
                    A_BO.ShowGfallDocument(lER.ERgfnummer2, lER.ERgfnrpos2)
                ElseIf lER._ELOid <> "" Then
                    ELO.ShowELOdoc(lER._ELOid)
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' When a document link was just handled, the flag is reset and the row is not edited.
    ''' Otherwise the record is opened for update through Update_Record with "UPD".
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        If Documentclick Then
            Documentclick = False
            Return
        End If
        Update_Record("UPD")
        Return
    End Sub

    ''' <summary>
    ''' The toolbar is saved only to the per-user path, never to the shared config file, so changes
    ''' affect only this user.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim PSUFilename As String

        PSUFilename = (gUserApplPath & "\" & Me.Name & ".toolbar")
        Toolbar.SaveAsXml(PSUFilename, True)
    End Sub

    ''' <summary>
    ''' F4 opens the project selection only while the project field has focus. Every key, F4
    ''' included, is then passed on to the base processing, so each key is still processed normally.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            If txtPROJEKTNR.Focused Then
                ' The handler reads neither sender nor event args, so placeholder values are
                ' enough here.
                Txtprojektnr_EditorButtonClick("", Nothing)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' The mouse position is stored in the globals before the selection object is created. An empty
    ''' ErgPJname is treated as no selection and leaves the inputs and the list unchanged.
    ''' </summary>
    Private Sub Txtprojektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPROJEKTNR.EditorButtonClick

        gMousePosX = Control.MousePosition.X
        gMousePosY = Control.MousePosition.Y
        Dim PJsel As New Projekt_SEL_PJname_show
        If Len(PJsel.ErgPJname) = 0 Then
            Return
        Else
            txtPROJEKTNR.SelectAll()
            txtPROJEKTNR.Text = PJsel.ErgPJprojektnr
            ' The name and code are combined for display, so name "Bau" and code "B1" show as "Bau
            ' (B1)".
            txtPJNAME.Text = PJsel.ErgPJname + " (" + PJsel.ErgPJprojektcode + ")"
            Er_LST_ERdatum_show(txtPROJEKTNR.Value, txtREDAT.Value, lERadnr)
        End If
    End Sub

    Private Sub Txtprojektnr_GotFocus(sender As Object, e As System.EventArgs) Handles txtPROJEKTNR.GotFocus
        txtPROJEKTNR.SelectAll()
    End Sub

    ''' <summary>
    ''' A blank or "0" entry is normalised to 0 when focus leaves, so later reloads always receive a
    ''' numeric project value.
    ''' </summary>
    Private Sub txtPROJEKTNR_Leave(sender As Object, e As EventArgs) Handles txtPROJEKTNR.Leave
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If
    End Sub

    Private Sub Txtprojektnr_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPROJEKTNR.KeyDown

        ' The same normalisation runs on every key press, so a blank field already holds 0 before
        ' Enter is handled below.
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtPROJEKTNR.SelectAll()
            ' A positive number is checked by looking up its name. An empty name shows the message
            ' and exits without reloading, so the previous list stays. With 0 the label shows
            ' "(alle)" and the list is reloaded with 0.
            If txtPROJEKTNR.Value > 0 Then
                txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(txtPROJEKTNR.Value)
                If txtPJNAME.Text = "" Then
                    MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation, "Auswahl Projekt")
                    Exit Sub
                End If
            Else
                txtPJNAME.Text = "(alle)"
            End If
            Er_LST_ERdatum_show(txtPROJEKTNR.Value, txtREDAT.Value, lERadnr)
        End If
    End Sub
    Private Sub txtLIEF_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtLIEF.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtLIEF.SelectAll()
            ' The previous condition is always cleared first, so each Enter replaces the supplier
            ' filter instead of adding to it. An empty value just removes the filter. This filters
            ' the grid only and does not reload.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Clear()
            If txtLIEF.Value <> Nothing Then
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Add(FilterComparisionOperator.Contains, txtLIEF.Value)
            End If
        End If
    End Sub

    Private Sub txtLIEF_GotFocus(sender As Object, e As System.EventArgs) Handles txtLIEF.GotFocus
        txtLIEF.SelectAll()
    End Sub
    Private Sub txtREDAT_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtREDAT.KeyDown

        ' The list reloads with the current project, the date and lERadnr both on Enter and when
        ' the calendar drop-down closes.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            Er_LST_ERdatum_show(txtPROJEKTNR.Value, txtREDAT.Value, lERadnr)
        End If
    End Sub
    Private Sub txtREDAT_GotFocus(sender As Object, e As System.EventArgs) Handles txtREDAT.GotFocus
        txtREDAT.SelectAll()
    End Sub

    Private Sub txtREDAT_AfterCloseUp(sender As Object, e As EventArgs) Handles txtREDAT.AfterCloseUp
        Er_LST_ERdatum_show(txtPROJEKTNR.Value, txtREDAT.Value, lERadnr)
    End Sub

    Private Sub CHKoffene_CheckedChanged(sender As Object, e As System.EventArgs) Handles CHKoffene.CheckedChanged
        ' Checking keeps only rows whose hidden "intern offen" value is True, and unchecking
        ' removes every condition on that column.
        If CHKoffene.Checked Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("intern offen").FilterConditions.Add(FilterComparisionOperator.Equals, True)
        Else
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("intern offen").FilterConditions.Clear()
        End If
    End Sub

    ''' <summary>
    ''' The reload uses the stored lERprojektnr and lERdatum, not the current text box values, with
    ''' lWCD set from the chosen item or to "" when none is selected.
    ''' </summary>
    Private Sub txtWCD_AftercloseUp(sender As Object, e As EventArgs) Handles txtWCD.AfterCloseUp
        If txtWCD.SelectedItem IsNot Nothing Then
            lWCD = txtWCD.SelectedItem.DataValue
        Else
            lWCD = ""
        End If
        Er_LST_ERdatum_show(lERprojektnr, lERdatum, lERadnr)
    End Sub
    Private Sub txtWCD_KeyDown(sender As Object, e As KeyEventArgs) Handles txtWCD.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            If txtWCD.SelectedItem IsNot Nothing Then
                lWCD = txtWCD.SelectedItem.DataValue
            Else
                lWCD = ""
            End If
            Er_LST_ERdatum_show(lERprojektnr, lERdatum, lERadnr)
        End If
    End Sub
    Private Sub txtFAELLIG_GotFocus(sender As Object, e As EventArgs) Handles txtFAELLIG.GotFocus
        txtFAELLIG.SelectAll()
    End Sub
    ''' <summary>
    ''' Enter keeps rows whose "fällig Skonto" date is on or before the entered date. An empty value
    ''' leaves the column unfiltered after clearing.
    ''' </summary>
    Private Sub txtFAELLIG_KeyDown(sender As Object, e As KeyEventArgs) Handles txtFAELLIG.KeyDown

        If e.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtFAELLIG.SelectAll()

            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("fällig Skonto").FilterConditions.Clear()
            If txtFAELLIG.Value <> Nothing Then
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("fällig Skonto").FilterConditions.Add(FilterComparisionOperator.LessThanOrEqualTo, txtFAELLIG.Value)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Picking from the drop-down uses Equals, so it shows only rows due on exactly that date,
    ''' unlike the on-or-before filter set by Enter.
    ''' </summary>
    Private Sub txtFAELLIG_AfterCloseUp(sender As Object, e As EventArgs) Handles txtFAELLIG.AfterCloseUp
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("fällig Skonto").FilterConditions.Clear()
        If txtFAELLIG.Value <> Nothing Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("fällig Skonto").FilterConditions.Add(FilterComparisionOperator.Equals, txtFAELLIG.Value)
        End If
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Each column's .NET format string is copied to the Excel format, so exported cells are
        ' formatted like the grid.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' The workbook uses the invariant culture instead of the machine culture.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub
    Private Sub UltraGridExcelExporter1_CellExporting(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Cells of Bitmap-typed columns are cancelled, so image columns are exported without cell
        ' values.
        If e.GridColumn.DataType.Name = "Bitmap" Then e.Cancel = True
    End Sub

End Class
