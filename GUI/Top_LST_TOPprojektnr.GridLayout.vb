' Drives the project-number list control's grid. A single click on a row waits about a quarter
' second on a BackgroundWorker, so a double click can cancel it first, and then raises
' Top_LST_TOPprojektnr_Click with the matching TOPS record. A double click instead calls
' Update_Record with "UPD". InitializeLayout loads a saved grid layout and toolbar from the user
' folder or the config folder. It then sets column defaults, adds sum rows without duplicating
' them, fills the area combo according to project security and attaches the header-icon filter UI.
Imports GBO.A_BO
Imports VELLENIA.syKonstanten
Imports System.ComponentModel

Partial Public Class Top_LST_TOPprojektnr
    Inherits System.Windows.Forms.UserControl


#Region "Events"
    Private Sub UltraGrid1_MouseClick(sender As Object, e As MouseEventArgs) Handles UltraGrid1.MouseClick
        Try
            ' Hit-tests the click point and walks up to the enclosing row element, so clicks on
            ' headers, scrollbars or empty space yield Nothing and are ignored.
            Dim selectedRow As Object = UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If selectedRow Is Nothing Then Return
            ' A still running worker is cancelled and replaced, so this click starts its own run.
            If bw.IsBusy Then
                bw.CancelAsync()
                bw = New BackgroundWorker With {.WorkerSupportsCancellation = True}
            End If
            ' The row UI element itself travels as the worker argument and comes back unchanged as
            ' e.Result in bw_RunWorkerCompleted.
            bw.RunWorkerAsync(selectedRow)

        Catch ex As Exception
            ' Errors are only written as warnings to the Application event log under the
            ' "Pelvetor" source; the user sees nothing.
            VELLENIA.syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub

    Private Sub UltraGrid1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles UltraGrid1.MouseDoubleClick
        Try
            ' Same hit-test as the single click, so a double click outside a row does not open a
            ' record.
            Dim selectedRow As Object = UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location).GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If selectedRow Is Nothing Then Return
            ' Cancelling here makes the pending single-click run finish with Cancelled set, so no
            ' Click event is raised alongside the update; the worker is not replaced, unlike in
            ' MouseClick.
            If bw.IsBusy Then bw.CancelAsync()
            Update_Record("UPD")

        Catch ex As Exception
            VELLENIA.syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub

#Region " BackgroundWorker Events "
    ''' <summary>
    ''' Runs on a pool thread and only provides the delay window; it touches no UI and just echoes
    ''' the argument.
    ''' </summary>
    Private Sub bw_DoWork(sender As Object, e As DoWorkEventArgs) Handles bw.DoWork
        Dim worker As BackgroundWorker = DirectCast(sender, BackgroundWorker)
        ' The 250 ms sleep is the window in which a following double click can request
        ' cancellation of the single-click action.
        Threading.Thread.Sleep(250)
        e.Result = e.Argument
        ' Cancellation is read only after the sleep, so a CancelAsync that arrives any time during
        ' the wait marks the run as cancelled.
        e.Cancel = worker.CancellationPending
    End Sub

    ''' <summary>
    ''' The run was started from the UI thread, so this handler runs back on the UI thread and may
    ''' raise the control's event directly.
    ''' </summary>
    Private Sub bw_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles bw.RunWorkerCompleted
        Try
            ' e.Result must not be read when the run was cancelled, so the check comes first;
            ' cancelled runs simply drop the click.
            If e.Cancelled = False Then
                ' TryCast and the ?. operator turn any unexpected result into a Nothing row;
                ' SingleClick then fails on row.ListIndex, and its handler logs the exception.
                Dim uiRow = TryCast(e.Result, Infragistics.Win.UltraWinGrid.RowUIElement)
                Dim row = TryCast(uiRow?.Row, Infragistics.Win.UltraWinGrid.UltraGridRow)
                SingleClick(row)
            End If
        Catch ex As Exception
            VELLENIA.syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub
#End Region

    Private Sub SingleClick(row As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try
            Dim lTOPS As New GBO.TOPS
            ' ListIndex is zero-based, while the value passed to Get_TOPS is one higher; for
            ' example, the third bound row (ListIndex 2) requests entry 3 of mTOPListe.
            lTOPS = mTOPListe.Get_TOPS(row.ListIndex + 1)
            ' Bundles the chosen TOPS record with the current area code lBereich so listeners know
            ' which list it came from.
            Dim e = New TOP_Args(lTOPS, lBereich)

            RaiseEvent Top_LST_TOPprojektnr_Click(Me, e)

        Catch ex As Exception
            VELLENIA.syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub

#End Region

    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout
        Dim lPath, lUserAppPath As String
        Trace.WriteLine("UltraGrid1_InitializeLayout: Projektart=" & xxProjektart & " | Bereich=" & lBereich)

        ' Picks the layout variant: area "MV" wins over project kind "M", so with lBereich "MV"
        ' and xxProjektart "M" the _MV file is used; anything else falls back to the plain layout
        ' name.
        If lBereich = "MV" Then
            lPath = gPath & "\config\Top_LST_TOPprojektnr_MV.layout"
            lUserAppPath = gUserApplPath & "\Top_LST_TOPprojektnr_MV.layout"

        ElseIf xxProjektart = "M" Then
            lPath = gPath & "\config\Top_LST_TOPprojektnr_M.layout"
            lUserAppPath = gUserApplPath & "\Top_LST_TOPprojektnr_M.layout"
        Else
            lPath = gPath & "\config\Top_LST_TOPprojektnr.layout"
            lUserAppPath = gUserApplPath & "\Top_LST_TOPprojektnr.layout"
        End If

        ' A per-user layout in gUserApplPath takes precedence over the shipped default under
        ' gPath\config; if neither file exists, the designer layout stays.
        If VELLENIA.syFunktionen.FileExists(lUserAppPath) Then
            UltraGrid1.DisplayLayout.LoadFromXml(lUserAppPath)
        Else
            If VELLENIA.syFunktionen.FileExists(lPath) Then UltraGrid1.DisplayLayout.LoadFromXml(lPath)
        End If

        ' The toolbar has no variants and always uses one file name, with the same
        ' per-user-before-config order.
        lPath = gPath & "\config\Top_LST_TOPprojektnr.toolbar"
        lUserAppPath = gUserApplPath & "\Top_LST_TOPprojektnr.toolbar"
        If VELLENIA.syFunktionen.FileExists(lUserAppPath) Then
            Toolbar.LoadFromXml(lUserAppPath)
        Else
            If VELLENIA.syFunktionen.FileExists(lPath) Then Toolbar.LoadFromXml(lPath)
        End If

        Toolbar.DockAreaAppearance = gAppHeader
        grpHeader.Appearance = gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = gappGridRow

        ' The availability checkbox is reset to unchecked every time the layout initializes.
        Me.CHKverfügbar.Checked = False

        Dim b1 As Infragistics.Win.UltraWinGrid.UltraGridBand = Me.UltraGrid1.DisplayLayout.Bands(0)
        ' Filters stored in a loaded layout file are discarded, so the list always opens
        ' unfiltered.
        b1.ColumnFilters.ClearAllFilters()

        ' A column that is not yet Disabled is treated as not configured yet: it gets its defaults
        ' (disabled, hidden) here. A layout that already has it Disabled keeps the user's saved
        ' visibility. The same pattern repeats for the columns below.
        If b1.Columns("Übergabe").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Übergabe").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Übergabe").Hidden = True
        End If

        If b1.Columns("Bemerkung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Bemerkung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Bemerkung").Hidden = True
        End If

        If b1.Columns("Bindung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Bindung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Bindung").Hidden = True
        End If
        ' With gCustOpt08 set, the Bindung column is forced hidden and removed from the column
        ' chooser regardless of any saved layout, so users cannot show it again.
        If gCustOpt08 <> "" Then
            b1.Columns("Bindung").Hidden = True
            b1.Columns("Bindung").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
        End If

        If b1.Columns("Einheit Keller").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Einheit Keller").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Einheit Keller").Hidden = True
        End If

        If b1.Columns("Baueinheit").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Baueinheit").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Baueinheit").Hidden = True
        End If
        If b1.Columns("Kaufvertrag").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Kaufvertrag").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Kaufvertrag").Hidden = True
            ' Format and alignment are set only on first configuration, together with hiding; a
            ' saved layout carries its own values.
            b1.Columns("Kaufvertrag").Format = "dd.MM.yyyy"
            b1.Columns("Kaufvertrag").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        End If
        If b1.Columns("Unterschrift").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Unterschrift").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Unterschrift").Hidden = True
            b1.Columns("Unterschrift").Format = "dd.MM.yyyy"
            b1.Columns("Unterschrift").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        End If
        If b1.Columns("Vertrag WBF").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Vertrag WBF").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Vertrag WBF").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            b1.Columns("Vertrag WBF").Hidden = True
        End If
        If b1.Columns("Terr.box m²").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Terr.box m²").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Terr.box m²").Hidden = True
            b1.Columns("Terr.box m²").Format = "##,##0.00"
            b1.Columns("Terr.box m²").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If

        If b1.Columns("Projektbezeichnung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Projektbezeichnung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Projektbezeichnung").Hidden = True
        End If
        If b1.Columns("EUR/m² NFL brutto").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("EUR/m² NFL brutto").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("EUR/m² NFL brutto").Hidden = True
        End If

        If b1.Columns("EUR/m² NFL netto").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("EUR/m² NFL netto").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("EUR/m² NFL netto").Hidden = True
        End If

        If b1.Columns("Strasse").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Strasse").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Strasse").Hidden = True
        End If
        ' The Mietverwaltung chooser caption is applied only on first configuration; the disabled
        ' state is set again unconditionally further down.
        If b1.Columns("MV").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("MV").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("MV").Hidden = True
            b1.Columns("MV").ColumnChooserCaption = "Mietverwaltung"
        End If

        If b1.Columns("VK-Brutto +/-").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("VK-Brutto +/-").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("VK-Brutto +/-").Hidden = True
            b1.Columns("VK-Brutto +/-").Format = "##,###,##0.00"
            b1.Columns("VK-Brutto +/-").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If
        If b1.Columns("VK-Netto +/-").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("VK-Netto +/-").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("VK-Netto +/-").Hidden = True
            b1.Columns("VK-Netto +/-").Format = "##,###,##0.00"
            b1.Columns("VK-Netto +/-").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If
        If b1.Columns("VK-Brutto Portal").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("VK-Brutto Portal").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("VK-Brutto Portal").Hidden = True
            b1.Columns("VK-Brutto Portal").Format = "##,###,##0.00"
            b1.Columns("VK-Brutto Portal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            b1.Columns("VK-Brutto Portal").Header.Caption = "VK-Brutto Portal"
            b1.Columns("VK-Brutto Portal").ColumnChooserCaption = "VK-Brutto Portal"
        End If
        If b1.Columns("VK-Netto Portal").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("VK-Netto Portal").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("VK-Netto Portal").Hidden = True
            b1.Columns("VK-Netto Portal").Format = "##,###,##0.00"
            b1.Columns("VK-Netto Portal").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            b1.Columns("VK-Netto Portal").Header.Caption = "VK-Netto Portal"
            b1.Columns("VK-Netto Portal").ColumnChooserCaption = "VK-Netto Portal"
        End If

        ' These two columns use AllowRowFiltering still at Default as the not-configured marker
        ' instead of CellActivation, and first setup also turns row filtering off for them.
        If b1.Columns("Zubehör Brutto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default Then
            b1.Columns("Zubehör Brutto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            b1.Columns("Zubehör Brutto").Hidden = True
            b1.Columns("Zubehör Brutto").Format = "##,###,##0.00"
            b1.Columns("Zubehör Brutto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If
        ' Disabling is repeated outside the marker block, so the column stays read-only even when
        ' a saved layout already had filtering set.
        b1.Columns("Zubehör Brutto").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled


        If b1.Columns("Zubehör Netto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.Default Then
            b1.Columns("Zubehör Netto").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            b1.Columns("Zubehör Netto").Hidden = True
            b1.Columns("Zubehör Netto").Format = "##,###,##0.00"
            b1.Columns("Zubehör Netto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If
        b1.Columns("Zubehör Netto").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled


        If b1.Columns("Sprache").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Sprache").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Sprache").Hidden = True
            b1.Columns("Sprache").Header.Caption = "Sprache"
            b1.Columns("Sprache").ColumnChooserCaption = "Sprache"
            b1.Columns("Sprache").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        End If
        If b1.Columns("Ausführung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Ausführung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Ausführung").Hidden = True
            b1.Columns("Ausführung").Header.Caption = "Ausführung"
            b1.Columns("Ausführung").ColumnChooserCaption = "Ausführung"
        End If
        If b1.Columns("Mandant").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Mandant").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Mandant").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            b1.Columns("Mandant").Hidden = True
            b1.Columns("Mandant").Header.Caption = "Mandant"
            b1.Columns("Mandant").ColumnChooserCaption = "Mandant"
        End If
        If b1.Columns("Miete+BK netto").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Miete+BK netto").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Miete+BK netto").Hidden = True
            b1.Columns("Miete+BK netto").Format = "##,###,##0.00"
            b1.Columns("Miete+BK netto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If
        If b1.Columns("Miete+BK brutto").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Miete+BK brutto").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Miete+BK brutto").Hidden = True
            b1.Columns("Miete+BK brutto").Format = "##,###,##0.00"
            b1.Columns("Miete+BK brutto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If
        If b1.Columns("Rate").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
            b1.Columns("Rate").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            b1.Columns("Rate").Format = "###,##0.00"
            b1.Columns("Rate").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            b1.Columns("Rate").Hidden = True
        End If
        ' The statements from here on run on every initialization and override whatever captions,
        ' formats and activation a saved layout contained.
        b1.Columns("VK-Brutto").Header.Caption = "VK-Brutto PLAN"
        b1.Columns("VK-Brutto").ColumnChooserCaption = "VK-Brutto PLAN"
        b1.Columns("VK-Netto").Header.Caption = "VK-Netto PLAN"
        b1.Columns("VK-Netto").ColumnChooserCaption = "VK-Netto PLAN"

        ' Bereich and WWvktop stay in the band but are always hidden and excluded from the
        ' chooser, so users can never show them.
        b1.Columns("Bereich").Hidden = True
        b1.Columns("Bereich").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
        b1.Columns("WWvktop").Hidden = True
        b1.Columns("WWvktop").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
        b1.Columns("Parifiz.").Header.Caption = "Einheit Par."
        b1.Columns("Parifiz.").ColumnChooserCaption = "Einheit Par."

        b1.Columns("geändert am").Format = "dd.MM.yyyy"

        b1.Columns("Web").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        b1.Columns("MV").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        b1.Columns("Vertragstyp").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        b1.Columns("Käufer").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        ' Multi-line buyer cells only grow with the AutoFree row sizing set below, which lets each
        ' row take its own height.
        b1.Columns("Käufer").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

        b1.Columns("WFL m²").ColumnChooserCaption = "VFL m²"
        b1.Columns("WFL m²").Header.Caption = "VFL m²"

        b1.Columns("Sonst.Förderung").Format = "#,##,##0.00"

        ' AutoFree with EntireRow sizing lets individual rows differ in height, which the
        ' multi-line buyer column needs.
        b1.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        b1.Override.RowSizingArea = Infragistics.Win.UltraWinGrid.RowSizingArea.EntireRow

        b1.Columns("gelöscht").Header.Caption = "Archiv"
        b1.Columns("gelöscht").ColumnChooserCaption = "Archiv"

        ' Sum rows are saved with the layout, so the existing summaries are scanned by source
        ' column key before adding one; without this, every reload would add another Terr.box m²
        ' total.
        Dim lExists As Boolean = False
        For Each sum As Infragistics.Win.UltraWinGrid.SummarySettings In b1.Summaries
            If sum.SourceColumn.Key = "Terr.box m²" Then lExists = True
        Next
        If Not lExists Then
            Dim Summary1 As Infragistics.Win.UltraWinGrid.SummarySettings
            Summary1 = b1.Summaries.Add(Infragistics.Win.UltraWinGrid.SummaryType.Sum, b1.Columns("Terr.box m²"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            Summary1.DisplayFormat = "{0:#,###,##0.00}"
            Summary1.Appearance.BackColor = Color.LightYellow
            Summary1.Appearance.FontData.Name = "Verdana"
            Summary1.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Summary1.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If

        ' Only the VK-Brutto Portal summary is checked, but both portal sums are added together,
        ' so its presence stands for the VK-Netto Portal one as well.
        lExists = False
        For Each sum As Infragistics.Win.UltraWinGrid.SummarySettings In b1.Summaries
            If sum.SourceColumn.Key = "VK-Brutto Portal" Then lExists = True
        Next
        If Not lExists Then
            Dim Summary1 As Infragistics.Win.UltraWinGrid.SummarySettings
            Summary1 = b1.Summaries.Add(Infragistics.Win.UltraWinGrid.SummaryType.Sum, b1.Columns("VK-Brutto Portal"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            Summary1.DisplayFormat = "{0:#,###,##0.00}"
            Summary1.Appearance.BackColor = Color.LightYellow
            Summary1.Appearance.FontData.Name = "Verdana"
            Summary1.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Summary1.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Dim Summary2 As Infragistics.Win.UltraWinGrid.SummarySettings
            Summary2 = b1.Summaries.Add(Infragistics.Win.UltraWinGrid.SummaryType.Sum, b1.Columns("VK-Netto Portal"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            Summary2.DisplayFormat = "{0:#,###,##0.00}"
            Summary2.Appearance.BackColor = Color.LightYellow
            Summary2.Appearance.FontData.Name = "Verdana"
            Summary2.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Summary2.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        End If
        b1 = Nothing

        ' VB's And binds tighter than Or, so this reads as: security is not "2", or security is
        ' "2" and the user's system value is "2". In those cases the full BEREICH code table
        ' loads; otherwise only the user-specific areas do.
        If gProjektSicherheit <> "2" Or gProjektSicherheit = "2" And gUSR.USRbersystem = "2" Then
            Me.txtBereich.DataSource = LadeCodetabelle("BEREICH", "A")
        Else
            Me.txtBereich.DataSource = LadeCodetabelle_BEREICH("USR0")
        End If
        ' The user's permitted areas are stored pipe-separated and kept split in USRbereiche; for
        ' example, "A|B|MV" gives three entries.
        USRbereiche = gUSR.USRbereich.Split("|"c)
        ' Preselects the user's default area as text, which assumes it matches an entry of the
        ' data source just loaded.
        Me.txtBereich.Text = gUSR.USRbereichStd

        ' Filter settings are applied last, after the layout load, so a saved layout cannot
        ' override them; any exception while setting them is swallowed so initialization still
        ' completes.
        Dim filterProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
        Try
            e.Layout.Override.FilterUIProvider = filterProvider
            e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Catch ex As Exception
        End Try
    End Sub

End Class
