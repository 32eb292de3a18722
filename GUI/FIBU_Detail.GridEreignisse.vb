' Grid, toolbar and filter events for a user control that lists FIBU records. The lists are
' reloaded through FIBU_Detail_show whenever the project number, status or search text changes. On
' layout, the grid and toolbar load a per-user XML file if present, otherwise a shared config
' file, and the columns are then configured. Double-clicking a document cell opens its stored file
' and sets Documentclick, which the row double-click handler then resets. The grid rows map onto
' mFIBUListe through ActiveRow.ListIndex + 1. The same mapping feeds the address and contract
' dialogs.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports GBO
Imports System.Data.SqlClient
Imports Infragistics.Win.SupportDialogs.FilterUIProvider
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Globalization
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win

Partial Public Class FIBU_Detail
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Runs when the grid builds its layout, so the saved files are loaded before any column
    ''' settings below are applied on top of them.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim lname As String
        Dim llname As String
        lname = gPath & "\config\" & Me.Name & ".layout"
        llname = gUserApplPath & "\" & Me.Name & ".layout"

        ' The per-user file wins over the shared one: if both exist, only the file under
        ' gUserApplPath is loaded, and the shared one is used only as a fallback.
        If FileExists(llname) Then
            UltraGrid1.DisplayLayout.LoadFromXml(llname)
        Else
            If FileExists(lname) Then
                UltraGrid1.DisplayLayout.LoadFromXml(lname)
            End If
        End If

        Dim tbname As String
        Dim ltbname As String
        tbname = gPath & "\config\" & Me.Name & ".toolbar"
        ltbname = gUserApplPath & "\" & Me.Name & ".toolbar"

        If FileExists(ltbname) Then
            Toolbar.LoadFromXml(ltbname)
        Else
            If FileExists(tbname) Then
                Toolbar.LoadFromXml(tbname)
            End If
        End If
        ' Set after loading, so whatever appearance the toolbar file contained is replaced by the
        ' global header appearance.
        Toolbar.DockAreaAppearance = gAppHeader

        grpHeader.Appearance = gAppHeader
        With UltraGrid1.DisplayLayout.Override
            .HeaderAppearance = gappGridHdr
            .HotTrackRowAppearance = gappGridRow
        End With

        ' Clears any filters that came in with the loaded layout, so the grid always opens
        ' unfiltered.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

        Dim filterProvider As New UltraGridFilterUIProvider()
        e.Layout.Override.FilterUIProvider = filterProvider
        ' Shows a filter row above the data, backed by the filter UI provider assigned just
        ' before.
        e.Layout.Override.FilterUIType = FilterUIType.FilterRow

        Dim xBtnTool As ButtonTool
        With UltraGrid1.DisplayLayout.Bands(0)
            ' Each block runs only while its column is not yet Disabled. If the loaded layout
            ' already marks the column Disabled, the block is skipped and the Hidden value from
            ' that layout is kept.
            If Not .Columns("Projektbezeichnung").CellActivation = Activation.Disabled Then
                .Columns("Projektbezeichnung").CellActivation = Activation.Disabled
                .Columns("Projektbezeichnung").Hidden = True
            End If
            If Not .Columns("fällig Skonto").CellActivation = Activation.Disabled Then
                .Columns("fällig Skonto").CellActivation = Activation.Disabled
                .Columns("fällig Skonto").CellAppearance.TextHAlign = HAlign.Center
                .Columns("fällig Skonto").Hidden = True
            End If

            If Not .Columns("fällig").CellActivation = Activation.Disabled Then
                .Columns("fällig").CellActivation = Activation.Disabled
                .Columns("fällig").CellAppearance.TextHAlign = HAlign.Center
                .Columns("fällig").Hidden = True
            End If

            ' Unlike its neighbours, this column stays visible and gets a grouped two-decimal
            ' format. Under an English culture, 1234567.5 shows as 1,234,567.50.
            If Not .Columns("Zahlbetrag").CellActivation = Activation.Disabled Then
                .Columns("Zahlbetrag").CellActivation = Activation.Disabled
                .Columns("Zahlbetrag").CellAppearance.TextHAlign = HAlign.Right
                .Columns("Zahlbetrag").Format = "##,###,##0.00"
            End If
            If Not .Columns("Datum bezahlt").CellActivation = Activation.Disabled Then
                .Columns("Datum bezahlt").CellActivation = Activation.Disabled
                .Columns("Datum bezahlt").CellAppearance.TextHAlign = HAlign.Center
                .Columns("Datum bezahlt").Hidden = True
            End If
            If Not .Columns("überwiesen").CellActivation = Activation.Disabled Then
                .Columns("überwiesen").CellActivation = Activation.Disabled
                .Columns("überwiesen").CellAppearance.TextHAlign = HAlign.Center
                .Columns("überwiesen").Hidden = True
            End If
            '-- hide bank, IBAN and BIC columns
            If Not .Columns("AGbank").CellActivation = Activation.Disabled Then
                .Columns("AGbank").CellActivation = Activation.Disabled
                .Columns("AGbank").CellAppearance.TextHAlign = HAlign.Center

                ' The bank name column is also removed from the column chooser, so users cannot
                ' bring it back the way they can with BIC and IBAN.
                .Columns("AGbank").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                .Columns("AGbank").Hidden = True
                ' The BIC and IBAN columns are configured inside the bank column's guard, so they
                ' are set up only when that column is not yet Disabled.
                .Columns("AGbic").CellActivation = Activation.Disabled
                .Columns("AGbic").CellAppearance.TextHAlign = HAlign.Center
                .Columns("AGbic").Header.Caption = "AG BIC"
                .Columns("AGbic").ColumnChooserCaption = "AG BIC"
                .Columns("AGbic").Hidden = True
                .Columns("AGiban").CellActivation = Activation.Disabled
                .Columns("AGiban").CellAppearance.TextHAlign = HAlign.Center
                .Columns("AGiban").Header.Caption = "AG IBAN"
                .Columns("AGiban").ColumnChooserCaption = "AG IBAN"
                .Columns("AGiban").Hidden = True
            End If
            If Not .Columns("ZEbank").CellActivation = Activation.Disabled Then
                .Columns("ZEbank").CellActivation = Activation.Disabled
                .Columns("ZEbank").CellAppearance.TextHAlign = HAlign.Center

                .Columns("ZEbank").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
                .Columns("ZEbank").Hidden = True
                .Columns("ZEbic").CellActivation = Activation.Disabled
                .Columns("ZEbic").CellAppearance.TextHAlign = HAlign.Center
                .Columns("ZEbic").Hidden = True
                .Columns("ZEiban").CellActivation = Activation.Disabled
                .Columns("ZEiban").CellAppearance.TextHAlign = HAlign.Center
                .Columns("ZEiban").Hidden = True

            End If

            If Not .Columns("Geprüft").CellActivation = Activation.Disabled Then
                .Columns("Geprüft").CellActivation = Activation.Disabled
                .Columns("Geprüft").Hidden = True
            End If
            If Not .Columns("Geprüft am").CellActivation = Activation.Disabled Then
                .Columns("Geprüft am").CellActivation = Activation.Disabled
                .Columns("Geprüft am").CellAppearance.TextHAlign = HAlign.Center
                .Columns("Geprüft am").Hidden = True
            End If

            If Not .Columns("Freigabe").CellActivation = Activation.Disabled Then
                .Columns("Freigabe").CellActivation = Activation.Disabled
                .Columns("Freigabe").Hidden = True
            End If
            If Not .Columns("Freigabe am").CellActivation = Activation.Disabled Then
                .Columns("Freigabe am").CellActivation = Activation.Disabled
                .Columns("Freigabe am").CellAppearance.TextHAlign = HAlign.Center
                .Columns("Freigabe am").Hidden = True
            End If
            If Not .Columns("BereichAnzeige").CellActivation = Activation.Disabled Then
                .Columns("BereichAnzeige").CellActivation = Activation.Disabled
                .Columns("BereichAnzeige").Header.Caption = "Bereich"
                .Columns("BereichAnzeige").ColumnChooserCaption = "Bereich"
                .Columns("BereichAnzeige").Hidden = True
            End If
            If Not .Columns("Bemerkungen").CellActivation = Activation.Disabled Then
                .Columns("Bemerkungen").CellActivation = Activation.Disabled
                .Columns("Bemerkungen").CellAppearance.TextHAlign = HAlign.Center
                .Columns("Bemerkungen").Hidden = True
            End If
            If Not .Columns("Gewerk").CellActivation = Activation.Disabled Then
                .Columns("Gewerk").CellActivation = Activation.Disabled
                .Columns("Gewerk").Header.Caption = "Gewerk"
                .Columns("Gewerk").ColumnChooserCaption = "Gewerk"
                .Columns("Gewerk").Hidden = True
            End If
            If Not .Columns("Gew.Bezeichnung").CellActivation = Activation.Disabled Then
                .Columns("Gew.Bezeichnung").CellActivation = Activation.Disabled
                .Columns("Gew.Bezeichnung").Header.Caption = "Gew.Bezeichnung"
                .Columns("Gew.Bezeichnung").ColumnChooserCaption = "Gew.Bezeichnung"
                .Columns("Gew.Bezeichnung").Hidden = True
            End If

            ' These lines sit outside any guard, so the recipient BIC and IBAN captions and their
            ' chooser visibility are applied on every layout pass, even when the guard above was
            ' skipped.
            .Columns("ZEbic").ExcludeFromColumnChooser = ExcludeFromColumnChooser.False
            .Columns("ZEbic").Header.Caption = "Empfänger BIC"
            .Columns("ZEbic").ColumnChooserCaption = "Empfänger BIC"

            .Columns("ZEiban").ExcludeFromColumnChooser = ExcludeFromColumnChooser.False
            .Columns("ZEiban").Header.Caption = "Empfänger IBAN"
            .Columns("ZEiban").ColumnChooserCaption = "Empfänger IBAN"

            ' Adds a header checkbox to the selection column, synchronised across the band. Its
            ' changes are handled by UltraGrid1_AfterHeaderCheckStateChanged.
            .Columns("Auswahl").Header.CheckBoxVisibility = HeaderCheckBoxVisibility.WhenUsingCheckEditor

            .Columns("Auswahl").Header.CheckBoxAlignment = HeaderCheckBoxAlignment.Right
            .Columns("Auswahl").Header.CheckBoxSynchronization = HeaderCheckBoxSynchronization.Band

            ' When program option x6 is "J", the internal invoice number column is relabelled and
            ' right-aligned as a barcode.
            If Programmoptionen.PARKM8.x6 = "J" Then        '2024-04-18
                .Columns("int. Rechnungsnr.").Header.Caption = "Barcode"
                .Columns("int. Rechnungsnr.").ColumnChooserCaption = "Barcode"
                .Columns("int. Rechnungsnr.").CellAppearance.TextHAlign = HAlign.Right
            End If
        End With

        ' Expects the loaded or designer toolbar to contain a tool keyed "Tool-OK", whose caption
        ' is overwritten here.
        xBtnTool = Toolbar.Tools("Tool-OK")
        xBtnTool.SharedProps.Caption = "An FIBU übergeben"


    End Sub
    ''' <summary>
    ''' Opens the document behind a ZF or RE cell. The row's KZEA value chooses which store id of
    ''' the matching FIBU record is read, and the file opens in VIEW mode.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As Object, ByVal e As DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        If e.Cell.Column.Key = "ZF" Then
            If e.Cell.Text <> "" Then
                ' Flags the click as a document click, so the row double-click that follows is
                ' ignored.
                Me.Documentclick = True
                Dim x As MIVILOR
                x = New MIVILOR
                ' The FIBU list is read 1-based, so the grid row at ListIndex 0 maps to
                ' Get_FIBU(1). The lookup uses the active row, not the clicked cell's row.
                If e.Cell.Row.Cells("KZEA").Value = "ER" Then x = x.Read_MIVILOR(mFIBUListe.Get_FIBU(UltraGrid1.ActiveRow.ListIndex + 1)._ERstoreid)
                If e.Cell.Row.Cells("KZEA").Value = "AR" Then x = x.Read_MIVILOR(mFIBUListe.Get_FIBU(UltraGrid1.ActiveRow.ListIndex + 1)._ARKstoreid2)
                ' Any KZEA value other than ER or AR clears x, so nothing is opened for the ZF
                ' column.
                If e.Cell.Row.Cells("KZEA").Value <> "ER" And e.Cell.Row.Cells("KZEA").Value <> "AR" Then x = Nothing

                If Not x Is Nothing Then
                    Dim filename As String
                    Dim filemode As String
                    ' The path is a plain concatenation, so any separator between the folder and
                    ' the file name must already be part of gFilePath or STfilename.
                    filename = gFilePath & x.STfilename
                    filemode = "VIEW"
                    P_OpenFile(filename, filemode)
                End If
            End If
        End If
        If e.Cell.Column.Key = "RE" Then
            If e.Cell.Text <> "" Then
                Me.Documentclick = True
                Dim x As MIVILOR
                x = New MIVILOR

                ' For the RE column, ER and EB rows both use the second ER store id, while AR rows
                ' use the first AR store id.
                If e.Cell.Row.Cells("KZEA").Value = "ER" Then x = x.Read_MIVILOR(mFIBUListe.Get_FIBU(UltraGrid1.ActiveRow.ListIndex + 1)._ERstoreid2)
                If e.Cell.Row.Cells("KZEA").Value = "EB" Then x = x.Read_MIVILOR(mFIBUListe.Get_FIBU(UltraGrid1.ActiveRow.ListIndex + 1)._ERstoreid2)
                If e.Cell.Row.Cells("KZEA").Value = "AR" Then x = x.Read_MIVILOR(mFIBUListe.Get_FIBU(UltraGrid1.ActiveRow.ListIndex + 1)._ARKstoreid)

                If Not x Is Nothing Then
                    Dim filename As String
                    Dim filemode As String
                    filename = gFilePath & x.STfilename
                    filemode = "VIEW"
                    P_OpenFile(filename, filemode)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Consumes the flag set by UltraGrid1_DoubleClickCell, so the next row double-click starts
    ''' clean. Beyond resetting the flag, the handler takes no action.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        If Documentclick = True Then
            '--- Open Rechnung / Kreditkarte
            Documentclick = False
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Colours the selection cell per row as the grid initialises it.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow


        ' Locked rows get a red, non-editable selection cell. The header checkbox handler also
        ' uses that NoEdit state to leave these rows unselected.
        If e.Row.Cells("gesperrt").Value = True Then
            e.Row.Cells("Auswahl").Activation = Activation.NoEdit
            e.Row.Cells("Auswahl").Appearance.BackColor = Color.Red
        Else
            ' With status "2", unlocked rows keep their selection cell as it is. Any other status
            ' shows it in green.
            If lStatus = "2" Then
            Else
                e.Row.Cells("Auswahl").Hidden = False
                e.Row.Cells("Auswahl").Appearance.BackColor = Color.Green
            End If
        End If

    End Sub
    ''' <summary>
    ''' Applies the header checkbox state to each top-level row's selection cell.
    ''' </summary>
    Private Sub UltraGrid1_AfterHeaderCheckStateChanged(ByVal sender As Object, ByVal e As AfterHeaderCheckStateChangedEventArgs) Handles UltraGrid1.AfterHeaderCheckStateChanged
        'set the per row "Auswahl" cell check state to be consistent with
        'the header's check state
        For Each lrow As UltraGridRow In UltraGrid1.Rows
            ' Only visible, editable rows follow the header; every other row is forced to False.
            ' With a filter showing 3 of 10 rows and none locked, ticking the header selects those
            ' 3 and clears the other 7.
            If lrow.IsFilteredOut = False And Not lrow.Cells("Auswahl").Activation = Activation.NoEdit Then
                lrow.Cells("Auswahl").Value = e.Column.GetHeaderCheckedState(UltraGrid1.Rows)
            Else
                lrow.Cells("Auswahl").Value = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the toolbar to the per-user path on every change. UltraGrid1_InitializeLayout then
    ''' prefers that file the next time the layout loads.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim savename As String
        savename = gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(savename, True)
    End Sub


#Region "Project"
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' Every key, F4 included after the picker opens, is passed on to the base key handling.
        If (keyData = Keys.F4) Then
            ' F4 opens the project picker only when the project number field has focus.
            If txtPROJEKTNR.Focused Then
                Txtprojektnr_EditorButtonClick("", Nothing)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' Lets the user pick a project and reloads the list for it. The current mouse position is
    ''' stored in the shared gMousePosX and gMousePosY before the picker is created.
    ''' </summary>
    Private Sub Txtprojektnr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPROJEKTNR.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim p As New Projekt_SEL_PJname_show
        ' An empty name means nothing was picked, so the fields and the list are left unchanged.
        If Len(p.ErgPJname) = 0 Then Exit Sub
        txtPROJEKTNR.SelectAll()
        txtPROJEKTNR.Text = p.ErgPJprojektnr
        ' Shows the picked project's name followed by its code in parentheses.
        txtPJNAME.Text = p.ErgPJname & " (" & p.ErgPJprojektcode & ")"
        FIBU_Detail_show(txtPROJEKTNR.Value, lStatus)
    End Sub
    Private Sub Txtprojektnr_GotFocus(sender As Object, e As EventArgs) Handles txtPROJEKTNR.GotFocus
        txtPROJEKTNR.SelectAll()
    End Sub

    Private Sub txtPROJEKTNR_Leave(sender As Object, e As EventArgs) Handles txtPROJEKTNR.Leave
        ' A blank entry is normalised to 0 on leaving the field. The rest of the control treats 0
        ' as all projects.
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If

    End Sub

    Private Sub Txtprojektnr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPROJEKTNR.KeyDown
        ' Normalisation runs on every key press, before the Enter check, so Enter on a blank field
        ' queries with 0.
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If

        If e.KeyCode = Keys.Enter Then
            txtPROJEKTNR.SelectAll()
            ' A positive number is checked by looking up its name. If no name is found, a message
            ' is shown and the list is not reloaded. Zero shows "(alle)" and reloads for all
            ' projects.
            If txtPROJEKTNR.Value > 0 Then
                txtPJNAME.Text = PROJEKT.GetF_PJname(CLng(txtPROJEKTNR.Value))
                If txtPJNAME.Text = "" Then
                    MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation, "Auswahl Projekt")
                    Exit Sub
                End If
            Else
                txtPJNAME.Text = "(alle)"
            End If
            FIBU_Detail_show(txtPROJEKTNR.Value, lStatus)
        End If

    End Sub




    ''' <summary>
    ''' Reloads using the status chosen in the combo rather than lStatus. Changes that arrive before
    ''' xLoaded is set are ignored.
    ''' </summary>
    Private Sub txtStatus_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSTATUS.ValueChanged
        If xLoaded Then
            FIBU_Detail_show(txtPROJEKTNR.Value, txtSTATUS.SelectedItem.DataValue)
        End If
    End Sub
    Private Sub txtSUCHEN_GotFocus(sender As Object, e As EventArgs) Handles txtSUCHEN.GotFocus
        txtSUCHEN.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter reruns the query with the current project number and lStatus.
    ''' </summary>
    Private Sub txtSUCHEN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSUCHEN.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSUCHEN.SelectAll()
            FIBU_Detail_show(txtPROJEKTNR.Value, lStatus)

        End If

    End Sub


