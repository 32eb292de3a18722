''' <summary>
''' Lists rate records (code, date, rate, changed on, changed by) in an Infragistics grid and lets
''' the user add, edit or delete them, depending on the permission level read for "WCODE".
''' Wcode_LST_WCDwcode_show loads mWcodeListe ordered by code and then newest date, and copies each
''' entry into a DataTable bound to the grid. Handlers map the grid's 0-based ListIndex to the
''' list's 1-based index and call Update_Record or Delete_record, which reload the list after a
''' confirmed change. Grid and toolbar layouts load from a per-user file, or else from a default
''' config file, and are saved back to the per-user file when changed.
''' </summary>
Public Class Wcode_LST_WCDwcode
#Region "Deklarationen"

    ''' <summary>
    ''' Raised by a grid click, carrying the WCODE behind the active row.
    ''' </summary>
    Public Event Wcode_LST_WCDwcode_Click As Wcode_LST_WCDwcode_EventHandler
    ''' <summary>
    ''' Its 1-based entry order matches the grid's row order, which every row-to-record lookup below
    ''' relies on.
    ''' </summary>
    Public mWcodeListe As New GBO.WCODEListe
    ''' <summary>
    ''' Keeps the argument of the last show call so reloads after an edit or delete pass the same
    ''' value.
    ''' </summary>
    Dim lWCDwcode As String
    ''' <summary>
    ''' Permission level: "0" stops loading, only "2" allows new, change and delete, and "1" titles
    ''' the detail window "Anzeige".
    ''' </summary>
    Dim gSec As String

    ''' <summary>
    ''' Reused across reloads: Clear empties the rows but keeps the columns, so the columns are
    ''' added only on the first call.
    ''' </summary>
    Dim dT As New DataTable

#End Region

    Public Sub Wcode_LST_WCDwcode_show(ByVal nAnfang As String)
        lWCDwcode = nAnfang

        ' Any runtime error below jumps to the handler, which shows the error number and text.
        On Error GoTo Error_Handler
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "WCODE")
        ' With no permission the method returns before the grid is filled.
        If gSec = "0" Then
            Exit Sub
        End If

        dT.Clear()

        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Währung", GetType(String))
            dT.Columns.Add("Datum", GetType(Date))
            dT.Columns.Add("Kurs", GetType(Decimal))
            dT.Columns.Add("geändert am", GetType(Date))
            dT.Columns.Add("geändert von", GetType(String))
        End If

        ' Sets shared globals that Load_WCODE_Liste receives. The sort order fixes which list
        ' index each grid row maps to.
        VELLENIA.syKonstanten.gSQLlimit = ""
        VELLENIA.syKonstanten.gSQLwhere = "ORDER BY WCDwcode, WCDdatum DESC"
        mWcodeListe.Load_WCODE_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

        Dim tCount As Integer = mWcodeListe.Count_WCODE
        Dim gZ6 As Integer

        ' Get_WCODE is indexed from 1, so list entry k becomes table row k-1.
        For gZ6 = 1 To tCount
            Dim tWCODE As New GBO.WCODE
            tWCODE = mWcodeListe.Get_WCODE(gZ6)

            Dim tNewRow As DataRow = dT.NewRow
            tNewRow.Item("Währung") = tWCODE.WCDwcode
            tNewRow.Item("Datum") = tWCODE.WCDdatum
            tNewRow.Item("Kurs") = tWCODE.WCDwkurs

            ' Dates on or before 1 Jan 1900 are left unset, so the cell shows empty rather than
            ' that date.
            If tWCODE.WCDaeda > #1/1/1900# Then tNewRow.Item("geändert am") = tWCODE.WCDaeda
            tNewRow.Item("geändert von") = tWCODE.WCDaeuser

            dT.Rows.Add(tNewRow)

        Next
        UltraGrid1.DataSource = dT
        ' Nothing is preselected after a load. The click and key handlers do nothing until the
        ' user picks a row.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Exit Sub
Error_Handler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Wcode_LST_show")
    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo Error_Handler
        Select Case e.Tool.Key

            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Wcode")
                    Exit Sub
                End If
                Update_Record("NEW")

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Wcode")
                    Exit Sub
                End If
                Update_Record("UPD")

            ' Delete_record does its own permission check.
            Case "Löschen"
                Delete_record()

            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True
        End Select
        Exit Sub
