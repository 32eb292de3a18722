''' <summary>
''' Lists business-case templates in a grid and lets the user create, edit and soft-delete them.
''' Gfall_vorlage_LST_GVLgfvorlagenr_show reads the user's security level and loads every template
''' whose number is at least the given start number into mGFALL_VORLAGEListe. It copies each record
''' into the reused DataTable and binds that table to the grid. Grid clicks, double-clicks, keys and
''' toolbar tools all map the active row back into the list with ListIndex + 1, then call
''' Update_Record or Delete_Record or raise the click event. After a successful edit or delete, the
''' list is reloaded from the start number stored in lGVLgfvorlagenr.
''' </summary>
Public Class Gfall_vorlage_LST_GVLgfvorlagenr
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Raised on a grid click and after a delete, carrying the affected record wrapped in
    ''' GFALL_VORLAGE_Args.
    ''' </summary>
    Public Event Gfall_vorlage_LST_GVLgfvorlagenr_Click As Gfall_vorlage_LST_GVLgfvorlagenr_EventHandler

    ''' <summary>
    ''' Holds the loaded records with 1-based positions in the same order as the DataTable rows, so
    ''' a row's ListIndex + 1 finds its record.
    ''' </summary>
    Public mGFALL_VORLAGEListe As New GBO.GFALL_VORLAGEListe

    ''' <summary>
    ''' Start number of the last load, reused by Update_Record and Delete_Record so a reload shows
    ''' the same range.
    ''' </summary>
    Private lGVLgfvorlagenr As Long
    ''' <summary>
    ''' Security level: "0" stops loading, "1" titles the detail dialog "Anzeige", and "2" is
    ''' required for the new, change and delete tools.
    ''' </summary>
    Private gSec As String
    ''' <summary>
    ''' Kept for the control's lifetime: its columns are created once and only its rows are cleared
    ''' on each load.
    ''' </summary>
    Private dT As New DataTable

    Public Sub Gfall_vorlage_LST_GVLgfvorlagenr_show(ByVal nAnfang As Long)

        ' Stored before the security check, so even a refused load changes the range that later
        ' reloads use.
        lGVLgfvorlagenr = nAnfang

        On Error GoTo Err_

        gSec = GBO.A_BO.GetSecurity(VELLENIA.syKonstanten.gWinUser, "GFALL_VORLAGE")
        ' With level "0" the method returns early, leaving the grid with whatever it showed
        ' before.
        If gSec = "0" Then Exit Sub


        dT.Clear()

        ' Clear removes rows but keeps columns, so this branch runs only on the first load.
        If dT.Columns.Count = 0 Then
            dT.Columns.Add("Vorlage", GetType(System.Int64))
            dT.Columns.Add("Sort", GetType(System.String))
            dT.Columns.Add("Kategorie", GetType(System.String))
            dT.Columns.Add("Bezeichnung", GetType(System.String))
            dT.Columns.Add("Wiedervorlage Tage", GetType(System.Int64))
            dT.Columns.Add("Aktivitätsart", GetType(System.String))
            dT.Columns.Add("interne Vorlage", GetType(System.Boolean))
            dT.Columns.Add("Bereich", GetType(System.String))
            dT.Columns.Add("Projekt", GetType(System.Int64))
            dT.Columns.Add("Bemerkungen", GetType(System.String))
            dT.Columns.Add("gelöscht", GetType(System.String))
            dT.Columns.Add("geändert am", GetType(System.DateTime))
            dT.Columns.Add("geändert von", GetType(System.String))
        End If

        VELLENIA.syKonstanten.gSQLlimit = ""
        ' Example: nAnfang = 100 gives "WHERE GVLgfvorlagenr >= 100 ORDER BY GVLkategorie,
        ' GVLsort, GVLbezeichnung", and this ordering fixes the row-to-list mapping.
        VELLENIA.syKonstanten.gSQLwhere = "WHERE GVLgfvorlagenr >= " & CStr(nAnfang) & " ORDER BY GVLkategorie, GVLsort, GVLbezeichnung"
        mGFALL_VORLAGEListe.Load_GFALL_VORLAGE_Liste(VELLENIA.syKonstanten.gSQLlimit, VELLENIA.syKonstanten.gSQLwhere)

        For i As Integer = 1 To mGFALL_VORLAGEListe.Count_GFALL_VORLAGE
            Dim wGFALL_VORLAGE As New GBO.GFALL_VORLAGE()

            wGFALL_VORLAGE = mGFALL_VORLAGEListe.Get_GFALL_VORLAGE(i)
            Dim row As DataRow = dT.NewRow()
            row("Vorlage") = wGFALL_VORLAGE.GVLgfvorlagenr
            row("Sort") = wGFALL_VORLAGE.GVLsort
            ' Code columns show the looked-up description from LadeCodebezeichnung rather than the
            ' stored code.
            row("Kategorie") = GBO.A_BO.LadeCodebezeichnung("KATEGORIE", wGFALL_VORLAGE.GVLkategorie, "A")
            row("Bezeichnung") = wGFALL_VORLAGE.GVLbezeichnung
            row("Aktivitätsart") = GBO.A_BO.LadeCodebezeichnung("AKTIVITÄTSART", wGFALL_VORLAGE._GVAart, "A")
            row("Wiedervorlage Tage") = wGFALL_VORLAGE.GVLwvtage
            row("interne Vorlage") = wGFALL_VORLAGE.GVLkzprog
            row("Bemerkungen") = wGFALL_VORLAGE.GVLbemerkung
            ' A value of "*" marks a soft-deleted record; the grid filter and InitializeRow both
            ' test for it.
            row("gelöscht") = wGFALL_VORLAGE.GVLloek
            row("Bereich") = GBO.A_BO.LadeCodebezeichnung("BEREICH", wGFALL_VORLAGE.GVLbereich, "A")
            row("Projekt") = wGFALL_VORLAGE.GVLprojektnr
            ' Dates on or before 1/1/1900 are left as DBNull, so the cell stays empty.
            If wGFALL_VORLAGE.GVLaeda > #1/1/1900# Then row("geändert am") = wGFALL_VORLAGE.GVLaeda
            row("geändert von") = wGFALL_VORLAGE.GVLaeuser

            dT.Rows.Add(row)

        Next i

        UltraGrid1.DataSource = dT
        ' Clearing the active row means the click, change and delete actions need the user to
        ' select a row again after each load.
        UltraGrid1.ActiveRow = Nothing

        'Filter löschen
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("gelöscht").FilterConditions.Clear()
        ' Hides soft-deleted rows after each load; the "Filter löschen" tool removes this filter
        ' and shows them highlighted.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("gelöscht").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.NotEquals, "*")

        Exit Sub

Err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in GFALL_VORLAGE_LST_show")

    End Sub

    Private Sub Toolbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Toolbar.ToolClick
        On Error GoTo Err_

        ' Tool keys must match the keys in the toolbar layout loaded in InitializeLayout.
        Select Case e.Tool.Key
            Case "Neu"
                If gSec <> "2" Then MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VORLAGE") : Exit Sub
                Update_Record("NEW")
            Case "Ändern"
                If gSec <> "2" Then MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VORLAGE") : Exit Sub
                Update_Record("UPD")
            Case "Löschen"
                ' Delete_Record performs its own rights and selection checks.
                Delete_Record()
            Case "Spalten"
                Call VELLENIA.Systemfunktionen.ShowSpaltenAuswahlDialog(Me.ParentForm, UltraGrid1)

            Case "Toolbar anzeigen"
                Toolbar.Visible = True
                Toolbar.Toolbars("Toolbar").Visible = True

            Case "Filter löschen"
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()

            Case "Aktualisieren"
                ' Reloads from 0, which also resets the stored start number to 0 for later
                ' reloads.
                Gfall_vorlage_LST_GVLgfvorlagenr_show(0)

        End Select

        Exit Sub

Err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, "Fehler in ToolBar")

    End Sub


    Private Sub UltraGrid1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid1.Click
        Dim vGFALL_VORLAGEnr As Long
        Dim wGFALL_VORLAGE As New GBO.GFALL_VORLAGE

        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        ' ListIndex is the row's position in the bound DataTable, filled in list order, so adding
        ' 1 gives the 1-based list position even when the grid is sorted.
        vGFALL_VORLAGEnr = UltraGrid1.ActiveRow.ListIndex + 1

        wGFALL_VORLAGE = mGFALL_VORLAGEListe.Get_GFALL_VORLAGE(vGFALL_VORLAGEnr)
        Dim e2 As New GFALL_VORLAGE_Args(wGFALL_VORLAGE)
        RaiseEvent Gfall_vorlage_LST_GVLgfvorlagenr_Click(Me, e2)
    End Sub


    Private Sub UltraGrid1_DoubleClickRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickRowEventArgs) Handles UltraGrid1.DoubleClickRow
        Update_Record("UPD")
    End Sub

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        ' A layout saved in the user's folder takes precedence over the default layout in the
        ' application config folder.
        Dim _SourceLayout As String = VELLENIA.syKonstanten.gPath & "\config\Gfall_vorlage_LST_GVLgfvorlagenr.layout"
        Dim _UserLayout As String = VELLENIA.syKonstanten.gUserApplPath & "\Gfall_vorlage_LST_GVLgfvorlagenr.layout"

        If VELLENIA.syFunktionen.FileExists(_UserLayout) Then
            UltraGrid1.DisplayLayout.LoadFromXml(_UserLayout)
        Else
            If VELLENIA.syFunktionen.FileExists(_SourceLayout) Then UltraGrid1.DisplayLayout.LoadFromXml(_SourceLayout)
        End If


        Dim _SourceToolbar As String = VELLENIA.syKonstanten.gPath & "\config\Gfall_vorlage_LST_GVLgfvorlagenr.toolbar"
        Dim _UserToolbar As String = VELLENIA.syKonstanten.gUserApplPath & "\Gfall_vorlage_LST_GVLgfvorlagenr.toolbar"

        If VELLENIA.syFunktionen.FileExists(_UserToolbar) Then
            Toolbar.LoadFromXml(_UserToolbar)
        Else
            If VELLENIA.syFunktionen.FileExists(_SourceToolbar) Then Toolbar.LoadFromXml(_SourceToolbar)
        End If


        'Headerfarben setzen
        Me.Toolbar.DockAreaAppearance = VELLENIA.syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = VELLENIA.syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = VELLENIA.syKonstanten.gappGridRow


        'Updown in Filterdialog
        Dim wFilterUIProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
        e.Layout.Override.FilterUIProvider = wFilterUIProvider
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons

        With UltraGrid1.DisplayLayout.Bands(0)

            .Columns("interne Vorlage").Header.Caption = "programmgesteuert"
            .Columns("interne Vorlage").ColumnChooserCaption = "programmgesteuert"

            .Columns("Aktivitätsart").Header.Caption = "Aktivitätsart"
            .Columns("Aktivitätsart").ColumnChooserCaption = "Aktivitätsart"
            ' The column is made read-only and hidden only when the loaded layout has not already
            ' set NoEdit, so a saved user layout keeps its own visibility for this column.
            If .Columns("Aktivitätsart").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns("Aktivitätsart").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("Aktivitätsart").Hidden = True
            End If

            If .Columns("Bereich").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns("Bereich").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("Bereich").Hidden = True
            End If

            If .Columns("Projekt").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.NoEdit Then
                .Columns("Projekt").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .Columns("Projekt").Hidden = True
            End If
        End With
    End Sub

    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' Soft-deleted rows get a plain Wheat background so they stand out once the filter is
        ' cleared.
        If e.Row.Cells("gelöscht").Value = "*" Then
            e.Row.Appearance.BackColor = System.Drawing.Color.FromKnownColor(System.Drawing.KnownColor.Wheat)
            e.Row.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        End If
    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim _UserLayout As String = VELLENIA.syKonstanten.gUserApplPath & "\Gfall_vorlage_LST_GVLgfvorlagenr.layout"
        ' Saves the layout to the user's folder on every column move; InitializeLayout prefers
        ' this file the next time.
        UltraGrid1.DisplayLayout.SaveAsXml(_UserLayout, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim _UserToolbar As String = VELLENIA.syKonstanten.gUserApplPath & "\Gfall_vorlage_LST_GVLgfvorlagenr.toolbar"
        ' Saves user toolbar changes to the user's folder, which InitializeLayout loads in
        ' preference to the default toolbar file.
        Toolbar.SaveAsXml(_UserToolbar, True)
    End Sub

    Private Sub Update_Record(ByVal nModus As String)

        Dim wGFALL_VORLAGE As New GBO.GFALL_VORLAGE()
        Dim wID As Long

        ' In UPD mode the template number is taken from the selected list record; NEW mode uses 0.
        If nModus = "UPD" Then
            If UltraGrid1.ActiveRow Is Nothing Then MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Update_Record") : Exit Sub
            wID = UltraGrid1.ActiveRow.ListIndex + 1
            wGFALL_VORLAGE = mGFALL_VORLAGEListe.Get_GFALL_VORLAGE(wID)
            wID = wGFALL_VORLAGE.GVLgfvorlagenr
        Else
            wID = 0
        End If

        ' Reads the record fresh by number, so the dialog shows current stored data rather than
        ' the cached list entry.
        wGFALL_VORLAGE = wGFALL_VORLAGE.Read_GFALL_VORLAGE(wID)

        Dim wGFALL_VORLAGEArgs As New GFALL_VORLAGE_Args(wGFALL_VORLAGE)
        Dim wform As New FormWindow
        Dim MyTemplate As New GFALL_VORLAGE_DTL
        MyTemplate.GFALL_VORLAGE_DTL_show("", wGFALL_VORLAGEArgs)
        wform.Controls.Add(MyTemplate)
        If nModus = "NEW" Then wform.Text = "   Neuanlage"
        If nModus = "UPD" Then wform.Text = "   Ändern"
        ' Level "1" overrides the title; double-click and Enter reach this method without the
        ' level-"2" check that the toolbar applies.
        If gSec = "1" Then wform.Text = "   Anzeige"
        ' Modal, so the reload check below runs only after the dialog closes.
        wform.ShowDialog()
        wform.Dispose()

        'Liste neu laden
        If VELLENIA.syKonstanten.gCmdRC = "ok" Then Me.Gfall_vorlage_LST_GVLgfvorlagenr_show(lGVLgfvorlagenr)

    End Sub


    Private Sub Delete_Record()

        If gSec <> "2" Then MsgBox("Keine Berechtigung für diese Funktion", MsgBoxStyle.OkOnly, "Berechtigung GFALL_VORLAGE") : Exit Sub
        If UltraGrid1.ActiveRow Is Nothing Then MsgBox("Kein Datensatz ausgewählt", MsgBoxStyle.Critical, "Fehler in ToolBar") : Exit Sub

        Dim wGFALL_VORLAGE As New GBO.GFALL_VORLAGE
        wGFALL_VORLAGE = mGFALL_VORLAGEListe.Get_GFALL_VORLAGE(UltraGrid1.ActiveRow.ListIndex + 1)

        VELLENIA.syKonstanten.rC = MsgBox("Geschäftsfall-Vorlage » " & wGFALL_VORLAGE.GVLbezeichnung & " « löschen?", _
        MsgBoxStyle.YesNo, "Löschen bestätigen")

        ' 6 is the Yes result of MsgBox; any other answer cancels.
        If VELLENIA.syKonstanten.rC <> 6 Then Exit Sub

        ' Sets the deletion mark instead of removing the row, so after the reload the filter hides
        ' the record.
        GBO.A_BO.SetLoeschKz("GFALL_VORLAGE", "GVL", "GVLgfvorlagenr = " & CStr(wGFALL_VORLAGE.GVLgfvorlagenr))
        Call Gfall_vorlage_LST_GVLgfvorlagenr_show(lGVLgfvorlagenr)

        wGFALL_VORLAGE.GVLgfvorlagenr = wGFALL_VORLAGE.GVLgfvorlagenr

        ' Listeners receive the record that was just marked, because the reload has already
        ' cleared the active row.
        Dim e As New GFALL_VORLAGE_Args(wGFALL_VORLAGE)
        RaiseEvent Gfall_vorlage_LST_GVLgfvorlagenr_Click(Me, e)

    End Sub

    Private Sub UltraGrid1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        If UltraGrid1.ActiveRow Is Nothing Then Exit Sub
        ' Both keys act only when a row is active; Delete still goes through the rights and
        ' confirmation checks.
        If e.KeyCode = Windows.Forms.Keys.Delete Then Delete_Record()
        If e.KeyCode = Windows.Forms.Keys.Enter Then Me.Update_Record("UPD")
    End Sub
End Class
