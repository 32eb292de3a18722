' Deletes the pre-calculation linked to the loaded project `rPJ` when the user clicks the delete
' button. Depending on the program option `PARKM4.x3`, deletion is refused once awards exist or
' when the project's own lock flag is set. The user must confirm before the linked record is
' removed and the project's reference to it is cleared and saved.
Imports GBO.Enumerationen
Imports GBO.Structures
Imports GCON.GL_User
Imports Infragistics.Documents.Excel
Imports Infragistics.Win.UltraWinTabControl
Imports QRCoder
Imports Vintasoft.Imaging
Imports Vintasoft.Imaging.Codecs
Imports Vintasoft.Imaging.Pdf
Imports System.Web.Services.Description
Imports Vintasoft.Imaging.Pdf.Tree

Imports PdfSharp.Pdf
Imports PdfSharp.Drawing

Imports iTextSharp.text.pdf

Partial Public Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl

    Private Sub cmdKALK_delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKALK_delete.Click

        Dim miviLor As New GBO.MIVILOR
        Try

            ' A nonzero `PJvorkalk` counts as True, so nothing happens when no pre-calculation is
            ' linked.
            If rPJ.PJvorkalk Then
                ' With option value J, deletion is blocked once `WVERTRAG_Check` reports awards
                ' for the project number.
                If GBO.Programmoptionen.PARKM4.x3 = "J" Then
                    If GBO.A_BO.WVERTRAG_Check(rPJ.PJprojektnr, Nothing) Then
                        MessageBox.Show("Dokument kann nicht mehr gelöscht werden." + vbCrLf + _
                                        "Es sind bereits Vergaben erfolgt.", "Vorkalkulation bearbeiten", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                    End If
                End If

                ' With option value P, the per-project flag `PJvksperre` decides instead.
                If GBO.Programmoptionen.PARKM4.x3 = "P" And _
                    rPJ.PJvksperre = "J" Then
                    MessageBox.Show("Dokument kann nicht mehr gelöscht werden." + vbCrLf + _
                                    "Funktion in Projektstammdaten deaktiviert.", "Vorkalkulation bearbeiten", _
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                VELLENIA.rC = CStr(MessageBox.Show("Bestehendes Dokument löschen ?", "Vorkalkulation bearbeiten", _
                     MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1))

                If VELLENIA.rC = DialogResult.Yes Then
                    ' If no record is found for the stored key, the delete is skipped, but the
                    ' project link is still cleared.
                    miviLor = miviLor.Read_MIVILOR(rPJ.PJvorkalk)
                    If Not miviLor Is Nothing Then
                        miviLor.Delete_MIVILOR(miviLor)
                    End If
                    ' Resetting the link to 0 and saving it makes the guard above false on the
                    ' next click.
                    rPJ.PJvorkalk = 0
                    rPJ.Update_PROJEKT_vorkalk(rPJ)
                Else
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            ' Any exception is shown in full instead of being rethrown, and steps that already ran
            ' are not undone.
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in cmdKALK_delete")
        End Try


    End Sub

End Class
