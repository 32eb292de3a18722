' Lists the special-wish entries of one contract in an Infragistics grid and routes the user's
' view, edit and delete actions on them. Kvertrag_swk_LST_KSKvertragsnr_show must run first: it
' stores the contract number and the permission level gSec, loads the records into
' mKvertrag_swkListe, copies them into a DataTable bound to the grid, and raises the click event.
' Grid clicks, toolbar buttons and keys map the active row back to its list entry via ListIndex +
' 1, then call Update_Record or Delete_Record. Both of these reload the list through show after a
' change. Grid layout and toolbar are persisted per user as XML files.
Imports Infragistics.Win.UltraWinGrid
Public Class Kvertrag_swk_LST_KSKvertragsnr
    Inherits System.Windows.Forms.UserControl
    Public Event Kvertrag_swk_LST_KSKvertragsnr_Click As Kvertrag_swk_LST_KSKvertragsnr_EventHandler
    ''' <summary>
    ''' Holds the loaded records in 1-based order; DataTable rows are added in the same order, so a
    ''' grid row's ListIndex + 1 addresses its list entry.
    ''' </summary>
    Public mKvertrag_swkListe As New GBO.KVERTRAG_SWKListe
    Private lKSKvertragsnr As Long
    ''' <summary>
    ''' Permission level read in show: "0" blocks the list, "2" is needed for new and delete, and
    ''' "1" marks the edit dialog as display only; it stays empty until show runs.
    ''' </summary>
    Private gSec As String
    Private dT As New DataTable
    Dim rKVK As New GBO.KVERTRAG

    Public Sub Kvertrag_swk_LST_KSKvertragsnr_show(ByVal nAnfang As Long)
        lKSKvertragsnr = nAnfang
        ' This runs before On Error is set, so a failure here is not handled by L0.
        rKVK = rKVK.Read_KVERTRAG(lKSKvertragsnr)
        On Error GoTo L0
        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "USRberkvertrag")
        ' Returning here leaves the table and grid with their previous contents and raises no
        ' click event.
        If gSec = "0" Then Exit Sub

        ' The table field survives reloads, so Clear drops only the rows and the columns are
        ' created on the first call only.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Sonderwunsch", GetType(String))
            dT.Columns.Add("Datum", GetType(DateTime))
            dT.Columns.Add("Beschreibung", GetType(String))
            dT.Columns.Add("Einheit", GetType(String))
            dT.Columns.Add("Nettobetrag", GetType(String))
            dT.Columns.Add("MwSt", GetType(String))
            dT.Columns.Add("Bruttobetrag", GetType(String))
        End If

        VELLENIA.syKonstanten.gSQLlimit = ""
        ' The shared globals carry the query to the list loader; the ascending order on KSKswnr
        ' puts the lowest number in grid row 1.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE KSKvertragsnr = " & nAnfang & " ORDER by KSKswnr"
        mKvertrag_swkListe.Load_KVERTRAG_SWK_Liste(VELLENIA.syKonstanten.gSQLlimit, _
                        VELLENIA.syKonstanten.gSQLwhere)

        Dim nKvertrag_swk As GBO.KVERTRAG_SWK
        For i As Integer = 1 To CInt(mKvertrag_swkListe.Count_KVERTRAG_SWK)
            nKvertrag_swk = New GBO.KVERTRAG_SWK
            nKvertrag_swk = mKvertrag_swkListe.Get_KVERTRAG_SWK(i)
            Dim dr As DataRow
            dr = dT.NewRow()
            dr.Item("Sonderwunsch") = nKvertrag_swk.KSKswnr

            ' Dates not after 1910-01-01 leave Datum as DBNull, so the cell shows empty.
            If nKvertrag_swk.KSKdatum > #1/1/1910# Then dr.Item("Datum") = nKvertrag_swk.KSKdatum
            dr.Item("Beschreibung") = nKvertrag_swk.KSKbeschreibung
            dr.Item("Einheit") = nKvertrag_swk.KSKeinheitennr
            ' The amounts are stored as text formatted in the current culture, so 1234.5 becomes
            ' 1,234.50 with English separators, and the grid sorts these columns as strings.
            dr.Item("Nettobetrag") = Format(nKvertrag_swk.KSKnetto, "#,###,##0.00")
            dr.Item("MwSt") = Format(nKvertrag_swk.KSKmwst, "#,###,##0.00")
            dr.Item("Bruttobetrag") = Format(nKvertrag_swk.KSKbrutto, "#,###,##0.00")
            dT.Rows.Add(dr)
            ' Raising the event for the first row lets listeners show a detail without a user
            ' click.
            If i = 1 Then
                Dim ee As New KVERTRAG_SWK_Args(nKvertrag_swk)
                RaiseEvent Kvertrag_swk_LST_KSKvertragsnr_Click(Me, ee)
            End If
        Next
        ' With no records, listeners still get the contract number, paired with special-wish
        ' number 0.
        If mKvertrag_swkListe.Count_KVERTRAG_SWK = 0 Then
            Dim nKrechnungspos As New GBO.KVERTRAG_SWK
            nKrechnungspos.KSKvertragsnr = lKSKvertragsnr
            nKrechnungspos.KSKswnr = 0
            Dim ee As New KVERTRAG_SWK_Args(nKrechnungspos)
            RaiseEvent Kvertrag_swk_LST_KSKvertragsnr_Click(Me, ee)
        End If


        UltraGrid1.DataSource = dT

        ' No row stays active after a reload, so editing and deleting need a fresh selection.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        Exit Sub


