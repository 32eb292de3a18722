' Shows the units of a project in an Infragistics grid and handles how that grid looks, filters,
' exports and persists its layout, in either the "VK" or the "MV" area held in lBereich. Choosing
' a project, by typing a number and pressing Enter or through the picker dialog, reads it into
' rPJm. In "VK" a change of project type is stored in xxProjektart, which resets dT and reapplies
' the column layout before Top_LST_TOPprojektnr_show loads the rows. The row handler then formats
' each row, and column moves or toolbar changes are saved to per-user files under gUserApplPath.
' The Excel exporter handlers adjust culture, image cells and True/False values, and VKnettoPortal
' derives a rounded net price from a gross one.
Imports CrystalDecisions.CrystalReports.Engine
Imports GBO.clsExcelformatierung
Imports VELLENIA
Imports VELLENIA.syKonstanten
Imports VELLENIA.syFunktionen
Imports Infragistics.Win.UltraWinGrid

Partial Public Class Top_LST_TOPprojektnr
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Loads a saved grid layout, then forces which columns are hidden and which appear in the
    ''' column chooser for the current area and project type. The forcing runs after LoadFromXml so
    ''' that these rules win over whatever the layout file contains. It must run again whenever
    ''' xxProjektart changes, because "M" projects and other projects expose different columns.
    ''' </summary>
    Private Sub Ultragrid1_InitializeLayout_manuell()
        Dim Layoutdatei1 As String
        Dim Layoutdatei As String
        ' Layout paths are built only outside "MV". The "_M" files keep a separate layout for
        ' projects whose type is "M".
        If lBereich <> "MV" Then ' bei Mieteranzeige in Vermietungsauswahl kein Layout laden,
            If xxProjektart <> "M" Then ' es sei denn es handelt sich um ein Monument Projekt
                Layoutdatei1 = gPath & "\config\Top_LST_TOPprojektnr.layout"
                Layoutdatei = gUserApplPath & "\Top_LST_TOPprojektnr.layout"
            Else
                Layoutdatei1 = gPath & "\config\Top_LST_TOPprojektnr_M.layout"
                Layoutdatei = gUserApplPath & "\Top_LST_TOPprojektnr_M.layout"
            End If
        End If
        ' The per-user file in gUserApplPath is preferred, and the shipped default under
        ' gPath\config is used only when the user has none.
        If syFunktionen.FileExists(Layoutdatei) Then
            UltraGrid1.DisplayLayout.LoadFromXml(Layoutdatei)
        Else
            If syFunktionen.FileExists(Layoutdatei1) Then
                UltraGrid1.DisplayLayout.LoadFromXml(Layoutdatei1)
            End If
        End If

        With UltraGrid1.DisplayLayout.Bands(0)

            ' In the "MV" area, or for "M" projects, the price, subsidy, contract and buyer
            ' columns are hidden and also removed from the column chooser, so the user cannot show
            ' them again.
            If lBereich = "MV" Or xxProjektart = "M" Then
                .Columns("Parifiz.").Hidden = True
                .Columns("Parifiz.").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Einheit TG").Hidden = True
                .Columns("Einheit TG").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Einheit Keller").Hidden = True
                .Columns("Einheit Keller").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("VK-Brutto").Hidden = True
                .Columns("VK-Brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("VK-Brutto +/-").Hidden = True
                .Columns("VK-Brutto +/-").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("VK-Brutto IST").Hidden = True
                .Columns("VK-Brutto IST").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Zubehör Brutto").Hidden = True
                .Columns("Zubehör Brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("VK-Netto").Hidden = True
                .Columns("VK-Netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("VK-Netto +/-").Hidden = True
                .Columns("VK-Netto +/-").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("VK-Netto IST").Hidden = True
                .Columns("VK-Netto IST").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Zubehör Netto").Hidden = True
                .Columns("Zubehör Netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("EUR/m² brutto").Hidden = True
                .Columns("EUR/m² brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("EUR/m² netto").Hidden = True
                .Columns("EUR/m² netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("EUR/m² NFL brutto").Hidden = True
                .Columns("EUR/m² NFL brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("EUR/m² NFL netto").Hidden = True
                .Columns("EUR/m² NFL netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("WBF").Hidden = True
                .Columns("WBF").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("WBF Betrag").Hidden = True
                .Columns("WBF Betrag").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Sonst.Förderung").Hidden = True
                .Columns("Sonst.Förderung").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Vertragstyp").Hidden = True
                .Columns("Vertragstyp").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Käufer").Hidden = True
                .Columns("Käufer").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            End If

            ' The address, description and rent columns are only meaningful for "M" projects, so
            ' elsewhere they are hidden and locked out of the chooser.
            If xxProjektart <> "M" Then
                .Columns("Strasse").Hidden = True
                .Columns("Strasse").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Land").Hidden = True
                .Columns("Land").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Plz").Hidden = True
                .Columns("Plz").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Ort").Hidden = True
                .Columns("Ort").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Objektart").Hidden = True
                .Columns("Objektart").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Bezeichnung").Hidden = True
                .Columns("Bezeichnung").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Beschreibung").Hidden = True
                .Columns("Beschreibung").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Auftraggeber").Hidden = True
                .Columns("Auftraggeber").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Miete brutto").Hidden = True
                .Columns("Miete brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Miete netto").Hidden = True
                .Columns("Miete netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("BK brutto").Hidden = True
                .Columns("BK brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("BK netto").Hidden = True
                .Columns("BK netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Miete+BK brutto").Hidden = True
                .Columns("Miete+BK brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
                .Columns("Miete+BK netto").Hidden = True
                .Columns("Miete+BK netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
            Else
                ' For "M" projects these columns return to the chooser, but their Hidden state is
                ' left as the loaded layout set it, so the user's own choice of visibility is
                ' kept.
                .Columns("Strasse").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                .Columns("Land").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                .Columns("Plz").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                .Columns("Ort").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                .Columns("Objektart").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                .Columns("Bezeichnung").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                .Columns("Beschreibung").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                .Columns("Auftraggeber").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                .Columns("Miete brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                .Columns("Miete netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                .Columns("BK brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                .Columns("BK netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                .Columns("Miete+BK brutto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False
                .Columns("Miete+BK netto").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.False

            End If
        End With
    End Sub
    ''' <summary>
    ''' Runs once for each row the grid initializes and styles that row. Rows whose "gelöscht" cell
    ''' holds "*" get a plain wheat background, with the gradient switched off so the color shows
    ''' evenly.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles UltraGrid1.InitializeRow
        If e.Row.Cells.Item("gelöscht").Value = "*" Then
            e.Row.Appearance.BackColor = Color.Wheat
            e.Row.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        End If

        'Sperre automatische Nachkommastellen
        If lBereich <> "MV" Then
            ' The EUR/m² columns are read-only and right-aligned. The format "###,###" shows no
            ' decimals, so 3456.78 displays as 3,457 with the culture's group separator, and 0
            ' displays as an empty cell. Column.Format is a column property, so setting it from
            ' every row only repeats the same value.
            e.Row.Cells.Item("EUR/m² brutto").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells.Item("EUR/m² brutto").Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Row.Cells.Item("EUR/m² brutto").Column.Format = "###,###"
            e.Row.Cells.Item("EUR/m² netto").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells.Item("EUR/m² netto").Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Row.Cells.Item("EUR/m² netto").Column.Format = "###,###"
            e.Row.Cells.Item("EUR/m² NFL brutto").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells.Item("EUR/m² NFL brutto").Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Row.Cells.Item("EUR/m² NFL brutto").Column.Format = "###,###"
            e.Row.Cells.Item("EUR/m² NFL netto").Activation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            e.Row.Cells.Item("EUR/m² NFL netto").Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Row.Cells.Item("EUR/m² NFL netto").Column.Format = "###,###"
        End If

        'Mieteranteil
        e.Row.Cells.Item("Grundbuchsanteile").Column.Format = "##,###.#####"

        ' Any "WWvktop" value other than "N" sets the two portal price cells of that row in
        ' italics.
        If e.Row.Cells.Item("WWvktop").Value <> "N" Then
            e.Row.Cells.Item("VK-Brutto Portal").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
            e.Row.Cells.Item("VK-Netto Portal").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
        End If

    End Sub

    ''' <summary>
    ''' Saves the layout after every column move, so the next Ultragrid1_InitializeLayout_manuell
    ''' call picks it up from the user folder. "VK" writes the same file name the loader reads for
    ''' the project type. Every other area writes the "_MV" file. The numeric PropertyCategories
    ''' mask limits which layout parts are written.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(sender As Object, e As AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim nfLayoutdatei As String
        If lBereich = "VK" Then
            If xxProjektart <> "M" Then
                nfLayoutdatei = gUserApplPath & "\Top_LST_TOPprojektnr.layout"
            Else
                nfLayoutdatei = gUserApplPath & "\Top_LST_TOPprojektnr_M.layout"
            End If
        Else
            nfLayoutdatei = gUserApplPath & "\Top_LST_TOPprojektnr_MV.layout"
        End If
        UltraGrid1.DisplayLayout.SaveAsXml(nfLayoutdatei, CType(2324, PropertyCategories))

    End Sub

    ''' <summary>
    ''' Persists any user customization of the toolbar to a per-user file whenever it is modified.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim toolbarDatei As String = gUserApplPath & "\Top_LST_TOPprojektnr.toolbar"
        Toolbar.SaveAsXml(toolbarDatei, True)
    End Sub

    ''' <summary>
    ''' Makes F4 in the project number box open the project picker, just as the editor button does.
    ''' The key is still passed to the base class afterwards, so normal processing continues.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.F4
                If txtPROJEKTNR.Focused = True Then
                    ' The handler ignores its arguments, so the empty sender and Nothing for the
                    ' event args are enough here.
                    txtPROJEKTNR_EditorButtonClick("", Nothing)
                End If
        End Select
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Opens the project picker and, if a project was chosen, switches the control to that project
    ''' and reloads the list. The mouse position is stored in shared globals before the dialog is
    ''' created.
    ''' </summary>
    Private Sub txtPROJEKTNR_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtPROJEKTNR.EditorButtonClick
        gMousePosX = MousePosition.X
        gMousePosY = MousePosition.Y
        Dim frmPJ As New Projekt_SEL_PJname_show
        ' ErgPJname stays empty when nothing was picked. Its length is then zero, which counts as
        ' False, and the handler does nothing.
        If Len(frmPJ.ErgPJname) Then
            txtPROJEKTNR.SelectAll()
            txtPROJEKTNR.Text = frmPJ.ErgPJprojektnr
            rPJm = rPJm.Read_PROJEKT(txtPROJEKTNR.Value)
            ' An unknown number gives an empty PROJEKT object instead of Nothing, so later member
            ' access on rPJm does not fail.
            If rPJm Is Nothing Then rPJm = New GBO.PROJEKT
            If lBereich = "VK" Then
                ' The layout is rebuilt only on the first load or when the project type really
                ' changes. dT is reset first so no rows from the previous type stay in the grid.
                If xxProjektart = "" Or xxProjektart <> frmPJ.ErgProjektart Then
                    dT = New DataTable
                    xxProjektart = frmPJ.ErgProjektart
                    Ultragrid1_InitializeLayout_manuell()
                End If
            End If
            ' Hides the Bereich selector and resets it to "0", the value the Bereich filter
            ' handler treats as no filter.
            txtBereich.Visible = False
            lblBereich.Visible = False
            txtBereich.Text = "0"
            Event2CTL(txtPROJEKTNR.Value)
            Top_LST_TOPprojektnr_show(txtPROJEKTNR.Value, lBereich, txtSUBE.Text)
        End If
    End Sub

    Private Sub txtPROJEKTNR_GotFocus(sender As Object, e As EventArgs) Handles txtPROJEKTNR.GotFocus
        txtPROJEKTNR.SelectAll()
    End Sub

    ''' <summary>
    ''' A blank or "0" entry is normalized to the number 0 when focus leaves, so Value is never left
    ''' empty.
    ''' </summary>
    Private Sub txtPROJEKTNR_Leave(sender As Object, e As EventArgs) Handles txtPROJEKTNR.Leave
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If
    End Sub
    ''' <summary>
    ''' Enter loads the typed project. The same blank-to-0 normalization runs on every key, so the
    ''' Value &gt; 0 test below always sees a number.
    ''' </summary>
    Private Sub txtPROJEKTNR_KeyDown(sender As Object, e As KeyEventArgs) Handles txtPROJEKTNR.KeyDown
        If Trim(txtPROJEKTNR.Text) = "" Or Trim(txtPROJEKTNR.Text) = "0" Then
            txtPROJEKTNR.Text = "0"
            txtPROJEKTNR.Value = 0
        End If
        If e.KeyCode = Keys.Enter Then
            txtPROJEKTNR.SelectAll()
            ' A positive number must resolve to a project with a name. Otherwise a message appears
            ' and nothing is loaded. A 0 means all projects and shows "(alle)" as the name.
            If txtPROJEKTNR.Value > 0 Then
                rPJm = rPJm.Read_PROJEKT(txtPROJEKTNR.Value)
                If rPJm Is Nothing Then rPJm = New GBO.PROJEKT
                txtPJNAME.Text = rPJm.PJname
                If txtPJNAME.Text = "" Then
                    MsgBox("Projektnummer ungültig", MsgBoxStyle.Exclamation, "Auswahl Projekt")
                    Exit Sub
                End If

                ' Only the "VK" area depends on the project type. The layout is rebuilt only when
                ' the type is first set or differs from the current one, the same rule the picker
                ' path uses.
                If lBereich = "VK" Then
                    Dim zProjektart1 As String = rPJm.PJprojektart
                    If xxProjektart = "" Or xxProjektart <> zProjektart1 Then
                        dT = New DataTable
                        xxProjektart = zProjektart1
                        Ultragrid1_InitializeLayout_manuell()
                    End If
                End If
            Else
                txtPJNAME.Text = "(alle)"
            End If
            Event2CTL(txtPROJEKTNR.Value)
            Top_LST_TOPprojektnr_show(txtPROJEKTNR.Value, lBereich, txtSUBE.Text)
        End If
    End Sub
    ''' <summary>
    ''' Filters the grid on the "Bereich" column by the selected item. BeginUpdate and EndUpdate
    ''' keep the grid from repainting between clearing and adding the condition. A DataValue of "0",
    ''' or no selection, leaves the column unfiltered. Any exception is caught and ignored here.
    ''' </summary>
    Private Sub txtBereich_ValueChanged(sender As Object, e As EventArgs) Handles txtBereich.ValueChanged
        Try
            UltraGrid1.BeginUpdate()
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Clear()
            If Not txtBereich.SelectedItem Is Nothing Then
                If txtBereich.SelectedItem.DataValue <> "0" Then
                    UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Bereich").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.Equals, txtBereich.SelectedItem.DataValue)
                End If
            End If
            UltraGrid1.EndUpdate()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Checking the box restricts the grid to available units, and unchecking it removes those
    ''' restrictions.
    ''' </summary>
    Private Sub CHKverfügbar_CheckedChanged(sender As Object, e As EventArgs) Handles CHKverfügbar.CheckedChanged
        If CHKverfügbar.Checked = True Then
            If lBereich = "VK" Then
                ' The two NotEquals conditions on Status must be joined with And. With Or, every
                ' row would pass, because no status equals both "verkauft" and "Altprojekt". With
                ' And, only rows that are neither are kept.
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").LogicalOperator = Infragistics.Win.UltraWinGrid.FilterLogicalOperator.And
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.NotEquals, "verkauft")
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.NotEquals, "Altprojekt")
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Art").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.NotEquals, "Allgemeinfläche")
            Else
                ' Outside "VK", availability means that the Mietstatus is not "vermietet".
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Mietstatus").FilterConditions.Add(Infragistics.Win.UltraWinGrid.FilterComparisionOperator.NotEquals, "vermietet")
            End If
        Else
            ' Unchecking clears the conditions on all three columns, whatever the area. Any other
            ' conditions a user had set on those columns are removed too.
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Art").FilterConditions.Clear()
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Clear()
            UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Mietstatus").FilterConditions.Clear()
        End If
    End Sub

    Private Sub UltraGridExcelExporter1_InitializeColumn(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' we want to ensure that all the format strings are excel
        ' compatible and not specific to the CLR representation
        '
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub

    ''' <summary>
    ''' Sets the workbook culture to invariant before any cells are written, so number and date
    ''' formats are written in a culture-neutral form.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_ExportStarted(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' Zu exportierende Grids erlaubten keine Datums und Zahlenformate. Ursache war das falsches CultureInfo (aktuelle Computereinstellung und nicht englisch/US)
        ' Siehe: https://www.infragistics.com/community/forums/f/windows-forms-ultrawingrid-editors-and-data-visualization/37710/error-when-exporting-a-grid-to-excel

        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture

        ' Workaround für problematische ImageZelle. Externen Link am Ende zeigt Workarounds auf
        ' https://appnovation.com/blog/infragistics-ultragridexcelexporter-fix-export-images-datetime-column-format

    End Sub

    ''' <summary>
    ''' Bitmap columns are cancelled cell by cell, so no image data reaches the worksheet.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_CellExporting(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Zelle abbrechen/auslassen statt nur auf leer zu setzen, sonst entsteht unerwünschtes einfügen als Objekt
        ' Siehe auch Link oben
        If e.GridColumn.DataType.Name = "Bitmap" Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Boolean cells arrive in the sheet as True or False. Their string forms are rewritten, so
    ''' False becomes an empty cell and True becomes "x". The null check keeps ToString from being
    ''' called on empty cells.
    ''' </summary>
    Private Sub UltraGridExcelExporter1_CellExported(sender As Object, e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        '' Füge BildChecks als "X" in Excel ein statt nur eine leere Zelle
        If Not e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value Is Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "False" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            ' After the line above turns "False" into an empty string, this test no longer matches
            ' that cell, so the order of the two checks is harmless.
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString = "True" Then e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
        End If
    End Sub
    Private Sub txtSUBE_GotFocus(sender As Object, e As EventArgs) Handles txtSUBE.GotFocus
        txtSUBE.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter in the search box reloads the list for lTOPprojektnr and the current area, with the
    ''' box text passed as the third argument.
    ''' </summary>
    Private Sub txtSUBE_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSUBE.KeyDown
        If e.KeyCode = Keys.Enter Then
            Top_LST_TOPprojektnr_show(lTOPprojektnr, lBereich, txtSUBE.Text)
        End If
    End Sub

    ''' <summary>
    ''' Derives a net price from nBrutto and rounds it at the hundreds place. If the project's VAT
    ''' rate _PJustproz is 0, the unit's stored TOPvkISTnetto is returned instead and nBrutto is
    ''' ignored. If nMwstEnthalten is neither "J" nor "N", no Return runs and the function yields 0,
    ''' the default for Decimal.
    ''' </summary>
    Private Function VKnettoPortal(ByVal nTOP As GBO.TOPS, ByVal nBrutto As Decimal) As Decimal
        If nTOP._PJustproz <> 0 Then 'Ust wird ausgewiesen
            If nMwstEnthalten = "J" Then
                ' "J" means the gross price includes VAT, so the VAT portion is nBrutto·p/(100+p),
                ' and nFaktor is added. The result is divided by 100, rounded to nRunden decimals
                ' by MathRound, and multiplied by 100 again. Example with p = 20, nFaktor = 0 and
                ' nRunden = 0: 120000 − 20000 = 100000, then ÷100 gives 1000, rounded 1000, ×100
                ' gives 100000.
                Return MathRound((CDbl(nBrutto) + nFaktor - CDbl(nBrutto * nTOP._PJustproz / (100 + nTOP._PJustproz))) / 100, nRunden) * 100
            End If
            If nMwstEnthalten = "N" Then
                ' "N" subtracts VAT as a plain percentage of nBrutto. Example with p = 20, nFaktor
                ' = 0 and nRunden = 0: 120000 − 24000 = 96000, then ÷100 gives 960, rounded 960,
                ' ×100 gives 96000.
                Return MathRound((CDbl(nBrutto) + nFaktor - CDbl(nBrutto * nTOP._PJustproz / 100)) / 100, nRunden) * 100
            End If
        Else ' US1 weist Projekt nicht aus
            Return nTOP.TOPvkISTnetto
        End If
    End Function
End Class
