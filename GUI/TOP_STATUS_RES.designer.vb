Partial Class TOP_STATUS_RES
    Inherits System.Windows.Forms.UserControl

    'Beginning with Visual Studio .NET you can modify this procedure using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ausw")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MWST")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Parifiz.")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zi")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NFL m²")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Terasse m²")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Balkon m²")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Loggia m²")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gartenanteil m²")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kellerabteil m²")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Brutto")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Netto")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Geschoss")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nutzwert")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Grundbuchsanteile")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sonstige Fläche")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sonstige Fläche m²")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WBF")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baulos")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TOP_STATUS_RES))
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.txtSUBE2 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdAD2show = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTSTadnr2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTSTresdat = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTSTresdat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTSTprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTSTprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblTSTadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTSTadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblTSTeinheitennr = New Infragistics.Win.Misc.UltraLabel()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE = New System.Windows.Forms.MenuItem()
        Me.LblTSTaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTSTaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblTSTerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTSTeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTSTaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTSTaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTSTerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTSTeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdWVcreate = New Infragistics.Win.Misc.UltraButton()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.TOP_STATUS_RES_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.TabPage1.SuspendLayout()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTSTadnr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTSTresdat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTSTprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTSTadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TOP_STATUS_RES_Fill_Panel.ClientArea.SuspendLayout()
        Me.TOP_STATUS_RES_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.UltraGrid1)
        Me.TabPage1.Controls.Add(Me.txtSUBE2)
        Me.TabPage1.Controls.Add(Me.cmdAD2show)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtTSTadnr2)
        Me.TabPage1.Controls.Add(Me.lblTSTresdat)
        Me.TabPage1.Controls.Add(Me.txtTSTresdat)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.txtSUBE)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.LblTSTprojektnr)
        Me.TabPage1.Controls.Add(Me.txtTSTprojektnr)
        Me.TabPage1.Controls.Add(Me.LblTSTadnr)
        Me.TabPage1.Controls.Add(Me.txtTSTadnr)
        Me.TabPage1.Controls.Add(Me.LblTSTeinheitennr)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 444)
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Toolbar.SetContextMenuUltra(Me.UltraGrid1, "PopupMenu")
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 70
        UltraGridColumn2.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.TextHAlignAsString = "Right"
        UltraGridColumn2.CellAppearance = Appearance2
        UltraGridColumn2.Format = "##0.00"
        UltraGridColumn2.Header.Caption = "MwSt-%"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 60
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance3.TextHAlignAsString = "Right"
        UltraGridColumn6.CellAppearance = Appearance3
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn7.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance4.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance4
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn8.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance5.TextHAlignAsString = "Right"
        UltraGridColumn8.CellAppearance = Appearance5
        UltraGridColumn8.Header.Caption = "Terrasse m²"
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn9.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance6.TextHAlignAsString = "Right"
        UltraGridColumn9.CellAppearance = Appearance6
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn10.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance7.TextHAlignAsString = "Right"
        UltraGridColumn10.CellAppearance = Appearance7
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn11.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance8.TextHAlignAsString = "Right"
        UltraGridColumn11.CellAppearance = Appearance8
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn12.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance9.TextHAlignAsString = "Right"
        UltraGridColumn12.CellAppearance = Appearance9
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn13.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance10.TextHAlignAsString = "Right"
        UltraGridColumn13.CellAppearance = Appearance10
        UltraGridColumn13.Header.VisiblePosition = 12
        UltraGridColumn14.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance11.TextHAlignAsString = "Right"
        UltraGridColumn14.CellAppearance = Appearance11
        UltraGridColumn14.Header.VisiblePosition = 13
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn15.Header.VisiblePosition = 14
        UltraGridColumn16.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance12.TextHAlignAsString = "Right"
        UltraGridColumn16.CellAppearance = Appearance12
        UltraGridColumn16.Header.VisiblePosition = 15
        UltraGridColumn17.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance13.TextHAlignAsString = "Right"
        UltraGridColumn17.CellAppearance = Appearance13
        UltraGridColumn17.Header.VisiblePosition = 16
        UltraGridColumn18.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn18.Header.VisiblePosition = 17
        UltraGridColumn19.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance14.TextHAlignAsString = "Right"
        UltraGridColumn19.CellAppearance = Appearance14
        UltraGridColumn19.Header.VisiblePosition = 18
        UltraGridColumn20.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn20.Header.VisiblePosition = 19
        UltraGridColumn21.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn21.Header.VisiblePosition = 20
        UltraGridColumn22.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn22.Header.VisiblePosition = 21
        UltraGridColumn22.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance16
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.GroupByBox.Hidden = True
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackColor2 = System.Drawing.SystemColors.Control
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance17
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Highlight
        Appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance21
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.Highlight
        Appearance23.BackColor2 = System.Drawing.SystemColors.Window
        Appearance23.FontData.Name = "Verdana"
        Appearance23.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Appearance25.FontData.Name = "Verdana"
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance25
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.SelectedCellAppearance = Appearance26
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance27
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(8, 178)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(700, 261)
        Me.UltraGrid1.TabIndex = 113
        '
        'txtSUBE2
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.txtSUBE2.Appearance = Appearance28
        Me.txtSUBE2.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE2.Location = New System.Drawing.Point(287, 77)
        Me.txtSUBE2.Name = "txtSUBE2"
        Me.txtSUBE2.Size = New System.Drawing.Size(382, 20)
        Me.txtSUBE2.TabIndex = 112
        Me.txtSUBE2.UseMnemonic = False
        '
        'cmdAD2show
        '
        Me.cmdAD2show.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAD2show.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.cmdAD2show.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAD2show.Location = New System.Drawing.Point(106, 51)
        Me.cmdAD2show.Name = "cmdAD2show"
        Me.cmdAD2show.Size = New System.Drawing.Size(63, 20)
        Me.cmdAD2show.TabIndex = 111
        Me.cmdAD2show.TabStop = False
        Me.cmdAD2show.Text = "anzeigen"
        Me.cmdAD2show.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel1
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance29
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 77)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 109
        Me.UltraLabel1.Text = "Adresse-2"
        '
        'txtTSTadnr2
        '
        Me.txtTSTadnr2.AutoSize = False
        EditorButton1.Text = "..."
        EditorButton1.Width = 14
        Me.txtTSTadnr2.ButtonsRight.Add(EditorButton1)
        Me.txtTSTadnr2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTSTadnr2.Location = New System.Drawing.Point(176, 77)
        Me.txtTSTadnr2.MaskInput = "nnnnnn"
        Me.txtTSTadnr2.Name = "txtTSTadnr2"
        Me.txtTSTadnr2.Nullable = True
        Me.txtTSTadnr2.NullText = "0"
        Me.txtTSTadnr2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTSTadnr2.Size = New System.Drawing.Size(66, 20)
        Me.txtTSTadnr2.TabIndex = 110
        Me.txtTSTadnr2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblTSTresdat
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblTSTresdat.Appearance = Appearance30
        Me.lblTSTresdat.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTSTresdat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTSTresdat.Location = New System.Drawing.Point(9, 116)
        Me.lblTSTresdat.Name = "lblTSTresdat"
        Me.lblTSTresdat.Size = New System.Drawing.Size(98, 20)
        Me.lblTSTresdat.TabIndex = 108
        Me.lblTSTresdat.Text = "reserviert bis"
        '
        'txtTSTresdat
        '
        Me.txtTSTresdat.AutoSize = False
        Me.txtTSTresdat.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtTSTresdat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTSTresdat.Location = New System.Drawing.Point(176, 116)
        Me.txtTSTresdat.MaskInput = "{date}"
        Me.txtTSTresdat.Name = "txtTSTresdat"
        Me.txtTSTresdat.Size = New System.Drawing.Size(95, 20)
        Me.txtTSTresdat.TabIndex = 8
        Me.txtTSTresdat.Value = Nothing
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(106, 16)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 106
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBE
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.txtSUBE.Appearance = Appearance31
        Me.txtSUBE.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE.Location = New System.Drawing.Point(287, 51)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(382, 20)
        Me.txtSUBE.TabIndex = 20
        Me.txtSUBE.UseMnemonic = False
        '
        'txtPJNAME
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance32
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(287, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(382, 20)
        Me.txtPJNAME.TabIndex = 18
        Me.txtPJNAME.UseMnemonic = False
        '
        'LblTSTprojektnr
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.LblTSTprojektnr.Appearance = Appearance33
        Me.LblTSTprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.LblTSTprojektnr.Name = "LblTSTprojektnr"
        Me.LblTSTprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblTSTprojektnr.TabIndex = 1
        Me.LblTSTprojektnr.Text = "Projekt"
        '
        'txtTSTprojektnr
        '
        Me.txtTSTprojektnr.AutoSize = False
        EditorButton2.Text = "..."
        EditorButton2.Width = 14
        Me.txtTSTprojektnr.ButtonsRight.Add(EditorButton2)
        Me.txtTSTprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTSTprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.txtTSTprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtTSTprojektnr.Name = "txtTSTprojektnr"
        Me.txtTSTprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTSTprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.txtTSTprojektnr.TabIndex = 0
        Me.txtTSTprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblTSTadnr
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.LblTSTadnr.Appearance = Appearance34
        Me.LblTSTadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTadnr.Location = New System.Drawing.Point(9, 51)
        Me.LblTSTadnr.Name = "LblTSTadnr"
        Me.LblTSTadnr.Size = New System.Drawing.Size(160, 20)
        Me.LblTSTadnr.TabIndex = 1
        Me.LblTSTadnr.Text = "Adresse-1"
        '
        'txtTSTadnr
        '
        Me.txtTSTadnr.AutoSize = False
        EditorButton3.Text = "..."
        EditorButton3.Width = 14
        Me.txtTSTadnr.ButtonsRight.Add(EditorButton3)
        Me.txtTSTadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTSTadnr.Location = New System.Drawing.Point(176, 51)
        Me.txtTSTadnr.MaskInput = "nnnnnn"
        Me.txtTSTadnr.Name = "txtTSTadnr"
        Me.txtTSTadnr.Nullable = True
        Me.txtTSTadnr.NullText = "0"
        Me.txtTSTadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTSTadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtTSTadnr.TabIndex = 5
        Me.txtTSTadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblTSTeinheitennr
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.LblTSTeinheitennr.Appearance = Appearance35
        Me.LblTSTeinheitennr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTeinheitennr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTeinheitennr.Location = New System.Drawing.Point(9, 152)
        Me.LblTSTeinheitennr.Name = "LblTSTeinheitennr"
        Me.LblTSTeinheitennr.Size = New System.Drawing.Size(160, 20)
        Me.LblTSTeinheitennr.TabIndex = 1
        Me.LblTSTeinheitennr.Text = "Einheiten / -Wunsch"
        '
        'context_Code
        '
        Me.context_Code.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmd_CODE})
        '
        'cmd_CODE
        '
        Me.cmd_CODE.Index = 0
        Me.cmd_CODE.Text = "Auswahlliste verwalten"
        Me.cmd_CODE.Visible = False
        '
        'LblTSTaeda
        '
        Appearance36.ForeColor = System.Drawing.Color.Gray
        Appearance36.TextVAlignAsString = "Middle"
        Me.LblTSTaeda.Appearance = Appearance36
        Me.LblTSTaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTaeda.Location = New System.Drawing.Point(240, 576)
        Me.LblTSTaeda.Name = "LblTSTaeda"
        Me.LblTSTaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblTSTaeda.TabIndex = 131
        Me.LblTSTaeda.Text = "am"
        Me.LblTSTaeda.Visible = False
        '
        'LblTSTaeuser
        '
        Appearance37.ForeColor = System.Drawing.Color.Gray
        Appearance37.TextVAlignAsString = "Middle"
        Me.LblTSTaeuser.Appearance = Appearance37
        Me.LblTSTaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTaeuser.Location = New System.Drawing.Point(21, 576)
        Me.LblTSTaeuser.Name = "LblTSTaeuser"
        Me.LblTSTaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblTSTaeuser.TabIndex = 130
        Me.LblTSTaeuser.Text = "geändert von"
        Me.LblTSTaeuser.Visible = False
        '
        'LblTSTerda
        '
        Appearance38.ForeColor = System.Drawing.Color.Gray
        Appearance38.TextVAlignAsString = "Middle"
        Me.LblTSTerda.Appearance = Appearance38
        Me.LblTSTerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblTSTerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblTSTerda.Location = New System.Drawing.Point(240, 562)
        Me.LblTSTerda.Name = "LblTSTerda"
        Me.LblTSTerda.Size = New System.Drawing.Size(24, 16)
        Me.LblTSTerda.TabIndex = 128
        Me.LblTSTerda.Text = "am"
        Me.LblTSTerda.Visible = False
        '
        'lblTSTeruser
        '
        Appearance39.ForeColor = System.Drawing.Color.Gray
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblTSTeruser.Appearance = Appearance39
        Me.lblTSTeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTSTeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTSTeruser.Location = New System.Drawing.Point(21, 562)
        Me.lblTSTeruser.Name = "lblTSTeruser"
        Me.lblTSTeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblTSTeruser.TabIndex = 1000
        Me.lblTSTeruser.Text = "erstellt von"
        Me.lblTSTeruser.Visible = False
        '
        'txtTSTaeda
        '
        Appearance40.ForeColor = System.Drawing.Color.Gray
        Appearance40.TextVAlignAsString = "Middle"
        Me.txtTSTaeda.Appearance = Appearance40
        Me.txtTSTaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTSTaeda.Location = New System.Drawing.Point(267, 576)
        Me.txtTSTaeda.Name = "txtTSTaeda"
        Me.txtTSTaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtTSTaeda.TabIndex = 133
        Me.txtTSTaeda.Text = "01.01.0001 00:00:00"
        Me.txtTSTaeda.Visible = False
        '
        'txtTSTaeuser
        '
        Appearance41.ForeColor = System.Drawing.Color.Gray
        Appearance41.TextVAlignAsString = "Middle"
        Me.txtTSTaeuser.Appearance = Appearance41
        Me.txtTSTaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTSTaeuser.Location = New System.Drawing.Point(101, 576)
        Me.txtTSTaeuser.Name = "txtTSTaeuser"
        Me.txtTSTaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtTSTaeuser.TabIndex = 132
        Me.txtTSTaeuser.Text = "Benutzer"
        Me.txtTSTaeuser.Visible = False
        '
        'txtTSTerda
        '
        Appearance42.ForeColor = System.Drawing.Color.Gray
        Appearance42.TextVAlignAsString = "Middle"
        Me.txtTSTerda.Appearance = Appearance42
        Me.txtTSTerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTSTerda.Location = New System.Drawing.Point(267, 562)
        Me.txtTSTerda.Name = "txtTSTerda"
        Me.txtTSTerda.Size = New System.Drawing.Size(128, 16)
        Me.txtTSTerda.TabIndex = 129
        Me.txtTSTerda.Text = "01.01.0001 00:00:00"
        Me.txtTSTerda.Visible = False
        '
        'txtTSTeruser
        '
        Appearance43.ForeColor = System.Drawing.Color.Gray
        Appearance43.TextVAlignAsString = "Middle"
        Me.txtTSTeruser.Appearance = Appearance43
        Me.txtTSTeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTSTeruser.Location = New System.Drawing.Point(101, 562)
        Me.txtTSTeruser.Name = "txtTSTeruser"
        Me.txtTSTeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtTSTeruser.TabIndex = 128
        Me.txtTSTeruser.Text = "Benutzer"
        Me.txtTSTeruser.Visible = False
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance44.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance44.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance44
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularRaised
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(735, 64)
        Me.grpHeader.TabIndex = 1
        '
        'picHeader
        '
        Me.picHeader.BackColor = System.Drawing.Color.Transparent
        Me.picHeader.Image = CType(resources.GetObject("picHeader.Image"), System.Drawing.Image)
        Me.picHeader.Location = New System.Drawing.Point(16, 8)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(48, 48)
        Me.picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHeader.TabIndex = 115
        Me.picHeader.TabStop = False
        '
        'lblHeader
        '
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance45
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(536, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "lblHeader"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance46.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance46.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance46
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularRaised
        Me.grpBottom.Controls.Add(Me.cmdWVcreate)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 543)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdWVcreate
        '
        Me.cmdWVcreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance47.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Me.cmdWVcreate.Appearance = Appearance47
        Me.cmdWVcreate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.cmdWVcreate.Location = New System.Drawing.Point(23, 8)
        Me.cmdWVcreate.Name = "cmdWVcreate"
        Me.cmdWVcreate.Size = New System.Drawing.Size(120, 24)
        Me.cmdWVcreate.TabIndex = 104
        Me.cmdWVcreate.Text = "Wiedervorlage"
        Me.cmdWVcreate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance48.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.cmdExit.Appearance = Appearance48
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance49.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.cmdOK.Appearance = Appearance49
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance50.BackColor = System.Drawing.SystemColors.Window
        Appearance50.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance50.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance50.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Appearance51.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance51.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance51.BorderColor = System.Drawing.Color.Transparent
        Appearance51.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance51
        Appearance52.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance52.BackColor2 = System.Drawing.SystemColors.Window
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance52.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance52.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance52
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance53.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance53
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 465)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.StateButtons
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "Reservierung"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Reservierung"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 444)
        '
        'Toolbar
        '
        Appearance54.FontData.Name = "Verdana"
        Me.Toolbar.Appearance = Appearance54
        Me.Toolbar.DesignerFlags = 0
        Appearance55.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance55.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance55.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.Toolbar.DockAreaAppearance = Appearance55
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.ShowQuickCustomizeButton = False
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        UltraToolbar1.Text = "Toolbar"
        UltraToolbar1.Visible = False
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance56.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance56
        Appearance57.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance57
        ButtonTool2.SharedPropsInternal.Caption = "Spalten auswählen"
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenu"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3})
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, PopupMenuTool1})
        '
        '_Toolbars_Dock_Area_Top
        '
        Me._Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(735, 0)
        Me._Toolbars_Dock_Area_Top.ToolbarsManager = Me.Toolbar
        '
        '_Toolbars_Dock_Area_Bottom
        '
        Me._Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 583)
        Me._Toolbars_Dock_Area_Bottom.Name = "_Toolbars_Dock_Area_Bottom"
        Me._Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(735, 0)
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
        Me._Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 583)
        Me._Toolbars_Dock_Area_Left.ToolbarsManager = Me.Toolbar
        '
        '_Toolbars_Dock_Area_Right
        '
        Me._Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(735, 0)
        Me._Toolbars_Dock_Area_Right.Name = "_Toolbars_Dock_Area_Right"
        Me._Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 583)
        Me._Toolbars_Dock_Area_Right.ToolbarsManager = Me.Toolbar
        '
        'TOP_STATUS_RES_Fill_Panel
        '
        '
        'TOP_STATUS_RES_Fill_Panel.ClientArea
        '
        Me.TOP_STATUS_RES_Fill_Panel.ClientArea.Controls.Add(Me.grpHeader)
        Me.TOP_STATUS_RES_Fill_Panel.ClientArea.Controls.Add(Me.grpBottom)
        Me.TOP_STATUS_RES_Fill_Panel.ClientArea.Controls.Add(Me.TabControl)
        Me.TOP_STATUS_RES_Fill_Panel.ClientArea.Controls.Add(Me.LblTSTaeda)
        Me.TOP_STATUS_RES_Fill_Panel.ClientArea.Controls.Add(Me.txtTSTaeda)
        Me.TOP_STATUS_RES_Fill_Panel.ClientArea.Controls.Add(Me.LblTSTaeuser)
        Me.TOP_STATUS_RES_Fill_Panel.ClientArea.Controls.Add(Me.txtTSTaeuser)
        Me.TOP_STATUS_RES_Fill_Panel.ClientArea.Controls.Add(Me.LblTSTerda)
        Me.TOP_STATUS_RES_Fill_Panel.ClientArea.Controls.Add(Me.txtTSTerda)
        Me.TOP_STATUS_RES_Fill_Panel.ClientArea.Controls.Add(Me.lblTSTeruser)
        Me.TOP_STATUS_RES_Fill_Panel.ClientArea.Controls.Add(Me.txtTSTeruser)
        Me.TOP_STATUS_RES_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.TOP_STATUS_RES_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TOP_STATUS_RES_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.TOP_STATUS_RES_Fill_Panel.Name = "TOP_STATUS_RES_Fill_Panel"
        Me.TOP_STATUS_RES_Fill_Panel.Size = New System.Drawing.Size(735, 583)
        Me.TOP_STATUS_RES_Fill_Panel.TabIndex = 1009
        '
        'TOP_STATUS_RES
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.TOP_STATUS_RES_Fill_Panel)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "TOP_STATUS_RES"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTSTadnr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTSTresdat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTSTprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTSTadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TOP_STATUS_RES_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.TOP_STATUS_RES_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
