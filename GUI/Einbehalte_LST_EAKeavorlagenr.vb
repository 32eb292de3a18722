' Lists EINBEHALTE records in an Infragistics grid, starting from a given template number, and
' lets the user create, edit or flag them for deletion. Einbehalte_LST_EAKeavorlagenr_show must
' run first. It reads the user's permission into gSec, loads mEINBEHALTEListe and fills dT, and
' later handlers rely on these to map a grid row to a list item through ListIndex + 1. Toolbar,
' double-click and key handlers route to Update_Record and Delete_record, which reload the list
' from the stored start value lEAKeavorlagenr after a change. Clicks and deletions raise
' Einbehalte_LST_EAKeavorlagenr_Click with the affected record, and grid and toolbar layouts are
' read from and saved to XML files.
Imports GBO
Imports VELLENIA
Public Class Einbehalte_LST_EAKeavorlagenr
    Public Event Einbehalte_LST_EAKeavorlagenr_Click As Einbehalte_LST_EAKeavorlagenr_EventHandler
    Public mEINBEHALTEListe As GBO.EINBEHALTEListe = New GBO.EINBEHALTEListe
    Private lEAKeavorlagenr As String
    ''' <summary>
    ''' Permission level from GetSecurity: "0" blocks loading, "2" allows new, change and delete,
    ''' and "1" only changes the detail window title to display mode.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Kept across reloads so the grid stays bound to the same table. Its rows are added in list
    ''' order, so a row's ListIndex + 1 is its 1-based list position.
    ''' </summary>
    Private dT As New DataTable

    Sub Einbehalte_LST_EAKeavorlagenr_show(ByVal nAnfang As String)
        ' Stored so that later reloads after an edit or delete use the same start value.
        lEAKeavorlagenr = nAnfang

        On Error GoTo L0

        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "EINBEHALTE")
        If gSec = "0" Then
            Exit Sub
        End If

        Dim i As Integer, anz As Integer
        Dim mEINBEHALTE As GBO.EINBEHALTE
        Dim lRow As DataRow

        ' Clear removes only the rows. Columns are added once, because this method runs again on
        ' every refresh.
        dT.Clear()
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Vorlage", GetType(String))
            dT.Columns.Add("Sort", GetType(Int64))
            dT.Columns.Add("Bezeichnung", GetType(String))
            dT.Columns.Add("Bemerkungen", GetType(String))
            dT.Columns.Add("gelöscht", GetType(String))
            dT.Columns.Add("geändert am", GetType(Date))
            dT.Columns.Add("geändert von", GetType(String))
        End If

        VELLENIA.syKonstanten.gSQLlimit = ""
        ' Quotes in the start value are doubled to stay inside the SQL literal, so O'K becomes
        ' 'O''K'. An empty start gives >= '' and loads every row with a key.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE EAKeavorlagenr >= '" + Replace(nAnfang, "'", "''") + "' ORDER BY EAKsort, EAKeavorlagenr"
        mEINBEHALTEListe.Load_EINBEHALTE_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)
        anz = mEINBEHALTEListe.Count_EINBEHALTE

        ' The list is 1-based, running from 1 to Count_EINBEHALTE.
        For i = 1 To anz
            mEINBEHALTE = New GBO.EINBEHALTE
            mEINBEHALTE = mEINBEHALTEListe.Get_EINBEHALTE(i)

            'InitializeGrid
            lRow = dT.NewRow
            lRow.Item("Vorlage") = mEINBEHALTE.EAKeavorlagenr
            lRow.Item("Sort") = mEINBEHALTE.EAKsort
            lRow.Item("Bezeichnung") = mEINBEHALTE.EAKbezeichnung
            lRow.Item("Bemerkungen") = mEINBEHALTE.EAKtext
            lRow.Item("gelöscht") = mEINBEHALTE.EAKloek
            ' Dates on or before 1900-01-01 leave the cell as DBNull, so the grid shows them
            ' empty.
            If mEINBEHALTE.EAKaeda > #1/1/1900# Then lRow.Item("geändert am") = mEINBEHALTE.EAKaeda
            lRow.Item("geändert von") = mEINBEHALTE.EAKaeuser
            dT.Rows.Add(lRow)
        Next

        UltraGrid1.DataSource = dT
        ' No row is preselected, so Ändern, Löschen and Enter require the user to pick a row
        ' first.
        UltraGrid1.ActiveRow = Nothing
        UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        Exit Sub
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in EINBEHALTE_LST_show")
    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo ErrHandler

        Select Case e.Tool.Key
            Case "Neu"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung EINBEHALTE")
                    Exit Sub
                End If
                Update_Record("NEW")

            Case "Ändern"
                If gSec <> "2" Then
                    MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung EINBEHALTE")
                    Exit Sub
                End If
                Update_Record("UPD")

            Case "Löschen"
                Delete_record()

            Case "Spalten"
                VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Me.Toolbar.Toolbars("Toolbar").Visible = True

            Case "Aktualisieren"
                ' Refresh reloads with an empty start, which also resets lEAKeavorlagenr to "" for
                ' later reloads.
                Einbehalte_LST_EAKeavorlagenr_show("")

        End Select


        Exit Sub
ErrHandler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub

    Private Sub UltraGrid1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles UltraGrid1.MouseClick
        Dim uiElement As Infragistics.Win.UIElement = UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location)
        Dim rowElement As Infragistics.Win.UltraWinGrid.RowUIElement = DirectCast(uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
        If rowElement Is Nothing Then Exit Sub

        Dim positionString As String
        Dim mEINBEHALTE As GBO.EINBEHALTE = New GBO.EINBEHALTE

        ' The grid's 0-based ListIndex becomes the list's 1-based position. For example, the first
        ' row (index 0) maps to Get_EINBEHALTE(1).
        positionString = CType(rowElement.Row.ListIndex + 1, String)

        mEINBEHALTE = mEINBEHALTEListe.Get_EINBEHALTE(positionString)
        Dim args As EINBEHALTE_Args = New EINBEHALTE_Args(mEINBEHALTE)

        ' Listeners receive the record under the clicked row. Clicks outside a row return earlier
        ' without raising the event.
        RaiseEvent Einbehalte_LST_EAKeavorlagenr_Click(Me, args)
    End Sub

    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        ' Unlike the toolbar path, this does not check gSec. A "1" user still reaches the detail
        ' window, titled Anzeige.
        Update_Record("UPD")

    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' The per-user layout takes precedence, and the shared file under gPath\config is the
        ' fallback. If neither exists, the designer layout stays.
        Dim syncfilename As String = VELLENIA.syKonstanten.gPath + "\config\" + Me.Name + ".layout"
        Dim userfilename As String = VELLENIA.syKonstanten.gUserApplPath + "\" + Me.Name + ".layout"

        If VELLENIA.syFunktionen.FileExists(userfilename) Then
            UltraGrid1.DisplayLayout.LoadFromXml(userfilename)

        ElseIf VELLENIA.syFunktionen.FileExists(syncfilename) Then
            UltraGrid1.DisplayLayout.LoadFromXml(syncfilename)

        End If

        Dim syncToolbar As String = VELLENIA.syKonstanten.gPath + "\config\" + Me.Name + ".toolbar"
        Dim userToolbar As String = VELLENIA.syKonstanten.gUserApplPath + "\" + Me.Name + ".toolbar"

        If VELLENIA.syFunktionen.FileExists(userToolbar) Then
            Toolbar.LoadFromXml(userToolbar)
        ElseIf VELLENIA.syFunktionen.FileExists(syncToolbar) Then
            Toolbar.LoadFromXml(syncToolbar)
        End If

        Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader

        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow

    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Rows whose gelöscht cell holds "*" get a flat wheat background.
        If e.Row.Cells("gelöscht").Value = "*" Then
            e.Row.Appearance.BackColor = Color.FromKnownColor(KnownColor.Wheat)
            e.Row.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        End If
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim filename As String = VELLENIA.syKonstanten.gUserApplPath + "\" + Me.Name + ".layout"
        ' Every column move overwrites the per-user layout file, which InitializeLayout prefers on
        ' the next load.
        UltraGrid1.DisplayLayout.SaveAsXml(filename, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim filename As String = VELLENIA.syKonstanten.gUserApplPath + "\" + Me.Name + ".toolbar"
        ' Toolbar changes are saved the same way to the per-user file that InitializeLayout reads
        ' first.
        Toolbar.SaveAsXml(filename, True)
    End Sub

    Private Sub Update_Record(ByVal nModus As String)
        Dim mEINBEHALTE As GBO.EINBEHALTE = New GBO.EINBEHALTE
        Dim i As String
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record")
                Exit Sub
            End If
            ' The variable i first holds the list position, then the record key. For NEW it stays
            ' "", and Read_EINBEHALTE receives that empty key.
            i = UltraGrid1.ActiveRow.ListIndex + 1
            mEINBEHALTE = mEINBEHALTEListe.Get_EINBEHALTE(i)
            i = mEINBEHALTE.EAKeavorlagenr
        Else
            i = ""
        End If

        mEINBEHALTE = mEINBEHALTE.Read_EINBEHALTE(i)

        Dim args As EINBEHALTE_Args = New EINBEHALTE_Args(mEINBEHALTE)

        ' Create an instance of the Form.
        Dim myFormWindowInstance As New FormWindow
        Dim li As New EINBEHALTE_DTL
        li.EINBEHALTE_DTL_show("", args)
        myFormWindowInstance.Controls.Add(li)
        If nModus = "NEW" Then myFormWindowInstance.Text = "   Neuanlage"
        If nModus = "UPD" Then myFormWindowInstance.Text = "   Ändern"
        ' This runs after the mode titles, so for gSec "1" it overrides them.
        If gSec = "1" Then myFormWindowInstance.Text = "   Anzeige"
        ' The window is modal, so the reload check below runs only after the detail form closes.
        myFormWindowInstance.ShowDialog()
        myFormWindowInstance.Dispose()

        ' The grid reloads only when the shared gCmdRC reads "ok" after the dialog. Otherwise the
        ' current rows stay as they are.
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then
            Einbehalte_LST_EAKeavorlagenr_show(lEAKeavorlagenr)
        End If
    End Sub

    Private Sub Delete_record()
        If gSec <> "2" Then
            MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung EINBEHALTE")
            Exit Sub
        End If

        If UltraGrid1.ActiveRow Is Nothing Then
            MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar")
            Exit Sub
        End If

        Dim mEINBEHALTE As GBO.EINBEHALTE = New GBO.EINBEHALTE

        ' The active row is mapped to its list item through the same ListIndex + 1 rule used for
        ' clicks.
        mEINBEHALTE = mEINBEHALTEListe.Get_EINBEHALTE(UltraGrid1.ActiveRow.ListIndex + 1)

        VELLENIA.syKonstanten.rC = MsgBox("Vorlage » " & mEINBEHALTE.EAKeavorlagenr & " « löschen?",
                          MsgBoxStyle.YesNo, "Löschen bestätigen")
        If VELLENIA.syKonstanten.rC = vbYes Then
            ' The table name, the prefix "EAK" and a quote-doubled key condition are passed to
            ' SetLoeschKz.
            GBO.A_BO.SetLoeschKz("EINBEHALTE", "EAK", "EAKeavorlagenr ='" & Replace(mEINBEHALTE.EAKeavorlagenr, "'", "''") & "'")

            ' The reload refills mEINBEHALTEListe, but mEINBEHALTE still holds the record read
            ' before the deletion.
            Einbehalte_LST_EAKeavorlagenr_show(lEAKeavorlagenr)

            Dim args As EINBEHALTE_Args = New EINBEHALTE_Args(mEINBEHALTE)
            ' Listeners receive the record that was just flagged.
            RaiseEvent Einbehalte_LST_EAKeavorlagenr_Click(Me, args)
        End If

    End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        ' Without an active row, both Delete and Enter are ignored. Delete still goes through the
        ' permission check in Delete_record.
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        If e.KeyCode = Windows.Forms.Keys.Delete Then Delete_record()
        If e.KeyCode = Windows.Forms.Keys.Enter Then Update_Record("UPD")
    End Sub

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
