' Handles the buttons and disposal of the rental contract detail control: closing it, showing the
' linked addresses, opening a follow-up dialog and recreating the contract document. A contract
' opened with Tag "NEU" is deleted when the control closes, either in cmdExit_Click or, if that
' did not run, in the Disposed handler while xClose is still set. cmdExit_Click clears xClose
' before disposing the parent, so the deletion runs once. cmdVertragNeu_Click removes an existing
' business case after the user confirms, then hands over to cmdVertragEdit_Click.
Imports GBO.Tools
Imports Infragistics.Documents.Report.Text
Imports Infragistics.Win
Imports Infragistics
Imports GBO
Imports VELLENIA

Partial Public Class Mvertrag_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        ' Clearing xClose stops the Disposed handler, which disposing the parent triggers, from
        ' deleting the contract a second time.
        Me.xClose = False
        If Me.Tag = "NEU" Then GBO.A_BO.Mietvertrag_löschen(Me.txtMVKvertragsnr.Value)
        VELLENIA.syKonstanten.gCmdRC = "exit"
        ' Disposing the parent container also disposes this control and raises its Disposed event.
        Me.Parent.Dispose()
    End Sub

    Private Sub Mvertrag_DTL_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Trace.WriteLine("Disposed")
        Try
            ' xClose is still True here only if the control is closed some way other than
            ' cmdExit_Click.
            If Me.xClose Then
                If Me.Tag = "NEU" Then GBO.A_BO.Mietvertrag_löschen(Me.txtMVKvertragsnr.Value)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub cmdADshow_Click(sender As Object, e As EventArgs) Handles cmdADshow.Click
        '----- zeigt Adresse in einem neuem Fenster an
        Dim adrDTL As New Adresse_DTL_show(txtMVKadnr.Value, gSec, Control.MousePosition.X, Control.MousePosition.Y, False)
    End Sub

    Private Sub cmdADshow2_Click(sender As Object, e As EventArgs) Handles cmdADshow2.Click
        '----- zeigt Adresse in einem neuem Fenster an
        Dim adrDTL As New Adresse_DTL_show(txtMVKadnr2.Value, gSec, Control.MousePosition.X, Control.MousePosition.Y, False)
    End Sub

    Private Sub cmdADshow3_Click(sender As Object, e As EventArgs) Handles cmdADshow3.Click
        '----- zeigt Adresse in einem neuem Fenster an
        Dim adrDTL As New Adresse_DTL_show(txtMVKadnr3.Value, gSec, Control.MousePosition.X, Control.MousePosition.Y, False)
    End Sub

    Private Sub cmdADshow4_Click(sender As Object, e As EventArgs) Handles cmdADshow4.Click
        '----- zeigt Adresse in einem neuem Fenster an
        Dim adrDTL As New Adresse_DTL_show(txtMVKadnr4.Value, gSec, Control.MousePosition.X, Control.MousePosition.Y, False)
    End Sub

    Private Sub cmdWVcreate_Click(sender As Object, e As EventArgs) Handles cmdWVcreate.Click
        Dim subj As String
        Dim txt As String
        ' A business case number of 0 means no contract document exists yet, so no follow-up can
        ' be attached to it.
        If Me.txtMVKgfnummer.Value = 0 Then
            MsgBox("Vertragsdokument wurde noch nicht erstellt.", MsgBoxStyle.Critical, "Wiedervorlage")
            Exit Sub
        End If
        If Me.txtSUBE2.Text = "" Then
            ' For example, "A" and an empty second field give "A | Mietvertrag", while "A" and "B"
            ' give "A+B | Mietvertrag".
            subj = Me.txtSUBE1.Text & " | Mietvertrag"
        Else
            subj = Me.txtSUBE1.Text & "+" & Me.txtSUBE2.Text & " | Mietvertrag"
        End If
        Dim wvd As Date

        ' Dates up to 1/1/1901 count as unset, so today is used. Otherwise the notice period in
        ' months is subtracted from the end date, and then 14 more days. A 3-month notice gives
        ' the end date minus 3 months and 14 days.
        If Me.txtMVKende.Value > #1/1/1901# Then
            wvd = DateAdd(DateInterval.Month, Me.txtMVKkuendigung.Value * -1, Me.txtMVKende.DateTime)
            wvd = DateAdd(DateInterval.Day, -14, wvd)
        Else
            wvd = Today
        End If

        Dim ARGS As New WIEDERVORLAGE_Args(Nothing)
        Dim X As New FormWindow
        Dim WVzA As New WIEDERVORLAGE_DTL
        ' The follow-up is linked to the business case, the project and the first address.
        WVzA.WIEDERVORLAGE_DTL_show("", ARGS, "G", VELLENIA.syKonstanten.gWinUser, wvd, subj, txt, Me.txtMVKgfnummer.Value, 0, Me.txtMVKprojektnr.Value, "", Me.txtMVKadnr.Value, 0, Nothing)
        X.Controls.Add(WVzA)
        X.Text = "   Wiedervorlage"
        ' The dialog is modal, and the form is disposed once it is closed.
        X.ShowDialog()
        X.Dispose()
    End Sub

    Private Sub cmdVertragNeu_Click(sender As Object, e As EventArgs) Handles cmdVertragNeu.Click
        '----- neuen Mietvertrag erstellen
        Dim MVK As New GBO.MVERTRAG

        Try
            If Me.txtMVKgfnummer.Value > 0 Then
                VELLENIA.syKonstanten.rC = MessageBox.Show("Bestehendes Dokument löschen und neu erstellen ?", "Mietvertrag bearbeiten",
                                                MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                If VELLENIA.syKonstanten.rC = DialogResult.Yes Then
                    ' The old business case is deleted, and both numbers are reset to 0 so that
                    ' the edit step starts without a document.
                    GBO.A_BO.Geschäftsfall_löschen(Me.txtMVKgfnummer.Value, 0)
                    Me.txtMVKgfnummer.Value = 0
                    Me.txtMVKgfnrpos.Value = 0
                Else
                    Exit Sub
                End If
            End If

            'create new contract
            cmdVertragEdit_Click(sender, e)

        Catch ex As Exception
            ' Any failure, including one from the delete call, is shown as the full exception
            ' text.
            MsgBox(ex.ToString, MsgBoxStyle.Critical, "cmdVertragNeu_Click")

        End Try


    End Sub

End Class