L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in Kvertrag_swk_LST_show")
        Exit Sub

    End Sub
    ''' <summary>
    ''' Neu requires gSec "2" and Ändern any value but "0", so an empty gSec before show allows
    ''' Ändern. Löschen does its own check inside Delete_Record.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, _
    ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo L5

        Select Case e.Tool.Key   'Button's Key vergleichen

            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Kvertrag_swk")
                    Exit Sub
                End If
                Update_Record("NEW")

            Case "Ändern"
                If gSec = "0" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Kaufvertrag")
                    Exit Sub
                End If
                Update_Record("UPD")

            Case "Löschen"
                Delete_Record()

            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)
            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True
        End Select

        Exit Sub
L5:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")
        Exit Sub
    End Sub

    Private Sub UltraGrid1_Click(ByVal sender As Object, _
     ByVal e As System.EventArgs) Handles UltraGrid1.Click
        Dim rKVK_swk As New GBO.KVERTRAG_SWK
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        ' The active row's ListIndex is zero-based, while the list is 1-based.
        Dim nZeile As Long = UltraGrid1.ActiveRow.ListIndex + 1
        rKVK_swk = mKvertrag_swkListe.Get_KVERTRAG_SWK(nZeile)
        Dim ee As New KVERTRAG_SWK_Args(rKVK_swk)
        RaiseEvent Kvertrag_swk_LST_KSKvertragsnr_Click(Me, ee)
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Update_Record("UPD")
    End Sub

    ''' <summary>
    ''' A user layout file under gUserApplPath takes precedence over the template under
    ''' gPath\config; with neither, grid defaults remain. The appearances and MwSt caption are set
    ''' after loading, so they override saved values.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        Dim tPath As String = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim uPath As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"

        If VELLENIA.syFunktionen.FileExists(uPath) Then
            UltraGrid1.DisplayLayout.LoadFromXml(uPath)
        Else
            If VELLENIA.syFunktionen.FileExists(tPath) Then
                UltraGrid1.DisplayLayout.LoadFromXml(tPath)
            End If
        End If

        tPath = VELLENIA.syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        uPath = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"

        If VELLENIA.syFunktionen.FileExists(uPath) Then
            Toolbar.LoadFromXml(uPath)
        Else
            If VELLENIA.syFunktionen.FileExists(tPath) Then
                Toolbar.LoadFromXml(tPath)
            End If
        End If

        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").Header.Caption = VELLENIA.syKonstanten.gMwStTextKurz
        UltraGrid1.DisplayLayout.Bands(0).Columns("MwSt").ColumnChooserCaption = VELLENIA.syKonstanten.gMwStTextKurz
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim uPath As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' The saved file is the user layout that InitializeLayout prefers on the next load.
        UltraGrid1.DisplayLayout.SaveAsXml(uPath, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim uPath As String = VELLENIA.syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        ' The user toolbar file written here is preferred over the template on the next load.
        Toolbar.SaveAsXml(uPath, True)
    End Sub
    ''' <summary>
    ''' In UPD mode the keys come from the active row. In NEW mode they come from a fresh
    ''' KVERTRAG_SWK plus number 0. The record is read, handed to a KVERTRAG_SWK_DTL in a modal
    ''' window, and the list is reloaded only when gCmdRC is "ok" afterwards.
    ''' </summary>
    Private Sub Update_Record(ByVal nModus As String)
        Dim rKVK As New GBO.KVERTRAG_SWK
        Dim nvertragsnr As Long
        Dim nswnr As Long
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If

            Dim nZeile As Long = UltraGrid1.ActiveRow.ListIndex + 1
            rKVK = mKvertrag_swkListe.Get_KVERTRAG_SWK(nZeile)
            nvertragsnr = rKVK.KSKvertragsnr
            nswnr = rKVK.KSKswnr


        Else 'New
            nvertragsnr = rKVK.KSKvertragsnr
            nswnr = 0
        End If

        rKVK = rKVK.Read_KVERTRAG_SWK(nvertragsnr, nswnr)

        Dim ee As New KVERTRAG_SWK_Args(rKVK)
        Dim newForm As New GUI.FormWindow
        Dim newuc As New KVERTRAG_SWK_DTL
        newuc.KVERTRAG_SWK_DTL_show("", ee, lKSKvertragsnr)

        newForm.Controls.Add(newuc)
        If nModus = "UPD" Then
            newForm.Text = "   " & "Ändern"
        End If

        ' This assignment persists, so later Neu and Löschen checks fail until show reads the
        ' permission again.
        If VELLENIA.syKonstanten.gTHpgm Then gSec = "1"
        If gSec = "1" Then newForm.Text = "   " & "Anzeige"
        newForm.ShowDialog()
        newForm.Dispose()

        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Kvertrag_swk_LST_KSKvertragsnr_show(lKSKvertragsnr)
        End If

    End Sub
    ''' <summary>
    ''' Deletion needs gSec "2", a selected row, and no KVERTRAG_SWP entry for this special wish
    ''' whose KSParechnungsnr is above 0 and other than 999999; then the user must confirm.
    ''' </summary>
    Private Sub Delete_Record()
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung Kaufvertrag")
            Exit Sub
        End If
        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim rKVK_swk As New GBO.KVERTRAG_SWK
        Dim nZeile As Long = UltraGrid1.ActiveRow.ListIndex + 1
        rKVK_swk = mKvertrag_swkListe.Get_KVERTRAG_SWK(nZeile)

        Dim rkvp As New GBO.KVERTRAG_SWPListe
        rkvp.Load_KVERTRAG_SWP_Liste("", "WHERE KSPvertragsnr=" & lKSKvertragsnr & " AND KSPswnr = " & rKVK_swk.KSKswnr & " AND KSParechnungsnr > 0 AND KSParechnungsnr <> 999999")
        If rkvp.Count_KVERTRAG_SWP > 0 Then
            MsgBox("Löschen ist nicht möglich, wenn bereits Rechnungen erstellt wurden.", MsgBoxStyle.OkOnly, "Löschen abgelehnt")
            Exit Sub
        End If

        ' The dialog result is kept as text in the shared rC and converted back to compare it with
        ' vbYes.
        VELLENIA.syKonstanten.rC = CStr(CInt(MsgBox("Sonderwunsch » " & rKVK_swk.KSKswnr & " « löschen?", MsgBoxStyle.YesNo, "Löschen bestätigen")))
        If CDbl(VELLENIA.syKonstanten.rC) = vbYes Then
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            rKVK_swk.Delete_KVERTRAG_SWK(rKVK_swk)
            ' Reloading rebuilds the list, so grid rows and list positions match again after the
            ' removal.
            Kvertrag_swk_LST_KSKvertragsnr_show(lKSKvertragsnr)
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If

        Exit Sub
    End Sub

    ''' <summary>
    ''' Delete and Enter act only on a selected row, following the same paths as the toolbar.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, _
                        ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown

        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Keys.Delete Then Delete_Record()
        If e.KeyCode = Keys.Enter Then Update_Record("UPD")

    End Sub

End Class