#End Region

#Region "Excel Export"
    ''' <summary>
    ''' Copies each column's .NET format string to Excel, so the payment amount keeps its grouped
    ''' two-decimal format in the workbook.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Apply column formatting 
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' The exported workbook uses the invariant culture.
        e.Workbook.Culture = CultureInfo.InvariantCulture
    End Sub

    ''' <summary>
    ''' Cells from Bitmap-typed columns are not exported.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_CellExporting(ByVal sender As Object, ByVal e As CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        If e.GridColumn.DataType.Name = "Bitmap" Then
            e.Cancel = True
        End If
    End Sub
    ''' <summary>
    ''' Rewrites exported boolean text: "False" becomes an empty cell and "True" becomes "x". Cells
    ''' without a value are left alone.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        If Not e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value Is Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            End If
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
            End If
        End If
    End Sub


#End Region

    ''' <summary>
    ''' Opens the address detail dialog for the address of the active FIBU record. If the dialog
    ''' reports "ok" through gCmdRC, the list is reloaded.
    ''' </summary>
    Private Sub Update_Record(nModus As String)
        Dim FIBU As FIBU
        Dim ADRESSE As ADRESSE
        ADRESSE = New ADRESSE
        ' Without an active row there is no record to map into mFIBUListe, so the method stops
        ' with a message.
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
            Exit Sub
        End If

        ' Same 1-based mapping as in the double-click handler: ListIndex + 1.
        FIBU = mFIBUListe.Get_FIBU((UltraGrid1.ActiveRow.ListIndex + 1))
        ADRESSE = ADRESSE.Read_ADRESSE(FIBU.FIBadnr, False)
        Dim ADRESSE_args As New ADRESSE_Args(ADRESSE)

        Dim newwin As New FormWindow
        Dim dig As ADRESSE_DTL
        dig = New ADRESSE_DTL
        dig.ADRESSE_DTL_show("", ADRESSE_args, 0L, False)
        newwin.Controls.Add(dig)
        ' nModus only sets the window title. The gSec check comes last, so gSec = "1" always turns
        ' the title into "Anzeige", whatever the mode.
        If nModus = "NEW" Then newwin.Text = "   Neuanlage"
        If nModus = "UPD" Then newwin.Text = "   Ändern"
        If gSec = "1" Then newwin.Text = "   Anzeige"
        ' The dialog is modal and disposed right after closing. gCmdRC is read only once the
        ' dialog has closed.
        newwin.ShowDialog()
        newwin.Dispose()
        If gCmdRC = "ok" Then
            ' Reloads with lFIBprojektnr and lStatus rather than the current text of the project
            ' field.
            FIBU_Detail_show(lFIBprojektnr, lStatus)
        End If

    End Sub

    ''' <summary>
    ''' Opens the contract dialog for the contract number stored on the active FIBU record. The list
    ''' is reloaded only when gCmdRC is "ok".
    ''' </summary>
    Private Sub Update_Record_KV()

        Dim KVERTRAG As KVERTRAG
        KVERTRAG = New KVERTRAG
        Dim KVERTRAG_args As KVERTRAG_Args
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
            Exit Sub
        End If

        KVERTRAG = KVERTRAG.Read_KVERTRAG(mFIBUListe.Get_FIBU(UltraGrid1.ActiveRow.ListIndex + 1).FIBvertragsnr)
        ' If no contract is found for that number, the method returns without a message.
        If KVERTRAG Is Nothing Then Exit Sub

        KVERTRAG_args = New KVERTRAG_Args(KVERTRAG)

        Dim dig As KVERTRAG_DTL
        Dim newwin As New FormWindow
        dig = New KVERTRAG_DTL
        dig.KVERTRAG_DTL_show("", KVERTRAG_args)

        newwin.Controls.Add(dig)
        ' The title is always "Ändern"; unlike Update_Record, there is no mode or gSec check.
        newwin.Text = "   Ändern"
        newwin.ShowDialog()
        newwin.Dispose()
        If gCmdRC = "ok" Then
            FIBU_Detail_show(lFIBprojektnr, lStatus)
        End If

    End Sub


End Class
