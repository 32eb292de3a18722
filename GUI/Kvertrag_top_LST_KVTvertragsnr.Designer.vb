<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kvertrag_top_LST_KVTvertragsnr
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    'Hinweis: Die folgende Prozedur ist für den Designer erforderlich.  
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich. 
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand3 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nettobetrag")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MwSt")
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bruttobetrag")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings1 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Nettobetrag", 1, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Nettobetrag", 1, True)
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings2 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "MwSt", 2, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "MwSt", 2, True)
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings3 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Bruttobetrag", 3, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Bruttobetrag", 3, True)
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Toolbar_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Kvertrag_top_LST_KVTvertragsnr))
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me._Fill_panel = New System.Windows.Forms.Panel
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Fill_panel.SuspendLayout()
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraGrid1
        '
        Me.Toolbar.SetContextMenuUltra(Me.UltraGrid1, "PopupMenu")
        Me.UltraGrid1.DataMember = Nothing
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn11.Header.VisiblePosition = 0
        UltraGridColumn11.Width = 80
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance2.TextHAlignAsString = "Right"
        UltraGridColumn12.CellAppearance = Appearance2
        UltraGridColumn12.Format = "###,##0.00"
        UltraGridColumn12.Header.VisiblePosition = 1
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance54.TextHAlignAsString = "Right"
        UltraGridColumn13.CellAppearance = Appearance54
        UltraGridColumn13.Format = "###,##0.00"
        UltraGridColumn13.Header.VisiblePosition = 2
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance33.TextHAlignAsString = "Right"
        UltraGridColumn14.CellAppearance = Appearance33
        UltraGridColumn14.Format = "###,##0.00"
        UltraGridColumn14.Header.VisiblePosition = 3
        UltraGridBand3.Columns.AddRange(New Object() {UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14})
        Appearance64.BackColor = System.Drawing.Color.LightYellow
        Appearance64.FontData.BoldAsString = "True"
        Appearance64.FontData.Name = "Verdana"
        Appearance64.TextHAlignAsString = "Right"
        SummarySettings1.Appearance = Appearance64
        SummarySettings1.DisplayFormat = "{0:#,###,##0.00}"
        SummarySettings1.GroupBySummaryValueAppearance = Appearance65
        Appearance66.BackColor = System.Drawing.Color.LightYellow
        Appearance66.FontData.BoldAsString = "True"
        Appearance66.FontData.Name = "Verdana"
        Appearance66.TextHAlignAsString = "Right"
        SummarySettings2.Appearance = Appearance66
        SummarySettings2.DisplayFormat = "{0:#,###,##0.00}"
        SummarySettings2.GroupBySummaryValueAppearance = Appearance63
        Appearance67.BackColor = System.Drawing.Color.LightYellow
        Appearance67.FontData.BoldAsString = "True"
        Appearance67.FontData.Name = "Verdana"
        Appearance67.TextHAlignAsString = "Right"
        SummarySettings3.Appearance = Appearance67
        SummarySettings3.DisplayFormat = "{0:#,###,##0.00}"
        SummarySettings3.GroupBySummaryValueAppearance = Appearance68
        UltraGridBand3.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings1, SummarySettings2, SummarySettings3})
        UltraGridBand3.SummaryFooterCaption = ""
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand3)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance73.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance73.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance73.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance73
        Appearance74.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance74
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraGrid1.DisplayLayout.GroupByBox.Hidden = True
        Appearance75.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance75.BackColor2 = System.Drawing.SystemColors.Control
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance75.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance75
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance16.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance16
        Appearance71.BackColor = System.Drawing.SystemColors.Highlight
        Appearance71.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance71
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance69.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance69
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Appearance18.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance18
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance17.BackColor = System.Drawing.SystemColors.Control
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance17.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance17
        Appearance20.BackColor = System.Drawing.SystemColors.Highlight
        Appearance20.BackColor2 = System.Drawing.SystemColors.Window
        Appearance20.FontData.Name = "Verdana"
        Appearance20.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance20
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = Appearance24
        Appearance80.BackColor = System.Drawing.SystemColors.Window
        Appearance80.BorderColor = System.Drawing.Color.Silver
        Appearance80.FontData.Name = "Verdana"
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance80
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance79.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.SelectedCellAppearance = Appearance79
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid1.DisplayLayout.Override.SummaryDisplayArea = CType(16, Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance70.BorderColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance70
        Appearance72.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance72
        Me.UltraGrid1.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(760, 432)
        Me.UltraGrid1.TabIndex = 1
        Me.UltraGrid1.TabStop = False
        '
        '_Fill_panel
        '
        Me._Fill_panel.AutoScroll = True
        Me._Fill_panel.Controls.Add(Me.UltraGrid1)
        Me._Fill_panel.Cursor = System.Windows.Forms.Cursors.Default
        Me._Fill_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Fill_panel.Location = New System.Drawing.Point(0, 0)
        Me._Fill_panel.Name = "_Fill_panel"
        Me._Fill_panel.Size = New System.Drawing.Size(760, 432)
        Me._Fill_panel.TabIndex = 0
        '
        'Toolbar
        '
        Appearance98.FontData.Name = "Verdana"
        Me.Toolbar.Appearance = Appearance98
        Me.Toolbar.DesignerFlags = 0
        Appearance100.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance100.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance100.BackGradientAlignment = CType(3, Infragistics.Win.GradientAlignment)
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.Toolbar.DockAreaAppearance = Appearance100
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.HideToolbars = True
        Me.Toolbar.RuntimeCustomizationOptions = CType(1, Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions)
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.ShowQuickCustomizeButton = False
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        Toolbar_Toolbar.DockedColumn = 0
        Toolbar_Toolbar.DockedRow = 0
        Toolbar_Toolbar.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar_Toolbar.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar_Toolbar.Text = "Toolbar"
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        Toolbar_Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        Toolbar_Toolbar.Visible = False
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Toolbar_Toolbar})
        Appearance96.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        ButtonTool5.SharedProps.AppearancesLarge.Appearance = Appearance96
        Appearance97.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        ButtonTool5.SharedProps.AppearancesSmall.Appearance = Appearance97
        ButtonTool5.SharedProps.Caption = "Ändern"
        Appearance99.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        ButtonTool6.SharedProps.AppearancesLarge.Appearance = Appearance99
        Appearance101.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance101
        ButtonTool6.SharedProps.Caption = "Spalten auswählen"
        ButtonTool6.SharedProps.Visible = False
        PopupMenuTool2.SharedProps.Caption = "PopupMenu"
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9})
        Appearance102.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        ButtonTool10.SharedProps.AppearancesLarge.Appearance = Appearance102
        Appearance103.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance103
        ButtonTool10.SharedProps.Caption = "Toolbar anzeigen"
        Appearance104.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        ButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance104
        ButtonTool11.SharedProps.Caption = "Löschen"
        Appearance105.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        ButtonTool12.SharedProps.AppearancesSmall.Appearance = Appearance105
        ButtonTool12.SharedProps.Caption = "Neu"
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, PopupMenuTool2, ButtonTool10, ButtonTool11, ButtonTool12})
        Me.Toolbar.Visible = False
        '
        '_Toolbars_Dock_Area_Top
        '
        Me._Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(760, 0)
        Me._Toolbars_Dock_Area_Top.ToolbarsManager = Me.Toolbar
        '
        '_Toolbars_Dock_Area_Bottom
        '
        Me._Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 432)
        Me._Toolbars_Dock_Area_Bottom.Name = "_Toolbars_Dock_Area_Bottom"
        Me._Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(760, 0)
        Me._Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Toolbar
        '
        '_Toolbars_Dock_Area_Left
        '
        Me._Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Toolbars_Dock_Area_Left.Name = "_Toolbars_Dock_Area_Left"
        Me._Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 432)
        Me._Toolbars_Dock_Area_Left.ToolbarsManager = Me.Toolbar
        '
        '_Toolbars_Dock_Area_Right
        '
        Me._Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(760, 0)
        Me._Toolbars_Dock_Area_Right.Name = "_Toolbars_Dock_Area_Right"
        Me._Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 432)
        Me._Toolbars_Dock_Area_Right.ToolbarsManager = Me.Toolbar
        '
        'Kvertrag_top_LST_KVTvertragsnr
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._Fill_panel)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "Kvertrag_top_LST_KVTvertragsnr"
        Me.Size = New System.Drawing.Size(760, 432)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Fill_panel.ResumeLayout(False)
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
