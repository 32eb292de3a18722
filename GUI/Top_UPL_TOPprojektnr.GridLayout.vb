' Sets up and saves the grid and toolbar of this user control. On InitializeLayout it first loads
' a saved XML layout, then applies appearances, a filter row and per-column settings on top of it.
' Moving a column writes the grid layout back to the per-user folder, and changing the toolbar
' writes the toolbar file, so the next InitializeLayout finds them first. InitializeRow locks
' price cells row by row from the row status, the project's price lock and gCustOpt11. KeyDown
' makes the arrow keys move between cells and stay in edit mode.
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen

Partial Public Class Top_UPL_TOPprojektnr
    Inherits System.Windows.Forms.UserControl



    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        ' The source is the shipped default under gPath\config, and the target is the per-user
        ' copy under gUserApplPath that the save handlers write.
        Dim layout_quelle As String
        Dim layout_ziel As String
        ' Project type "M" gets its own layout pair, for example Top_UPL_TOPprojektnr_M.layout
        ' instead of Top_UPL_TOPprojektnr.layout.
        If Not xxProjektart = "M" Then
            layout_quelle = gPath & "\config\Top_UPL_TOPprojektnr.layout"
            layout_ziel = gUserApplPath & "\Top_UPL_TOPprojektnr.layout"
        Else
            layout_quelle = gPath & "\config\Top_UPL_TOPprojektnr_M.layout"
            layout_ziel = gUserApplPath & "\Top_UPL_TOPprojektnr_M.layout"
        End If

        ' Area "MV" overrides the project-type choice, so an M project in area MV still uses the
        ' _MV files.
        If lBereich = "MV" Then
            layout_quelle = gPath & "\config\Top_UPL_TOPprojektnr_MV.layout"
            layout_ziel = gUserApplPath & "\Top_UPL_TOPprojektnr_MV.layout"
        End If


        ' The per-user file wins over the default. If neither exists, the grid keeps its
        ' design-time layout and only the settings below are applied.
        If FileExists(layout_ziel) Then
            UltraGrid1.DisplayLayout.LoadFromXml(layout_ziel)
        Else
            If FileExists(layout_quelle) Then UltraGrid1.DisplayLayout.LoadFromXml(layout_quelle)
        End If

        ' One toolbar file pair serves every project type and area, unlike the layout files.
        Dim toolbar_quelle As String = gPath & "\config\Top_UPL_TOPprojektnr.toolbar"
        Dim toolbar_ziel As String = gUserApplPath & "\Top_UPL_TOPprojektnr.toolbar"

        If FileExists(toolbar_ziel) Then
            Toolbar.LoadFromXml(toolbar_ziel)
        Else
            If FileExists(toolbar_quelle) Then Toolbar.LoadFromXml(toolbar_quelle)
        End If

        Me.Toolbar.DockAreaAppearance = gAppHeader
        Me.grpBottom.Appearance = gAppBottom

        ' Switches the grid to a filter row backed by the support-dialog filter provider, set on
        ' the event's layout object.
        Dim uDef As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider
        e.Layout.Override.FilterUIProvider = uDef
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow
        UltraGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        UltraGrid1.DisplayLayout.Override.RowSizingArea = Infragistics.Win.UltraWinGrid.RowSizingArea.EntireRow

        ' Activates the first row and its second cell (index 1). With no rows, ActiveRow stays
        ' Nothing and no cell is activated.
        UltraGrid1.ActiveRow = UltraGrid1.GetRow(Infragistics.Win.UltraWinGrid.ChildRow.First)
        If UltraGrid1.ActiveRow IsNot Nothing Then
            UltraGrid1.ActiveCell = UltraGrid1.ActiveRow.Cells(1)
        End If

        ' Most blocks below test a property value that the column lacks before it is first
        ' configured. Once a loaded layout carries that value, the block is skipped, so the user's
        ' saved visibility and settings are kept. Lines outside such guards run on every load and
        ' override the loaded layout.
        With UltraGrid1.DisplayLayout.Bands(0)
            .ColumnFilters.ClearAllFilters()


            ' The "####" format marks Übergabe as configured. On first setup it is hidden and left
            ' for the user to show through the column chooser.
            If .Columns("Übergabe").Format <> "####" Then
                .Columns("Übergabe").ColumnChooserCaption = "Übergabe"
                .Columns("Übergabe").Header.Caption = "Übergabe"
                .Columns("Übergabe").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                .Columns("Übergabe").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                .Columns("Übergabe").Format = "####"
                .Columns("Übergabe").Hidden = True
            End If

            ' Filtering on Übergabe is re-enabled on every load, whatever the loaded layout says.
            .Columns("Übergabe").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            If .Columns("Terr.box m²").Format <> "##,##0.00" Then
                .Columns("Terr.box m²").ColumnChooserCaption = "Terr.box m²"
                .Columns("Terr.box m²").Header.Caption = "Terr.box m²"
                .Columns("Terr.box m²").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Terr.box m²").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                .Columns("Terr.box m²").Format = "##,##0.00"
                .Columns("Terr.box m²").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Terr.box m²").Hidden = True
            End If

            ' Has no guard, so the "VFL m²" caption, right alignment and two-decimal format are
            ' reapplied on every load.
            .Columns("WFL m²").ColumnChooserCaption = "VFL m²"
            .Columns("WFL m²").Header.Caption = "VFL m²"
            .Columns("WFL m²").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            .Columns("WFL m²").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
            .Columns("WFL m²").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Columns("WFL m²").Format = "##,##0.00"

            'Mehrzeilige Spalte
            If Not .Columns("Bemerkung").CellMultiLine = Infragistics.Win.DefaultableBoolean.True Then
                ' CellMultiLine = True marks the remark column as configured; it is first made
                ' multiline, editable, unfilterable and hidden.
                .Columns("Bemerkung").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Bemerkung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                .Columns("Bemerkung").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
                .Columns("Bemerkung").Hidden = True
            End If

            ' Hides PJWBF and removes it from the column chooser. Once it is hidden, the user
            ' cannot show it again through the chooser.
            If Not .Columns("PJWBF").Hidden Then
                .Columns("PJWBF").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("PJWBF").Hidden = True
            End If

            ' For this and the following guarded columns, AllowRowFiltering still at Default means
            ' the column was never configured, because every block sets it to an explicit value.
            If .Columns("Mietverwaltung").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default Then
                .Columns("Mietverwaltung").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Mietverwaltung").Hidden = True
            End If

            ' Country captions are set on every load, so they replace any caption stored in the
            ' layout. "D" and "IT" rename Grundbuchsanteile, and "CH" renames Parifiz.
            If rPJ.PJland = "D" Then
                .Columns("Grundbuchsanteile").ColumnChooserCaption = "ME-Anteile"
                .Columns("Grundbuchsanteile").Header.Caption = "ME-Anteile"
            End If

            If rPJ.PJland = "IT" Then
                .Columns("Grundbuchsanteile").ColumnChooserCaption = "1000stel"
                .Columns("Grundbuchsanteile").Header.Caption = "1000stel"
            End If

            If rPJ.PJland = "CH" Then
                .Columns("Parifiz.").ColumnChooserCaption = "STWEG-Nr"
                .Columns("Parifiz.").Header.Caption = "STWEG-Nr"
            End If

            ' The price-difference and portal columns get the same first-time setup: hidden,
            ' unfiltered, right-aligned, format "##,###,##0.00".
            If .Columns("VK-Brutto +/-").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default Then
                .Columns("VK-Brutto +/-").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("VK-Brutto +/-").Hidden = True
                .Columns("VK-Brutto +/-").Format = "##,###,##0.00"
                .Columns("VK-Brutto +/-").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            If .Columns("VK-Netto +/-").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default Then
                .Columns("VK-Netto +/-").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("VK-Netto +/-").Hidden = True
                .Columns("VK-Netto +/-").Format = "##,###,##0.00"
                .Columns("VK-Netto +/-").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            If .Columns("VK-Brutto Portal").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default Then
                .Columns("VK-Brutto Portal").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("VK-Brutto Portal").Hidden = True
                .Columns("VK-Brutto Portal").Format = "##,###,##0.00"
                .Columns("VK-Brutto Portal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("VK-Brutto Portal").Header.Caption = "VK-Brutto Portal"
                .Columns("VK-Brutto Portal").ColumnChooserCaption = "VK-Brutto Portal"
            End If

            If .Columns("VK-Netto Portal").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default Then
                .Columns("VK-Netto Portal").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("VK-Netto Portal").Hidden = True
                .Columns("VK-Netto Portal").Format = "##,###,##0.00"
                .Columns("VK-Netto Portal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("VK-Netto Portal").Header.Caption = "VK-Netto Portal"
                .Columns("VK-Netto Portal").ColumnChooserCaption = "VK-Netto Portal"
            End If


            If .Columns("Zubehör Brutto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default Then
                .Columns("Zubehör Brutto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Zubehör Brutto").Hidden = True
                .Columns("Zubehör Brutto").Format = "##,###,##0.00"
                .Columns("Zubehör Brutto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            If .Columns("Zubehör Netto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default Then
                .Columns("Zubehör Netto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Zubehör Netto").Hidden = True
                .Columns("Zubehör Netto").Format = "##,###,##0.00"
                .Columns("Zubehör Netto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End If

            ' Rate uses a shorter mask, "###,##0.00", but otherwise follows the same first-time
            ' pattern.
            If .Columns("Rate").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default Then
                .Columns("Rate").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Rate").Format = "###,##0.00"
                .Columns("Rate").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Rate").Hidden = True
            End If

            ' Runs after the guarded blocks, so it hides the columns even when a saved layout had
            ' shown them. With gCustOpt11 "1" or "2" the +/- columns stay available. Any other
            ' value hides them and removes them from the chooser.
            If gCustOpt11 <> "1" And gCustOpt11 <> "2" Then
                .Columns("VK-Brutto +/-").Hidden = True
                .Columns("VK-Brutto +/-").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("VK-Netto +/-").Hidden = True
                .Columns("VK-Netto +/-").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            End If

            ' Only gCustOpt11 = "2" keeps the accessory columns. For example, "1" keeps the +/-
            ' columns but hides and excludes both Zubehör columns.
            If gCustOpt11 <> "2" Then
                .Columns("Zubehör Brutto").Hidden = True
                .Columns("Zubehör Brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Zubehör Netto").Hidden = True
                .Columns("Zubehör Netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            End If

            ' StatusText is shown as "Status" and is read-only; it is the only guarded column here
            ' whose filtering is set to True.
            If .Columns("StatusText").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default Then
                .Columns("StatusText").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
                .Columns("StatusText").Hidden = True
                .Columns("StatusText").Header.Caption = "Status"
                .Columns("StatusText").ColumnChooserCaption = "Status"
                .Columns("StatusText").CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End If


        End With
    End Sub


    ''' <summary>
    ''' Saves the layout whenever a column position changes, so the next InitializeLayout loads it
    ''' instead of the shipped default.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged

        Dim layout_quelle As String

        ' The file is picked by area here: "VK" uses the project-type files, and any area other
        ' than "VK" writes the _MV file.
        If lBereich = "VK" Then
            If Not xxProjektart = "M" Then
                layout_quelle = gUserApplPath & "\Top_UPL_TOPprojektnr.layout"
            Else
                layout_quelle = gUserApplPath & "\Top_UPL_TOPprojektnr_M.layout"
            End If

        Else
            layout_quelle = gUserApplPath & "\Top_UPL_TOPprojektnr_MV.layout"
        End If

        ' Only bands, sort columns and column filters are written. Appearances such as gappGridHdr
        ' are not stored and are reapplied on load.
        UltraGrid1.DisplayLayout.SaveAsXml(layout_quelle, Infragistics.Win.UltraWinGrid.PropertyCategories.Bands Or Infragistics.Win.UltraWinGrid.PropertyCategories.SortedColumns Or Infragistics.Win.UltraWinGrid.PropertyCategories.ColumnFilters)

    End Sub

    ''' <summary>
    ''' Writes the modified toolbar to the single per-user toolbar file that InitializeLayout reads
    ''' first.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim toolbar_quelle As String = gUserApplPath & "\Top_UPL_TOPprojektnr.toolbar"

        Toolbar.SaveAsXml(toolbar_quelle, True)

    End Sub

    ''' <summary>
    ''' The arrow keys move between cells while keeping the grid in edit mode, instead of the arrows
    ''' acting inside the editor.
    ''' </summary>
    Private Sub UltraGrid1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid1.KeyDown
        Select Case e.KeyValue
            ' The order matters. Leaving edit mode commits the current cell, then the move
            ' happens, e.Handled stops the grid's own handling of the key, and edit mode resumes
            ' in the new cell.
            Case Keys.Up
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell, False, False)
                e.Handled = True
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
            Case Keys.Down
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell, False, False)
                e.Handled = True
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
            Case Keys.Right
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
                ' Right and Left use tab navigation, so they follow the grid's tab order rather
                ' than plain cell adjacency.
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.NextCellByTab, False, False)
                e.Handled = True
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)
            Case Keys.Left
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.ExitEditMode, False, False)
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.PrevCellByTab, False, False)
                e.Handled = True
                UltraGrid1.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.EnterEditMode, False, False)

        End Select
    End Sub

    ''' <summary>
    ''' Runs for each row as it is initialized and only ever sets cells to NoEdit. The three checks
    ''' add up, so a row can be locked by several of them at once.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        ' A row whose Status cell is "4" has all ten sales price cells locked: list, difference,
        ' actual, portal and accessory, in both gross and net.
        If e.Row.Cells("Status").Value = "4" Then

            e.Row.Cells("VK-Brutto").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells("VK-Brutto +/-").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells("VK-Brutto IST").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells("VK-Brutto Portal").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells("Zubehör Brutto").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

            e.Row.Cells("VK-Netto").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells("VK-Netto +/-").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells("VK-Netto IST").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells("VK-Netto Portal").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells("Zubehör Netto").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit


        End If
        ' With the project's price lock set to "J", only the base VK-Brutto and VK-Netto cells are
        ' locked, on every row.
        If rPJ.PJprsperre = "J" Then

            e.Row.Cells("VK-Brutto").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit


            e.Row.Cells("VK-Netto").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit


        End If

        ' Any gCustOpt11 value other than "N" makes the actual-price (IST) cells read-only, so "1"
        ' and "2" also lock them.
        If gCustOpt11 <> "N" Then
            e.Row.Cells("VK-Brutto IST").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit

            e.Row.Cells("VK-Netto IST").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit


        End If

    End Sub
End Class
