' Lists the EINBEHALTE_POS records of one template number in UltraGrid1 and lets the user create,
' edit and delete them. The show method reads the user's permission code, loads the records
' filtered by template and ordered by EAPeanr, and copies each one into a DataTable bound to the
' grid, turning code fields into their descriptions. Toolbar clicks, double-clicks and keys go to
' Update_Record or Delete_record. These find the record by the active row's ListIndex in
' mEINBEHALTE_POSListe and reload the list afterwards. Grid layout and toolbar settings come from
' a per-user file before a config default, and are saved per user when changed.
Imports GBO
Imports VELLENIA

Public Class Einbehalte_pos_LST_EAPeavorlagenr
    ''' <summary>
    ''' Holds the loaded records; its 1-based positions match the DataTable rows because the rows
    ''' are added in list order.
    ''' </summary>
    Public mEINBEHALTE_POSListe As New EINBEHALTE_POSListe
    ''' <summary>
    ''' Remembered so that reloads after an edit or delete use the same filter; when empty,
    ''' Update_Record refuses to create a new position.
    ''' </summary>
    Private lEAPeavorlagenr As String
    ''' <summary>
    ''' Permission code: "0" stops the list from loading, "2" allows create, edit and delete, and
    ''' "1" opens the detail form under the display title.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Kept across calls so the columns are defined only once; each reload clears only its rows.
    ''' </summary>
    Private dT As New DataTable

    Public Sub Einbehalte_pos_LST_EAPeavorlagenr_show(ByVal nAnfang As String)
        lEAPeavorlagenr = nAnfang
        On Error GoTo L0
        gSec = A_BO.GetSecurity(syKonstanten.gWinUser, "EINBEHALTE_POS")
        ' Exiting here leaves whatever the grid showed before.
        If gSec = "0" Then Exit Sub

        ' Clear drops the rows but keeps the columns, so the column block below runs only on the
        ' first call.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Vorlage", GetType(System.String))
            dT.Columns.Add("Nr.", GetType(System.Int64))
            dT.Columns.Add("Bezeichnung", GetType(System.String))
            dT.Columns.Add("Abzugsart", GetType(System.String))
            dT.Columns.Add("Prozentsatz", GetType(System.Decimal))
            dT.Columns.Add("Anwendung", GetType(System.String))
            dT.Columns.Add("BerechnungsbasisTR", GetType(System.String))
            dT.Columns.Add("Berechnungsbasis SR", GetType(System.String))
            dT.Columns.Add("geändert am", GetType(System.DateTime))
            dT.Columns.Add("geändert von", GetType(System.String))
        End If

        syKonstanten.gSQLlimit = ""
        ' The filter is passed through shared globals; single quotes are doubled, so a template
        ' O'X becomes 'O''X' in the SQL literal.
        syKonstanten.gSQLwhere = "WHERE EAPeavorlagenr = '" & Replace(nAnfang, "'", "''") & "' ORDER BY EAPeanr"
        mEINBEHALTE_POSListe.Load_EINBEHALTE_POS_Liste(syKonstanten.gSQLlimit, syKonstanten.gSQLwhere)
        ' The list is 1-based; an empty result gives zero passes and an empty grid.
        For i As Integer = 1 To CInt(mEINBEHALTE_POSListe.Count_EINBEHALTE_POS)
            Dim pos As New EINBEHALTE_POS
            pos = mEINBEHALTE_POSListe.Get_EINBEHALTE_POS(i)
            Dim myRow As DataRow

            myRow = dT.NewRow()
            myRow.Item("Vorlage") = pos.EAPeavorlagenr
            myRow.Item("Nr.") = pos.EAPeanr
            myRow.Item("Bezeichnung") = pos.EAPbezeichnung
            ' Stored codes are replaced by their description from the named code table, so the
            ' grid shows text rather than the raw code.
            myRow.Item("Abzugsart") = A_BO.LadeCodebezeichnung("ABZUGSART", pos.EAPabzugsart, "A")
            myRow.Item("Prozentsatz") = pos.EAPprozent
            myRow.Item("Anwendung") = A_BO.LadeCodebezeichnung("BEZUGSGROESSE", pos.EAPbezugsgroesse, "A")
            myRow.Item("BerechnungsbasisTR") = A_BO.LadeCodebezeichnung("BERECHNUNGSBASIS", pos.EAPberbastr, "A")
            myRow.Item("Berechnungsbasis SR") = A_BO.LadeCodebezeichnung("BERECHNUNGSBASIS", pos.EAPberbassr, "A")
            ' Dates not after 1 Jan 1900 count as unset and leave the cell DBNull.
            If pos.EAPaeda > #1/1/1900# Then myRow.Item("geändert am") = pos.EAPaeda
            myRow.Item("geändert von") = pos.EAPaeuser
            dT.Rows.Add(myRow)
        Next i

        UltraGrid1.DataSource = dT
        ' No row is active after a reload, so edit and delete need a fresh selection.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[Default]

        Exit Sub
