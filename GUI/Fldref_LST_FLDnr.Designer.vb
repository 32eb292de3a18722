<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Fldref_LST_FLDnr
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ec_combo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ec_feldtyp As Infragistics.Win.UltraWinEditors.UltraComboEditor

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Feldnr.")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bezeichnung")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sortierfeld")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Feldtyp")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Codeart")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Fldref_LST_FLDnr))
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim Appearance1_2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2_3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ec_feldtyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_combo = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me._Fill_panel = New System.Windows.Forms.Panel()
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.ec_feldtyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_combo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Fill_panel.SuspendLayout()
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ec_feldtyp
        '
        Me.ec_feldtyp.AutoSize = False
        Me.ec_feldtyp.DisplayMember = ""
        Me.ec_feldtyp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ec_feldtyp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = "A"
        ValueListItem1.DisplayText = "Text"
        ValueListItem2.DataValue = "N"
        ValueListItem2.DisplayText = "Numerisch"
        ValueListItem3.DataValue = "D"
        ValueListItem3.DisplayText = "Datum"
        ValueListItem4.DataValue = "C"
        ValueListItem4.DisplayText = "Codetabelle"
        ValueListItem5.DataValue = "M"
        ValueListItem5.DisplayText = "Memofeld"
        Me.ec_feldtyp.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5})
        Me.ec_feldtyp.LimitToList = True
        Me.ec_feldtyp.Location = New System.Drawing.Point(264, 200)
        Me.ec_feldtyp.MaxDropDownItems = 20
        Me.ec_feldtyp.MaxLength = 0
        Me.ec_feldtyp.Name = "ec_feldtyp"
        Me.ec_feldtyp.Size = New System.Drawing.Size(125, 20)
        Me.ec_feldtyp.TabIndex = 45
        Me.ec_feldtyp.TabStop = False
        Me.ec_feldtyp.ValueMember = ""
        Me.ec_feldtyp.Visible = False
        '
        'ec_combo
        '
        Me.ec_combo.AutoSize = False
        Me.ec_combo.DisplayMember = ""
        Me.ec_combo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ec_combo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ec_combo.LimitToList = True
        Me.ec_combo.Location = New System.Drawing.Point(264, 152)
        Me.ec_combo.MaxDropDownItems = 20
        Me.ec_combo.MaxLength = 0
        Me.ec_combo.Name = "ec_combo"
        Me.ec_combo.Size = New System.Drawing.Size(125, 20)
        Me.ec_combo.TabIndex = 44
        Me.ec_combo.TabStop = False
        Me.ec_combo.ValueMember = ""
        Me.ec_combo.Visible = False
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = ((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right)
        Me.Toolbar.SetContextMenuUltra(Me.UltraGrid1, "PopupMenu")
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn1.DefaultCellValue = "0"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 174
        UltraGridColumn3.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn3.Format = ""
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 85
        UltraGridColumn4.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn4.EditorComponent = Me.ec_feldtyp
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn4.Width = 100
        UltraGridColumn5.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn5.EditorComponent = Me.ec_combo
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn5.Width = 150
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance2.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance2
        Appearance3.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.GroupByBox.Hidden = True
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.UltraGrid1.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid1.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid1.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance5
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Appearance6.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance6
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance7.BackColor = System.Drawing.SystemColors.Control
        Appearance7.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance7.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.SystemColors.Highlight
        Appearance8.BackColor2 = System.Drawing.SystemColors.Window
        Appearance8.FontData.Name = "Verdana"
        Appearance8.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance8
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance9.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Appearance10.FontData.Name = "Verdana"
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance10
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(533, 432)
        Me.UltraGrid1.TabIndex = 1
        '
        '_Fill_panel
        '
        Me._Fill_panel.AutoScroll = True
        Me._Fill_panel.Controls.Add(Me.UltraGrid1)
        Me._Fill_panel.Controls.Add(Me.ec_feldtyp)
        Me._Fill_panel.Controls.Add(Me.ec_combo)
        Me._Fill_panel.Cursor = System.Windows.Forms.Cursors.Default
        Me._Fill_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Fill_panel.Location = New System.Drawing.Point(0, 0)
        Me._Fill_panel.Name = "_Fill_panel"
        Me._Fill_panel.Size = New System.Drawing.Size(533, 432)
        Me._Fill_panel.TabIndex = 0
        '
        '_Toolbars_Dock_Area_Top
        '
        Me._Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(533, 0)
        Me._Toolbars_Dock_Area_Top.ToolbarsManager = Me.Toolbar
        '
        'Toolbar
        '
        Me.Toolbar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Appearance11.FontData.Name = "Verdana"
        Me.Toolbar.Appearance = Appearance11
        Me.Toolbar.DesignerFlags = 0
        Appearance12.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance12.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.Toolbar.DockAreaAppearance = Appearance12
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.NoCustomizing
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.ShowQuickCustomizeButton = False
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.ShowInToolbarList = False
        UltraToolbar2.Text = "Toolbar"
        UltraToolbar2.Visible = False
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Appearance25.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        ButtonTool1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance25
        Appearance26.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        ButtonTool1.SharedPropsInternal.Caption = "Neu"
        Appearance23.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance23
        Appearance24.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        ButtonTool2.SharedPropsInternal.Caption = "Ändern"
        Appearance21.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        ButtonTool3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance21
        Appearance22.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        ButtonTool3.SharedPropsInternal.Caption = "Löschen"
        Appearance19.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        ButtonTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance19
        Appearance20.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
        ButtonTool4.SharedPropsInternal.Caption = "Spalten auswählen"
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenu"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5})
        Appearance1_2.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance1_2
        Appearance2_3.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2_3
        ButtonTool6.SharedPropsInternal.Caption = "Toolbar anzeigen"
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, PopupMenuTool1, ButtonTool6})
        '
        '_Toolbars_Dock_Area_Bottom
        '
        Me._Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 432)
        Me._Toolbars_Dock_Area_Bottom.Name = "_Toolbars_Dock_Area_Bottom"
        Me._Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(533, 0)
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
        Me._Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(533, 0)
        Me._Toolbars_Dock_Area_Right.Name = "_Toolbars_Dock_Area_Right"
        Me._Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 432)
        Me._Toolbars_Dock_Area_Right.ToolbarsManager = Me.Toolbar
        '
        'Fldref_LST_FLDnr
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._Fill_panel)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "Fldref_LST_FLDnr"
        Me.Size = New System.Drawing.Size(533, 432)
        CType(Me.ec_feldtyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_combo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Fill_panel.ResumeLayout(False)
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
