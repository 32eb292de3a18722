Partial Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim lfd As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("lfd")
        Dim Quartal As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Quartal")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Stand%")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Stand% Ist")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim VKStand As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Stand% SUM")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kosten%")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kosten% Ist")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kosten% SUM")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EH")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EH Ist")
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("EH SUM")
        Dim KostenEUR As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kosten Ist")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings36 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Maximum, Nothing, "VK-Stand% SUM", 4, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "VK-Stand%", 2, True)
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings6 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Maximum, Nothing, "VK-Stand% Ist", 3, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "VK-Stand% Ist", 3, True)
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings9 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Maximum, Nothing, "Kosten% SUM", 7, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Kosten%", 5, True)
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings13 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Maximum, Nothing, "Kosten% Ist", 6, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Kosten% Ist", 6, True)
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings55 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Maximum, Nothing, "Kosten Ist", 11, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Kosten Ist", 11, True)
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings3 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Maximum, Nothing, "EH SUM", 10, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "EH", 8, True)
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings4 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Maximum, Nothing, "EH Ist", 9, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "EH Ist", 9, True)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolTipInfo3 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo4 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo1 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo2 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo5 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo6 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo7 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim UltraToolTipInfo8 As Infragistics.Win.UltraWinToolTip.UltraToolTipInfo = New Infragistics.Win.UltraWinToolTip.UltraToolTipInfo("Vorschreibung erstellt?", Infragistics.Win.ToolTipImage.Default, Nothing, Infragistics.Win.DefaultableBoolean.[Default])
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraLabel114.TabIndex = 68
        Me.UltraLabel114.Text = "Berechnen für"
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.LIQ.DisplayLayout.Appearance = Appearance37
        lfd.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        lfd.Header.VisiblePosition = 0
        lfd.Hidden = True
        Appearance28.TextHAlign = Infragistics.Win.HAlign.Center
        Quartal.CellAppearance = Appearance28
        Quartal.Format = ""
        Quartal.Header.VisiblePosition = 1
        Quartal.Width = 56
        Appearance29.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn13.CellAppearance = Appearance29
        UltraGridColumn13.Format = "##0.00"
        UltraGridColumn13.Header.Caption = "VK% Plan"
        UltraGridColumn13.Header.VisiblePosition = 4
        UltraGridColumn13.Hidden = True
        UltraGridColumn13.Width = 67
        Appearance30.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn14.CellAppearance = Appearance30
        UltraGridColumn14.Format = "##0.00"
        Appearance31.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn14.Header.Appearance = Appearance31
        UltraGridColumn14.Header.Caption = "VK% Ist"
        UltraGridColumn14.Header.VisiblePosition = 5
        UltraGridColumn14.Hidden = True
        UltraGridColumn14.Width = 67
        VKStand.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        VKStand.Header.VisiblePosition = 8
        VKStand.Hidden = True
        Appearance36.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn16.CellAppearance = Appearance36
        UltraGridColumn16.Format = "##0.00"
        UltraGridColumn16.Header.Caption = "KO% Plan"
        UltraGridColumn16.Header.VisiblePosition = 6
        UltraGridColumn16.Width = 67
        Appearance32.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn17.CellAppearance = Appearance32
        UltraGridColumn17.Format = "##0.00"
        Appearance33.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn17.Header.Appearance = Appearance33
        UltraGridColumn17.Header.Caption = "KO% Ist"
        UltraGridColumn17.Header.VisiblePosition = 7
        UltraGridColumn17.Width = 67
        UltraGridColumn19.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn19.Header.VisiblePosition = 9
        UltraGridColumn19.Hidden = True
        Appearance34.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn22.CellAppearance = Appearance34
        UltraGridColumn22.Format = "#,##0"
        Appearance35.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn22.Header.Appearance = Appearance35
        UltraGridColumn22.Header.Caption = "EH Plan"
        UltraGridColumn22.Header.VisiblePosition = 2
        UltraGridColumn22.Width = 65
        Appearance38.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn23.CellAppearance = Appearance38
        UltraGridColumn23.Format = "#,##0"
        Appearance39.TextHAlign = Infragistics.Win.HAlign.Right
        UltraGridColumn23.Header.Appearance = Appearance39
        UltraGridColumn23.Header.VisiblePosition = 3
        UltraGridColumn23.Width = 65
        UltraGridColumn24.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn24.Header.VisiblePosition = 10
        UltraGridColumn24.Hidden = True
        Appearance49.TextHAlign = Infragistics.Win.HAlign.Right
        KostenEUR.CellAppearance = Appearance49
        KostenEUR.Format = "###,###,##0"
        Appearance52.TextHAlign = Infragistics.Win.HAlign.Right
        KostenEUR.Header.Appearance = Appearance52
        KostenEUR.Header.Caption = "Kosten EUR"
        KostenEUR.Header.VisiblePosition = 11
        KostenEUR.Width = 94
        UltraGridBand1.Columns.AddRange(New Object() {lfd, Quartal, UltraGridColumn13, UltraGridColumn14, VKStand, UltraGridColumn16, UltraGridColumn17, UltraGridColumn19, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, KostenEUR})
        Appearance40.BackColor = System.Drawing.Color.LightYellow
        Appearance40.FontData.Name = "Verdana"
        Appearance40.TextHAlign = Infragistics.Win.HAlign.Right
        SummarySettings36.Appearance = Appearance40
        SummarySettings36.DisplayFormat = "{0:##0.00}"
        SummarySettings36.GroupBySummaryValueAppearance = Appearance41
        SummarySettings36.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance42.BackColor = System.Drawing.Color.LightYellow
        Appearance42.FontData.Name = "Verdana"
        Appearance42.TextHAlign = Infragistics.Win.HAlign.Right
        SummarySettings6.Appearance = Appearance42
        SummarySettings6.DisplayFormat = "{0:##0.00}"
        SummarySettings6.GroupBySummaryValueAppearance = Appearance43
        SummarySettings6.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance44.BackColor = System.Drawing.Color.LightYellow
        Appearance44.FontData.Name = "Verdana"
        Appearance44.TextHAlign = Infragistics.Win.HAlign.Right
        SummarySettings9.Appearance = Appearance44
        SummarySettings9.DisplayFormat = "{0:##0.00}"
        SummarySettings9.GroupBySummaryValueAppearance = Appearance45
        SummarySettings9.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance50.BackColor = System.Drawing.Color.LightYellow
        Appearance50.FontData.Name = "Verdana"
        Appearance50.TextHAlign = Infragistics.Win.HAlign.Right
        SummarySettings13.Appearance = Appearance50
        SummarySettings13.DisplayFormat = "{0:##0.00}"
        SummarySettings13.GroupBySummaryValueAppearance = Appearance51
        SummarySettings13.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance53.BackColor = System.Drawing.Color.LightYellow
        Appearance53.FontData.Name = "Verdana"
        Appearance53.TextHAlign = Infragistics.Win.HAlign.Right
        SummarySettings55.Appearance = Appearance53
        SummarySettings55.DisplayFormat = "{0:###,###,##0}"
        SummarySettings55.GroupBySummaryValueAppearance = Appearance54
        SummarySettings55.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance46.BackColor = System.Drawing.Color.LightYellow
        Appearance46.FontData.Name = "Verdana"
        Appearance46.TextHAlign = Infragistics.Win.HAlign.Right
        SummarySettings3.Appearance = Appearance46
        SummarySettings3.DisplayFormat = "{0:##,##0}"
        SummarySettings3.GroupBySummaryValueAppearance = Appearance47
        SummarySettings3.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance1.BackColor = System.Drawing.Color.LightYellow
        Appearance1.FontData.Name = "Verdana"
        Appearance1.TextHAlign = Infragistics.Win.HAlign.Right
        SummarySettings4.Appearance = Appearance1
        SummarySettings4.DisplayFormat = "{0:##,##0}"
        SummarySettings4.GroupBySummaryValueAppearance = Appearance2
        SummarySettings4.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        UltraGridBand1.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings36, SummarySettings6, SummarySettings9, SummarySettings13, SummarySettings55, SummarySettings3, SummarySettings4})
        UltraGridBand1.SummaryFooterCaption = ""
        Me.LIQ.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.LIQ.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance11.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.LIQ.DisplayLayout.GroupByBox.Appearance = Appearance11
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LIQ.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.LIQ.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LIQ.DisplayLayout.GroupByBox.Hidden = True
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance9.BackColor2 = System.Drawing.SystemColors.Control
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.LIQ.DisplayLayout.GroupByBox.PromptAppearance = Appearance9
        Me.LIQ.DisplayLayout.MaxColScrollRegions = 1
        Me.LIQ.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.Color.Black
        Me.LIQ.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.LIQ.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.LIQ.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.LIQ.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.LIQ.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.LIQ.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.LIQ.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.LIQ.DisplayLayout.Override.CellAppearance = Appearance4
        Me.LIQ.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.LIQ.DisplayLayout.Override.CellPadding = 0
        Appearance3.BackColor = System.Drawing.SystemColors.Highlight
        Appearance3.BackColor2 = System.Drawing.SystemColors.Window
        Appearance3.FontData.Name = "Verdana"
        Appearance3.TextHAlign = Infragistics.Win.HAlign.Left
        Me.LIQ.DisplayLayout.Override.HeaderAppearance = Appearance3
        Me.LIQ.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LIQ.DisplayLayout.Override.HotTrackRowAppearance = Appearance10
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.FontData.Name = "Verdana"
        Me.LIQ.DisplayLayout.Override.RowAppearance = Appearance25
        Me.LIQ.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Me.LIQ.DisplayLayout.Override.SelectedCellAppearance = Appearance12
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Me.LIQ.DisplayLayout.Override.SelectedRowAppearance = Appearance13
        Me.LIQ.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.LIQ.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.LIQ.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance14.BorderColor = System.Drawing.Color.Transparent
        Appearance14.BorderColor2 = System.Drawing.Color.Transparent
        Me.LIQ.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance14
        Me.LIQ.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.LIQ.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.LIQ.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LIQ.Location = New System.Drawing.Point(342, 45)
        Me.LIQ.Name = "LIQ"
        Me.LIQ.Size = New System.Drawing.Size(345, 326)
        Me.LIQ.TabIndex = 3
        Me.LIQ.TabStop = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.UltraLabel130)
        Me.TabPage5.Controls.Add(Me.txtPJdatverk)
        Me.TabPage5.Controls.Add(Me.UltraLabel119)
        Me.TabPage5.Controls.Add(Me.txtPJdateinr)
        Me.TabPage5.Controls.Add(Me.UltraLabel133)
        Me.TabPage5.Controls.Add(Me.txtPJfertigdatVS)
        Me.TabPage5.Controls.Add(Me.txtPJbezugVS)
        Me.TabPage5.Controls.Add(Me.txtPJfliesenVS)
        Me.TabPage5.Controls.Add(Me.txtPJfensterVS)
        Me.TabPage5.Controls.Add(Me.txtPJinstallVS)
        Me.TabPage5.Controls.Add(Me.txtPJdachVS)
        Me.TabPage5.Controls.Add(Me.txtPJrohbauVS)
        Me.TabPage5.Controls.Add(Me.txtPJbaubeginnVS)
        Me.TabPage5.Controls.Add(Me.TabControl3)
        Me.TabPage5.Controls.Add(Me.lblPJbezug)
        Me.TabPage5.Controls.Add(Me.txtPJbezug)
        Me.TabPage5.Controls.Add(Me.lblPJlaufzeitHBb)
        Me.TabPage5.Controls.Add(Me.txtPJlaufzeitHbMon)
        Me.TabPage5.Controls.Add(Me.UltraLabel100)
        Me.TabPage5.Controls.Add(Me.txtPJfertigplan)
        Me.TabPage5.Controls.Add(Me.lblPJendedat)
        Me.TabPage5.Controls.Add(Me.lblPJvertrag)
        Me.TabPage5.Controls.Add(Me.txtPJvertrag)
        Me.TabPage5.Controls.Add(Me.UltraLabel82)
        Me.TabPage5.Controls.Add(Me.txtKVKuegabe)
        Me.TabPage5.Controls.Add(Me.UltraLabel57)
        Me.TabPage5.Controls.Add(Me.txtPJgarantie)
        Me.TabPage5.Controls.Add(Me.lblPJfliesen)
        Me.TabPage5.Controls.Add(Me.txtPJfliesen)
        Me.TabPage5.Controls.Add(Me.txtPJdach)
        Me.TabPage5.Controls.Add(Me.txtPJendedat)
        Me.TabPage5.Controls.Add(Me.lblPJfenster)
        Me.TabPage5.Controls.Add(Me.txtPJfenster)
        Me.TabPage5.Controls.Add(Me.lblPJinstall)
        Me.TabPage5.Controls.Add(Me.txtPJinstall)
        Me.TabPage5.Controls.Add(Me.txtPJrohbau)
        Me.TabPage5.Controls.Add(Me.lblPJlaufzeitHB)
        Me.TabPage5.Controls.Add(Me.lblPJbeginndat)
        Me.TabPage5.Controls.Add(Me.txtPJbeginndat)
        Me.TabPage5.Controls.Add(Me.lblPJbaubeginn)
        Me.TabPage5.Controls.Add(Me.txtPJbaubeginn)
        Me.TabPage5.Controls.Add(Me.lblPJfertigdat)
        Me.TabPage5.Controls.Add(Me.txtPJfertigdat)
        Me.TabPage5.Controls.Add(Me.lblPJrohbau)
        Me.TabPage5.Controls.Add(Me.lblPJdach)
        Me.TabPage5.Controls.Add(Me.txtPJlaufzeitHb)
        Me.TabPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel130
        '
        Appearance15.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel130.Appearance = Appearance15
        Me.UltraLabel130.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel130.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel130.Location = New System.Drawing.Point(9, 131)
        Me.UltraLabel130.Name = "UltraLabel130"
        Me.UltraLabel130.Size = New System.Drawing.Size(200, 20)
        Me.UltraLabel130.TabIndex = 216
        Me.UltraLabel130.Text = "Start Verkauf"
        '
        'txtPJdatverk
        '
        Me.txtPJdatverk.AutoSize = False
        Me.txtPJdatverk.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJdatverk.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPJdatverk.Location = New System.Drawing.Point(222, 131)
        Me.txtPJdatverk.MaskInput = "{date}"
        Me.txtPJdatverk.Name = "txtPJdatverk"
        Me.txtPJdatverk.Size = New System.Drawing.Size(95, 20)
        Me.txtPJdatverk.TabIndex = 215
        Me.txtPJdatverk.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtPJdatverk.Value = Nothing
        '
        'UltraLabel119
        '
        Appearance16.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel119.Appearance = Appearance16
        Me.UltraLabel119.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel119.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel119.Location = New System.Drawing.Point(9, 85)
        Me.UltraLabel119.Name = "UltraLabel119"
        Me.UltraLabel119.Size = New System.Drawing.Size(200, 20)
        Me.UltraLabel119.TabIndex = 214
        Me.UltraLabel119.Text = "Einreichung"
        '
        'txtPJdateinr
        '
        Me.txtPJdateinr.AutoSize = False
        Me.txtPJdateinr.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJdateinr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPJdateinr.Location = New System.Drawing.Point(222, 85)
        Me.txtPJdateinr.MaskInput = "{date}"
        Me.txtPJdateinr.Name = "txtPJdateinr"
        Me.txtPJdateinr.Size = New System.Drawing.Size(95, 20)
        Me.txtPJdateinr.TabIndex = 213
        Me.txtPJdateinr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtPJdateinr.Value = Nothing
        '
        'UltraLabel133
        '
        Appearance17.FontData.UnderlineAsString = "True"
        Appearance17.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel133.Appearance = Appearance17
        Me.UltraLabel133.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel133.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel133.Location = New System.Drawing.Point(328, 155)
        Me.UltraLabel133.Name = "UltraLabel133"
        Me.UltraLabel133.Size = New System.Drawing.Size(29, 20)
        Me.UltraLabel133.TabIndex = 212
        Me.UltraLabel133.Text = "VS"
        '
        'txtPJfertigdatVS
        '
        Me.txtPJfertigdatVS.BackColor = System.Drawing.Color.Transparent
        Me.txtPJfertigdatVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJfertigdatVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.txtPJfertigdatVS.Location = New System.Drawing.Point(331, 331)
        Me.txtPJfertigdatVS.Name = "txtPJfertigdatVS"
        Me.txtPJfertigdatVS.Size = New System.Drawing.Size(25, 20)
        Me.txtPJfertigdatVS.TabIndex = 211
        UltraToolTipInfo3.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtPJfertigdatVS, UltraToolTipInfo3)
        '
        'txtPJbezugVS
        '
        Me.txtPJbezugVS.BackColor = System.Drawing.Color.Transparent
        Me.txtPJbezugVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJbezugVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.txtPJbezugVS.Location = New System.Drawing.Point(331, 309)
        Me.txtPJbezugVS.Name = "txtPJbezugVS"
        Me.txtPJbezugVS.Size = New System.Drawing.Size(25, 20)
        Me.txtPJbezugVS.TabIndex = 210
        UltraToolTipInfo4.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtPJbezugVS, UltraToolTipInfo4)
        '
        'txtPJfliesenVS
        '
        Me.txtPJfliesenVS.BackColor = System.Drawing.Color.Transparent
        Me.txtPJfliesenVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJfliesenVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.txtPJfliesenVS.Location = New System.Drawing.Point(331, 287)
        Me.txtPJfliesenVS.Name = "txtPJfliesenVS"
        Me.txtPJfliesenVS.Size = New System.Drawing.Size(25, 20)
        Me.txtPJfliesenVS.TabIndex = 209
        UltraToolTipInfo1.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtPJfliesenVS, UltraToolTipInfo1)
        '
        'txtPJfensterVS
        '
        Me.txtPJfensterVS.BackColor = System.Drawing.Color.Transparent
        Me.txtPJfensterVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJfensterVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.txtPJfensterVS.Location = New System.Drawing.Point(331, 265)
        Me.txtPJfensterVS.Name = "txtPJfensterVS"
        Me.txtPJfensterVS.Size = New System.Drawing.Size(25, 20)
        Me.txtPJfensterVS.TabIndex = 208
        UltraToolTipInfo2.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtPJfensterVS, UltraToolTipInfo2)
        '
        'txtPJinstallVS
        '
        Me.txtPJinstallVS.BackColor = System.Drawing.Color.Transparent
        Me.txtPJinstallVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJinstallVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.txtPJinstallVS.Location = New System.Drawing.Point(331, 243)
        Me.txtPJinstallVS.Name = "txtPJinstallVS"
        Me.txtPJinstallVS.Size = New System.Drawing.Size(25, 20)
        Me.txtPJinstallVS.TabIndex = 207
        UltraToolTipInfo5.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtPJinstallVS, UltraToolTipInfo5)
        '
        'txtPJdachVS
        '
        Me.txtPJdachVS.BackColor = System.Drawing.Color.Transparent
        Me.txtPJdachVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJdachVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.txtPJdachVS.Location = New System.Drawing.Point(331, 221)
        Me.txtPJdachVS.Name = "txtPJdachVS"
        Me.txtPJdachVS.Size = New System.Drawing.Size(25, 20)
        Me.txtPJdachVS.TabIndex = 206
        UltraToolTipInfo6.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtPJdachVS, UltraToolTipInfo6)
        '
        'txtPJrohbauVS
        '
        Me.txtPJrohbauVS.BackColor = System.Drawing.Color.Transparent
        Me.txtPJrohbauVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJrohbauVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.txtPJrohbauVS.Location = New System.Drawing.Point(331, 199)
        Me.txtPJrohbauVS.Name = "txtPJrohbauVS"
        Me.txtPJrohbauVS.Size = New System.Drawing.Size(25, 20)
        Me.txtPJrohbauVS.TabIndex = 205
        UltraToolTipInfo7.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtPJrohbauVS, UltraToolTipInfo7)
        '
        'txtPJbaubeginnVS
        '
        Me.txtPJbaubeginnVS.BackColor = System.Drawing.Color.Transparent
        Me.txtPJbaubeginnVS.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJbaubeginnVS.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.txtPJbaubeginnVS.Location = New System.Drawing.Point(331, 177)
        Me.txtPJbaubeginnVS.Name = "txtPJbaubeginnVS"
        Me.txtPJbaubeginnVS.Size = New System.Drawing.Size(25, 20)
        Me.txtPJbaubeginnVS.TabIndex = 204
        UltraToolTipInfo8.ToolTipText = "Vorschreibung erstellt?"
        Me.UltraToolTipManager1.SetUltraToolTip(Me.txtPJbaubeginnVS, UltraToolTipInfo8)
        '
        'TabControl3
        '
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance55.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance55.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl3.ActiveTabAppearance = Appearance55
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance56.BorderColor = System.Drawing.Color.Black
        Appearance56.FontData.Name = "Verdana"
        Me.TabControl3.Appearance = Appearance56
        Appearance58.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance58.BackColor2 = System.Drawing.SystemColors.Window
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance58.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance58.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl3.ClientAreaAppearance = Appearance58
        Me.TabControl3.Controls.Add(Me.TabSharedControls)
        Me.TabControl3.Controls.Add(Me.TabPageWohnen)
        Me.TabControl3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl3.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl3.Location = New System.Drawing.Point(375, 16)
        Me.TabControl3.Name = "TabControl3"
        Appearance111.FontData.BoldAsString = "True"
        Me.TabControl3.SelectedTabAppearance = Appearance111
        Me.TabControl3.SharedControlsPage = Me.TabSharedControls
        Me.TabControl3.Size = New System.Drawing.Size(321, 294)
        Me.TabControl3.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TabControl3.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OutlookNavPane
        Appearance57.BackColor = System.Drawing.SystemColors.Window
        Appearance57.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance57.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.TabControl3.TabHeaderAreaAppearance = Appearance57
        Me.TabControl3.TabIndex = 186
        UltraTab1.Key = "Baulose"
        UltraTab1.TabPage = Me.TabPageWohnen
        UltraTab1.Text = "Baulose"
        Me.TabControl3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl3.TabsPerRow = 8
        Me.TabControl3.TabStop = False
        Me.TabControl3.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabSharedControls
        '
        Me.TabSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabSharedControls.Name = "TabSharedControls"
        Me.TabSharedControls.Size = New System.Drawing.Size(319, 273)
        '
        'lblPJbezug
        '
        Appearance59.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblPJbezug.Appearance = Appearance59
        Me.lblPJbezug.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJbezug.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJbezug.Location = New System.Drawing.Point(9, 309)
        Me.lblPJbezug.Name = "lblPJbezug"
        Me.lblPJbezug.Size = New System.Drawing.Size(200, 20)
        Me.lblPJbezug.TabIndex = 185
        Me.lblPJbezug.Text = "Bezugsfertigstellung"
        '
        'txtPJbezug
        '
        Me.txtPJbezug.AutoSize = False
        Me.txtPJbezug.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJbezug.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPJbezug.Location = New System.Drawing.Point(222, 309)
        Me.txtPJbezug.MaskInput = "{date}"
        Me.txtPJbezug.Name = "txtPJbezug"
        Me.txtPJbezug.Size = New System.Drawing.Size(95, 20)
        Me.txtPJbezug.TabIndex = 10
        Me.txtPJbezug.Value = Nothing
        '
        'lblPJlaufzeitHBb
        '
        Appearance60.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblPJlaufzeitHBb.Appearance = Appearance60
        Me.lblPJlaufzeitHBb.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJlaufzeitHBb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJlaufzeitHBb.Location = New System.Drawing.Point(626, 382)
        Me.lblPJlaufzeitHBb.Name = "lblPJlaufzeitHBb"
        Me.lblPJlaufzeitHBb.Size = New System.Drawing.Size(58, 20)
        Me.lblPJlaufzeitHBb.TabIndex = 184
        Me.lblPJlaufzeitHBb.Text = "Monate"
        '
        'txtPJlaufzeitHbMon
        '
        Me.txtPJlaufzeitHbMon.AutoSize = False
        Me.txtPJlaufzeitHbMon.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPJlaufzeitHbMon.Location = New System.Drawing.Point(589, 382)
        Me.txtPJlaufzeitHbMon.MaskInput = "nn"
        Me.txtPJlaufzeitHbMon.Name = "txtPJlaufzeitHbMon"
        Me.txtPJlaufzeitHbMon.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJlaufzeitHbMon.Size = New System.Drawing.Size(26, 20)
        Me.txtPJlaufzeitHbMon.TabIndex = 14
        Me.txtPJlaufzeitHbMon.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraLabel100
        '
        Appearance61.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel100.Appearance = Appearance61
        Me.UltraLabel100.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel100.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel100.Location = New System.Drawing.Point(9, 39)
        Me.UltraLabel100.Name = "UltraLabel100"
        Me.UltraLabel100.Size = New System.Drawing.Size(200, 20)
        Me.UltraLabel100.TabIndex = 181
        Me.UltraLabel100.Text = "Fertigstellung geplant"
        '
        'txtPJfertigplan
        '
        Me.txtPJfertigplan.AutoSize = False
        Me.txtPJfertigplan.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJfertigplan.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPJfertigplan.Location = New System.Drawing.Point(222, 39)
        Me.txtPJfertigplan.MaskInput = "{date}"
        Me.txtPJfertigplan.Name = "txtPJfertigplan"
        Me.txtPJfertigplan.Size = New System.Drawing.Size(95, 20)
        Me.txtPJfertigplan.TabIndex = 1
        Me.txtPJfertigplan.Value = Nothing
        '
        'lblPJendedat
        '
        Appearance62.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblPJendedat.Appearance = Appearance62
        Me.lblPJendedat.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJendedat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJendedat.Location = New System.Drawing.Point(9, 108)
        Me.lblPJendedat.Name = "lblPJendedat"
        Me.lblPJendedat.Size = New System.Drawing.Size(200, 20)
        Me.lblPJendedat.TabIndex = 180
        Me.lblPJendedat.Text = "Baubescheid"
        '
        'lblPJvertrag
        '
        Appearance63.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.lblPJvertrag.Appearance = Appearance63
        Me.lblPJvertrag.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJvertrag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJvertrag.Location = New System.Drawing.Point(9, 62)
        Me.lblPJvertrag.Name = "lblPJvertrag"
        Me.lblPJvertrag.Size = New System.Drawing.Size(200, 20)
        Me.lblPJvertrag.TabIndex = 179
        Me.lblPJvertrag.Text = "Datum Kaufvertrag"
        '
        'txtPJvertrag
        '
        Me.txtPJvertrag.AutoSize = False
        Me.txtPJvertrag.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJvertrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPJvertrag.Location = New System.Drawing.Point(222, 62)
        Me.txtPJvertrag.MaskInput = "{date}"
        Me.txtPJvertrag.Name = "txtPJvertrag"
        Me.txtPJvertrag.Size = New System.Drawing.Size(95, 20)
        Me.txtPJvertrag.TabIndex = 2
        Me.txtPJvertrag.Value = Nothing
        '
        'UltraLabel82
        '
        Appearance64.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel82.Appearance = Appearance64
        Me.UltraLabel82.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel82.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel82.Location = New System.Drawing.Point(376, 354)
        Me.UltraLabel82.Name = "UltraLabel82"
        Me.UltraLabel82.Size = New System.Drawing.Size(200, 20)
        Me.UltraLabel82.TabIndex = 177
        Me.UltraLabel82.Text = "Erste Übergabe (lt. Kaufvertrag)"
        '
        'txtKVKuegabe
        '
        Me.txtKVKuegabe.AutoSize = False
        Me.txtKVKuegabe.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKuegabe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtKVKuegabe.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.txtKVKuegabe.Enabled = False
        Me.txtKVKuegabe.Location = New System.Drawing.Point(589, 354)
        Me.txtKVKuegabe.MaskInput = "{date}"
        Me.txtKVKuegabe.Name = "txtKVKuegabe"
        Me.txtKVKuegabe.Size = New System.Drawing.Size(81, 20)
        Me.txtKVKuegabe.TabIndex = 13
        Me.txtKVKuegabe.Value = Nothing
        '
        'UltraLabel57
        '
        Appearance22.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel57.Appearance = Appearance22
        Me.UltraLabel57.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel57.Location = New System.Drawing.Point(376, 331)
        Me.UltraLabel57.Name = "UltraLabel57"
        Me.UltraLabel57.Size = New System.Drawing.Size(200, 20)
        Me.UltraLabel57.TabIndex = 175
        Me.UltraLabel57.Text = "Gewährleistung (Kunde) bis"
        '
        'txtPJgarantie
        '
        Me.txtPJgarantie.AutoSize = False
        Me.txtPJgarantie.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtPJgarantie.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtPJgarantie.Location = New System.Drawing.Point(589, 331)
        Me.txtPJgarantie.MaskInput = "{date}"
        Me.txtPJgarantie.Name = "txtPJgarantie"
        Me.txtPJgarantie.Size = New System.Drawing.Size(95, 20)
        Me.txtPJgarantie.TabIndex = 12
        Me.txtPJgarantie.Value = Nothing

    End Sub

End Class
