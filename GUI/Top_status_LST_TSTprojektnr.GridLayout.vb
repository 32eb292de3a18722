' Restores, adjusts and saves the grid and toolbar layout, filters the status rows, and opens
' contract and status detail dialogs for the Top_status_LST_TSTprojektnr user control. Layout
' files come in two tiers: a per-user file in gUserApplPath, written whenever columns move or the
' toolbar changes, and a default in gPath\config that is read only when no per-user file exists. A
' grid row maps to the status list by ListIndex + 1. Reloads after a selection or an edit go
' through Top_status_LST_TSTprojektnr_show, using the fields lTSTprojektnr, lTSTeinheitennr and
' lBereich. Every dialog is hosted in a FormWindow shown modally, and its caption switches to
' display mode when gSec is "1".
Option Strict Off
Option Explicit On

Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.SupportDialogs.FilterUIProvider
Imports VELLENIA

Partial Public Class Top_status_LST_TSTprojektnr
    Inherits System.Windows.Forms.UserControl

    '-----------------
    'Klassenvariablen
    '-----------------

    Private Sub UltraGrid1_DoubleClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.DoubleClickCellEventArgs) Handles UltraGrid1.DoubleClickCell
        Dim ua As Long
        ' Only the contract-symbol column KV reacts to a double-click. The status list is read
        ' 1-based, so grid row 0 fetches item 1. An empty cell text means the row has no contract
        ' symbol, and nothing opens.
        If e.Cell.Column.Key = "KV" Then
            Dim o_STATUS As New GBO.TOP_STATUS
            o_STATUS = mTOP_STATUSListe.Get_TOP_STATUS(UltraGrid1.ActiveRow.ListIndex + 1)

            If e.Cell.Text <> "" Then

                If o_STATUS.TSTvkstatus = "4" Then ' Kaufvertrag

                    ' DocumentClick is set before the permission check, so it stays True even when
                    ' access is refused just below.
                    DocumentClick = True
                    ' When gSecVKpreise is True, the handler stops here, and the later status test
                    ' is not reached either.
                    If syKonstanten.gSecVKpreise = True Then
                        MsgBox("Keine Berechtigung für diese Funktion", , "Kaufvertrag")
                        Exit Sub
                    End If
                    Dim objVM As New GBO.KVERTRAG
                    ' Read_KVERTRAG returns the contract for the number stored on the status row,
                    ' and that return value replaces the empty instance created above.
                    objVM = objVM.Read_KVERTRAG(o_STATUS.TSTvertragsnr)
                    Dim args As New KVERTRAG_Args(objVM)
                    Dim wForm As New FormWindow()
                    ' Contract type "1" uses the standard detail control. Every other type goes to
                    ' the GU variant, which also takes the contract's project number.
                    If objVM.KVKvertragsart = "1" Then

                        Dim objWindow As New KVERTRAG_DTL
                        objWindow.KVERTRAG_DTL_show("", args)
                        wForm.Controls.Add(objWindow)
                        ' The caption defaults to editing and becomes display when gSec is "1".
                        ' Every dialog in this file follows the same rule.
                        wForm.Text = "   Ändern"
                        If gSec = "1" Then
                            wForm.Text = "   Anzeige"
                        End If
                        wForm.ShowDialog()
                        wForm.Dispose()

                    Else               'GU
                        Dim objWindow As New KVERTRAG_DTL_GU
                        objWindow.KVERTRAG_DTL_GU_show("", args, objVM.KVKprojektnr)
                        wForm.Controls.Add(objWindow)
                        wForm.Text = "   Ändern"
                        If gSec = "1" Then
                            wForm.Text = "   Anzeige"
                        End If
                        wForm.ShowDialog()
                        wForm.Dispose()
                    End If

                End If

                ' This test is also reached after the purchase branch, but a status of "4" never
                ' passes it, so at most one dialog opens per double-click.
                If o_STATUS.TSTvkstatus >= "6" Then

                    DocumentClick = True
                    Dim objVM As New GBO.MVERTRAG
                    objVM = objVM.Read_MVERTRAG(o_STATUS.TSTvertragsnr)
                    Dim args As New MVERTRAG_Args(objVM)
                    Dim wForm As New FormWindow()
                    Dim objWindow As New Mvertrag_DTL
                    ' Unlike the purchase contract case, the project number here comes from the
                    ' status row, not from the loaded contract.
                    objWindow.MVERTRAG_DTL_show("", args, o_STATUS.TSTprojektnr)
                    wForm.Controls.Add(objWindow)
                    wForm.Text = "   Ändern"
                    If gSec = "1" Then
                        wForm.Text = "   Anzeige"
                    End If
                    wForm.ShowDialog()
                    wForm.Dispose()

                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Both grids share this handler through sender, which is late-bound under Option Strict Off.
    ''' However, the column setup in the With block always targets UltraGrid1, whichever grid raised
    ''' the event. The order is: layout, toolbar, appearances, filter reset, filter UI, then column
    ''' defaults.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout, UltraGrid2.InitializeLayout
        Dim lLayout As String
        Dim lToolbar As String
        Dim lLayoutIni As String
        Dim lToolbarIni As String

        '-------
        'Layout
        '-------
        lLayoutIni = syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        ' The per-user layout written by UltraGrid1_AfterColPosChanged takes precedence over the
        ' config default. If neither file exists, the grid keeps its designer layout.
        lLayout = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        If syFunktionen.FileExists(lLayout) Then
            sender.DisplayLayout.LoadFromXml(lLayout)
        Else
            If syFunktionen.FileExists(lLayoutIni) Then
                sender.DisplayLayout.LoadFromXml(lLayoutIni)
            End If
        End If

        '---------
        'Toolbar
        '---------
        lToolbarIni = syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        ' The toolbar follows the same order: first the user file saved by
        ' Toolbar_ToolbarModified, then the config default.
        lToolbar = syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        If syFunktionen.FileExists(lToolbar) Then
            Toolbar.LoadFromXml(lToolbar)
        Else
            If syFunktionen.FileExists(lToolbarIni) Then
                Toolbar.LoadFromXml(lToolbarIni)
            End If
        End If
        Toolbar.DockAreaAppearance = syKonstanten.gAppHeader

        '---------
        'Einstellungen
        '---------
        grpHeader.Appearance = syKonstanten.gAppHeader
        sender.DisplayLayout.Override.HeaderAppearance = syKonstanten.gappGridHdr
        sender.DisplayLayout.Override.HotTrackRowAppearance = syKonstanten.gappGridRow

        ' Filters stored in a loaded layout are discarded, so the grid always starts unfiltered.
        ' Unchecking CHKvkaktiv keeps the checkbox consistent with that, and if it was checked,
        ' the change handler also clears the Status conditions.
        sender.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        Me.CHKvkaktiv.Checked = False

        Dim filterUi As UltraGridFilterUIProvider
        filterUi = New UltraGridFilterUIProvider()

        'Set the FilterUIProvider to the filterUi instance and also set the FilterUIType to 
        'HeaderIcons to specify the filter UI to be shown by default
        e.Layout.Override.FilterUIProvider = filterUi
        ' Header icons become the default filter UI, served by the provider created above.
        e.Layout.Override.FilterUIType = FilterUIType.HeaderIcons

        With UltraGrid1.DisplayLayout.Bands(0)


            ' Each guarded block runs only while its column is not yet NoEdit. A loaded layout
            ' that already stores NoEdit skips the block, so the user's saved visibility and
            ' widths survive. Without such a layout, the columns are locked and, except KV,
            ' hidden.
            If .Columns("Einheit Wunsch").CellActivation <> Activation.NoEdit Then
                .Columns("Einheit Wunsch").CellActivation = Activation.NoEdit
                .Columns("Einheit Wunsch").Hidden = True
            End If

            If .Columns("Erstkontakt").CellActivation <> Activation.NoEdit Then
                .Columns("Erstkontakt").CellActivation = Activation.NoEdit
                .Columns("Erstkontakt").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Erstkontakt").Hidden = True
            End If

            If .Columns("reserviert bis").CellActivation <> Activation.NoEdit Then
                .Columns("reserviert bis").CellActivation = Activation.NoEdit
                .Columns("reserviert bis").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("reserviert bis").Hidden = True
            End If

            If .Columns("Art").CellActivation <> Activation.NoEdit Then
                .Columns("Art").CellActivation = Activation.NoEdit
                .Columns("Art").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Art").Hidden = True
            End If

            ' KV is laid out as a centred image cell with a fixed 25-pixel width, no row filtering
            ' and an empty header. Its name stays visible in the column chooser.
            If .Columns("KV").CellActivation <> Activation.NoEdit Then
                .Columns("KV").CellActivation = Activation.NoEdit
                .Columns("KV").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("KV").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("KV").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
                .Columns("KV").ColumnChooserCaption = "Symbol Vertrag"
                .Columns("KV").Header.Caption = ""
                .Columns("KV").Width = 25
                .Columns("KV").MinWidth = 25
                .Columns("KV").MaxWidth = 25
            End If

            If .Columns("Bindung").CellActivation <> Activation.NoEdit Then
                .Columns("Bindung").CellActivation = Activation.NoEdit
                .Columns("Bindung").Hidden = True
            End If

            If .Columns("Sprache").CellActivation <> Activation.NoEdit Then
                .Columns("Sprache").CellActivation = Activation.NoEdit
                .Columns("Sprache").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("Sprache").Hidden = True
                .Columns("Sprache").Width = 40
            End If

            If .Columns("Zusatzinformation").CellActivation <> Activation.NoEdit Then
                .Columns("Zusatzinformation").CellActivation = Activation.NoEdit
                .Columns("Zusatzinformation").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns("Zusatzinformation").Hidden = True
                .Columns("Zusatzinformation").Width = 100
                .Columns("Zusatzinformation").ColumnChooserCaption = "Zusatzinformation"
                .Columns("Zusatzinformation").Header.Caption = "Zusatzinformation"
            End If

            If .Columns("VIP").CellActivation <> Activation.NoEdit Then
                .Columns("VIP").CellActivation = Activation.NoEdit
                .Columns("VIP").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
                .Columns("VIP").ColumnChooserCaption = "VIP"
                .Columns("VIP").Header.Caption = "VIP"
                .Columns("VIP").Width = 42
                .Columns("VIP").Hidden = True
            End If

            If .Columns("Zimmer").CellActivation <> Activation.NoEdit Then
                .Columns("Zimmer").CellActivation = Activation.NoEdit
                .Columns("Zimmer").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
                .Columns("Zimmer").ColumnChooserCaption = "Zimmer"
                .Columns("Zimmer").Header.Caption = "Zi"
                ' Format "0.0" shows one decimal place, for example 3 as 3.0 and 2.5 as 2.5.
                .Columns("Zimmer").Format = "0.0"
                .Columns("Zimmer").Width = 35
                .Columns("Zimmer").Hidden = True
            End If

            ' These settings are not guarded, so they run on every layout load. The Erstkontakt
            ' caption therefore always follows gCustOpt01, and ADadnr stays hidden and out of the
            ' column chooser even if a saved layout says otherwise.
            .Columns("Erstkontakt").Header.Caption = syKonstanten.gCustOpt01
            .Columns("Erstkontakt").ColumnChooserCaption = syKonstanten.gCustOpt01

            .Columns("ADadnr").Hidden = True
            .Columns("ADadnr").ExcludeFromColumnChooser = ExcludeFromColumnChooser.True
            .Columns("ADadnr").ColumnChooserCaption = "Adress-Nr."
            .Columns("ADadnr").Header.Caption = "Adress-Nr."

        End With

    End Sub

    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim lLayout As String
        lLayout = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        ' Saves all layout categories to the per-user file that UltraGrid1_InitializeLayout
        ' prefers on the next load.
        UltraGrid1.DisplayLayout.SaveAsXml(lLayout, PropertyCategories.All)
    End Sub

    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim lToolbar As String
        lToolbar = syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        ' Saves to the per-user toolbar file, which the layout initialisation loads ahead of the
        ' config default.
        Toolbar.SaveAsXml(lToolbar, True)
    End Sub

    ''' <summary>
    ''' Every key, F4 included, is passed on to the base processing.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        ' F4 inside the unit field opens the same unit picker as the field's editor button.
        If keyData = Keys.F4 Then
            If Me.txtEINHEITENNR.Focused Then
                ' The button handler uses neither sender nor e, so placeholder arguments are
                ' enough here.
                txtEINHEITENNR_EditorButtonClick1("", Nothing)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    '---------------
    'Funktionen
    '---------------
#Region "Funktionen"
    Private Sub txtEINHEITENNR_EditorButtonClick1(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtEINHEITENNR.EditorButtonClick
        ' A unit can only be picked within a project, so while the project number is 0 the picker
        ' is not opened.
        If lTSTprojektnr = 0 Then
            MsgBox("Zuerst muß ein Projekt ausgewählt werden", , "Einheit auswählen")
            Exit Sub
        End If

        'Für die Positionierung des Fensters
        syKonstanten.gMousePosX = System.Windows.Forms.Control.MousePosition.X
        ' The mouse position goes into shared globals, so it must be stored before the picker is
        ' created below.
        syKonstanten.gMousePosY = System.Windows.Forms.Control.MousePosition.Y

        'Funktion aufrufen
        Dim objVM As New Top_SEL_TOPprojektnr_show(lTSTprojektnr, "", "")

        'Bei ESC
        If Len(objVM.ErgTOPeinheitennr) = 0 Then Exit Sub

        ' The chosen unit is written to the field first, and the reload then filters by exactly
        ' what the field shows, within the current project and area.
        Me.txtEINHEITENNR.Text = objVM.ErgTOPeinheitennr

        Call Top_status_LST_TSTprojektnr_show(lTSTprojektnr, Me.txtEINHEITENNR.Text, lBereich, "")
    End Sub
    Private Sub txtEINHEITENNR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEINHEITENNR.KeyDown
        ' Only Enter triggers a reload. Selecting the text lets the next typing replace it. A
        ' value reloads for that unit, and no value reloads the project with an empty unit.
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Me.txtEINHEITENNR.SelectAll()
        If Me.txtEINHEITENNR.Value <> Nothing Then
            Call Top_status_LST_TSTprojektnr_show(lTSTprojektnr, Me.txtEINHEITENNR.Text, lBereich, "")
        Else
            Call Top_status_LST_TSTprojektnr_show(lTSTprojektnr, "", lBereich, "")
        End If
    End Sub
    Private Sub txtEINHEITENNR_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEINHEITENNR.GotFocus
        ' Selecting all text on focus lets a new unit number overwrite the old one.
        Me.txtEINHEITENNR.SelectAll()
    End Sub

    Private Sub txtSUBE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSUBE.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        Me.txtSUBE.SelectAll()

        Dim items() As String
        ' The Name filter is rebuilt from scratch on every Enter, so an empty field simply removes
        ' it.
        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Name").FilterConditions.Clear()
        If Me.txtSUBE.Value <> Nothing Then
            items = Me.txtSUBE.Value.Split(" ")

            ' One word matches names containing it. With several words, only the first two count
            ' and both must occur: "ab cd ef" keeps names containing "ab" and "cd", and "ef" is
            ' ignored.
            If items.Length = 1 Then
                UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Name").FilterConditions.Add(FilterComparisionOperator.Contains, Me.txtSUBE.Value)
            Else
                Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Name").LogicalOperator = FilterLogicalOperator.And
                Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Name").FilterConditions.Add(FilterComparisionOperator.Contains, items(0))
                Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Name").FilterConditions.Add(FilterComparisionOperator.Contains, items(1))
            End If
        End If
    End Sub
    Private Sub txtSUBE_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSUBE.GotFocus
        ' Selecting all text on focus lets a new search term overwrite the old one.
        Me.txtSUBE.SelectAll()
    End Sub

    Private Sub CHKvkaktiv_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CHKvkaktiv.CheckedChanged
        ' In the MV area the checkbox has no effect on the filter.
        If lBereich = "MV" Then Exit Sub

        ' When checked, only rows whose Status contains any of the three fragments remain, since
        ' the conditions are joined by Or. When unchecked, all Status conditions are removed,
        ' including any set through the header filter icons.
        If Me.CHKvkaktiv.Checked = True Then
            Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").LogicalOperator = FilterLogicalOperator.Or
            Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Add(FilterComparisionOperator.Contains, "nteress")
            Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Add(FilterComparisionOperator.Contains, "merk")
            Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Add(FilterComparisionOperator.Contains, "reserv")

        Else
            Me.UltraGrid1.DisplayLayout.Bands(0).ColumnFilters("Status").FilterConditions.Clear()
        End If
    End Sub

#End Region 'Funktionen


#Region "GridExcelExporter"

    ' Set the initial formatting of the columns before the generation of the excel file
    Private Sub UltraGridExcelExporter1_InitializeColumn(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.InitializeColumnEventArgs) Handles UltraGridExcelExporter1.InitializeColumn
        ' Each column's .NET format string is reused as the Excel format, so exported values keep
        ' the grid's formatting.
        e.ExcelFormatStr = e.FrameworkFormatStr
    End Sub
    ' Set the regional settings 
    Private Sub UltraGridExcelExporter1_ExportStarted(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.ExportStartedEventArgs) Handles UltraGridExcelExporter1.ExportStarted
        ' Invariant culture makes the workbook's number and date handling independent of the
        ' machine's regional settings.
        e.Workbook.Culture = System.Globalization.CultureInfo.InvariantCulture
    End Sub
    ' Cancel the export for BMP cells
    Private Sub UltraGridExcelExporter1_CellExporting(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportingEventArgs) Handles UltraGridExcelExporter1.CellExporting
        ' Cells of Bitmap columns are cancelled one by one, which leaves them empty in the sheet.
        If e.GridColumn.DataType.Name = "Bitmap" Then
            e.Cancel = True
        End If
    End Sub
    ' Correct the error with generation of wrong boolean values in XLS and TRUE/FALSE in XLSX
    Private Sub UltraGridExcelExporter1_CellExported(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.ExcelExport.CellExportedEventArgs) Handles UltraGridExcelExporter1.CellExported
        ' Cells without a value are left alone. "False" becomes an empty cell and "True" becomes
        ' "x". The second test sees the already blanked value, so a cell changes at most once.
        If Not e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value Is Nothing Then
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString() = "False" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = ""
            End If
            If e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value.ToString() = "True" Then
                e.CurrentWorksheet.Rows(e.CurrentRowIndex).Cells(e.CurrentColumnIndex).Value = "x"
            End If
        End If
    End Sub


#End Region 'GridExcelExporter

    '====================================================================================
    'alle Procedures
    '====================================================================================

    Private Sub Update_Record(ByVal nModus As String)
        'Parameter
        '---------
        '   UPD für Update

        '---------
        'Parameter
        '---------
        Dim lACTindex As Long
        ' The project, unit and address keys are filled by one of the two branches below, then
        ' used to load the record and to open the dialog.
        Dim lProjektnr As Long
        Dim lEinheitennr As String
        Dim mTOP_STATUS_VM As New GBO.TOP_STATUS
        Dim lADadnr As Long

        'Parameter setzen
        If nModus = "UPD" Then
            ' UPD edits the record behind the active row, at list index + 1 as in the double-click
            ' handler. Any other mode creates a status for the selected project and unit, with
            ' address 0.
            If UltraGrid1.ActiveRow Is Nothing Then
                MsgBox("Kein Datensatz ausgewählt", vbCritical, "Update_Record")
                Exit Sub
            End If

            lACTindex = UltraGrid1.ActiveRow.ListIndex + 1
            mTOP_STATUS_VM = mTOP_STATUSListe.Get_TOP_STATUS(lACTindex)
            lProjektnr = mTOP_STATUS_VM.TSTprojektnr
            lEinheitennr = mTOP_STATUS_VM.TSTeinheitennr
            lADadnr = mTOP_STATUS_VM.TSTadnr

        Else
            If lTSTprojektnr = 0 Then
                MsgBox("Zuerst muß ein Projekt ausgewählt werden", vbCritical, "Verkaufsstatus erstellen")
                Exit Sub
            End If
            lProjektnr = lTSTprojektnr
            lEinheitennr = lTSTeinheitennr
            lADadnr = 0
        End If

        ' In both modes the record is loaded by its three keys, replacing the list item fetched
        ' above.
        mTOP_STATUS_VM = mTOP_STATUS_VM.Read_TOP_STATUS(lProjektnr, lEinheitennr, lADadnr)
        Dim args As New TOP_STATUS_Args(mTOP_STATUS_VM)
        With args
            'Form to display the user control in
            Dim wForm As New FormWindow()
            'User control to display in form
            Dim objTOP_STATUS_DTL As New TOP_STATUS_DTL
            ' The detail control receives the same keys plus the current area lBereich.
            objTOP_STATUS_DTL.TOP_STATUS_DTL_show("", args, lProjektnr, lEinheitennr, lADadnr, "", #12/30/1899#, lBereich)
            wForm.Controls.Add(objTOP_STATUS_DTL)

            ' The caption is Neuanlage for NEW and Ändern for UPD, overridden by Anzeige when gSec
            ' is "1". Any other mode leaves the caption empty.
            If nModus = "NEW" Then wForm.Text = "   Neuanlage"
            If nModus = "UPD" Then wForm.Text = "   Ändern"
            If gSec = "1" Then
                wForm.Text = "   Anzeige"
            End If

            wForm.ShowDialog()
            wForm.Dispose()

            ' gCmdRC is a shared global. Only the value "ok" after the dialog closes leads to a
            ' reload and to the events.
            If syKonstanten.gCmdRC = "ok" Then
                ' The reload uses the control's current project and unit selection, not the keys
                ' of the edited record.
                Call Top_status_LST_TSTprojektnr_show(lTSTprojektnr, lTSTeinheitennr, lBereich, "")

                'Trigger event 
                Dim args2 As New TOP_STATUS_Args(New GBO.TOP_STATUS With {.TSTadnr = objTOP_STATUS_DTL.retAdnr,
                                                                          .TSTprojektnr = lTSTprojektnr,
                                                                          .TSTeinheitennr = objTOP_STATUS_DTL.retEinheitennr,
                                                                          ._pgmbereich = lBereich})
                ' Both events receive the same arguments, built from the address and unit the
                ' detail control returns plus the current project and area.
                RaiseEvent Top_status_LST_TSTprojektnr_Click(Me, args2)
                RaiseEvent Top_status_Update_TOPvkstatus(Me, args2)
            End If
        End With
    End Sub

End Class