L0:
        ' Any error in loading ends here, and the grid may be partly filled.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in EINBEHALTE_POS_LST_show")
    End Sub
    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick

        On Error GoTo L0

        ' The keys must match the tool keys in the toolbar definition; delete checks permission
        ' inside Delete_record.
        Select Case e.Tool.Key
            Case "Neu"
                If gSec = "2" Then Update_Record("NEW") Else MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung EINBEHALTE_POS")

            Case "Ändern"
                If gSec = "2" Then Update_Record("UPD") Else MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung EINBEHALTE_POS")

            Case "Löschen"
                Delete_record()

            Case "Spalten"
                Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

        End Select
        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    ''' <summary>
    ''' No permission check here; with gSec "1" the detail form opens under the display title.
    ''' </summary>
    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Update_Record("UPD")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim LayoutFile1, LayoutFile2 As String
        ' The per-user file takes precedence over the shared config default.
        LayoutFile1 = syKonstanten.gPath + "\config\" + Me.Name + ".layout"
        LayoutFile2 = syKonstanten.gUserApplPath + "\" + Me.Name + ".layout"

        If syFunktionen.FileExists(LayoutFile2) Then
            UltraGrid1.DisplayLayout.LoadFromXml(LayoutFile2)
        ElseIf syFunktionen.FileExists(LayoutFile1) Then
            UltraGrid1.DisplayLayout.LoadFromXml(LayoutFile1)
        End If

        ' Toolbar
        Dim ToolbarFile1, ToolbarFile2 As String
        ToolbarFile1 = syKonstanten.gPath + "\config\" + Me.Name + ".toolbar"
        ToolbarFile2 = syKonstanten.gUserApplPath + "\" + Me.Name + ".toolbar"

        If syFunktionen.FileExists(ToolbarFile2) Then
            Me.Toolbar.LoadFromXml(ToolbarFile2)
        ElseIf syFunktionen.FileExists(ToolbarFile1) Then
            Me.Toolbar.LoadFromXml(ToolbarFile1)
        End If

        Toolbar.DockAreaAppearance = syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = syKonstanten.gappGridRow
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim LayoutFile As String
        LayoutFile = syKonstanten.gUserApplPath + "\" + Me.Name + ".layout"
        ' Saving after a column move writes the per-user file, which is loaded first next time.
        UltraGrid1.DisplayLayout.SaveAsXml(LayoutFile, Infragistics.Win.UltraWinGrid.PropertyCategories.All)
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim ToolbarFile As String
        ToolbarFile = syKonstanten.gUserApplPath + "\" + Me.Name + ".toolbar"
        Toolbar.SaveAsXml(ToolbarFile, True)
    End Sub


    Private Sub Update_Record(ByVal nModus As String)
        Dim pEINBEHALTE_POS As New EINBEHALTE_POS
        Dim nZeile As String
        Dim rVorlage As String
        Dim rPOSNr As Long

        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record") : Exit Sub
            ' ListIndex is 0-based and the list is 1-based, so the first grid row (ListIndex 0)
            ' maps to position 1.
            nZeile = UltraGrid1.ActiveRow.ListIndex + 1
            pEINBEHALTE_POS = mEINBEHALTE_POSListe.Get_EINBEHALTE_POS(nZeile)
            rVorlage = pEINBEHALTE_POS.EAPeavorlagenr
            rPOSNr = pEINBEHALTE_POS.EAPeanr
        Else
            If Len(lEAPeavorlagenr) = 0 Then MsgBox("Zuerst muß eine Vorlage ausgewählt werden", MsgBoxStyle.Critical, "Position erstellen") : Exit Sub
            rVorlage = lEAPeavorlagenr
            ' Position number 0 asks Read_EINBEHALTE_POS for a new record under the current
            ' template.
            rPOSNr = 0
        End If

        pEINBEHALTE_POS = pEINBEHALTE_POS.Read_EINBEHALTE_POS(rVorlage, rPOSNr)
        Dim EINBEHALTE_POS_Args As New EINBEHALTE_POS_Args(pEINBEHALTE_POS)

        Dim frmWin As New FormWindow
        Dim EINBEHALTE_POS_DTL As New EINBEHALTE_POS_DTL
        EINBEHALTE_POS_DTL.EINBEHALTE_POS_DTL_show("", EINBEHALTE_POS_Args, lEAPeavorlagenr)
        frmWin.Controls.Add(EINBEHALTE_POS_DTL)
        If nModus = "NEW" Then frmWin.Text = "   Neuanlage"
        If nModus = "UPD" Then frmWin.Text = "   Ändern"
        ' Set last, so a read-only user sees the display title in both modes.
        If gSec = "1" Then frmWin.Text = "   Anzeige"
        frmWin.ShowDialog()
        frmWin.Dispose()

        ' The list is reloaded only when the shared gCmdRC equals "ok" after the dialog closes.
        If syKonstanten.gCmdRC = "ok" Then Einbehalte_pos_LST_EAPeavorlagenr_show(lEAPeavorlagenr)
    End Sub

    Private Sub Delete_record()
        If gSec <> "2" Then MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung EINBEHALTE_POS") : Exit Sub

        If UltraGrid1.ActiveRow Is Nothing Then MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar") : Exit Sub

        Dim pEINBEHALTE_POS As New EINBEHALTE_POS
        pEINBEHALTE_POS = mEINBEHALTE_POSListe.Get_EINBEHALTE_POS(UltraGrid1.ActiveRow.ListIndex + 1)

        ' The prompt names the position by its description before anything is deleted.
        syKonstanten.rC = MsgBox("Position » " & pEINBEHALTE_POS.EAPbezeichnung & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")
        If syKonstanten.rC = vbYes Then
            pEINBEHALTE_POS.Delete_EINBEHALTE_POS(pEINBEHALTE_POS)
            ' Reloading rebuilds the grid and list so row positions stay aligned after the
            ' removal.
            Einbehalte_pos_LST_EAPeavorlagenr_show(lEAPeavorlagenr)
        End If
    End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Keys are ignored when no row is active, so Delete and Enter never reach the handlers
        ' without a selection.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then Delete_record()
        If e.KeyCode = Keys.Enter Then Update_Record("UPD")
    End Sub
End Class
