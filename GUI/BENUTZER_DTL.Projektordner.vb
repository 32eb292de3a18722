' Maintains a user's links between project numbers and Outlook folders in a grid, alongside a
' contact-folder picker and a password reveal on the user detail control. ProjektFolder_einlesen
' loads the user's links into a three-column table bound to the grid. It resolves each stored
' folder ID to a folder path. Row edits go through the folder and project pickers, then
' BeforeRowUpdate validates and AfterRowUpdate writes and reloads. The toolbar delete searches
' lUSF, so lUSF must hold the list from the latest ProjektFolder_einlesen call.
Option Explicit On

Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports GBO
Imports VELLENIA.syFunktionen

Partial Public Class BENUTZER_DTL
    Inherits System.Windows.Forms.UserControl

    Private Sub txtUSRcontactFolder_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtUSRcontactFolder.EditorButtonClick
        Try
            Dim folder = OutlookNs.pickfolder()
            If Not folder Is Nothing Then
                ' Only folders whose default item class ends in .Contact are accepted; any other
                ' choice shows an error and leaves the text box unchanged.
                If Not folder.DefaultMessageClass.ToString().EndsWith(".Contact") Then
                    Trace.WriteLine("MSGCALSS = " + folder.DefaultMessageClass.ToString())
                    MsgBox("Ordner ist kein Kontaktordner", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in Outlook-Ordnerauswahl")
                    folder = Nothing
                    Exit Sub
                End If
                ' The contact folder is kept as its full path only, whereas project links store
                ' the EntryId next to the path.
                Me.txtUSRcontactFolder.Value = folder.FullFolderPath
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in Outlook-Ordnerauswahl")
        End Try
    End Sub

    ''' <summary>
    ''' Although named Click, this handles MouseEnter: hovering reveals the password by resetting
    ''' the mask character, and MouseLeave puts the mask back.
    ''' </summary>
    Private Sub ShowPassword_Click(sender As Object, e As EventArgs) Handles ShowPassword.MouseEnter
        Me.TxtUSRpassword.ResetPasswordChar()
    End Sub

    Private Sub ShowPassword_MouseLeave(sender As Object, e As EventArgs) Handles ShowPassword.MouseLeave
        Me.TxtUSRpassword.PasswordChar = "●"
    End Sub

    Private Sub ProjektFolder_einlesen()
        ' Clearing removes rows but keeps columns, so the columns are created on the first call
        ' only and reused on every reload.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Projekt", GetType(System.Int64))
            dT.Columns.Add("Ordner", GetType(System.String))
            dT.Columns.Add("FolderId", GetType(System.String))
        End If
        ' Single quotes in the user name are doubled before it goes into the WHERE clause, so
        ' O'Neil becomes O''Neil; rows come back ordered by project number.
        lUSF.Load_BENUTZER_FLR_Liste("", "WHERE USFbenutzer = '" & Replace(Convert.ToString(Me.TxtUSRbenutzer.Value), "'", "''") & "' " _
                                   & "ORDER BY USFprojektnr", gCnn)
        Dim lC As Long
        ' Items are fetched with 1-based indices up to Count_BENUTZER_FLR.
        For lC = 1 To lUSF.Count_BENUTZER_FLR
            Dim oUSF As New GBO.BENUTZER_FLR
            oUSF = lUSF.Get_BENUTZER_FLR(lC)
            Dim sFolder As String = ""
            Try
                ' Any failure resolving the stored ID leaves sFolder empty, which sends the link
                ' to the delete branch below.
                sFolder = OutlookNs.GetFolderFromId(oUSF.USFfolder).FullFolderPath
            Catch
            End Try
            If Not sFolder = "" Then
                Dim r As DataRow = dT.NewRow
                r.Item("Projekt") = oUSF.USFprojektnr
                r.Item("Ordner") = sFolder
                r.Item("FolderId") = oUSF.USFfolder
                dT.Rows.Add(r)
            Else
                ' A link whose folder can no longer be resolved is removed from the database
                ' instead of being shown, so each load also prunes stale entries.
                oUSF.Delete_BENUTZER_FLR(oUSF)
            End If
        Next
        Me.ProjektFolder.DataSource = dT
        Me.ProjektFolder.Refresh()
    End Sub

    Private Sub ProjektFolder_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ProjektFolder.InitializeLayout
        ' The per-user layout file wins over the shared one in the config folder; if neither
        ' exists the grid keeps its default layout.
        Dim xmlFilePath As String = gPath & "\config\" & Me.Name & ".layout"
        Dim xmlUserFilePath As String = gUserApplPath & "\" & Me.Name & ".layout"
        If syFunktionen.FileExists(xmlUserFilePath) Then
            Me.ProjektFolder.DisplayLayout.LoadFromXml(xmlUserFilePath)
        Else
            If syFunktionen.FileExists(xmlFilePath) Then
                Me.ProjektFolder.DisplayLayout.LoadFromXml(xmlFilePath)
            End If
        End If
        ' These appearances are set after any layout file is loaded, so they replace the header
        ' and hot-track appearance stored in that file.
        Me.Toolbar.DockAreaAppearance = gAppHeader

        Me.ProjektFolder.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        Me.ProjektFolder.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
        Me.ProjektFolder.DisplayLayout.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Left
    End Sub

    Private Sub ProjektFolder_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles ProjektFolder.AfterColPosChanged
        Dim xmlUserFilePath As String = gUserApplPath & "\" & Me.Name & ".layout"
        ' Saving to the per-user path makes the next InitializeLayout load this arrangement in
        ' preference to the shared file.
        Me.ProjektFolder.DisplayLayout.SaveAsXml(xmlUserFilePath, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
    End Sub

    Private Sub ProjektFolder_BeforeRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CancelableRowEventArgs) Handles ProjektFolder.BeforeRowUpdate
        Dim sMsg As String
        ' Each missing value adds one line to sMsg; any message cancels the update, so
        ' AfterRowUpdate does not run and the row stays in edit.
        If CheckDBNull(e.Row.Cells("Ordner").Value, gInteger) = "" Then sMsg = "- Ordner fehlt" & vbNewLine
        If CheckDBNull(e.Row.Cells("Projekt").Value, gLong) = 0 Then sMsg = sMsg & "- Projektnummer fehlt" & vbNewLine
        If Len(sMsg) > 0 Then
            MsgBox(sMsg, MsgBoxStyle.OkOnly, "Projektordner")
            e.Cancel = True
        Else
        End If
    End Sub

    Private Sub ProjektFolder_AfterRowUpdate(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.RowEventArgs) Handles ProjektFolder.AfterRowUpdate
        Dim oUSF As New GBO.BENUTZER_FLR
        ' Only rows that have a folder path are written, but the grid is reloaded in every case,
        ' replacing the table with the database state.
        If Not CheckDBNull(e.Row.Cells("Ordner").Value, gInteger) = "" Then
            oUSF.USFbenutzer = Me.TxtUSRbenutzer.Value
            oUSF.USFprojektnr = e.Row.Cells("Projekt").Value
            oUSF.USFfolder = e.Row.Cells("FolderId").Value
            oUSF.Insert_BENUTZER_FLR(oUSF)
            oUSF.Update_BENUTZER_FLR(oUSF)
        End If
        ProjektFolder_einlesen()
    End Sub

    Private Sub ec_Folder_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ec_Folder.EditorButtonClick
        Try
            Dim folder = OutlookNs.pickfolder()
            If Not folder Is Nothing Then
                ' Only folders whose default message class is exactly IPM.Note count as project
                ' folders; any other class shows an error and leaves the row untouched.
                If folder.DefaultMessageClass <> "IPM.Note" Then
                    MsgBox("Ordner ist kein Nachrichtenordner", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in Outlook-Ordnerauswahl")
                    folder = Nothing
                    Exit Sub
                End If
                Me.ProjektFolder.ActiveRow.Cells("Ordner").Value = folder.FullFolderPath
                Me.ProjektFolder.ActiveRow.Cells("FolderId").Value = folder.EntryId
            Else
                ' When no folder comes back, both cells of the active row are cleared.
                Me.ProjektFolder.ActiveRow.Cells("Ordner").Value = Nothing
                Me.ProjektFolder.ActiveRow.Cells("FolderId").Value = Nothing
            End If
            folder = Nothing
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in Outlook-Ordnerauswahl")
        End Try
    End Sub

    Private Sub ec_Projekt_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles ec_Projekt.EditorButtonClick
        ' The current mouse position is stored in globals before the project lookup form is
        ' created.
        gMousePosX = Windows.Forms.Control.MousePosition.X
        gMousePosY = Windows.Forms.Control.MousePosition.Y
        Dim frmLook As New GUI.Projekt_SEL_PJname_show()
        ' A result of 0 means no project was chosen and the row stays as it was; otherwise the
        ' editor's display text is copied into the Projekt cell.
        If frmLook.ErgPJprojektnr <> 0 Then
            ec_Projekt.Value = frmLook.ErgPJprojektnr
            ProjektFolder.ActiveRow.Cells("Projekt").Value = Me.ec_Projekt.Text
        End If
    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        ' Any runtime error in this handler jumps to err_Work, which shows the error number and
        ' description.
        On Error GoTo err_Work
        Select Case e.Tool.Key

            Case "Löschen"
                If IsNothing(Me.ProjektFolder.ActiveRow) Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in ToolBar")
                    Exit Sub
                End If
                Dim oUSF As New BENUTZER_FLR
                ' The grid can be sorted and skips unresolved links, so the entry is found by
                ' project number and folder ID rather than by row position.
                oUSF = Nothing
                Dim lI As Long
                For lI = 1 To lUSF.Count_BENUTZER_FLR
                    If Convert.ToString(lUSF.Get_BENUTZER_FLR(lI).USFprojektnr) = Convert.ToString(Me.ProjektFolder.ActiveRow.Cells("Projekt").Value) _
                       AndAlso Convert.ToString(lUSF.Get_BENUTZER_FLR(lI).USFfolder) = Convert.ToString(Me.ProjektFolder.ActiveRow.Cells("FolderId").Value) Then
                        oUSF = lUSF.Get_BENUTZER_FLR(lI)
                        Exit For
                    End If
                Next
                ' If no loaded entry matches, for example for a row that was never saved, the same
                ' not-selected message is shown.
                If IsNothing(oUSF) Then
                    MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Löschen")
                Else
                    rC = CStr(MsgBox("Projektordner für » " & oUSF.USFprojektnr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen"))
                    ' Deletion happens only on Yes, and the reload afterwards brings lUSF and the
                    ' grid back in line with the database.
                    If rC = vbYes Then
                        oUSF.Delete_BENUTZER_FLR(oUSF)
                        ProjektFolder_einlesen()
                    End If
                End If


        End Select
        Exit Sub

err_Work:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Fehler in ToolBar")
        Exit Sub

    End Sub
End Class
