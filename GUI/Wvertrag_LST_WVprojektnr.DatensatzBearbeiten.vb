' Backs a per-project list of work contracts: it edits, deletes and mails the contract under the
' grid's active row, filters the grid by area, and rewrites boolean cells during Excel export.
' Edit and delete find the contract from the active row's ListIndex plus one in mWVERTRAGListe.
' After a change they reload the list for lWVprojektnr and raise Wvertrag_LST_GewerkUpdate so
' listeners can refresh the affected trade. Dialogs report back through the shared gCmdRC value,
' while gSec decides who may delete and when the edit dialog is titled as display only.
Imports GBO
Imports VELLENIA
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics

Partial Public Class Wvertrag_LST_WVprojektnr
    Inherits System.Windows.Forms.UserControl


    '======================================================================
    '=== Exportiert eine Datei im EXCEL-Format =========================
    '======================================================================
    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        ' Empty cells are skipped, since the ToString calls below cannot run on Nothing.
        If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value Is Nothing Then Exit Sub
        ' Boolean cells are exported as text: False becomes an empty cell and True becomes "x", so
        ' checkbox columns show as marks in the sheet.
        If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
        If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
    End Sub

    Private Sub txtBereich_ValueChanged(sender As Object, e As EventArgs) Handles txtBereich.ValueChanged
        Try
            ' The filter is cleared first so each selection replaces the previous one; an empty
            ' selection leaves the grid unfiltered.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Clear()
            If txtBereich.SelectedItem Is Nothing Then Exit Sub
            ' DataValue "0" applies no filter, "NUL" keeps rows with an empty area, and any other
            ' value keeps rows whose area equals it.
            If txtBereich.SelectedItem.DataValue <> "0" Then
                If txtBereich.SelectedItem.DataValue = "NUL" Then
                    UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(FilterComparisionOperator.Equals, "")
                Else
                    UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(FilterComparisionOperator.Equals, txtBereich.SelectedItem.DataValue)
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' With nModus "UPD" the active row's contract is edited; any other value creates a new
    ''' contract for lWVprojektnr.
    ''' </summary>
    Private Sub Update_Record(nModus As String)
        Dim xWV As New WVERTRAG
        Dim lProjekt As Long
        Dim lWVnr As Long

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Werkvertrag ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            Else
                ' ListIndex is zero-based but Get_WVERTRAG takes a one-based position, so grid row
                ' 0 maps to entry 1; lWVnr holds this position only until it is overwritten with
                ' the contract number.
                lWVnr = UltraGrid1.ActiveRow.ListIndex + 1
                xWV = mWVERTRAGListe.Get_WVERTRAG(lWVnr)
                lProjekt = xWV.WVprojektnr
                lWVnr = xWV.WVwvnr
            End If
        Else
            If lWVprojektnr = 0 Then
                MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Werkvertrag erstellen")
                Exit Sub
            Else
                lProjekt = lWVprojektnr
                ' Contract number 0 is what Read_WVERTRAG receives for a new record.
                lWVnr = 0
            End If
        End If

        xWV = xWV.Read_WVERTRAG(lWVnr)

        Dim xWVargs = New WVERTRAG_Args(xWV)

        Dim showwin As New FormWindow
        Dim c_dtl As New WVERTRAG_DTL
        c_dtl.WVERTRAG_DTL_show("", xWVargs, lProjekt, "", "", "")
        showwin.Controls.Add(c_dtl)
        If nModus = "NEW" Then showwin.Text = "   Neuanlage"
        If nModus = "UPD" Then showwin.Text = "   Ändern"
        ' A gSec of "1" overrides the mode titles above, marking the dialog as display only.
        If gSec = "1" Then showwin.Text = "   Anzeige"
        showwin.ShowDialog()
        showwin.Dispose()

        ' The detail dialog sets gCmdRC; only "ok" reloads the list and notifies listeners, so a
        ' cancel leaves the grid as it was.
        If gCmdRC <> "ok" Then Exit Sub
        Wvertrag_LST_WVprojektnr_show(lWVprojektnr)

        ' The event carries the keys returned by the detail control, so listeners see the number,
        ' lot, group and trade as saved, with the project taken from lWVprojektnr.
        Dim xWVertrag As New WVERTRAG
        xWVertrag.WVwvnr = c_dtl.retWvnr
        xWVertrag.WVprojektnr = lWVprojektnr
        xWVertrag.WVbaulos = c_dtl.retBaulos
        xWVertrag.WVgewgruppe = c_dtl.retGewgruppe
        xWVertrag.WVgewerknr = c_dtl.retGewerknr

        Dim setArgs = New WVERTRAG_Args(xWVertrag)
        RaiseEvent Wvertrag_LST_GewerkUpdate(Me, setArgs)
    End Sub

    Private Sub Delete_Record()
        ' Only users with gSec "2" may delete.
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung WVERTRAG")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim xWVERTRAG As New WVERTRAG
        xWVERTRAG = mWVERTRAGListe.Get_WVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
        Dim xGewerk As New GEWERKE
        ' The trade is read by project, lot, group and trade number to check whether it blocks
        ' deletion.
        xGewerk = xGewerk.Read_GEWERKE(xWVERTRAG.WVprojektnr, xWVERTRAG.WVbaulos, xWVERTRAG.WVgewgruppe, xWVERTRAG.WVgewerknr)
        ' Checks run in order: awarded trade, settled trade, then recorded invoices (nonzero
        ' WVza_brutto); the first that applies shows its message and stops.
        If xGewerk.GEWkzvergeben = True Then
            MsgBox("Vergabe für Gewerk » " & xGewerk.GEWgewgruppe & "." & xGewerk.GEWgewerknr & " " & xGewerk.GEWbezeichnung & " « ist abgeschlossen" & vbCrLf & vbCrLf & "Löschen nicht möglich", MsgBoxStyle.Critical, "Toolbar")
            Exit Sub
        End If
        If xGewerk.GEWkzabgerechnet = True Then
            MsgBox("Das Gewerk » " & xGewerk.GEWgewgruppe & "." & xGewerk.GEWgewerknr & " " & xGewerk.GEWbezeichnung & " « ist abgerechnet" & vbCrLf & vbCrLf & "Löschen nicht möglich", MsgBoxStyle.Critical, "Toolbar")
            Exit Sub
        End If
        If xWVERTRAG.WVza_brutto <> 0 Then
            MsgBox("Es wurden bereits Rechnungen erfasst" & vbCrLf & vbCrLf & "Löschen nicht möglich", MsgBoxStyle.Critical, "Toolbar")
            Exit Sub
        End If

        rC = MsgBox("Werkvertrag » " & xWVERTRAG.WVwvnr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        ' 6 is the Yes result of the YesNo box; any other answer cancels.
        If rC <> 6 Then Exit Sub

        A_BO.Werkvertrag_löschen(xWVERTRAG.WVwvnr)
        Wvertrag_LST_WVprojektnr_show(lWVprojektnr)

        ' The args hold the contract as read before deletion, so listeners still get its keys.
        Dim setArgs = New WVERTRAG_Args(xWVERTRAG)
        RaiseEvent Wvertrag_LST_GewerkUpdate(Me, setArgs)
    End Sub

    '======================================================================
    '=== UltraGrid1 ======================================================
    '======================================================================
    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Keys on the filter row or with no active row are ignored; Delete deletes and Enter opens
        ' the edit dialog.
        If UltraGrid1.ActiveRow Is Nothing OrElse UltraGrid1.ActiveRow.IsFilterRow Then Exit Sub
        If e.KeyCode = Keys.Delete Then Call Delete_Record()
        If e.KeyCode = Keys.Enter Then Call Update_Record("UPD")
    End Sub

    Private Sub Send_Document(nFormat As String)
        Dim nAttachment As New ArrayList
        Dim nRc As New ArrayList

        ' Nothing is sent unless the Outlook check passes.
        If CHeckOutlook(False) = False Then Exit Sub

        '--- WV ermitteln anhand Selektion ------------------------
        Dim mWVERTRAG As New WVERTRAG
        mWVERTRAG = mWVERTRAGListe.Get_WVERTRAG(Me.UltraGrid1.ActiveRow.ListIndex + 1)

        '--- GF: GSB, Submissionsunterlagen -----------------------
        If mWVERTRAG.WVgfnummer <> 0 Then
            Dim nGFALL As New GFALL
            nGFALL = nGFALL.Read_GFALL(mWVERTRAG.WVgfnummer)
            If Not nGFALL Is Nothing Then
                ' nRc is passed in and returned, so each GFdok2Mail call appends to one growing
                ' attachment list, starting with the documents of up to two linked cases.
                nRc = A_BO.GFdok2Mail(nGFALL.GFAstoreid, nFormat, nRc, True, "")
            End If
        End If
        If mWVERTRAG.WVgfnummer2 <> 0 Then
            Dim nGFALL As New GFALL
            nGFALL = nGFALL.Read_GFALL(mWVERTRAG.WVgfnummer2)
            If Not nGFALL Is Nothing Then
                nRc = A_BO.GFdok2Mail(nGFALL.GFAstoreid, nFormat, nRc, True, "")
            End If
        End If

        '--- WV: Dokument auwählen --------------------------------
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y

        Dim mMIVILORLst As New MIVILORListe
        ' This contract's documents are loaded in store-id order, and the selection dialog appears
        ' only if there are any.
        mMIVILORLst.Load_MIVILOR_Liste("WV", "", "WHERE DWVwvnr = " & mWVERTRAG.WVwvnr & " ORDER BY DWVstoreid")
        If mMIVILORLst.Count_MIVILOR > 0 Then
            Dim SWin3 As New Dokumente_auswählen_show(mMIVILORLst, 0, "")
            ' Answering "exit" cancels the whole send, including case documents already collected.
            If gCmdRC = "exit" Then Exit Sub
            ' xST is zero-based, so the one-based counter is reduced by one for each item.
            For i As Long = 1 To SWin3.xST.Count
                nRc = A_BO.GFdok2Mail(SWin3.xST.Item(i - 1).ststoreid, nFormat, nRc, True, "")
            Next
        End If

        ' If neither the cases nor the selection added a document, only a notice is shown;
        ' otherwise the mail dialog receives nRc as its document list.
        If nRc.Count = 0 Then
            MsgBox("Keine Dokumente für Versand vorhanden", MsgBoxStyle.Information, "Werkvertrag senden")
        Else
            Dim nWin As New FormWindow
            Dim ws As New eMailversand
            nWin.BringToFront()
            ws.eMailversand_show(Me, "MAILWL", mWVERTRAG.WVprojektnr, nAttachment, Nothing, nRc, "Werkvertrag " & mWVERTRAG._ADsube, "MG:0", "", Nothing, 0, "", Nothing)
            nWin.Controls.Add(ws)
            nWin.Text = "   Mailversand"
            nWin.BringToFront()
            nWin.ShowDialog()
            nWin.Dispose()
        End If
    End Sub

    Private Function Runden(nWert As Double) As Double
        If gPJwcd <> "CHF" Then
            Return nWert
        Else
            ' CHF amounts are scaled by 20, rounded to a whole number and scaled back, giving 0.05
            ' steps: 12.37 becomes 247.4, then 247, then 12.35.
            Return MathRound(nWert * 20, 0) / 20 '--- Nur bei CHF
        End If
    End Function

End Class