Error_Handler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub
    Private Sub UltraGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.Click
        Dim lID As String
        Dim lWDCwcode As New GBO.WCODE

        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub

        ' ListIndex is 0-based, so the third row (ListIndex 2) reads Get_WCODE(3).
        lID = UltraGrid1.ActiveRow.ListIndex + 1

        lWDCwcode = mWcodeListe.Get_WCODE(lID)
        Dim tWCODE_Args As New WCODE_Args(lWDCwcode)
        RaiseEvent Wcode_LST_WCDwcode_Click(Me, tWCODE_Args)

    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Opens the selected row in edit mode. Update_Record titles the window "Anzeige" when gSec
        ' is "1".
        Update_Record("UPD")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' The per-user layout file wins over the default file in the config folder. If neither
        ' exists, the grid keeps its designed layout.
        Dim tFilePathAndName_default As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim tFilePathAndName_user As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        If VELLENIA.syFunktionen.FileExists(tFilePathAndName_user) Then
            Me.UltraGrid1.DisplayLayout.LoadFromXml(tFilePathAndName_user)
        ElseIf VELLENIA.syFunktionen.FileExists(tFilePathAndName_default) Then
            Me.UltraGrid1.DisplayLayout.LoadFromXml(tFilePathAndName_default)
        End If

        tFilePathAndName_default = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        tFilePathAndName_user = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        If VELLENIA.syFunktionen.FileExists(tFilePathAndName_user) Then
            Me.Toolbar.LoadFromXml(tFilePathAndName_user)
        ElseIf VELLENIA.syFunktionen.FileExists(tFilePathAndName_default) Then
            Me.Toolbar.LoadFromXml(tFilePathAndName_default)
        End If

        Me.Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim tFilePathAndName_user As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' Saving to the per-user path makes this column order the one loaded next time.
        UltraGrid1.DisplayLayout.SaveAsXml(tFilePathAndName_user, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim tFilePathAndName_user As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Toolbar changes go to the per-user file, which InitializeLayout prefers on the next
        ' load.
        Toolbar.SaveAsXml(tFilePathAndName_user, True)
    End Sub

    ''' <summary>
    ''' nModus is "NEW" or "UPD". The record is read by key and date, shown modally, and the list
    ''' reloads if gCmdRC is "ok".
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim lID As String

        Dim tWcode As New GBO.WCODE
        Dim tKey As String
        Dim tDat As Date

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            lID = UltraGrid1.ActiveRow.ListIndex + 1
            tWcode = mWcodeListe.Get_WCODE(lID)
            tKey = tWcode.WCDwcode
            tDat = tWcode.WCDdatum
        Else
            ' A new record is read with an empty key and today's date.
            tKey = ""
            tDat = Now.Date
        End If
        ' The record is re-read by code and date so the dialog works on stored values rather than
        ' the cached list entry.
        tWcode = tWcode.Read_WCODE(tKey, tDat)
        Dim tWcode_Args As New WCODE_Args(tWcode)

        Dim tFormWindow As New FormWindow
        Dim tWcode_DTL As New GUI.WCODE_DTL
        tWcode_DTL.WCODE_DTL_show("", tWcode_Args)
        tFormWindow.Controls.Add(tWcode_DTL)

        If nModus = "NEW" Then tFormWindow.Text = "   Neuanlage"
        If nModus = "UPD" Then tFormWindow.Text = "   Ändern"
        ' Checked after the mode titles so that read-only users always see "Anzeige".
        If gSec = "1" Then tFormWindow.Text = "   Anzeige"

        tFormWindow.ShowDialog()
        ' The window is disposed right after the modal dialog closes.
        tFormWindow.Dispose()

        If VELLENIA.syKonstanten.gCmdRC = "ok" Then Wcode_LST_WCDwcode_show(lWCDwcode)

    End Sub
    Private Sub Delete_record()
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Wcode")
            Exit Sub
        End If
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim tWCODE As New GBO.WCODE
        tWCODE = mWcodeListe.Get_WCODE(UltraGrid1.ActiveRow.ListIndex + 1)

        ' The answer goes into the shared global rC and is compared with MsgBoxResult.Yes.
        VELLENIA.syKonstanten.rC = MsgBox("Kurs » " & tWCODE.WCDwcode & " | " & tWCODE.WCDdatum.ToShortDateString & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")

        If VELLENIA.syKonstanten.rC = MsgBoxResult.Yes Then
            tWCODE.Delete_WCODE(tWCODE)
            ' Reloading rebuilds the grid so row indices match mWcodeListe again.
            Wcode_LST_WCDwcode_show(lWCDwcode)
        End If
    End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Delete and Enter act only on a selected row, routing to delete or edit.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Windows.Forms.Keys.Delete Then
            Delete_record()
        End If
        If e.KeyCode = Windows.Forms.Keys.Enter Then
            Update_Record("UPD")
        End If
    End Sub
End Class
