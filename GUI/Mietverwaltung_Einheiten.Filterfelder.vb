' Handles the filter fields, grid keys, record actions and Excel export of a user control that
' lists units per project. Picking a project by F4, the editor button or Enter raises
' Mietverwaltung_Einheiten_Click through Event2CTL and then reloads the grid via
' Mietverwaltung_Einheiten_show. The Bereich combo and the availability checkbox only change
' column filters on band 0 of UltraGrid1. Update_Record and Delete_Record find the active row in
' mTOPListe and open modal masks or delete. After a mask closes, they reload only if gCmdRC is
' "ok". They share lTOPprojektnr, gSec and gCmdRC.
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class Mietverwaltung_Einheiten
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' While the project number box has focus, F4 runs the same project selection as its editor
    ''' button. The key is still passed to the base class afterwards, so normal key handling
    ''' continues.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.F4 Then
            If txtPROJEKTNR.Focused Then
                ' The handler ignores sender and e, so an empty string and Nothing are enough
                ' here.
                txtPROJEKTNR_EditorButtonClick("", Nothing)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub txtPROJEKTNR_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPROJEKTNR.EditorButtonClick
        ' The mouse position is stored in shared fields before the selection form is created.
        gMousePosX = System.Windows.Forms.Control.MousePosition.X
        gMousePosY = System.Windows.Forms.Control.MousePosition.Y
        Dim newForm As New Projekt_SEL_PJname_show
        ' The selection results are read right after construction, with no Show call in this
        ' method. The fields are filled only if the returned project name is non-empty.
        If Len(newForm.ErgPJname) Then
            txtPROJEKTNR.SelectAll()
            txtPROJEKTNR.Text = newForm.ErgPJprojektnr
            txtPJNAME.Text = newForm.ErgPJname + " (" + newForm.ErgPJprojektcode + ")"
            ' Selecting a project hides the Bereich filter and resets it to "0", the value that
            ' txtBereich_ValueChanged treats as no filter.
            txtBereich.Visible = False
            lblBereich.Visible = False
            txtBereich.Text = "0"
            ' Listeners are told about the new project before the grid reloads for that project
            ' and the current txtSUBE text.
            Event2CTL(txtPROJEKTNR.Value)
            Mietverwaltung_Einheiten_show(txtPROJEKTNR.Value, txtSUBE.Text)
        End If
    End Sub

    Private Sub txtPROJEKTNR_GotFocus(sender As Object, e As System.EventArgs) Handles txtPROJEKTNR.GotFocus
        txtPROJEKTNR.SelectAll()
    End Sub

    ''' <summary>
    ''' A blank or "0" entry becomes a real 0 when the box is left, so later checks on Value see a
    ''' number.
    ''' </summary>
    Private Sub txtPROJEKTNR_Leave(sender As Object, e As System.EventArgs) Handles txtPROJEKTNR.Leave
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If
    End Sub

    Private Sub txtPROJEKTNR_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtPROJEKTNR.KeyDown
        ' The box is normalised on every key press, so the Value > 0 test on Enter never sees a
        ' blank box.
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If
        If e.KeyCode = Keys.Enter Then
            txtPROJEKTNR.SelectAll()
            ' For a positive number the name is looked up. An empty name aborts without raising
            ' the event or reloading. A value of 0 shows "(alle)" and reloads with project 0.
            If txtPROJEKTNR.Value > 0 Then
                txtPJNAME.Text = PROJEKT.GetF_PJname(txtPROJEKTNR.Value)
                If txtPJNAME.Text = "" Then
                    MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation, "Auswahl Projekt")
                    Exit Sub
                End If
            Else
                txtPJNAME.Text = "(alle)"
            End If
            Event2CTL(txtPROJEKTNR.Value)
            Mietverwaltung_Einheiten_show(txtPROJEKTNR.Value, txtSUBE.Text)
        End If
    End Sub

