' Shows every PROJEKT_EN entry of one project number in an Infragistics grid, newest first, with a
' total row at the end. Users can create, edit or delete entries depending on their security
' level. Projekt_en_LST_PEprojektnr_show fills mPROJEKT_ENListe and a reused DataTable.
' Update_Record and Delete_Record map the active grid row back to that list by position, act on
' the record, then call the show method again to refresh. gSec is only read in the show method, so
' that method must run before any toolbar, key or double-click action.
Imports VELLENIA

Public Class Projekt_en_LST_PEprojektnr
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Filled by the show method; its 1-based positions match the grid's data rows, and
    ''' Update_Record and Delete_Record rely on that match.
    ''' </summary>
    Public mPROJEKT_ENListe As New GBO.PROJEKT_ENListe
    ''' <summary>
    ''' Project number from the last show call; reused for refreshes and as the parent project of
    ''' new entries, where 0 blocks creation.
    ''' </summary>
    Private lPEprojektnr As Long
    ''' <summary>
    ''' Security level for PROJEKT: "0" stops loading, "2" allows changes, "1" shows the detail form
    ''' as display only.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Reused across refreshes; Clear removes only rows, so the columns are added on the first call
    ''' alone.
    ''' </summary>
    Private dT As New DataTable
    Public Sub Projekt_en_LST_PEprojektnr_show(ByVal nAnfang As Long)
        lPEprojektnr = nAnfang
        On Error GoTo Err_Projekt_en_LST_Show
        gSec = GBO.A_BO.GetSecurity(syKonstanten.gWinUser, "PROJEKT")
        ' With level "0" nothing is loaded and the grid keeps its previous contents.
        If gSec = "0" Then Exit Sub

        Dim nBetragGesamt As Double
        Dim nRow As DataRow
        Dim i As Integer
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Id", GetType(System.Int64))
            dT.Columns.Add("Projektnummer", GetType(System.Int64))
            dT.Columns.Add("Datum", GetType(System.DateTime))
            dT.Columns.Add("Betrag", GetType(System.Decimal))
            dT.Columns.Add("Bemerkungen", GetType(String))
            dT.Columns.Add("Änderungsdatum", GetType(System.DateTime))
            dT.Columns.Add("Änderungs-Benutzer", GetType(String))
        End If
        ' Load_PROJEKT_EN_Liste reads the global limit and where strings; sorting by date
        ' descending sets the row order that the index mapping later depends on.
        syKonstanten.gSQLlimit = ""
        syKonstanten.gSQLwhere = "WHERE PEprojektnr = " & nAnfang & " ORDER BY PEdatum DESC"
        mPROJEKT_ENListe.Load_PROJEKT_EN_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)
        ' The list is 1-based, so i runs from 1 to the count.
        For i = 1 To mPROJEKT_ENListe.Count_PROJEKT_EN
            Dim OB_projekt_en As New GBO.PROJEKT_EN
            OB_projekt_en = mPROJEKT_ENListe.Get_PROJEKT_EN(i)
            nRow = dT.NewRow
            nRow("Id") = OB_projekt_en.PEid
            nRow("Projektnummer") = OB_projekt_en.PEprojektnr
            ' Dates not after the cutoff are treated as unset and stay DBNull; the DateTime column
            ' converts the formatted short-date string back to a date.
            If OB_projekt_en.PEdatum > #1/1/1900# Then nRow("Datum") = Format(OB_projekt_en.PEdatum, "d")
            nRow("Betrag") = OB_projekt_en.PEbetrag
            nRow("Bemerkungen") = OB_projekt_en.PEbemerkung
            If OB_projekt_en.PEaeda > #1/1/1900# Then nRow("Änderungsdatum") = Format(OB_projekt_en.PEaeda, "d")
            nRow("Änderungs-Benutzer") = OB_projekt_en.PEaeuser
            dT.Rows.Add(nRow)
            ' Running sum for the total row: amounts 100 and 250.5 give 350.5.
            nBetragGesamt = nBetragGesamt + (OB_projekt_en.PEbetrag)
        Next

        ' The total row gets Id -1, which InitializeRow uses to highlight it; it has no
        ' counterpart in mPROJEKT_ENListe.
        nRow = dT.NewRow
        nRow("Id") = -1
        nRow("Projektnummer") = nAnfang
        nRow("Bemerkungen") = "GESAMT"
        nRow("Betrag") = nBetragGesamt
        dT.Rows.Add(nRow)


        UltraGrid1.DataSource = dT
        ' Clearing the active row means edit and delete need a new selection after each reload.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default
        Exit Sub
Err_Projekt_en_LST_Show:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in PROJEKT_EN_LST_show")
    End Sub
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo Err_ToolBar_Click
        ' Neu and Ändern check the level here; Löschen leaves that check to Delete_Record.
        Select Case e.Tool.Key
            Case "Neu"
                If gSec = "2" Then
                    Update_Record("NEW")
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung PROJEKT_EN")
                End If
            Case "Ändern"
                If gSec = "2" Then
                    Update_Record("UPD")
                Else
                    MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung PROJEKT_EN")
                End If
            Case "Löschen"
                Delete_Record()
            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True
        End Select
        Exit Sub
Err_ToolBar_Click:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
    End Sub

    ''' <summary>
    ''' No security check here; for level "1", Update_Record titles the form as display only.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Update_Record("UPD")
    End Sub
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' A per-user layout file takes precedence over the shared file in the config folder; if
        ' neither exists, the designer layout stays.
        Dim ConfigDatei As String = syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim UserConfigDatei As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        If syFunktionen.FileExists(UserConfigDatei) = True Then
            UltraGrid1.DisplayLayout.LoadFromXml(UserConfigDatei)
        Else
            If syFunktionen.FileExists(ConfigDatei) = True Then
                UltraGrid1.DisplayLayout.LoadFromXml(ConfigDatei)
            End If
        End If

        Dim ToolConfigDatei As String = syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        Dim UserToolConfigDatei As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        If syFunktionen.FileExists(UserToolConfigDatei) = True Then
            Toolbar.LoadFromXml(UserToolConfigDatei)
        Else
            If syFunktionen.FileExists(ToolConfigDatei) = True Then
                Toolbar.LoadFromXml(ToolConfigDatei)
            End If
        End If
        ' Set after loading, so these global appearances override whatever the XML files set.
        Toolbar.DockAreaAppearance = syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = syKonstanten.gappGridRow
    End Sub
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim UserConfigDatei As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' Each column move overwrites the per-user layout file, which InitializeLayout prefers the
        ' next time.
        UltraGrid1.DisplayLayout.SaveAsXml(UserConfigDatei, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim Userconfigdatei As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(Userconfigdatei, True)
    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' The total row is recognised by its Id of -1.
        If e.Row.Cells("Id").Value = -1 Then
            e.Row.Cells("Bemerkungen").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Row.Cells("Betrag").Appearance.BackColor = Color.LightYellow
            e.Row.Cells("Betrag").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        End If
    End Sub

    Private Sub Update_Record(ByVal nModus As String)
        Dim OB_projekt_en As New GBO.PROJEKT_EN
        Dim lProjekt_en As Long

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' ListIndex is 0-based while the list is 1-based: ListIndex 0 maps to
            ' Get_PROJEKT_EN(1), the newest entry.
            lProjekt_en = UltraGrid1.ActiveRow.ListIndex + 1
            OB_projekt_en = mPROJEKT_ENListe.Get_PROJEKT_EN(lProjekt_en)
            ' If the list yields Nothing for that position, no form opens.
            If IsNothing(OB_projekt_en) Then
                Exit Sub
            End If
            ' The position is replaced by the record's Id so that Read_PROJEKT_EN can fetch the
            ' record.
            lProjekt_en = OB_projekt_en.PEid
        Else
            If lPEprojektnr = 0 Then
                MsgBox("Zuerst muß ein Projekt ausgewählt werden", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' Id 0 is passed to Read_PROJEKT_EN for a new entry; the detail form receives the
            ' project number separately.
            lProjekt_en = 0
        End If
        OB_projekt_en = OB_projekt_en.Read_PROJEKT_EN(lProjekt_en)
        Dim o As New PROJEKT_EN_Args(OB_projekt_en)
        Dim nForm As New FormWindow
        Dim projekt_en As New PROJEKT_EN_DTL
        projekt_en.PROJEKT_EN_DTL_show("", o, lPEprojektnr)
        nForm.Controls.Add(projekt_en)
        If nModus = "NEW" Then nForm.Text = "   Neuanlage"
        If nModus = "UPD" Then nForm.Text = "   Ändern"
        ' Level "1" overrides the title chosen by mode.
        If gSec = "1" Then nForm.Text = "   Anzeige"
        nForm.ShowDialog()
        nForm.Dispose()
        ' gCmdRC is a global result string; only "ok" reloads the list for the same project
        ' number.
        If syKonstanten.gCmdRC = "ok" Then
            Projekt_en_LST_PEprojektnr_show(lPEprojektnr)
        End If
    End Sub
    Private Sub Delete_Record()
        ' Only level "2" continues; the empty branch is the allowed case.
        If gSec = "2" Then
        Else
            MsgBox("Keine Berechtigung für diese Funktion", , "Berechtigung PROJEKT_EN")
            Exit Sub
        End If
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If
        Dim OB_projekt_en As New GBO.PROJEKT_EN
        OB_projekt_en = mPROJEKT_ENListe.Get_PROJEKT_EN(UltraGrid1.ActiveRow.ListIndex + 1)
        If IsNothing(OB_projekt_en) Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
            Exit Sub
        Else
            ' The MsgBox result is kept in the global rC as a numeric string and compared with
            ' vbYes through VB's implicit conversion.
            syKonstanten.rC = CStr(CInt(MsgBox("Datensatz » " & OB_projekt_en.PEid & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")))
            If syKonstanten.rC = vbYes Then
                OB_projekt_en.Delete_PROJEKT_EN(OB_projekt_en)
                ' Reloads so the grid and mPROJEKT_ENListe stay aligned after the delete.
                Projekt_en_LST_PEprojektnr_show(lPEprojektnr)
            End If
        End If
    End Sub
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Keys act only when a row is active: Delete runs the confirmed delete, and Return opens
        ' the edit form.
        If UltraGrid1.ActiveRow Is Nothing Then
            Exit Sub
        End If
        If e.KeyCode = Keys.Delete Then
            Delete_Record()
        End If
        If e.KeyCode = Keys.Return Then
            Update_Record("UPD")
        End If
    End Sub

End Class
