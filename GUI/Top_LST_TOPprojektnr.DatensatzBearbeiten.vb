' Lets the user create, edit and delete units of a project listed in UltraGrid1, and passes a
' project number to listeners through an event. Creating and editing both go through
' Update_Record. It reloads the record, picks one of three detail controls and shows it in a modal
' FormWindow. After a dialog that sets the shared gCmdRC to "ok", or after a delete,
' Top_LST_TOPprojektnr_show rebuilds the grid from the control's current project, area and search
' term. Those fields must therefore be set before any of these calls.
Imports GBO.Properties
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win


Partial Public Class Top_LST_TOPprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' nModus "UPD" edits the grid's active row. Any other value, such as "NEW", creates a unit in
    ''' the project held in lTOPprojektnr, which must not be 0. mActRecRow stays -1 for new records,
    ''' so no row is reactivated afterward.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim mActRecRow As Integer = -1

        Dim mTOPS As New GBO.TOPS
        Dim lProjektnr As Long
        Dim lTOPeinheitennr As String
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            mActRecRow = UltraGrid1.ActiveRow.Index
            ' ListIndex counts from zero, but Get_TOPS takes a position counted from one. For
            ' example, the first list entry (ListIndex 0) is fetched as 1.
            Dim lSNr As Long = UltraGrid1.ActiveRow.ListIndex + 1
            mTOPS = mTOPListe.Get_TOPS(lSNr)
            lProjektnr = mTOPS.TOPprojektnr
            lTOPeinheitennr = mTOPS.TOPeinheitennr
        Else
            If lTOPprojektnr = 0 Then
                MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Einheit erstellen")
                Exit Sub
            End If
            lProjektnr = lTOPprojektnr
            lTOPeinheitennr = ""
        End If
        ' The record is read again from storage instead of being taken from the list. For a new
        ' record the unit number passed is empty.
        mTOPS = mTOPS.Read_TOPS(lProjektnr, lTOPeinheitennr, "1")
        Dim mTOP_Args As TOP_Args = New TOP_Args(mTOPS, lBereich)
        Dim mPROJEKT As New GBO.PROJEKT
        mPROJEKT = mPROJEKT.Read_PROJEKT(lProjektnr)
        ' Area "VK" and all new records get TOP_DTL, or TOP_DTL_MK when the project type is "M".
        ' Edits in any other area use TOP_DTL_MV.
        If lBereich = "VK" Or nModus = "NEW" Then
            If mPROJEKT.PJprojektart <> "M" Then
                Dim mFormWindow As New GUI.FormWindow

                Dim mTOP_DTL As New GUI.TOP_DTL
                mTOP_DTL.TOP_DTL_show("", mTOP_Args, lProjektnr, False)

                mFormWindow.Controls.Add(mTOP_DTL)
                If nModus = "NEW" Then
                    mFormWindow.Text = "   Neuanlage"
                End If
                If nModus = "UPD" Then

                    mFormWindow.Text = "   Ändern"
                End If
                ' When gSec is "1", this title replaces the create or edit title.
                If gSec = "1" Then
                    mFormWindow.Text = "   Anzeige"
                End If
                mFormWindow.ShowDialog()
                mFormWindow.Dispose()
                ' Only an "ok" result reloads the grid. The previously active row is then
                ' reactivated by its row index in the reloaded grid.
                If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                    Call Top_LST_TOPprojektnr_show(lTOPprojektnr, lBereich, lSuchbegriff)
                    If mActRecRow >= 0 Then
                        UltraGrid1.Rows(mActRecRow).Activate()
                    End If
                End If
            Else
                Dim mFormWindow As New GUI.FormWindow

                Dim mTOP_DTL_MK As New GUI.TOP_DTL_MK
                mTOP_DTL_MK.TOP_DTL_MK_show("", mTOP_Args, lProjektnr, False)

                mFormWindow.Controls.Add(mTOP_DTL_MK)
                If nModus = "NEW" Then
                    mFormWindow.Text = "   Neuanlage"
                End If
                If nModus = "UPD" Then

                    mFormWindow.Text = "   Ändern"
                End If
                If gSec = "1" Then
                    mFormWindow.Text = "   Anzeige"
                End If
                mFormWindow.ShowDialog()
                mFormWindow.Dispose()
                If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                    Call Top_LST_TOPprojektnr_show(lTOPprojektnr, lBereich, lSuchbegriff)
                    If mActRecRow >= 0 Then
                        UltraGrid1.Rows(mActRecRow).Activate()
                    End If
                End If
            End If
        Else
                Dim mFormWindow As New GUI.FormWindow

                Dim mTOP_DTL_MV As New GUI.TOP_DTL_MV
                mTOP_DTL_MV.TOP_DTL_MV_show("", mTOP_Args, lProjektnr, False)

                mFormWindow.Controls.Add(mTOP_DTL_MV)
                If nModus = "NEW" Then
                    mFormWindow.Text = "   Neuanlage"
                End If
                If nModus = "UPD" Then

                    mFormWindow.Text = "   Ändern"
                End If
                If gSec = "1" Then
                    mFormWindow.Text = "   Anzeige"
                End If
                mFormWindow.ShowDialog()
                mFormWindow.Dispose()
                If VELLENIA.syKonstanten.gCmdRC = "ok" Then
                    Call Top_LST_TOPprojektnr_show(lTOPprojektnr, lBereich, lSuchbegriff)
                    If mActRecRow >= 0 Then
                        UltraGrid1.Rows(mActRecRow).Activate()
                    End If
                End If
        End If
    End Sub

    Private Sub Delete_Record()
        ' Deleting needs gSec "2". Units with status "4" are refused, and the user must answer Yes
        ' before Einheit_löschen removes the unit by project and unit number.
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung TOP")
        Else
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Else
                Dim mTOPS As New GBO.TOPS
                Dim lSNr As Long = UltraGrid1.ActiveRow.ListIndex + 1
                mTOPS = mTOPListe.Get_TOPS(lSNr)
                If mTOPS.TOPehstatus = "4" Then
                    MsgBox("Verkaufte Einheit kann nicht gelöscht werden.", MsgBoxStyle.OkOnly, "Berechtigung TOP")
                Else
                    ' The answer is kept in the shared rC and compared with vbYes.
                    VELLENIA.syKonstanten.rC = MsgBox("Einheit » " & mTOPS.TOPeinheitennr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
                    If VELLENIA.syKonstanten.rC = vbYes Then

                        ' Zuerst alle Detaildtensätze löschen.... jetzt nicht mehr nötig,
                        ' weil es jene Detaildatensätze (Einzahlungen, Ausgaben, Anzahlungen etc) schlicht gar nicht mehr gibt.

                        ' dann den Bestand ...
                        GBO.A_BO.Einheit_löschen(mTOPS.TOPprojektnr, mTOPS.TOPeinheitennr)

                        ' das Grid neu anzeigen.
                        Call Top_LST_TOPprojektnr_show(lTOPprojektnr, lBereich, lSuchbegriff)
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Keys do nothing when no row is active. Delete starts the delete path and Enter opens the
    ''' edit dialog.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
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

    ''' <summary>
    ''' Listeners receive a TOPS that carries only the project number, together with the current
    ''' area.
    ''' </summary>
    Private Sub Event2CTL(ByVal nProjektnr As Long)

        Dim mTOPS As New GBO.TOPS
        mTOPS.TOPprojektnr = nProjektnr
        Dim mTOP_Args As TOP_Args = New TOP_Args(mTOPS, lBereich)
        RaiseEvent Top_LST_TOPprojektnr_Click(Me, mTOP_Args)


    End Sub

End Class