#Region "comboBereich"
    ''' <summary>
    ''' Rebuilds the Bereich filter from scratch: old conditions are cleared, then one Equals
    ''' condition is added for the chosen value. No selection, or the value "0", leaves the column
    ''' unfiltered. Exceptions are swallowed.
    ''' </summary>
    Private Sub txtBereich_ValueChanged(sender As System.Object, e As System.EventArgs) Handles txtBereich.ValueChanged
        Try
            ' BeginUpdate and EndUpdate bracket the filter change.
            Me.UltraGrid1.BeginUpdate()
            Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Clear()

            If txtBereich.SelectedItem IsNot Nothing Then
                If txtBereich.SelectedItem.DataValue <> "0" Then
                    Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, txtBereich.SelectedItem.DataValue)
                End If
            End If
            Me.UltraGrid1.EndUpdate()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    Private Sub CHKverfügbar_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CHKverfügbar.CheckedChanged
        ' When checked, rows whose Mietstatus equals "vermietet" are hidden. Unchecking clears
        ' every condition on that column, not only this one.
        If CHKverfügbar.Checked Then
            Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Mietstatus").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.NotEquals, "vermietet")
        Else
            Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Mietstatus").FilterConditions.Clear()
        End If
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As System.Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Columns keep their grid display format in Excel by reusing the .NET format string as the
        ' Excel format.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' The workbook uses the invariant culture.
        DirectCast(e, Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExportEventArgs).Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub

    Private Sub UltraGridExcelExporter1_CellExporting(sender As System.Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Cells of Bitmap-typed columns are skipped, so images are not written to the sheet.
        If e.GridColumn.DataType.Name = "Bitmap" Then
            e.Cancel = True
        End If
    End Sub

    Private Sub UltraGridExcelExporter1_CellExported(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        ' After each cell is written, the value is read back from the worksheet. Boolean text is
        ' rewritten: "True" becomes "x" and "False" becomes an empty cell. Other values and empty
        ' cells stay as they are.
        If DirectCast(e, Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExportEventArgs).CurrentWorksheet.Rows(DirectCast(e, Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExportEventArgs).CurrentRowIndex).Cells(DirectCast(e, Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExportEventArgs).CurrentColumnIndex).Value IsNot Nothing Then
            Dim tx As String = DirectCast(e, Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExportEventArgs).CurrentWorksheet.Rows(DirectCast(e, Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExportEventArgs).CurrentRowIndex).Cells(DirectCast(e, Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExportEventArgs).CurrentColumnIndex).Value.ToString
            If tx = "False" Then
                DirectCast(e, Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExportEventArgs).CurrentWorksheet.Rows(DirectCast(e, Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExportEventArgs).CurrentRowIndex).Cells(DirectCast(e, Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExportEventArgs).CurrentColumnIndex).Value = ""
            End If
            If tx = "True" Then
                DirectCast(e, Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExportEventArgs).CurrentWorksheet.Rows(DirectCast(e, Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExportEventArgs).CurrentRowIndex).Cells(DirectCast(e, Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExportEventArgs).CurrentColumnIndex).Value = "x"
            End If
        End If
    End Sub

    Private Sub txtSUBE_GotFocus(sender As Object, e As System.EventArgs) Handles txtSUBE.GotFocus
        txtSUBE.SelectAll()
    End Sub

    Private Sub txtSUBE_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtSUBE.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter reloads with lTOPprojektnr, not the number in txtPROJEKTNR, and with the
            ' current txtSUBE filter text.
            Mietverwaltung_Einheiten_show(lTOPprojektnr, txtSUBE.Text)
        End If
    End Sub

    ''' <summary>
    ''' With "UPD", opens the active row's unit for editing. Any other mode creates a new unit for
    ''' lTOPprojektnr, which must not be 0. nIdx stays -1 for a new unit, so no row is reactivated
    ''' afterwards.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim nIdx As Integer = -1
        Dim objTOPS As New TOPS
        Dim nProjektnr As Int64
        Dim nEinheitennr As String
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' Index is the row's position in the grid, used to reactivate it after the reload.
            nIdx = UltraGrid1.ActiveRow.Index
            ' ListIndex + 1 serves as the key into mTOPListe: ListIndex 0 fetches Get_TOPS(1).
            ' nProjektnr holds that key only briefly and is then replaced by the unit's real
            ' project number.
            nProjektnr = UltraGrid1.ActiveRow.ListIndex + 1
            objTOPS = mTOPListe.Get_TOPS(nProjektnr)
            nProjektnr = objTOPS.TOPprojektnr
            nEinheitennr = objTOPS.TOPeinheitennr
        Else
            If lTOPprojektnr = 0 Then
                MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Einheit erstellen")
                Exit Sub
            End If
            nProjektnr = lTOPprojektnr
            nEinheitennr = ""
        End If

        ' The record is read again with the project and unit number. For a new unit the unit
        ' number is "".
        objTOPS = objTOPS.Read_TOPS(nProjektnr, nEinheitennr, "1")
        Dim objArgs As New TOP_Args(objTOPS, "MV")
        Dim objPROJEKT As New PROJEKT
        objPROJEKT = objPROJEKT.Read_PROJEKT(nProjektnr)

        ' For a new unit, the project's PJprojektart chooses the mask: "M" opens TOP_DTL_MK, any
        ' other value opens TOP_DTL_MV. Editing always uses TOP_DTL_MV.
        If nModus = "NEW" Then
            If objPROJEKT.PJprojektart <> "M" Then
                Dim newForm As New FormWindow
                Dim newMaske As New TOP_DTL_MV
                newMaske.TOP_DTL_MV_show("", objArgs, nProjektnr, False)
                newForm.Controls.Add(newMaske)
                If nModus = "NEW" Then newForm.Text = "   Neuanlage"
                If nModus = "UPD" Then newForm.Text = "   Ändern"
                ' gSec "1" overrides the title with "Anzeige", whatever the mode.
                If gSec = "1" Then newForm.Text = "   Anzeige"
                ' ShowDialog blocks until the mask's window closes. gCmdRC is read only after
                ' that.
                newForm.ShowDialog()
                newForm.Dispose()
                If gCmdRC = "ok" Then
                    Mietverwaltung_Einheiten_show(lTOPprojektnr, txtSUBE.Text)
                    If nIdx >= 0 Then
                        Me.UltraGrid1.Rows(nIdx).Activate()
                    End If
                End If
            Else
                Dim newForm As New FormWindow
                Dim newMaske As New TOP_DTL_MK
                newMaske.TOP_DTL_MK_show("", objArgs, nProjektnr, False)
                newForm.Controls.Add(newMaske)
                If nModus = "NEW" Then newForm.Text = "   Neuanlage"
                If nModus = "UPD" Then newForm.Text = "   Ändern"
                If gSec = "1" Then newForm.Text = "   Anzeige"
                newForm.ShowDialog()
                newForm.Dispose()
                If gCmdRC = "ok" Then
                    Mietverwaltung_Einheiten_show(lTOPprojektnr, txtSUBE.Text)
                    If nIdx >= 0 Then
                        Me.UltraGrid1.Rows(nIdx).Activate()
                    End If
                End If
            End If
        Else
            Dim newForm As New FormWindow
            Dim newMaske As New TOP_DTL_MV
            newMaske.TOP_DTL_MV_show("", objArgs, nProjektnr, False)
            newForm.Controls.Add(newMaske)
            If nModus = "NEW" Then newForm.Text = "   Neuanlage"
            If nModus = "UPD" Then newForm.Text = "   Ändern"
            If gSec = "1" Then newForm.Text = "   Anzeige"
            newForm.ShowDialog()
            newForm.Dispose()
            If gCmdRC = "ok" Then
                Mietverwaltung_Einheiten_show(lTOPprojektnr, txtSUBE.Text)
                ' The reloaded grid may have fewer rows than before, so the old index is checked
                ' against Rows.Count before it is activated.
                If nIdx >= 0 AndAlso nIdx < Me.UltraGrid1.Rows.Count Then
                    Me.UltraGrid1.Rows(nIdx).Activate()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the active row's unit in this order: gSec must be "2", a row must be active,
    ''' TOPehstatus must not be "4", and the user must confirm. Only then are A_BO.Einheit_löschen
    ''' and a reload called.
    ''' </summary>
    Private Sub Delete_Record()
        Dim nProjektnr As Int64

        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim objTOPS As New TOPS
        ' The unit is found the same way as in Update_Record, with ListIndex + 1 as the mTOPListe
        ' key.
        nProjektnr = UltraGrid1.ActiveRow.ListIndex + 1
        objTOPS = mTOPListe.Get_TOPS(nProjektnr)
        If objTOPS.TOPehstatus = "4" Then
            MsgBox("Verkaufte Einheit kann nicht gelöscht werden.", MsgBoxStyle.OkOnly, "Berechtigung TOP")
            Exit Sub
        End If
        ' Bestätigung einholen
        rC = MsgBox("Einheit » " + objTOPS.TOPeinheitennr + " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If rC <> vbYes Then Exit Sub

        A_BO.Einheit_löschen(objTOPS.TOPprojektnr, objTOPS.TOPeinheitennr)
        Mietverwaltung_Einheiten_show(lTOPprojektnr, txtSUBE.Text)
    End Sub

    Private Sub UltraGrid1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Without an active row, no key is handled. Delete starts deletion and Enter opens the
        ' active unit for editing.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then
            Delete_Record()
        End If
        If e.KeyCode = Keys.Enter Then
            Update_Record("UPD")
        End If
    End Sub

    ''' <summary>
    ''' Builds a TOPS with only TOPprojektnr set and wraps it in TOP_Args with "MV". It then raises
    ''' Mietverwaltung_Einheiten_Click, so the hosting code can react to the project change.
    ''' </summary>
    Private Sub Event2CTL(ByVal nProjektnr As Int64)
        Dim objTOPS As New GBO.TOPS
        objTOPS.TOPprojektnr = nProjektnr
        Dim objArgs As New TOP_Args(objTOPS, "MV")

        RaiseEvent Mietverwaltung_Einheiten_Click(Me, objArgs)
    End Sub

End Class
