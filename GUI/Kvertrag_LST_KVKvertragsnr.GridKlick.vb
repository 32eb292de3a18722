' Turns clicks on the contract grid into actions. The background worker waits 250 ms and passes
' its argument through unchanged. If the work was not cancelled, the clicked row is resolved to a
' contract, that contract's number is stored as the current contract number, and an event is
' raised. Double clicks on particular columns set DocumentClick and open a document, a follow-up
' dialog or a contract-position dialog. Resetting the layout removes the saved layout files and
' runs the layout initialization again. Exceptions in the click paths are written to the event log
' as warnings.
Imports System.ComponentModel
Imports System.Threading
Imports Infragistics.Documents.Excel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports GBO
Imports VELLENIA
Imports ENUMS
Imports GBO.XMLFunctions
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Security.Permissions
Imports GBO.GDV_BO

Partial Public Class Kvertrag_LST_KVKvertragsnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The 250 ms pause runs on the worker thread, so the UI stays responsive. A cancellation
    ''' requested during the pause is reported through e.Cancel, and the completed handler then
    ''' skips the click.
    ''' </summary>
    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles bw.DoWork
        Dim worker As BackgroundWorker
        worker = DirectCast(sender, BackgroundWorker)
        System.Threading.Thread.Sleep(250)
        e.Result = e.Argument
        e.Cancel = worker.CancellationPending
    End Sub

    Private Sub bw_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles bw.RunWorkerCompleted
        Try
            If Not e.Cancelled Then
                ' Only a RowUIElement result yields a row; any other argument gives Nothing.
                ' SingleClick then throws on row.ListIndex, and its own handler logs that
                ' exception.
                Dim row As UltraGridRow = TryCast(e.Result, RowUIElement)?.Row
                SingleClick(row)
            End If
        Catch ex As Exception
            syFunktionen.WriteToEventLog(ex.ToString(), "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub

    Private Sub SingleClick(ByVal row As UltraGridRow)
        Try
            Dim mKVERTRAG As New KVERTRAG
            ' Get_KVERTRAG is called with a position one higher than the 0-based ListIndex, so the
            ' first row (ListIndex 0) reads entry 1.
            mKVERTRAG = mKVERTRAGListe.Get_KVERTRAG(row.ListIndex + 1)
            ' The global contract number is set before the event is raised, so event handlers
            ' already see the new value.
            syKonstanten.gKVertragsnr = mKVERTRAG.KVKvertragsnr

            Dim e As New KVERTRAG_Args(mKVERTRAG)
            RaiseEvent Kvertrag_LST_KVKvertragsnr_Click(Me, e)
        Catch ex As Exception
            syFunktionen.WriteToEventLog(ex.ToString(), "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub

    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell

        ' The column checks are independent of each other. The clicked cell's column picks the
        ' action, but the data is always read from the active row.
        If e.Cell.Column.Key = "KV" Then
            DocumentClick = True
            Dim mKVERTRAG As New KVERTRAG
            mKVERTRAG = mKVERTRAGListe.Get_KVERTRAG(UltraGrid1.ActiveRow.ListIndex + 1)
            A_BO.ShowGfallDocument(mKVERTRAG.KVKkvgfnummer, mKVERTRAG.KVKkvgfnrpos)
        End If

        'Wiedervorlage
        If e.Cell.Column.Key = "Wiedervorlage" Then
            If e.Cell.Text <> "" Then
                Me.Cursor = Cursors.WaitCursor
                DocumentClick = True
                Dim mWIEDERVORLAGE As New WIEDERVORLAGE
                Dim args As WIEDERVORLAGE_Args
                Dim newForm As FormWindow
                Dim i As WIEDERVORLAGE_DTL
                ' The follow-up record is loaded by the id held in the active row's
                ' WiedervorlageId cell, not by the clicked cell's text.
                mWIEDERVORLAGE = mWIEDERVORLAGE.Read_WIEDERVORLAGE(UltraGrid1.ActiveRow.Cells("WiedervorlageId").Value)
                args = New WIEDERVORLAGE_Args(mWIEDERVORLAGE)

                ' Create new controls
                newForm = New FormWindow
                i = New WIEDERVORLAGE_DTL
                i.WIEDERVORLAGE_DTL_show("", args, mWIEDERVORLAGE.TMNart, mWIEDERVORLAGE.TMNbenutzer, mWIEDERVORLAGE.TMNdatum, mWIEDERVORLAGE.TMNsubject, mWIEDERVORLAGE.TMNtext, mWIEDERVORLAGE.TMNgfnummer, 0L, 0L, "", 0L, 0L, Nothing)
                ' Add the control to the form
                newForm.Controls.Add(i)
                ' Activate form
                newForm.Text = "   Wiedervorlage"
                ' ShowDialog blocks until the dialog is closed, so disposal and restoring the
                ' cursor happen only afterwards.
                newForm.ShowDialog()
                newForm.Dispose()
                Me.Cursor = Cursors.Default
            End If
        End If

        'Mieter-Mailing
        If e.Cell.Column.Key = "MM" Then
            If e.Cell.Text <> "" Then
                Me.Cursor = Cursors.WaitCursor
                DocumentClick = True
                ' The contract number and position number from the active row together identify
                ' the position record that is edited.
                Dim KVertragsnr = CLng(UltraGrid1.ActiveRow.Cells("Vertragsnr.").Value)
                Dim PosNr = CLng(UltraGrid1.ActiveRow.Cells("_KVPposnr").Value)
                Dim KVertragPos As New KVERTRAG_POS
                KVertragPos = KVertragPos.Read_KVERTRAG_POS(KVertragsnr, PosNr)
                Dim args As KVERTRAG_POS_Args
                Dim newForm As FormWindow
                Dim i As KVERTRAG_POS_DTL
                args = New KVERTRAG_POS_Args(KVertragPos)

                ' Create new controls
                newForm = New FormWindow
                i = New KVERTRAG_POS_DTL
                i.KVERTRAG_POS_DTL_show("", args, KVertragsnr)
                ' Add the control to the form
                newForm.Controls.Add(i)
                ' Activate form
                newForm.Text = "   Ändern"
                ' The value "1" in gSec only changes the title to display mode; the dialog itself
                ' is opened in the same way.
                If gSec = "1" Then newForm.Text = "   Anzeige"
                newForm.ShowDialog()
                newForm.Dispose()
                ' The contract status is refreshed after the position dialog closes, so changes
                ' made in that dialog are taken into account.
                A_BO.KVERTRAG_UpdateStatus(KVertragsnr)
                Me.Cursor = Cursors.Default
            End If
        End If

    End Sub

    Private Sub Ultragrid1_ResetLayout()
        'Den Kontext löschen
        syFunktionen.FileDelete(syKonstanten.gUserApplPath & "\" & Me.Name & ".layout")
        syFunktionen.FileDelete(syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar")

        'Den Grid änderungen reinladen
        Call UltraGrid1_InitializeLayout(Nothing, Nothing)
    End Sub

End Class
