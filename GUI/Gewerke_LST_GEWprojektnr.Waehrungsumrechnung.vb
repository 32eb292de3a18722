' Converts the project's list display to a chosen currency and handles clicks in its grid. When
' the "Umrechnen" toolbar combo closes, the code stores the chosen code in lWCD and sets lKurs,
' using 1 for the project currency and a dialog-confirmed rate otherwise. It then raises the title
' event and reloads the list for lGEWprojektnr. Grid clicks map the clicked row to a record in
' mGEWERKEListe and raise the click event, and a double-click calls Update_Record.
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTree
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl

    Private Sub Toolbar_AfterToolCloseup(sender As Object, e As UltraWinToolbars.ToolDropdownEventArgs) Handles Toolbar.AfterToolCloseup
        If e.Tool.Key = "Umrechnen" Then
            Dim lTool As ComboBoxTool = CType(e.Tool.ToolbarsManager.Tools("Umrechnen"), ComboBoxTool)
            Dim lAltWCD As String = lWCD
            lWCD = lTool.Text
            If VELLENIA.syKonstanten.gPJwcd <> lWCD Then
                ' A rate is fetched while it is still 1 or when the currency changes; otherwise
                ' the previously entered rate is offered again.
                If lKurs = 1 Or lAltWCD <> lWCD Then
                    lKurs = GBO.A_BO.GetWährungskurs(lWCD, VELLENIA.syKonstanten.gPJwcd, Now)
                    ' For EUR against a CHF project currency, the fetched rate is inverted. For
                    ' example, 0.95 becomes about 1.053.
                    If lWCD = "EUR" And VELLENIA.syKonstanten.gPJwcd = "CHF" Then
                        lKurs = 1 / lKurs
                    End If
                End If

                Dim mForm As New GUI.FormWindow
                Dim dial As New GUI.Wcode_KURS
                dial.Wcode_KURS_show(lKurs)
                mForm.Controls.Add(CType(dial, System.Windows.Forms.Control))
                mForm.StartPosition = FormStartPosition.CenterParent
                mForm.Text = " Umrechnungskurs eingeben"
                mForm.AcceptButton = dial.cmdOK
                mForm.BringToFront()
                mForm.ShowInTaskbar = True
                mForm.Focus()
                mForm.ShowDialog()
                mForm.Dispose()
                ' The rate confirmed in the dialog replaces lKurs, so the reload below uses it.
                lKurs = dial.ErgKurs
            Else
                ' When the chosen currency equals the project currency, no conversion is applied.
                lKurs = 1
            End If

            Dim mWCD As New GBO.WCODE
            mWCD.WCDwcode = lWCD
            Dim [mE] As New WCODE_Args(mWCD)
            ' The title event is raised before the reload, so listeners receive the new currency
            ' code first.
            RaiseEvent Gewerke_LST_GEWprojektnr_Titel(Me, [mE])
            Gewerke_LST_GEWprojektnr_show(lGEWprojektnr)
        End If
    End Sub

    Private Sub Toolbar_ToolValueChanged(sender As Object, e As ToolEventArgs) Handles Toolbar.ToolValueChanged
        If e.Tool.Key = "Suchen" Then
            ' Changing the search text clears the active row.
            UltraGrid1.ActiveRow = Nothing
        End If
    End Sub

    Private Sub UltraGrid1_MouseClick(sender As Object, e As MouseEventArgs) Handles UltraGrid1.MouseClick
        Dim mainElement As UIElement = Me.UltraGrid1.DisplayLayout.UIElement
        Dim element As UIElement = CType(mainElement.ElementFromPoint(e.Location), UIElement)
        Dim currentRow As RowUIElement = CType(element.GetAncestor(GetType(RowUIElement)), RowUIElement)
        ' A click that does not fall on a row, such as a header or empty space, is ignored.
        If currentRow Is Nothing Then
            Return
        End If
        Dim mRec As New GBO.GEWERKE
        Dim lRec As Long = currentRow.Row.Index + 1
        ' The grid's "Index" cell supplies the list key. A click on row position 0 reads
        ' Rows(0).Cells("Index").
        lRec = CLng(UltraGrid1.Rows(CInt(lRec - 1)).Cells("Index").Value)
        ' The click event is raised only for keys greater than zero.
        If lRec > 0 Then
            mRec = mGEWERKEListe.Get_GEWERKE(lRec)
            Dim [mE] As New GEWERKE_Args(mRec)
            RaiseEvent Gewerke_LST_GEWprojektnr_Click(Me, [mE])
        Else
            mRec.GEWprojektnr = lGEWprojektnr
        End If
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' A double-click on a row starts an update in "UPD" mode.
        Update_Record("UPD")
    End Sub

End Class
