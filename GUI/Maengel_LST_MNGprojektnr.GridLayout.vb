' Drives a list control whose grid shows records held in mMAENGELListe. InitLayout rebuilds the
' "GFALL" popup menu from the document templates loaded for the current project and Bereich.
' InitializeLayout prepares the grid and toolbar by loading a saved user layout first and falling
' back to the config folder. It then sets column defaults, the Bereich source and a count footer,
' and InitializeRow colors rows by their Farbe value. A single click on a row starts the worker
' bw, which waits 250 ms before SingleClick raises the click event; a double click in that window
' cancels the worker and calls Update_Record("UPD") instead. Column moves and toolbar changes are
' written back to the user files that InitializeLayout reads on its next run.
Imports GBO.Formulare
Imports VELLENIA
Imports System.ComponentModel
Imports GBO
Imports Infragistics.Win

Partial Public Class Maengel_LST_MNGprojektnr
    Inherits System.Windows.Forms.UserControl

#Region "Defnintionen"

#End Region

#Region "Vom Komponenten-Designer generierter Code"
#End Region

    ''' <summary>
    ''' Rebuilds the "GFALL" popup menu. Every tool whose key starts with "G:" is first removed from
    ''' the toolbar's root collection, so a repeat call can reuse the keys G:1, G:2 and so on. Each
    ''' template row then becomes a root tool, and the menu refers to that tool by its key.
    ''' </summary>
    Sub InitLayout()
        Try
            Dim i As Int32
            Dim Menu As UltraWinToolbars.PopupMenuTool = Toolbar.Tools("GFALL")

            Dim Tool As UltraWinToolbars.ButtonTool
            Dim dt As New DataTable
            ' The loop runs backwards because RemoveAt shifts the later items down. With three
            ' tools, removing index 2, then 1, then 0 never skips an entry, while a forward loop
            ' would.
            For i = Toolbar.Tools.Count To 1 Step -1
                If Toolbar.Tools(i - 1).Key.StartsWith("G:") Then
                    Toolbar.Tools.RemoveAt(i - 1)
                End If
            Next
            Menu.Tools.Clear()
            ' Each returned row supplies Bezeichnung for the caption, Vorlage in AccessibleName,
            ' Kategorie in Tag and Vorlagedokument for the icon. The rows depend on the fixed
            ' "EM", lMNGprojektnr and the Bereich currently selected.
            dt = A_BO.LadeGeschäftsfälle_Kontextmenü("EM", lMNGprojektnr, txtBereich.Value)
            ' Vorbelegung der Geschäftsfälle
            If dt.Rows.Count > 0 Then
                For i = 1 To dt.Rows.Count
                    ' Keys are one-based, so row 0 becomes "G:1". The tool must be added to
                    ' Toolbar.Tools before Menu.Tools.AddTool can reference its key.
                    Tool = New UltraWinToolbars.ButtonTool("G:" & i.ToString)
                    Tool.SharedProps.Caption = dt.Rows(i - 1)("Bezeichnung")
                    Tool.SharedProps.AccessibleName = dt.Rows(i - 1)("Vorlage")
                    Tool.SharedProps.Tag = dt.Rows(i - 1)("Kategorie")
                    Dim s As String = dt.Rows(i - 1)("Vorlagedokument").ToString
                    ' The icon is chosen by the text after the last dot, so "Brief.docx" passes
                    ' "docx". A name without a dot gives LastIndexOf = -1, and the whole name is
                    ' passed.
                    Tool.SharedProps.AppearancesSmall.Appearance.Image = syFunktionen.GetFileIcon(s.Substring(s.LastIndexOf(".") + 1))
                    Toolbar.Tools.Add(Tool)
                    Menu.Tools.AddTool("G:" & i.ToString)
                Next
            Else
                ' The placeholder key "G:X" also starts with "G:", so the next call removes it
                ' like any template entry.
                Tool = New UltraWinToolbars.ButtonTool("G:X")
                Tool.SharedProps.Caption = "Keine Dokumentvorlagen definiert"
                Toolbar.Tools.Add(Tool)
                Menu.Tools.AddTool("G:X")
            End If
        Catch ex As Exception
            ' Menu-building errors are shown to the user, while the grid handlers below only write
            ' them to the event log.
            MsgBox("Fehler beim Erstellen der Dokumentliste" & vbCrLf & vbCrLf & ex.ToString, MsgBoxStyle.Critical, "Hinweis")
        End Try
    End Sub
    ''' <summary>
    ''' Hit-tests the click position and ignores clicks that are not inside a row, such as on
    ''' headers or empty space. The RowUIElement found is handed to the worker as its argument.
    ''' </summary>
    Private Sub UltraGrid1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles UltraGrid1.MouseClick
        Try
            Dim uie As Infragistics.Win.UIElement = Me.UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location)

            Dim row As Object = uie.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If row Is Nothing Then
                Exit Sub
            End If
            If bw.IsBusy Then
                bw.CancelAsync()
                ' bw is wired through Handles clauses, so assigning a new instance moves the
                ' DoWork and RunWorkerCompleted handlers to it. The old worker, already flagged by
                ' CancelAsync, keeps running but is no longer handled.
                bw = New BackgroundWorker With {.WorkerSupportsCancellation = True}
            End If
            ' A worker that is still waiting is cancelled and replaced, so the new click starts its
            ' own wait and the previous row's click is not raised.
            bw.RunWorkerAsync(row)

        Catch ex As Exception
            syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same row hit-test as MouseClick. The first click of a double click has already
    ''' started bw, and cancelling it here means its completion reports Cancelled, so SingleClick
    ''' does not run before Update_Record("UPD").
    ''' </summary>
    Private Sub UltraGrid1_MouseDoubleClick(sender As Object,
                                            e As System.Windows.Forms.MouseEventArgs) _
        Handles UltraGrid1.MouseDoubleClick
        Try
            Dim uie As Infragistics.Win.UIElement = Me.UltraGrid1.DisplayLayout.UIElement.ElementFromPoint(e.Location)

            Dim row As Object = uie.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If row Is Nothing Then
                Exit Sub
            End If
            If bw.IsBusy Then
                bw.CancelAsync()
            End If
            Update_Record("UPD")
        Catch ex As Exception
            syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub
    ''' <summary>
    ''' Runs on a worker thread and only provides the delay that separates a single click from a
    ''' double click. The argument is returned unchanged as the result.
    ''' </summary>
    Private Sub bw_DoWork(ByVal sender As Object, _
                      ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw.DoWork

        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        ' Hier muss nix gemacht werden
        System.Threading.Thread.Sleep(250)
        e.Result = e.Argument
        ' Cancellation is read only after the 250 ms sleep, so a double click anywhere in that
        ' window still suppresses the click. Setting e.Cancel makes RunWorkerCompleted see
        ' Cancelled = True.
        e.Cancel = worker.CancellationPending
    End Sub

    Private Sub bw_RunWorkerCompleted(ByVal sender As Object, _
                ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw.RunWorkerCompleted
        Try

            ' Result is read only when the work was not cancelled, because
            ' RunWorkerCompletedEventArgs.Result throws when Cancelled is set.
            If Not e.Cancelled Then
                ' TryCast together with ?. yields Nothing if the result is not a RowUIElement.
                ' SingleClick then fails on row.ListIndex, and that failure is caught and logged
                ' there.
                Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow = _
                    TryCast(e.Result, Infragistics.Win.UltraWinGrid.RowUIElement)?.Row
                SingleClick(row)
            End If
        Catch ex As Exception
            syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub
    ''' <summary>
    ''' Maps the grid row to the list entry by position. ListIndex is zero-based while Get_MAENGEL
    ''' is called with index + 1, so the first row (ListIndex 0) fetches entry 1. The entry is
    ''' wrapped in MAENGEL_Args and raised as the click event.
    ''' </summary>
    Private Sub SingleClick(ByVal row As Infragistics.Win.UltraWinGrid.UltraGridRow)
        Try

            Dim aMaengel_1 As New GBO.MAENGEL
            aMaengel_1 = mMAENGELListe.Get_MAENGEL(row.ListIndex + 1)
            Dim Args As New MAENGEL_Args(aMaengel_1)
            RaiseEvent Maengel_LST_MNGprojektnr_Click(Me, Args)
        Catch ex As Exception
            syFunktionen.WriteToEventLog(ex.ToString, "Pelvetor", EventLogEntryType.Warning, "Application")
        End Try
    End Sub
    ''' <summary>
    ''' Colors are applied only when PARMNG.x4 is "J". The Farbe value is compared with strings: "0"
    ''' gives light yellow Id and Beschreibung cells, and any value above "0" turns them salmon.
    ''' </summary>
    Private Sub UltraGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) _
        Handles UltraGrid1.InitializeRow
        If Programmoptionen.PARMNG.x4 = "J" Then
            If e.Row.Cells("Farbe").Value = "0" Then
                e.Row.Cells("Id").Appearance.ForeColor = Color.Black
                e.Row.Cells("Id").Appearance.BackColor = Color.LightYellow
                e.Row.Cells("Beschreibung").Appearance.ForeColor = Color.Black
                e.Row.Cells("Beschreibung").Appearance.BackColor = Color.LightYellow
            End If
            If e.Row.Cells("Farbe").Value > "0" Then
                e.Row.Cells("Id").Appearance.ForeColor = Color.White
                e.Row.Cells("Id").Appearance.BackColor = Color.Salmon
                e.Row.Cells("Beschreibung").Appearance.ForeColor = Color.White
                e.Row.Cells("Beschreibung").Appearance.BackColor = Color.Salmon
                ' With x6 not "J", only Farbe "1" also marks "fällig bis". With x6 = "J", Farbe
                ' "2" marks Frist-1 and "3" marks Frist-2; for example, Farbe "2" turns Id,
                ' Beschreibung and Frist-1 salmon. This matches the column sets InitializeLayout
                ' prepares for each mode.
                If Not Programmoptionen.PARMNG.x6 = "J" Then
                    If e.Row.Cells("Farbe").Value = "1" Then
                        e.Row.Cells("fällig bis").Appearance.ForeColor = Color.White
                        e.Row.Cells("fällig bis").Appearance.BackColor = Color.Salmon
                    End If

                Else
                    If e.Row.Cells("Farbe").Value = "2" Then
                        e.Row.Cells("Frist-1").Appearance.ForeColor = Color.White
                        e.Row.Cells("Frist-1").Appearance.BackColor = Color.Salmon
                    End If
                    If e.Row.Cells("Farbe").Value = "3" Then
                        e.Row.Cells("Frist-2").Appearance.ForeColor = Color.White
                        e.Row.Cells("Frist-2").Appearance.BackColor = Color.Salmon
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The layout file in the user path takes precedence over the one in gPath\config, and if
    ''' neither exists the designer layout stays. Both files are named after Me.Name with a
    ''' ".layout" extension, the same name AfterColPosChanged writes.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid1.InitializeLayout

        ' einrichten DisplayLayout für Grid
        Dim ConfigFile As String = syKonstanten.gPath & "\config\" & Me.Name & ".layout"
        Dim UserFile As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"


        If (syFunktionen.FileExists(UserFile)) Then
            UltraGrid1.DisplayLayout.LoadFromXml(UserFile)
        Else
            If (syFunktionen.FileExists(ConfigFile)) Then
                UltraGrid1.DisplayLayout.LoadFromXml(ConfigFile)
            End If
        End If
        ' Einrichten der Toolbar
        Dim ConfigtoolbarFile As String = syKonstanten.gPath & "\config\" & Me.Name & ".toolbar"
        Dim UserToolbarFile As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"


        ' Toolbar files follow the same order as the layout: the user copy first, then the config
        ' copy.
        If syFunktionen.FileExists(UserToolbarFile) Then
            Toolbar.LoadFromXml(UserToolbarFile)
        Else
            If (syFunktionen.FileExists(ConfigtoolbarFile)) Then
                Toolbar.LoadFromXml(ConfigtoolbarFile)
            End If
        End If
        ' These appearances are set after the files load, so they override whatever appearance the
        ' files contained.
        Toolbar.DockAreaAppearance = syKonstanten.gAppHeader
        grpHeader.Appearance = syKonstanten.gAppHeader
        UltraGrid1.DisplayLayout.Override.HeaderAppearance = syKonstanten.gappGridHdr
        UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = syKonstanten.gappGridRow

        UltraGrid1.DisplayLayout.Bands(0).ColumnFilters.ClearAllFilters()
        CHKoffene.Checked = True
        ' Bereich
        If syKonstanten.gProjektSicherheit <> "2" Or (syKonstanten.gProjektSicherheit = "2" And A_BO.gUSR.USRbersystem = "2") Then
            txtBereich.DataSource = A_BO.LadeCodetabelle("BEREICH", "A")
        Else
            txtBereich.DataSource = A_BO.LadeCodetabelle_BEREICH("USR0")
        End If
        ' USRbereich is pipe-separated, so "01|03" becomes {"01", "03"}.
        USRbereiche = A_BO.gUSR.USRbereich.Split("|")
        txtBereich.Text = A_BO.gUSR.USRbereichStd
        ' The Bereich column is hidden and also removed from the column chooser, so users cannot
        ' show it again.
        UltraGrid1.DisplayLayout.Bands(0).Columns("Bereich").Hidden = True
        UltraGrid1.DisplayLayout.Bands(0).Columns("Bereich").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True

        ' Filter anbieten 
        Dim cboUIProvider As New Infragistics.Win.SupportDialogs.FilterUIProvider.UltraGridFilterUIProvider()
        e.Layout.Override.FilterUIProvider = cboUIProvider
        e.Layout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        ' For most columns the defaults apply only while CellActivation is not yet Disabled. Once
        ' a column is Disabled, for example through a layout loaded above, its Hidden state is
        ' left as it is, so a column the user showed stays visible.
        With e.Layout.Bands(0)
            .Columns("Kontakt").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
            ' Status is handled only when x5 is anything other than "N".
            If Not Programmoptionen.PARMNG.x5 = "N" Then
                If .Columns("Status").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                    .Columns("Status").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    .Columns("Status").Hidden = True
                End If
            End If
            If .Columns("Bemerkungen").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Bemerkungen").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Bemerkungen").Hidden = True
            End If

            If .Columns("Weiterverrechnung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Weiterverrechnung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Weiterverrechnung").Hidden = True
            End If

            If .Columns("Docs").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Docs").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Docs").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Docs").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle

                .Columns("Docs").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Docs").ColumnChooserCaption = "Anlagen"
                .Columns("Docs").Header.Caption = ""
                .Columns("Docs").Width = 25
                .Columns("Docs").MinWidth = 25
                .Columns("Docs").MaxWidth = 25
                .Columns("Docs").Hidden = True
            End If

            If .Columns("Arbeiten").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Arbeiten").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Arbeiten").Hidden = True
            End If
            ' The caption is set outside the check, so it replaces any caption loaded from a
            ' layout file.
            .Columns("Arbeiten").Header.Caption = "Gewerk"
            .Columns("Arbeiten").ColumnChooserCaption = "Gewerk"

            If .Columns("Projektbezeichnung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                .Columns("Projektbezeichnung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("Projektbezeichnung").Hidden = True
            End If

            ' With x6 = "J", the deadline and notice columns are prepared and start hidden.
            ' Otherwise only "fällig bis" and "abgenommen am" are set up, and these are the
            ' columns InitializeRow colors in each mode.
            If Programmoptionen.PARMNG.x6 = "J" Then
                If .Columns("Weiterleitung am").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                    .Columns("Weiterleitung am").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    .Columns("Weiterleitung am").Hidden = True
                    .Columns("Weiterleitung am").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                If .Columns("Mängelanzeige am").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                    .Columns("Mängelanzeige am").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    .Columns("Mängelanzeige am").Hidden = True
                    .Columns("Mängelanzeige am").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                If .Columns("Nachfristsetzung am").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                    .Columns("Nachfristsetzung am").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    .Columns("Nachfristsetzung am").Hidden = True
                    .Columns("Nachfristsetzung am").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                If .Columns("Teilkündigung am").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                    .Columns("Teilkündigung am").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    .Columns("Teilkündigung am").Hidden = True

                    .Columns("Teilkündigung am").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                If .Columns("Frist-1").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                    .Columns("Frist-1").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    .Columns("Frist-1").Hidden = True
                    .Columns("Frist-1").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                If .Columns("Frist-2").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                    .Columns("Frist-2").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    .Columns("Frist-2").Hidden = True
                    .Columns("Frist-2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If
                If .Columns("Freigabe AG am").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                    .Columns("Freigabe AG am").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    .Columns("Freigabe AG am").Hidden = True
                    .Columns("Freigabe AG am").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If

                If .Columns("RE offen").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                    .Columns("RE offen").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    .Columns("RE offen").Hidden = True
                    ' This pattern shows group separators and at most two decimals; for example,
                    ' 1234567.5 shows as 1,234,567.5 with the separators of the current culture.
                    .Columns("RE offen").Format = "##,###,###.##"
                    .Columns("RE offen").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End If

                .Columns("Freigabe AG am").Header.Caption = "Freimeldung am"


                If .Columns("Vers.meldung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                    .Columns("Vers.meldung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    .Columns("Vers.meldung").Hidden = True
                    .Columns("Vers.meldung").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If
                If .Columns("Vers.zusage").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                    .Columns("Vers.zusage").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    .Columns("Vers.zusage").Hidden = True
                    .Columns("Vers.zusage").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End If
                If .Columns("Vers.erstattung").CellActivation <> Infragistics.Win.UltraWinGrid.Activation.Disabled Then
                    .Columns("Vers.erstattung").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                    .Columns("Vers.erstattung").Hidden = True
                    .Columns("Vers.erstattung").Format = "##,###,###.##"
                    .Columns("Vers.erstattung").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End If
            Else

                .Columns("fällig bis").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("fällig bis").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns("abgenommen am").CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
                .Columns("abgenommen am").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End If

            ' Farbe stays in the data because InitializeRow reads it, but it is never shown or
            ' offered in the column chooser.
            .Columns("Farbe").Hidden = True
            .Columns("Farbe").ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True

            UltraGrid1.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.ColumnChooserButton
            UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.True
            UltraGrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
            UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
            ' Only rows can be selected, and the Extended setting allows several rows; cells and
            ' columns cannot be selected.
            UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
            UltraGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid1.DisplayLayout.Override.RowSizingArea = Infragistics.Win.UltraWinGrid.RowSizingArea.EntireRow

            .Override.CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FormattedText
            .Columns("erledigt").CellDisplayStyle = Infragistics.Win.UltraWinGrid.CellDisplayStyle.FullEditorDisplay


            '' Summenfeld im Grid-Footer anzeigen
            .SummaryFooterCaption = ""
            ' InitializeLayout can run more than once, and a loaded layout may already contain the
            ' Id summary. It is added only when no summary on Id exists, so the footer is never
            ' duplicated.
            Dim SummeExists As Boolean
            For Each su As Infragistics.Win.UltraWinGrid.SummarySettings In .Summaries
                If su.SourceColumn.Key = "Id" Then
                    SummeExists = True
                End If
            Next

            If Not SummeExists Then
                Dim ss1 As Infragistics.Win.UltraWinGrid.SummarySettings = .Summaries.Add _
                    (Infragistics.Win.UltraWinGrid.SummaryType.Count, .Columns("Id"), Infragistics.Win.UltraWinGrid.SummaryPosition.Right)
                ' The count appears in the fixed bottom area; with 12 rows it reads "Anz: 12".
                ss1.DisplayFormat = "Anz: {0}"
                ss1.Appearance.BackColor = Color.LightYellow
                ss1.Appearance.FontData.Name = "Verdana"
                ss1.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ss1.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                ss1.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
            End If
        End With
    End Sub
    ''' <summary>
    ''' Every column move saves the layout to the user file, which InitializeLayout prefers on its
    ''' next run.
    ''' </summary>
    Private Sub UltraGrid1_AfterColPosChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterColPosChangedEventArgs) Handles UltraGrid1.AfterColPosChanged
        Dim UserFile As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".layout"
        UltraGrid1.DisplayLayout.SaveAsXml(UserFile, CType(276, Infragistics.Win.UltraWinGrid.PropertyCategories))
    End Sub
    ''' <summary>
    ''' Any toolbar change is saved to the user toolbar file, which InitializeLayout prefers over
    ''' the config copy.
    ''' </summary>
    Private Sub Toolbar_ToolbarModified(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolbarModifiedEventArgs) Handles Toolbar.ToolbarModified
        Dim UserToolbarFile As String = syKonstanten.gUserApplPath & "\" & Me.Name & ".toolbar"
        Toolbar.SaveAsXml(UserToolbarFile, True)

    End Sub
    ''' <summary>
    ''' F4 opens the lookup of whichever field has focus. The handlers are passed "" and Nothing, so
    ''' they must not rely on sender or e. The key is then passed on to MyBase.ProcessCmdKey.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = Keys.F4 Then
            If Txtprojektnr.Focused Then
                Txtprojektnr_EditorButtonClick("", Nothing)
            End If
            If txtEINHEITENNR.Focused Then
                txtEINHEITENNR_EditorButtonClick("", Nothing)
            End If
            If txtZUSTAENDIG.Focused Then
                txtZUSTAENDIG_EditorButtonClick("", Nothing)
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Writes the mouse position to shared globals and then creates the selection object. An empty
    ''' ErgPJname means no project was chosen, and the list is left unchanged.
    ''' </summary>
    Private Sub Txtprojektnr_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles Txtprojektnr.EditorButtonClick
        syKonstanten.gMousePosX = MousePosition.X
        syKonstanten.gMousePosY = MousePosition.Y

        Dim objPJ As New GUI.Projekt_SEL_PJname_show
        If Len(objPJ.ErgPJname) = 0 Then Exit Sub
        Txtprojektnr.SelectAll()
        Txtprojektnr.Text = objPJ.ErgPJprojektnr
        txtPJNAME.Text = objPJ.ErgPJname & " (" & objPJ.ErgPJprojektcode & ")"
        ' Selecting a project hides the Bereich filter and sets it to "0". The list is then
        ' reloaded for the mapped project number and the text in txtLIEF. Calling
        ' CHKoffene_CheckedChanged with Nothing applies the open-items filter again.
        txtBereich.Visible = False
        lblBereich.Visible = False
        txtBereich.Text = "0"
        Maengel_LST_MNGprojektnr_show(PROJEKT.GetF_PJprojektnrMng(Txtprojektnr.Value), txtLIEF.Text)
        CHKoffene_CheckedChanged(Nothing, Nothing)
    End Sub

    Private Sub Txtprojektnr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtprojektnr.GotFocus
        Txtprojektnr.SelectAll()
    End Sub

    ''' <summary>
    ''' An empty or "0" entry is normalized so that both Text and Value hold zero.
    ''' </summary>
    Private Sub Txtprojektnr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Txtprojektnr.Leave
        If Trim(Txtprojektnr.Text) = "" Or Trim(Txtprojektnr.Text) = "0" Then
            Txtprojektnr.Text = "0"
            Txtprojektnr.Value = 0
        End If
    End Sub
End Class
