' Keeps a special-wish cost line consistent: changing the VAT rate under tax type "2" recalculates
' VAT and gross, a selection dialog filtered by the current contract fills the unit number, and
' creating a new entry can first delete the linked business-case document before handing off to
' the edit handler.
Imports GBO
Imports VELLENIA

Partial Public Class KVERTRAG_SWK_DTL
    Inherits System.Windows.Forms.UserControl


    Private Sub txtKSKmwstproz_ValueChanged(sender As Object, e As EventArgs) Handles txtKSKmwstproz.ValueChanged
        If rKVK.KVKsteuertyp = "2" Then
            ' Example: net 1000 at rate 19 gives VAT 190 and gross 1190.
            txtKSKmwst.Value = txtKSKnetto.Value * txtKSKmwstproz.Value / 100
            txtKSKbrutto.Value = txtKSKnetto.Value + txtKSKmwst.Value
        End If
    End Sub


    Private Sub txtKSKeinheitennr_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtKSKeinheitennr.EditorButtonClick
        gMousePosX = System.Windows.Forms.Control.MousePosition.X
        gMousePosY = System.Windows.Forms.Control.MousePosition.Y

        ' The filter appends the contract number unquoted to an SQL condition.
        Dim xFrm As New Top_SEL_TOPprojektnr_show(CLng(Me.txtKSKprojektnr.Value), "AND KVERTRAG.KVKvertragsnr = " & Me.txtKSKvertragsnr.Value, "")
        If xFrm.ErgButton = "ok" Then
            Me.txtKSKeinheitennr.Value = xFrm.ErgTOPeinheitennr
        End If

    End Sub

    Private Sub cmdSonderwunschNeu_Click(sender As Object, e As EventArgs) Handles cmdSonderwunschNeu.Click

        Try
            ' A nonzero number means a document already exists; declining the prompt stops without
            ' editing.
            If txtKSKgfnummer.Value > 0 Then
                rC = MessageBox.Show("Bestehendes Dokument löschen und neu erstellen ?", "Dokument bearbeiten", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If rC = vbYes Then
                    A_BO.Geschäftsfall_löschen(CLng(Me.txtKSKgfnummer.Value), 0L)
                    ' Cleared after deletion so the edit handler no longer refers to the deleted
                    ' document.
                    Me.txtKSKgfnummer.Value = 0
                    Me.txtKSKgfnrpos.Value = 0
                Else
                    Exit Sub
                End If
            End If
            Call cmdSonderwunschEdit_Click(sender, e)
        Catch ex As Exception
            MsgBox(ex.ToString, vbCritical, "cmdSonderwunschNeu_Click")
        End Try


    End Sub

End Class
