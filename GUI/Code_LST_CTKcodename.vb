' A user control that lists code groups in a grid, starting from a given code name, and lets the
' user create, edit, view or soft-delete them. Code_LST_CTKcodename_show reads the user's CODE
' security level into gSec and loads matching records into mCODEListe. It copies them into the
' DataTable dT that feeds UltraGrid1. Grid row ListIndex plus one is used as the 1-based position
' in mCODEListe, so the table must keep the list's order. Edits and deletes reload the list from
' the same start name held in lCTKcodename, and clicks raise Code_LST_CTKcodename_Click with the
' chosen record.
Imports VELLENIA

Public Class Code_LST_CTKcodename
    Inherits System.Windows.Forms.UserControl
	Public Event Code_LST_CTKcodename_Click As Code_LST_CTKcodename_EventHandler
    ''' <summary>
    ''' Holds the records currently shown; Get_CODE is 1-based, matching the loop in the show
    ''' method.
    ''' </summary>
    Public mCODEListe As New GBO.CODEListe
	Private lCTKcodename As String
    ''' <summary>
    ''' Security level for "CODE": "0" blocks loading, "1" allows viewing only, and "2" is the only
    ''' level that permits deletion.
    ''' </summary>
    Private gSec As String
	
	''' <summary>
	''' Kept across reloads, so columns are defined once and only rows are cleared on each call.
	''' </summary>
	Private dT As New System.Data.DataTable
	''' <summary>
	''' Stores nAnfang first so later reloads after edit or delete reuse it, even if this call exits
	''' early for security level "0".
	''' </summary>
	Sub Code_LST_CTKcodename_show(ByVal nAnfang As String)
		lCTKcodename = nAnfang

		On Error GoTo L0
		gSec = GBO.A_BO.GetSecurity(syKonstanten.gWinUser, "CODE")

        If gSec = "0" Then Exit Sub
		
		dT.Clear()
		If dT.Columns.Count = 0 Then
			dT.Columns.Add("Bereich", GetType(String))
			dT.Columns.Add("Sort", GetType(String))
			dT.Columns.Add("Art", GetType(String))
			dT.Columns.Add("Value Text 1", GetType(String))
			dT.Columns.Add("Value Text 2", GetType(String))
			dT.Columns.Add("Value Text 3", GetType(String))
			dT.Columns.Add("Value Text 4", GetType(String))
			dT.Columns.Add("Memo Text 1", GetType(String))
			dT.Columns.Add("Value numerisch 1", GetType(String))
			dT.Columns.Add("Value numerisch 2", GetType(String))
			dT.Columns.Add("Value Datum 1", GetType(String))
			dT.Columns.Add("Value Datum 2", GetType(String))
			dT.Columns.Add("Bemerkungen", GetType(String))
			dT.Columns.Add("gelöscht", GetType(String))
			dT.Columns.Add("geändert am", GetType(Date))
			dT.Columns.Add("geändert von", GetType(String))
		End If

		' The query is passed through shared globals; quotes are doubled so a name like O'Neil
		' becomes O''Neil. It selects every code name at or after the start value, sorted.
		syKonstanten.gSQLlimit = ""
        syKonstanten.gSQLwhere = "WHERE CTKcodename >= '" & Replace(nAnfang, "'", "''") & "' ORDER BY CTKcodename"

        mCODEListe.Load_CODE_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)

        Dim i As Integer
		For i = 1 To mCODEListe.Count_CODE
			Dim mCODE As New GBO.CODE
			mCODE = mCODEListe.Get_CODE(i)
			Dim row As System.Data.DataRow = dT.NewRow()
			row("Bereich") = mCODE.CTKcodename
			row("Sort") = mCODE.CTKsort
			' Shows the readable label of the code art rather than its raw key, which the "Art"
			' filter in InitializeLayout compares against.
			row("Art") = GBO.A_BO.LadeCodebezeichnung("CODEART", mCODE.CTKcodeart, "A")
			row("Value Text 1") = mCODE.CTKtxt1
			row("Value Text 2") = mCODE.CTKtxt2
			row("Value Text 3") = mCODE.CTKtxt3
			row("Value Text 4") = mCODE.CTKtxt4
			row("Memo Text 1") = mCODE.CTKmemo1
			row("Value numerisch 1") = mCODE.CTKnum1
			row("Value numerisch 2") = mCODE.CTKnum2
			row("Value Datum 1") = mCODE.CTKdat1
			row("Value Datum 2") = mCODE.CTKdat2
			row("Bemerkungen") = mCODE.CTKbemerkung
			row("gelöscht") = mCODE.CTKloek
			' Dates at or before 1 Jan 1900 leave the cell empty instead of showing a placeholder
			' date.
			If mCODE.CTKaeda > #1/1/1900# Then row("geändert am") = mCODE.CTKaeda
			row("geändert von") = mCODE.CTKaeuser
			dT.Rows.Add(row)
        Next
        Me.UltraGrid1.DataSource = dT
        ' Clears the selection, so edit and delete need the user to pick a row again after each
        ' reload.
        Me.UltraGrid1.ActiveRow = Nothing
        Exit Sub
L0:
		MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in CODE_LST_show")
	End Sub

    Private Sub Toolbar_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo L19
        Select Case e.Tool.Key
            Case "Neu"
                ' Levels "0", "1" and empty are refused here. Double-click and Enter reach
                ' Update_Record without this check, where level "1" opens the dialog in display
                ' mode.
                If gSec = "0" OrElse gSec = "1" OrElse gSec = "" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung CODE")
                    Exit Sub
                End If
                Update_Record("NEW")
            Case "Ändern"
                If gSec = "0" OrElse gSec = "1" OrElse gSec = "" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung CODE")
                    Exit Sub
                End If
                Update_Record("UPD")
            Case "Löschen"
                Delete_record()
            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, Me.UltraGrid1)
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars.Item("Toolbar").Visible = True

            Case "Eigene Felder"
                ' The mouse position is stored in shared globals before the dialog objects are
                ' constructed.
                syKonstanten.gMousePosX = Control.MousePosition.X
                syKonstanten.gMousePosY = Control.MousePosition.Y
                Dim SHfldref As New Fldref_LST_FLDnr_show
                GBO.A_BO.InitZusatzfelder()

            Case "Dokumentordner"
                syKonstanten.gMousePosX = Control.MousePosition.X
                syKonstanten.gMousePosY = Control.MousePosition.Y
                Dim SHOrdnerTree As New OrdnerTree_show

            Case "Programmoptionen"
                syKonstanten.gMousePosX = Control.MousePosition.X
                syKonstanten.gMousePosY = Control.MousePosition.Y
                Dim SHPrgOpt As New Programmoptionen_show

            Case "Filter löschen"
                Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        End Select
        Exit Sub
L19:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    Private Sub UltraGrid1_MouseClick(sender As Object, e As MouseEventArgs) Handles UltraGrid1.MouseClick
        ' Finds the grid row under the click point; clicks on headers or empty space give no row
        ' and are ignored.
        Dim h_rowUIElement As Infragistics.Win.UltraWinGrid.RowUIElement = CType(UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
        If h_rowUIElement Is Nothing Then Return
        Dim nRow As String
        Dim mCODE As New GBO.CODE
        ' ListIndex is 0-based while the list is 1-based, so grid row 0 maps to Get_CODE(1).
        nRow = h_rowUIElement.Row.ListIndex + 1
        mCODE = mCODEListe.Get_CODE(nRow)

        Dim myArgs As New CODE_Args(mCODE)
        RaiseEvent Code_LST_CTKcodename_Click(Me, myArgs)

    End Sub

    Private Sub UltraGrid1_DoubleClickRow(sender As Object, e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Update_Record("UPD")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' A per-user layout file wins over the installation default in the config folder; if
        ' neither exists, the grid keeps its designer layout.
        Dim sFilePath As String = syKonstanten.gPath & "\config\Code_LST_CTKcodename.layout"
        Dim UserFilePath As String = syKonstanten.gUserApplPath & "\Code_LST_CTKcodename.layout"

        Dim DoesFileExist As Boolean = syFunktionen.FileExists(UserFilePath)
        If DoesFileExist = True Then
            Me.UltraGrid1.DisplayLayout.LoadFromXml(UserFilePath)
        Else
            DoesFileExist = syFunktionen.FileExists(sFilePath)
            If DoesFileExist = True Then
                Me.UltraGrid1.DisplayLayout.LoadFromXml(sFilePath)
            End If
        End If

        Dim sFilePathT As String = syKonstanten.gPath & "\config\Code_LST_CTKcodename.toolbar"
        Dim UserFilePathT As String = syKonstanten.gUserApplPath & "\Code_LST_CTKcodename.toolbar"

        Dim DoesFileExistT As Boolean = syFunktionen.FileExists(UserFilePathT)
        If DoesFileExistT = True Then
            Toolbar.LoadFromXml(UserFilePathT)
        Else
            DoesFileExistT = syFunktionen.FileExists(sFilePathT)
            If DoesFileExistT = True Then
                Toolbar.LoadFromXml(sFilePathT)
            End If
        End If

        Toolbar.DockAreaAppearance = syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = syKonstanten.gappGridRow

        ' Applied after any saved layout, so the grid always opens filtered to rows whose Art
        ' label equals "Benutzer" until "Filter löschen" clears it.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Art").FilterConditions.Clear()
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Art").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, "Benutzer")

        Dim fuip As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        e.Layout.Override.FilterUIProvider = fuip
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons


    End Sub

    Private Sub UltraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Rows flagged deleted with "*" stay visible but get a wheat background.
        If e.Row.Cells("gelöscht").Value = "*" Then
            e.Row.Appearance.BackColor = Color.FromKnownColor(KnownColor.Wheat)
            e.Row.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        End If
    End Sub


    ''' <summary>
    ''' Saves groups, sort and filters to the user file that InitializeLayout prefers on the next
    ''' load.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim FilePath As String = syKonstanten.gUserApplPath & "\Code_LST_CTKcodename.layout"
        UltraGrid1.DisplayLayout.SaveAsXml(FilePath, Infragistics.Win.UltraWinGrid.PropertyCategories.Groups Or Infragistics.Win.UltraWinGrid.PropertyCategories.SortedColumns Or Infragistics.Win.UltraWinGrid.PropertyCategories.ColumnFilters)
    End Sub
    Private Sub Toolbar_ToolbarModified(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim FilePathT As String = syKonstanten.gUserApplPath & "\Code_LST_CTKcodename.toolbar"
        Toolbar.SaveAsXml(FilePathT, True)
    End Sub


    ''' <summary>
    ''' nModus "NEW" or "UPD" picks the key to read and the dialog caption; level "1" overrides the
    ''' caption to display mode.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim nkey As String
        Dim mCODE As New GBO.CODE

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' Maps the selected grid row to its list entry, then replaces the index with the
            ' record's code name as the key to read.
            nkey = UltraGrid1.ActiveRow.ListIndex + 1
            mCODE = mCODEListe.Get_CODE(nkey)
            nkey = mCODE.CTKcodename
        Else
            ' New records are read with the key "0" before the detail dialog opens.
            nkey = 0
        End If

        mCODE = mCODE.Read_CODE(nkey)
        Dim myArgs As New CODE_Args(mCODE)

        Dim dlgWindow As New FormWindow
        Dim mDTL As New CODE_DTL
        mDTL.CODE_DTL_show("", myArgs)
        dlgWindow.Controls.Add(mDTL)

        If nModus = "NEW" Then
            dlgWindow.Text = "   Neuanlage"
        End If

        If nModus = "UPD" Then
            dlgWindow.Text = "   Ändern"
        End If

        If gSec = "1" Then
            dlgWindow.Text = "   Anzeige"
        End If

        ' Blocks until the detail dialog closes.
        dlgWindow.ShowDialog()
        dlgWindow.Dispose()

        ' Reloads from the stored start name only when the shared result code reports "ok", so a
        ' cancelled dialog leaves the grid unchanged.
        If syKonstanten.gCmdRC = "ok" Then
            Code_LST_CTKcodename_show(lCTKcodename)
        End If
    End Sub


    Private Sub Delete_record()
        Dim mCODE As New GBO.CODE

        ' Deletion needs level "2", stricter than the checks for new and edit.
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung CODE")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If


        mCODE = mCODEListe.Get_CODE(UltraGrid1.ActiveRow.ListIndex + 1)
        ' Code art "S" needs an extra system right for the Windows user in addition to the CODE
        ' level.
        If mCODE.CTKcodeart = "S" Then
            If GBO.A_BO.ChkBERsystem(VELLENIA.syKonstanten.gWinUser) = False Then
                MsgBox("Keine Berechtigung für Codeart SYSTEM", MsgBoxStyle.OkOnly, "Berechtigung")
                Exit Sub
            End If
        End If

        ' Chr(187) and Chr(171) are the » and « guillemets that wrap the code name in the
        ' question.
        syKonstanten.rC = MsgBox("Codegruppe" & " " & "" & Chr(187) & mCODE.CTKcodename & Chr(171) & " " & "löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If syKonstanten.rC = vbYes Then 'Dann löschen:
            ' Marks the header row in CODE and all position rows in CODE_POS with the same code
            ' name as deleted; rows are flagged rather than removed, which is why InitializeRow
            ' highlights them.
            GBO.A_BO.SetLoeschKz("CODE", "CTK", "CTKcodename ='" & Replace(mCODE.CTKcodename, "'", "''") & "'")
            GBO.A_BO.SetLoeschKz("CODE_POS", "CTP", "CTPcodename ='" & Replace(mCODE.CTKcodename, "'", "''") & "'")

            ' Reloads before raising the event, so listeners receive the record that was just
            ' marked while the grid already shows the new state.
            Code_LST_CTKcodename_show(lCTKcodename)

            mCODE.CTKcodename = mCODE.CTKcodename
            Dim myArgs As New CODE_Args(mCODE)
            RaiseEvent Code_LST_CTKcodename_Click(Me, myArgs)
        End If

    End Sub


    Private Sub UltraGrid1_KeyDown(sender As Object, e As KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Keys are ignored without a selected row. Delete and Enter then reuse the toolbar paths
        ' for delete and edit.
        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If

        If e.KeyCode = Keys.Delete Then
            Delete_record()
        End If

        If e.KeyCode = Keys.Enter Then
            Update_Record("UPD")
        End If


    End Sub

End Class
