' Filter and maintenance handlers for a grid of defect records (Maengel) belonging to one project.
' Text boxes, a combo and picker buttons add or clear column filters on band 0 of UltraGrid1,
' while the project number, supplier and ID fields reload the list through
' Maengel_LST_MNGprojektnr_show. The open-only checkbox filter is re-applied after a project
' reload. Update_Record and Delete_Record act on the active grid row through mMAENGELListe. The
' Excel exporter handlers shape the exported workbook.
Imports GBO
Imports GBO.Enumerations
Imports VELLENIA.syKonstanten
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Documents.Excel

Partial Public Class Maengel_LST_MNGprojektnr
    Inherits System.Windows.Forms.UserControl

    Private Sub Txtprojektnr_KeyDown(sender As Object, e As KeyEventArgs) Handles Txtprojektnr.KeyDown
        ' Runs on every key, not just Enter, so a blank or "0" entry is normalised to zero before
        ' Enter is evaluated; zero means all projects.
        If Trim(Txtprojektnr.Text) = "" Or Trim(Txtprojektnr.Text) = "0" Then
            Txtprojektnr.Text = "0"
            Txtprojektnr.Value = 0
        End If
        If e.KeyCode = Keys.Enter Then
            Txtprojektnr.SelectAll()
            ' A positive number must resolve to a project name; an empty name is treated as an
            ' unknown project and the list is not reloaded.
            If Txtprojektnr.Value > 0 Then
                txtPJNAME.Text = GBO.PROJEKT.GetF_PJname(Txtprojektnr.Value)
                If txtPJNAME.Text = "" Then
                    MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly _
                    , "Auswahl Projekt")
                    Exit Sub
                End If
            Else
                txtPJNAME.Text = "(alle)"
            End If
            ' After the reload, the handler is called directly with Nothing arguments so the
            ' open-only filter matches the checkbox state on the new rows.
            Maengel_LST_MNGprojektnr_show(GBO.PROJEKT.GetF_PJprojektnrMng(Txtprojektnr.Value), txtLIEF.Text)
            CHKoffene_CheckedChanged(Nothing, Nothing)
        End If
    End Sub

    Private Sub txtBereich_ValueChanged(sender As Object, e As EventArgs) Handles txtBereich.ValueChanged
        Try
            ' The old condition is removed first, so choosing the entry whose DataValue is "0"
            ' leaves the column unfiltered.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Clear()
            If Not txtBereich.SelectedItem Is Nothing Then
                If txtBereich.SelectedItem.DataValue <> "0" Then
                    ' Filters on the item's DisplayText rather than its DataValue, so the grid
                    ' column must hold the displayed text.
                    UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").
                        FilterConditions.Add(FilterComparisionOperator.Equals, txtBereich.SelectedItem.DisplayText)
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtZUSTAENDIG_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) _
            Handles txtZUSTAENDIG.EditorButtonClick
        ' The cursor position is stored in shared globals before the user picker is created.
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim Benutzers As New Benutzer_SEL_USRname_show("")
        ' The picker's result is read right after construction; an empty result means nothing was
        ' chosen, and the existing filter stays as it was.
        If Len(Benutzers.ErgUSRbenutzer) = 0 Then
            Exit Sub
        Else
            txtZUSTAENDIG.SelectAll()
            txtZUSTAENDIG.Text = Benutzers.ErgUSRbenutzer
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Zuständig").FilterConditions.Clear()
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Zuständig").FilterConditions.Add(FilterComparisionOperator.Equals, txtZUSTAENDIG.Value)
        End If
    End Sub

    Private Sub txtZUSTAENDIG_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtZUSTAENDIG.KeyDown
        ' Only Enter applies the filter; other keys pass through untouched.
        If e.KeyCode <> Keys.Enter Then
            Exit Sub
        End If
        txtZUSTAENDIG.SelectAll()
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Zuständig").FilterConditions.Clear()
        ' The clear always runs, so pressing Enter on an empty field removes the Zuständig filter
        ' instead of filtering on an empty value.
        If txtZUSTAENDIG.Value <> Nothing Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Zuständig").FilterConditions.Add(FilterComparisionOperator.Equals, txtZUSTAENDIG.Value)
        End If
    End Sub

    Private Sub txtZUSTAENDIG_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtZUSTAENDIG.GotFocus
        txtZUSTAENDIG.SelectAll()
    End Sub


    Private Sub txtLIEF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLIEF.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLIEF.SelectAll()
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Unternehmer").FilterConditions.Clear()
            ' The supplier text is not a grid filter but a load parameter: any Unternehmer column
            ' filter is dropped and the list is reloaded for the current project with the typed
            ' text.
            Maengel_LST_MNGprojektnr_show(GBO.PROJEKT.GetF_PJprojektnrMng(lMNGprojektnr), txtLIEF.Text)
        End If
    End Sub
    Private Sub txtLIEF_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLIEF.GotFocus
        txtLIEF.SelectAll()
    End Sub


    Private Sub txtSUBE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSUBE.KeyDown
        If e.KeyCode <> Keys.Enter Then
            Exit Sub
        End If
        txtSUBE.SelectAll()
        ' Same clear-then-add pattern as Zuständig, but with Contains, so a partial buyer name
        ' matches.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Käufer").FilterConditions.Clear()
        If txtSUBE.Value <> Nothing Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Käufer").FilterConditions.Add(FilterComparisionOperator.Contains, txtSUBE.Value)
        End If
    End Sub
    Private Sub txtSUBE_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSUBE.GotFocus
        txtSUBE.SelectAll()
    End Sub

    Private Sub CHKoffene_CheckedChanged(sender As Object, e As EventArgs) Handles CHKoffene.CheckedChanged
        If CHKoffene.Checked Then
            ' Adds a condition without clearing the column first; unchecking clears every erledigt
            ' condition, restoring all rows.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("erledigt").FilterConditions.Add(FilterComparisionOperator.Equals, False)
        Else
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("erledigt").FilterConditions.Clear()
        End If
    End Sub


    Private Sub txtEINHEITENNR_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) _
        Handles txtEINHEITENNR.EditorButtonClick
        ' Units are chosen per project, so the picker is only opened once lMNGprojektnr is set.
        If lMNGprojektnr = Nothing Then
            MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.OkOnly, "Einheit auswählen")
            Exit Sub
        End If
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        ' As with the user picker, the result is read straight after construction; an empty unit
        ' number leaves the filter unchanged.
        Dim TOP As New Top_SEL_TOPprojektnr_show(lMNGprojektnr, "", "")
        If Len(TOP.ErgTOPeinheitennr) = 0 Then
            Exit Sub
        Else
            txtEINHEITENNR.Text = TOP.ErgTOPeinheitennr
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Einheit").FilterConditions.Clear()
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Einheit").FilterConditions.Add(FilterComparisionOperator.Equals, txtEINHEITENNR.Value)
        End If
    End Sub
    Private Sub txtEINHEITENNR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEINHEITENNR.KeyDown
        If e.KeyCode <> Keys.Enter Then
            Exit Sub
        End If
        txtEINHEITENNR.SelectAll()
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Einheit").FilterConditions.Clear()
        ' An empty unit field on Enter removes the Einheit filter; otherwise it is an exact match.
        If txtEINHEITENNR.Value <> Nothing Then
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Einheit").FilterConditions.Add(FilterComparisionOperator.Equals, txtEINHEITENNR.Value)
        End If
    End Sub
    Private Sub txtEINHEITENNR_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEINHEITENNR.GotFocus
        txtEINHEITENNR.SelectAll()
    End Sub

    Private Sub txtBEM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBEM.KeyDown
        If e.KeyCode <> Keys.Enter Then
            Exit Sub
        End If
        txtBEM.SelectAll()
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Beschreibung").FilterConditions.Clear()
        If txtBEM.Value <> Nothing Then
            ' Description filtering uses Contains, so any substring of the text matches.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Beschreibung").FilterConditions.Add(FilterComparisionOperator.Contains, txtBEM.Value)
        End If
    End Sub
    Private Sub txtBEM_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBEM.GotFocus
        txtBEM.SelectAll()
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' The .NET display format of each column is copied as the Excel number format, so dates
        ' and numbers look in the sheet as they do in the grid.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' Invariant culture keeps the copied format strings from being read with the local
        ' culture's separators.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub
    Private Sub UltraGridExcelExporter1_CellExporting(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Columns whose data type is Bitmap are skipped, since image cells are not exported as
        ' values.
        If e.GridColumn.DataType.Name = "Bitmap" Then e.Cancel = True
    End Sub
    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        ' Boolean cells are rewritten after export: "False" becomes empty and "True" becomes "x",
        ' so checkbox columns appear as simple marks.
        If Not e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value Is Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            End If
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
            End If
        End If
    End Sub

    Private Sub txtID_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtID.GotFocus
        txtID.SelectAll()
    End Sub

    Private Sub txtID_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtID.KeyDown
        ' Both checks normalise an empty or "0" ID to zero before Enter is handled, as in the
        ' project number field.
        If txtID.Value.ToString.Length = 0 Then
            txtID.Value = 0
        End If
        If Trim(txtID.Text) = "" Or Trim(txtID.Text) = "0" Then
            txtID.Text = "0"
            txtID.Value = 0
        End If
        If e.KeyCode = Keys.Enter Then
            txtID.SelectAll()
            ' Reloads the current project's list and then puts focus back on the ID field for the
            ' next entry.
            Maengel_LST_MNGprojektnr_show(GBO.PROJEKT.GetF_PJprojektnrMng(lMNGprojektnr), txtLIEF.Text)
            txtID.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the detail dialog for the active row ("UPD") or for a new record (any other mode, with
    ''' "NEW" setting the caption), and reloads the list when the dialog reports "ok" in gCmdRC.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim mMAENGEL As New GBO.MAENGEL
        Dim nMNGid As Long

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Update_Record")
                Exit Sub
            End If
            ' ListIndex is the row's position in the underlying data list, unaffected by grid
            ' sorting or filtering; adding 1 gives the 1-based position that Get_MAENGEL is called
            ' with. For example, the third list row, ListIndex 2, is fetched as 3.
            nMNGid = CLng(UltraGrid1.ActiveRow.ListIndex + 1)
            mMAENGEL = mMAENGELListe.Get_MAENGEL(nMNGid)
            ' Only the record's MNGid is kept; the record is then read afresh by that ID below.
            nMNGid = mMAENGEL.MNGid
        Else
            If lMNGprojektnr = 0 Then
                MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Mangel erstellen")
                Exit Sub
            End If
            ' An ID of 0 makes Read_MAENGEL produce the record that the new-record dialog starts
            ' from.
            nMNGid = 0
        End If
        mMAENGEL = mMAENGEL.Read_MAENGEL(nMNGid)
        Dim neuerMangel As New MAENGEL_Args(mMAENGEL)
        Dim fvK As New FormWindow
        ' x6 "N", or x6 "J" together with the "DE" version, selects the MAENGEL_DTL detail
        ' control; every other combination uses MAENGEL_DTLa. Both branches are otherwise the
        ' same.
        If Programmoptionen.PARMNG.x6 = "N" Or (Programmoptionen.PARMNG.x6 = "J" And MängelVersion = "DE") Then
            Dim MAENGEL_DTL As New MAENGEL_DTL
            MAENGEL_DTL.MAENGEL_DTL_show("", neuerMangel, lMNGprojektnr, "")
            fvK.Controls.Add(MAENGEL_DTL)
            If nModus = "NEW" Then
                fvK.Text = "   Neuanlage"
            End If
            If nModus = "UPD" Then
                fvK.Text = "   Ändern"
            End If
            ' For security level "1", the caption is overwritten with "Anzeige", replacing
            ' Neuanlage or Ändern.
            If gSec = "1" Then
                fvK.Text = "   Anzeige"
            End If
            fvK.ShowDialog()
            ' When a new-record dialog ends with "exit" and PARMNG.x2 is not "J", the MNG number
            ' counter is handed back. It is lowered only if it still equals the ID shown in the
            ' dialog; for example, a counter of 57 with dialog ID 57 becomes 56. A counter that
            ' another record has since raised is left alone.
            If nModus = "NEW" And gCmdRC = "exit" Then
                If Not Programmoptionen.PARMNG.x2 = "J" Then
                    Dim mCODE_POS As New GBO.CODE_POS
                    mCODE_POS = mCODE_POS.Read_CODE_POS("NUMBERS", "MNG")
                    If Not mCODE_POS Is Nothing Then
                        If mCODE_POS.CTPnum1 = MAENGEL_DTL.TxtMNGid.Value Then
                            mCODE_POS.CTPnum1 -= 1
                            mCODE_POS.Update_CODE_POS(mCODE_POS)
                        End If
                    End If
                End If
            End If
        Else
            Dim MAENGEL_DTL As New MAENGEL_DTLa
            MAENGEL_DTL.MAENGEL_DTLa_show("", neuerMangel, lMNGprojektnr, "")
            fvK.Controls.Add(MAENGEL_DTL)
            If nModus = "NEW" Then
                fvK.Text = "   Neuanlage"
            End If
            If nModus = "UPD" Then
                fvK.Text = "   Ändern"
            End If
            If gSec = "1" Then
                fvK.Text = "   Anzeige"
            End If
            fvK.ShowDialog()
            If nModus = "NEW" And gCmdRC = "exit" Then
                If Not Programmoptionen.PARMNG.x2 = "J" Then
                    Dim mCODE_POS As New GBO.CODE_POS
                    mCODE_POS = mCODE_POS.Read_CODE_POS("NUMBERS", "MNG")
                    If Not mCODE_POS Is Nothing Then
                        If mCODE_POS.CTPnum1 = MAENGEL_DTL.TxtMNGid.Value Then
                            mCODE_POS.CTPnum1 -= 1
                            mCODE_POS.Update_CODE_POS(mCODE_POS)
                        End If
                    End If
                End If
            End If
        End If
        ' The host window is disposed here, after gCmdRC has been read for the counter rollback
        ' and before the reload check.
        fvK.Dispose()
        If gCmdRC = "ok" Then
            Maengel_LST_MNGprojektnr_show(lMNGprojektnr, txtLIEF.Text)
        End If
    End Sub
    Private Sub Delete_Record()
        ' Only security level "2" may delete; every other value is refused before any row is
        ' touched.
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung MAENGEL")
            Exit Sub
        End If
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim mMAENGEL As New GBO.MAENGEL
        ' Uses the same ListIndex + 1 mapping as Update_Record to locate the record in
        ' mMAENGELListe.
        mMAENGEL = mMAENGELListe.Get_MAENGEL(CLng(UltraGrid1.ActiveRow.ListIndex + 1))

        rC = MsgBox("Datensatz » " & mMAENGEL.MNGid & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If rC = vbYes Then
            mMAENGEL.Delete_MAENGEL(mMAENGEL)
            ' The list is reloaded only after a confirmed delete, so the grid no longer shows the
            ' removed row.
            Maengel_LST_MNGprojektnr_show(lMNGprojektnr, txtLIEF.Text)
        End If
    End Sub

    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Both shortcuts need an active row; Delete removes it after confirmation and Enter opens
        ' it for editing.
        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Delete Then
            Delete_Record()
        End If
        If e.KeyCode = Keys.Enter Then
            Update_Record("UPD")
        End If
    End Sub
End Class
