<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Projekt_ad_LST_PJAprojektnr
#Region " Component Designer generated code "
    Inherits System.Windows.Forms.UserControl

    'Projekt_ad_LST_PJAprojektnr overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim _TabeArt4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Band_0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim _Projektnr As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektnummer")
        Dim _Arbeiten As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Arbeiten")
        Dim _Unternehmer As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unternehmer")
        Dim _Ansprechpartner As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ansprechpartner")
        Dim _KZ_in_Liste_drucken As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KZ in Liste drucken")
        Dim _Verteiler_1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Verteiler-1")
        Dim _Verteiler_2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Verteiler-2")
        Dim _Verteiler_3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Verteiler-3")
        Dim _Anmerkungen As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Anmerkungen")
        Dim _Löschkennzeichen As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Löschkennzeichen")
        Dim _AnderungsdatumTag As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Änderungsdatum")
        Dim _AnderungsBenutzerTag As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Änderungs-Benutzer")
        Dim _ErstellungsdatumTag As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Erstellungsdatum")
        Dim _Erstellungs_Benutzer As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Erstellungs-Benutzer")
        Dim _TabeArt5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _TabeArt12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _TabeArt13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _TabeArt6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _TabeArt7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _TabeArt14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _TabeArt8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _TabeArt9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _TabeArt10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _TabeArt11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _TabeArt15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _TabeArt3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _rptApp2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _TabeArt16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _TabeArt17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim _Ribbon_Tab1_Group1_Tool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim _Ribbon_Tab1_Group1_Tool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim _Ribbon_Tab1_Group1_Tool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim _Ribbon_Tab1_Group1_Tool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim _Ribbon_Tab1_Group1_Tool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim _Ribbon_Tab1_Group1_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim _Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Projekt_ad_LST_PJAprojektnr))
        Dim _Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Ribbon_Tab1_Group1_Tool_0 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim _Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Ribbon_Tab1_Group1_Tool_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim _Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Ribbon_Tab1_Group1_Tool_2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim _Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _PopupMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Dim _Neu_0 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim _Ändern_0 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim _Löschen_0 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim _Import_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim _Ribbon_Tab1_Group1_Tool2_0 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim _Ribbon_Tab1_Group1_Tool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim _Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Import As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim _Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        'Toolbar
        '
        Me.Toolbar.SetContextMenuUltra(Me.UltraGrid1, "PopupMenu")
        '
        'UltraGrid1
        '
        Me.UltraGrid1.DataMember = Nothing
        _TabeArt4.BackColor = System.Drawing.SystemColors.Window
        _TabeArt4.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = _TabeArt4
        _Projektnr.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _Projektnr.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        _Projektnr.Header.VisiblePosition = 0
        _Arbeiten.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _Arbeiten.Header.VisiblePosition = 1
        _Unternehmer.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _Unternehmer.Header.VisiblePosition = 2
        _Ansprechpartner.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _Ansprechpartner.Header.VisiblePosition = 3
        _KZ_in_Liste_drucken.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _KZ_in_Liste_drucken.Header.VisiblePosition = 4
        _Verteiler_1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _Verteiler_1.Header.VisiblePosition = 5
        _Verteiler_2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _Verteiler_2.Header.VisiblePosition = 7
        _Verteiler_3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _Verteiler_3.Header.VisiblePosition = 9
        _Anmerkungen.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _Anmerkungen.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        _Anmerkungen.Header.VisiblePosition = 6
        _Löschkennzeichen.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _Löschkennzeichen.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        _Löschkennzeichen.Header.VisiblePosition = 8
        _AnderungsdatumTag.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _AnderungsdatumTag.Header.VisiblePosition = 10
        _AnderungsBenutzerTag.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _AnderungsBenutzerTag.Header.VisiblePosition = 11
        _ErstellungsdatumTag.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _ErstellungsdatumTag.Header.VisiblePosition = 12
        _Erstellungs_Benutzer.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        _Erstellungs_Benutzer.Header.VisiblePosition = 13
        _Band_0.Columns.AddRange(New Object() {_Projektnr, _Arbeiten, _Unternehmer, _Ansprechpartner, _KZ_in_Liste_drucken, _Verteiler_1, _Verteiler_2, _Verteiler_3, _Anmerkungen, _Löschkennzeichen, _AnderungsdatumTag, _AnderungsBenutzerTag, _ErstellungsdatumTag, _Erstellungs_Benutzer})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(_Band_0)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        _TabeArt5.BackColor = System.Drawing.SystemColors.ActiveBorder
        _TabeArt5.BackColor2 = System.Drawing.SystemColors.ControlDark
        _TabeArt5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        _TabeArt5.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = _TabeArt5
        _TabeArt12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = _TabeArt12
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.GroupByBox.Hidden = True
        _TabeArt13.BackColor = System.Drawing.SystemColors.ControlLightLight
        _TabeArt13.BackColor2 = System.Drawing.SystemColors.Control
        _TabeArt13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        _TabeArt13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = _TabeArt13
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        _TabeArt6.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = _TabeArt6
        _TabeArt7.BackColor = System.Drawing.SystemColors.Highlight
        _TabeArt7.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = _TabeArt7
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        _TabeArt14.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = _TabeArt14
        _TabeArt8.BorderColor = System.Drawing.Color.Silver
        _TabeArt8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = _TabeArt8
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        _TabeArt9.BackColor = System.Drawing.SystemColors.Control
        _TabeArt9.BackColor2 = System.Drawing.SystemColors.ControlDark
        _TabeArt9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        _TabeArt9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        _TabeArt9.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = _TabeArt9
        _TabeArt10.BackColor = System.Drawing.SystemColors.Highlight
        _TabeArt10.BackColor2 = System.Drawing.SystemColors.Window
        _TabeArt10.FontData.Name = "Verdana"
        _TabeArt10.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = _TabeArt10
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        _TabeArt11.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = _TabeArt11
        _TabeArt15.BackColor = System.Drawing.SystemColors.Window
        _TabeArt15.BorderColor = System.Drawing.Color.Silver
        _TabeArt15.FontData.Name = "Verdana"
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = _TabeArt15
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        _TabeArt3.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.SelectedCellAppearance = _TabeArt3
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        _rptApp2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = _rptApp2
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(760, 405)
        Me.UltraGrid1.TabIndex = 1
        Me.UltraGrid1.TabStop = False
        '
        '_Fill_panel
        '
        Me._Fill_panel.AutoScroll = True
        Me._Fill_panel.Controls.Add(Me.UltraGrid1)
        Me._Fill_panel.Cursor = System.Windows.Forms.Cursors.Default
        Me._Fill_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Fill_panel.Location = New System.Drawing.Point(0, 27)
        Me._Fill_panel.Name = "_Fill_panel"
        Me._Fill_panel.Size = New System.Drawing.Size(760, 405)
        Me._Fill_panel.TabIndex = 0
        '
        'Toolbar
        '
        _TabeArt16.FontData.Name = "Verdana"
        Me.Toolbar.Appearance = _TabeArt16
        Me.Toolbar.DesignerFlags = 0
        _TabeArt17.BackColor = System.Drawing.SystemColors.InactiveCaption
        _TabeArt17.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        _TabeArt17.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        _TabeArt17.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.Toolbar.DockAreaAppearance = _TabeArt17
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.ShowQuickCustomizeButton = False
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        _Toolbar.DockedColumn = 0
        _Toolbar.DockedRow = 0
        _Toolbar.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        _Toolbar.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        _Toolbar.Text = "Toolbar"
        _Ribbon_Tab1_Group1_Tool66.InstanceProps.IsFirstInGroup = True
        _Ribbon_Tab1_Group1_Tool6.InstanceProps.IsFirstInGroup = True
        _Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {_Ribbon_Tab1_Group1_Tool3, _Ribbon_Tab1_Group1_Tool4, _Ribbon_Tab1_Group1_Tool5, _Ribbon_Tab1_Group1_Tool66, _Ribbon_Tab1_Group1_Tool6})
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {_Toolbar})
        _Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        _Ribbon_Tab1_Group1_Tool.SharedProps.AppearancesLarge.Appearance = _Appearance17
        _Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        _Ribbon_Tab1_Group1_Tool.SharedProps.AppearancesSmall.Appearance = _Appearance18
        _Ribbon_Tab1_Group1_Tool.SharedProps.Caption = "Neu"
        _Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        _Ribbon_Tab1_Group1_Tool_0.SharedProps.AppearancesLarge.Appearance = _Appearance19
        _Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        _Ribbon_Tab1_Group1_Tool_0.SharedProps.AppearancesSmall.Appearance = _Appearance20
        _Ribbon_Tab1_Group1_Tool_0.SharedProps.Caption = "Ändern"
        _Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        _Ribbon_Tab1_Group1_Tool_1.SharedProps.AppearancesLarge.Appearance = _Appearance21
        _Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        _Ribbon_Tab1_Group1_Tool_1.SharedProps.AppearancesSmall.Appearance = _Appearance22
        _Ribbon_Tab1_Group1_Tool_1.SharedProps.Caption = "Löschen"
        _Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        _Ribbon_Tab1_Group1_Tool_2.SharedProps.AppearancesLarge.Appearance = _Appearance23
        _Appearance24.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        _Ribbon_Tab1_Group1_Tool_2.SharedProps.AppearancesSmall.Appearance = _Appearance24
        _Ribbon_Tab1_Group1_Tool_2.SharedProps.Caption = "Spalten auswählen"
        _PopupMenu.SharedProps.Caption = "PopupMenu"
        _Import_1.InstanceProps.IsFirstInGroup = True
        _Ribbon_Tab1_Group1_Tool2_0.InstanceProps.IsFirstInGroup = True
        _PopupMenu.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {_Neu_0, _Ändern_0, _Löschen_0, _Import_1, _Ribbon_Tab1_Group1_Tool2_0})
        _Appearance4.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        _Ribbon_Tab1_Group1_Tool2.SharedProps.AppearancesLarge.Appearance = _Appearance4
        _Appearance3.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        _Ribbon_Tab1_Group1_Tool2.SharedProps.AppearancesSmall.Appearance = _Appearance3
        _Ribbon_Tab1_Group1_Tool2.SharedProps.Caption = "Toolbar anzeigen"
        _Appearance1.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        _Import.SharedProps.AppearancesLarge.Appearance = _Appearance1
        _Appearance2.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        _Import.SharedProps.AppearancesSmall.Appearance = _Appearance2
        _Import.SharedProps.Caption = "Import"
        _Import.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {_Ribbon_Tab1_Group1_Tool, _Ribbon_Tab1_Group1_Tool_0, _Ribbon_Tab1_Group1_Tool_1, _Ribbon_Tab1_Group1_Tool_2, _PopupMenu, _Ribbon_Tab1_Group1_Tool2, _Import})
        '
        '_Toolbars_Dock_Area_Top
        '
        Me._Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(760, 27)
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
        Me._Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Toolbars_Dock_Area_Left.Name = "_Toolbars_Dock_Area_Left"
        Me._Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 405)
        Me._Toolbars_Dock_Area_Left.ToolbarsManager = Me.Toolbar
        '
        '_Toolbars_Dock_Area_Right
        '
        Me._Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(760, 27)
        Me._Toolbars_Dock_Area_Right.Name = "_Toolbars_Dock_Area_Right"
        Me._Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 405)
        Me._Toolbars_Dock_Area_Right.ToolbarsManager = Me.Toolbar
        '
        'Projekt_ad_LST_PJAprojektnr
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._Fill_panel)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Bottom)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "Projekt_ad_LST_PJAprojektnr"
        Me.Size = New System.Drawing.Size(760, 432)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Fill_panel.ResumeLayout(False)
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
