' Implements the grid actions on a project's sales-status entries: replacing, deleting, releasing
' reservations and opening the address of the selected entry. Each action takes the entry under
' UltraGrid1's active row from mTOP_STATUSListe. Write actions need gSec "2". After a change the
' grid is reloaded with Top_status_LST_TSTprojektnr_show, and Top_status_Update_TOPvkstatus is
' raised so listeners can refresh. When the entry has a unit number, A_BO.TOPS_UpdateVKstatus
' recomputes that unit's status. The dialog-based actions go on only when the dialog leaves gCmdRC
' as "ok".
Imports System
Imports GBO
Imports VELLENIA

Imports Infragistics.Win
Imports Infragistics.Win.Printing
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Partial Public Class Top_status_LST_TSTprojektnr
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Security level checked by the actions below: "2" permits replace and delete, and "1" gives
    ''' the address dialog the display title.
    ''' </summary>
    Private gSec$

    ''' <summary>
    ''' Creates a new entry in a detail dialog, then deletes the selected one, so the selected entry
    ''' is swapped for a new one.
    ''' </summary>
    Private Sub Replace_Record()
        ' 2Gui-Sicherheit Replace
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung TOP_STATUS")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim lTOP_STATUS As New TOP_STATUS
        Dim nTOP_STATUS As TOP_STATUS_Args
        ' Grid ListIndex counts from 0 and the list from 1, so grid row 0 reads item 1.
        lTOP_STATUS = mTOP_STATUSListe.Get_TOP_STATUS(UltraGrid1.ActiveRow.ListIndex + 1)
        ' A buyer ("4") or tenant ("6") entry is protected only when it has a contract number; with
        ' TSTvertragsnr 0 it can be replaced.
        If lTOP_STATUS.TSTvkstatus = "4" And lTOP_STATUS.TSTvertragsnr <> 0 Then
            MsgBox("Eintrag mit Status 'Käufer' kann nicht gelöscht werden.", MsgBoxStyle.Critical, "Löschen Datensatz")
            Exit Sub
        End If
        If lTOP_STATUS.TSTvkstatus = "6" And lTOP_STATUS.TSTvertragsnr <> 0 Then
            MsgBox("Eintrag mit Status 'Mieter' kann nicht gelöscht werden.", MsgBoxStyle.Critical, "Löschen Datensatz")
            Exit Sub
        End If
        ' lTSTprojektnr 0 means no project is selected and only the message is shown.
        If lTSTprojektnr <> 0 Then
            ' Args wrapping Nothing give the dialog no existing record. The dialog is prefilled
            ' with the old entry's project, address, remark and creation date.
            nTOP_STATUS = New TOP_STATUS_Args(Nothing)
            Dim lFormWindow As New FormWindow
            Dim lTOP_STATUS_DTL As New TOP_STATUS_DTL
            lTOP_STATUS_DTL.TOP_STATUS_DTL_show("", nTOP_STATUS, lTOP_STATUS.TSTprojektnr, "", lTOP_STATUS.TSTadnr, lTOP_STATUS.TSTbemerkung, lTOP_STATUS.TSTerstdat, lBereich)
            lFormWindow.Controls.Add(lTOP_STATUS_DTL)
            lFormWindow.Text = "   Neuanlage"
            lFormWindow.ShowDialog()
            lFormWindow.Dispose()
            ' Any result other than "ok" exits before Delete_TOP_STATUS, so a cancelled dialog
            ' leaves the old entry in place.
            If gCmdRC = "ok" Then
                Top_status_LST_TSTprojektnr_show(lTSTprojektnr, lTSTeinheitennr, lBereich, "")
                ' The event args describe the new entry, with the address and unit returned by the
                ' dialog, not the old entry.
                Dim lTOP_STATUS2 As New TOP_STATUS
                lTOP_STATUS2.TSTadnr = lTOP_STATUS_DTL.retAdnr
                lTOP_STATUS2.TSTprojektnr = lTSTprojektnr
                lTOP_STATUS2.TSTeinheitennr = lTOP_STATUS_DTL.retEinheitennr
                lTOP_STATUS2._pgmbereich = lBereich
                nTOP_STATUS = New TOP_STATUS_Args(lTOP_STATUS2)
                RaiseEvent Top_status_LST_TSTprojektnr_Click(Me, nTOP_STATUS)
                RaiseEvent Top_status_Update_TOPvkstatus(Me, nTOP_STATUS)
            Else
                Exit Sub
            End If

            ' The old entry is removed only after the new one was confirmed, and the grid is
            ' reloaded a second time to drop it.
            lTOP_STATUS.Delete_TOP_STATUS(lTOP_STATUS)
            Top_status_LST_TSTprojektnr_show(lTSTprojektnr, lTSTeinheitennr, lBereich, "")
            ' Entries without a unit number skip the unit-status recompute.
            If lTOP_STATUS.TSTeinheitennr <> "" Then
                A_BO.TOPS_UpdateVKstatus(lTOP_STATUS.TSTprojektnr, lTOP_STATUS.TSTeinheitennr)
            Else
            End If
            ' The program area is set before raising the events so listeners receive it with the
            ' deleted entry.
            lTOP_STATUS._pgmbereich = lBereich
            nTOP_STATUS = New TOP_STATUS_Args(lTOP_STATUS)
            RaiseEvent Top_status_LST_TSTprojektnr_Click(Me, nTOP_STATUS)
            RaiseEvent Top_status_Update_TOPvkstatus(Me, nTOP_STATUS)
        Else
            MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Verkaufsstatus erstellen")
        End If

    End Sub

    ''' <summary>
    ''' Deletes the selected entry after the same permission, selection and buyer/tenant checks as
    ''' Replace_Record, plus a confirmation.
    ''' </summary>
    Private Sub Delete_Record()
        ' 2Gui-Sicherheit Delete
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung TOP_STATUS")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim lTOP_STATUS As New TOP_STATUS
        Dim nTOP_STATUS As TOP_STATUS_Args
        lTOP_STATUS = mTOP_STATUSListe.Get_TOP_STATUS(UltraGrid1.ActiveRow.ListIndex + 1)
        If lTOP_STATUS.TSTvkstatus = "4" And lTOP_STATUS.TSTvertragsnr <> 0 Then
            MsgBox("Eintrag mit Status 'Käufer' kann nicht gelöscht werden.", MsgBoxStyle.Critical, "Löschen Datensatz")
            Exit Sub
        End If
        If lTOP_STATUS.TSTvkstatus = "6" And lTOP_STATUS.TSTvertragsnr <> 0 Then
            MsgBox("Eintrag mit Status 'Mieter' kann nicht gelöscht werden.", MsgBoxStyle.Critical, "Löschen Datensatz")
            Exit Sub
        End If
        rC = MsgBox("Markierten Status löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

        ' Any answer other than Yes leaves the data unchanged.
        If rC = vbYes Then
            lTOP_STATUS.Delete_TOP_STATUS(lTOP_STATUS)
            Top_status_LST_TSTprojektnr_show(lTSTprojektnr, lTSTeinheitennr, lBereich, "")
            If lTOP_STATUS.TSTeinheitennr <> "" Then
                A_BO.TOPS_UpdateVKstatus(lTOP_STATUS.TSTprojektnr, lTOP_STATUS.TSTeinheitennr)
            Else
            End If
            lTOP_STATUS._pgmbereich = lBereich
            nTOP_STATUS = New TOP_STATUS_Args(lTOP_STATUS)
            RaiseEvent Top_status_LST_TSTprojektnr_Click(Me, nTOP_STATUS)
            RaiseEvent Top_status_Update_TOPvkstatus(Me, nTOP_STATUS)
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Delete runs Delete_Record and Enter runs Update_Record("UPD"). Keys are ignored while no row
    ''' is active.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Delete Then Delete_Record()
        If e.KeyCode = Keys.Enter Then
            Update_Record("UPD")
        End If
    End Sub
    ''' <summary>
    ''' Releases reservations. It works only on an entry with status "3" and affects every reserved
    ''' entry of the same project and address, not only the selected row.
    ''' </summary>
    Private Sub Delete_Reservierung()
        ' 2Gui-Sicherheit Delete
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung TOP_STATUS")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim lTOP_STATUS As New TOP_STATUS
        Dim nTOP_STATUS As TOP_STATUS_Args
        lTOP_STATUS = mTOP_STATUSListe.Get_TOP_STATUS(UltraGrid1.ActiveRow.ListIndex + 1)
        If lTOP_STATUS.TSTvkstatus <> "3" Then
            MsgBox("Eintrag ist keine Reservierung.", MsgBoxStyle.Critical, "Löschen Reservierung")
            Exit Sub
        End If
        rC = MsgBox("Status >reserviert< löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

        If rC = vbYes Then
            Dim lTOP_STATUSliste As New TOP_STATUSListe
            ' For project 12 and address 345 the filter becomes "WHERE TSTprojektnr = 12 and
            ' TSTadnr = 345 and TSTvkstatus='3'".
            lTOP_STATUSliste.Load_TOP_STATUS_Liste("", String.Format("WHERE TSTprojektnr = {0} and TSTadnr = {1} and TSTvkstatus='3'", lTOP_STATUS.TSTprojektnr, lTOP_STATUS.TSTadnr), Nothing)
            Dim lAnzahl As Long = lTOP_STATUSliste.Count_TOP_STATUS
            For i As Long = 1 To lAnzahl
                Dim lTOP_STATUS2 As New TOP_STATUS
                lTOP_STATUS2 = lTOP_STATUSliste.Get_TOP_STATUS(i)
                With lTOP_STATUS2
                    ' Reservations are set back to status "1" instead of being deleted. Each
                    ' update is keyed by project, unit and address.
                    .TSTvkstatus = "1"
                    .Update_TOP_STATUS(lTOP_STATUS2, .TSTprojektnr, .TSTeinheitennr, .TSTadnr)
                    If .TSTeinheitennr <> "" Then
                        A_BO.TOPS_UpdateVKstatus(.TSTprojektnr, .TSTeinheitennr)
                    Else
                    End If
                    ._pgmbereich = lBereich
                    nTOP_STATUS = New TOP_STATUS_Args(lTOP_STATUS2)
                    ' One update event is raised per released entry. The click event is not raised
                    ' here.
                    RaiseEvent Top_status_Update_TOPvkstatus(Me, nTOP_STATUS)
                End With
            Next
            ' The grid is reloaded once, after all entries are updated.
            Top_status_LST_TSTprojektnr_show(lTSTprojektnr, lTSTeinheitennr, lBereich, "")
        End If

    End Sub

    ''' <summary>
    ''' Opens the address of the selected entry in a dialog. There is no gSec "2" check. Outside
    ''' "UPD" mode, xTSTadnr stays 0 when the address is read.
    ''' </summary>
    Private Sub Update_Record_Adresse(nModus As String)
        Dim lTOP_STATUS As New TOP_STATUS
        Dim lADRESSE As New ADRESSE
        Dim nADRESSE As ADRESSE_Args
        Dim xOld_ID As String
        Dim xTSTadnr As Long
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
                Exit Sub
            End If
            xOld_ID = UltraGrid1.ActiveRow.ListIndex + 1
            lTOP_STATUS = mTOP_STATUSListe.Get_TOP_STATUS(xOld_ID)
            xTSTadnr = lTOP_STATUS.TSTadnr
        Else
        End If
        lADRESSE = lADRESSE.Read_ADRESSE(xTSTadnr, False)
        nADRESSE = New ADRESSE_Args(lADRESSE)
        Dim lFormWindow As New FormWindow
        Dim lADRESSE_DTL As New ADRESSE_DTL
        lADRESSE_DTL.ADRESSE_DTL_show("", nADRESSE, 0, False)
        lFormWindow.Controls.Add(lADRESSE_DTL)
        If nModus = "NEW" Then
            lFormWindow.Text = "   Neuanlage"
        End If
        If nModus = "UPD" Then
            lFormWindow.Text = "   Ändern"
        End If
        ' Checked after the mode titles, so level "1" always gets the display title.
        If gSec = "1" Then
            lFormWindow.Text = "   Anzeige"
        End If
        lFormWindow.ShowDialog()
        lFormWindow.Dispose()
        ' Only the grid is reloaded. No events are raised.
        If gCmdRC = "ok" Then
            Top_status_LST_TSTprojektnr_show(lTSTprojektnr, lTSTeinheitennr, lBereich, "")
        End If
    End Sub

End Class
