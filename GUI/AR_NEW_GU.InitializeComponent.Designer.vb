Partial Class AR_NEW_GU
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ausw")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pos")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bezeichnung")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Menge")
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MEH")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Preis")
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nettobetrag")
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mwst")
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bruttobetrag")
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rechnungsnr.")
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim SummarySettings1 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Nettobetrag", 6, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Nettobetrag", 6, True)
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GUI.AR_NEW_GU))
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtARKbelegnummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblXXXabruftyp = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtXXXabruftyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblARKprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblARKdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblFUERbenutzer = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxFUERbenutzer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.xxxLeistungszeitraum = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtCopies = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblCopies = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtDrucker = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblDrucker = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblXXXabrufart = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtXXXabrufart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblARKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtARKbelegnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXabruftyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtARKvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtARKprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtARKdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.xxxFUERbenutzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxLeistungszeitraum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDrucker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.TxtXXXabrufart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtARKbelegnummer)
        Me.TabPage1.Controls.Add(Me.LblXXXabruftyp)
        Me.TabPage1.Controls.Add(Me.TxtXXXabruftyp)
        Me.TabPage1.Controls.Add(Me.UltraGrid1)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtSUBE1)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.LblARKvertragsnr)
        Me.TabPage1.Controls.Add(Me.TxtARKvertragsnr)
        Me.TabPage1.Controls.Add(Me.LblARKprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtARKprojektnr)
        Me.TabPage1.Controls.Add(Me.LblARKdatum)
        Me.TabPage1.Controls.Add(Me.TxtARKdatum)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtARKbelegnummer
        '
        Me.txtARKbelegnummer.AutoSize = False
        Me.txtARKbelegnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtARKbelegnummer.Location = New System.Drawing.Point(343, 100)
        Me.txtARKbelegnummer.MaxLength = 20
        Me.txtARKbelegnummer.Name = "txtARKbelegnummer"
        Me.txtARKbelegnummer.Size = New System.Drawing.Size(120, 20)
        Me.txtARKbelegnummer.TabIndex = 5
        '
        'LblXXXabruftyp
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblXXXabruftyp.Appearance = Appearance1
        Me.LblXXXabruftyp.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblXXXabruftyp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXXXabruftyp.Location = New System.Drawing.Point(9, 100)
        Me.LblXXXabruftyp.Name = "LblXXXabruftyp"
        Me.LblXXXabruftyp.Size = New System.Drawing.Size(160, 20)
        Me.LblXXXabruftyp.TabIndex = 33
        Me.LblXXXabruftyp.Text = "Belegart / Belegnummer"
        '
        'TxtXXXabruftyp
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Me.TxtXXXabruftyp.Appearance = Appearance5
        Me.TxtXXXabruftyp.AutoSize = False
        Me.TxtXXXabruftyp.BackColor = System.Drawing.Color.White
        Me.TxtXXXabruftyp.DisplayMember = "CodeText"
        Me.TxtXXXabruftyp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtXXXabruftyp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.TxtXXXabruftyp.LimitToList = True
        Me.TxtXXXabruftyp.Location = New System.Drawing.Point(176, 100)
        Me.TxtXXXabruftyp.MaxLength = 3
        Me.TxtXXXabruftyp.Name = "TxtXXXabruftyp"
        Me.TxtXXXabruftyp.Size = New System.Drawing.Size(150, 20)
        Me.TxtXXXabruftyp.TabIndex = 4
        Me.TxtXXXabruftyp.ValueMember = "Code"
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance43.BackColor = System.Drawing.SystemColors.Window
        Appearance43.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance43
        UltraGridColumn20.Header.VisiblePosition = 0
        UltraGridColumn20.Width = 42
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn21.Header.VisiblePosition = 1
        UltraGridColumn21.Width = 32
        UltraGridColumn22.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn22.Header.VisiblePosition = 2
        UltraGridColumn22.Width = 318
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance77.TextHAlignAsString = "Right"
        UltraGridColumn1.CellAppearance = Appearance77
        UltraGridColumn1.Format = "##,##0.00"
        Appearance78.TextHAlignAsString = "Right"
        UltraGridColumn1.Header.Appearance = Appearance78
        UltraGridColumn1.Header.VisiblePosition = 3
        UltraGridColumn1.Width = 67
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.Header.VisiblePosition = 4
        UltraGridColumn3.Width = 52
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance93.TextHAlignAsString = "Right"
        UltraGridColumn4.CellAppearance = Appearance93
        UltraGridColumn4.Format = "###,##0.00"
        Appearance94.TextHAlignAsString = "Right"
        UltraGridColumn4.Header.Appearance = Appearance94
        UltraGridColumn4.Header.VisiblePosition = 5
        UltraGridColumn4.Width = 70
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance95.TextHAlignAsString = "Right"
        UltraGridColumn2.CellAppearance = Appearance95
        UltraGridColumn2.Format = "##,###,##0.00"
        Appearance96.TextHAlignAsString = "Right"
        UltraGridColumn2.Header.Appearance = Appearance96
        UltraGridColumn2.Header.VisiblePosition = 6
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance97.TextHAlignAsString = "Right"
        UltraGridColumn5.CellAppearance = Appearance97
        UltraGridColumn5.Format = "##,###,##0.00"
        UltraGridColumn5.Header.VisiblePosition = 7
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance98.TextHAlignAsString = "Right"
        UltraGridColumn6.CellAppearance = Appearance98
        UltraGridColumn6.Format = "##,###,##0.00"
        UltraGridColumn6.Header.VisiblePosition = 8
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance99.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance99
        Appearance100.TextHAlignAsString = "Right"
        UltraGridColumn7.Header.Appearance = Appearance100
        UltraGridColumn7.Header.VisiblePosition = 9
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn1, UltraGridColumn3, UltraGridColumn4, UltraGridColumn2, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7})
        Appearance101.BackColor = System.Drawing.Color.LightYellow
        Appearance101.FontData.BoldAsString = "True"
        Appearance101.FontData.Name = "Verdana"
        SummarySettings1.Appearance = Appearance101
        SummarySettings1.DisplayFormat = "{0:##,###,##0.00}"
        SummarySettings1.GroupBySummaryValueAppearance = Appearance102
        SummarySettings1.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        UltraGridBand1.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings1})
        UltraGridBand1.SummaryFooterCaption = ""
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance104.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance104.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance104.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance104
        Appearance105.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance105
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.GroupByBox.Hidden = True
        Appearance48.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance48.BackColor2 = System.Drawing.SystemColors.Control
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance48.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance48
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance49.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance49
        Appearance50.BackColor = System.Drawing.SystemColors.Highlight
        Appearance50.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance50
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance51.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance51
        Appearance106.BorderColor = System.Drawing.Color.Silver
        Appearance106.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance106
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance80.BackColor = System.Drawing.SystemColors.Control
        Appearance80.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance80.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance80.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance80
        Appearance52.BackColor = System.Drawing.SystemColors.Highlight
        Appearance52.BackColor2 = System.Drawing.SystemColors.Window
        Appearance52.FontData.Name = "Verdana"
        Appearance52.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance52
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance70.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = Appearance70
        Appearance68.BackColor = System.Drawing.SystemColors.Window
        Appearance68.BorderColor = System.Drawing.Color.Silver
        Appearance68.FontData.Name = "Verdana"
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance68
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance40.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.SelectedCellAppearance = Appearance40
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Appearance41.BorderColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance41
        Appearance103.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance103
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(9, 156)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(692, 249)
        Me.UltraGrid1.TabIndex = 5
        '
        'UltraLabel1
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance17
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 134)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 31
        Me.UltraLabel1.Text = "Positionen"
        '
        'txtSUBE1
        '
        Me.txtSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE1.Location = New System.Drawing.Point(343, 44)
        Me.txtSUBE1.Name = "txtSUBE1"
        Me.txtSUBE1.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE1.TabIndex = 25
        '
        'txtPJNAME
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance18
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(343, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 24
        Me.txtPJNAME.UseMnemonic = False
        '
        'LblARKvertragsnr
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.LblARKvertragsnr.Appearance = Appearance19
        Me.LblARKvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKvertragsnr.Location = New System.Drawing.Point(9, 44)
        Me.LblARKvertragsnr.Name = "LblARKvertragsnr"
        Me.LblARKvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.LblARKvertragsnr.TabIndex = 1
        Me.LblARKvertragsnr.Text = "Auftragsnummer"
        '
        'TxtARKvertragsnr
        '
        Me.TxtARKvertragsnr.AutoSize = False
        Me.TxtARKvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtARKvertragsnr.Location = New System.Drawing.Point(176, 44)
        Me.TxtARKvertragsnr.MaskInput = "nnnnnn"
        Me.TxtARKvertragsnr.Name = "TxtARKvertragsnr"
        Me.TxtARKvertragsnr.Nullable = True
        Me.TxtARKvertragsnr.NullText = "0"
        Me.TxtARKvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtARKvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtARKvertragsnr.TabIndex = 2
        Me.TxtARKvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblARKprojektnr
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.LblARKprojektnr.Appearance = Appearance20
        Me.LblARKprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.LblARKprojektnr.Name = "LblARKprojektnr"
        Me.LblARKprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblARKprojektnr.TabIndex = 1
        Me.LblARKprojektnr.Text = "Projekt"
        '
        'TxtARKprojektnr
        '
        Me.TxtARKprojektnr.AutoSize = False
        Me.TxtARKprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtARKprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtARKprojektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtARKprojektnr.Name = "TxtARKprojektnr"
        Me.TxtARKprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtARKprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.TxtARKprojektnr.TabIndex = 1
        Me.TxtARKprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblARKdatum
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.LblARKdatum.Appearance = Appearance31
        Me.LblARKdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKdatum.Location = New System.Drawing.Point(9, 72)
        Me.LblARKdatum.Name = "LblARKdatum"
        Me.LblARKdatum.Size = New System.Drawing.Size(160, 20)
        Me.LblARKdatum.TabIndex = 1
        Me.LblARKdatum.Text = "Rechnungsdatum"
        '
        'TxtARKdatum
        '
        Me.TxtARKdatum.AutoSize = False
        Me.TxtARKdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtARKdatum.FormatString = ""
        Me.TxtARKdatum.Location = New System.Drawing.Point(176, 72)
        Me.TxtARKdatum.MaskInput = "{date}"
        Me.TxtARKdatum.Name = "TxtARKdatum"
        Me.TxtARKdatum.Size = New System.Drawing.Size(95, 20)
        Me.TxtARKdatum.TabIndex = 3
        Me.TxtARKdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtARKdatum.Value = Nothing
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.lblFUERbenutzer)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxFUERbenutzer)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxLeistungszeitraum)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtCopies)
        Me.UltraTabPageControl1.Controls.Add(Me.LblCopies)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtDrucker)
        Me.UltraTabPageControl1.Controls.Add(Me.LblDrucker)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel5
        '
        Appearance55.TextHAlignAsString = "Right"
        Appearance55.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance55
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(247, 100)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(259, 20)
        Me.UltraLabel5.TabIndex = 83
        Me.UltraLabel5.Text = "leer = kein Druck, 0 = nur Original drucken" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblFUERbenutzer
        '
        Appearance56.TextHAlignAsString = "Left"
        Appearance56.TextVAlignAsString = "Middle"
        Me.lblFUERbenutzer.Appearance = Appearance56
        Me.lblFUERbenutzer.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblFUERbenutzer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFUERbenutzer.Location = New System.Drawing.Point(9, 16)
        Me.lblFUERbenutzer.Name = "lblFUERbenutzer"
        Me.lblFUERbenutzer.Size = New System.Drawing.Size(160, 20)
        Me.lblFUERbenutzer.TabIndex = 82
        Me.lblFUERbenutzer.Text = "im Namen von "
        '
        'xxxFUERbenutzer
        '
        Me.xxxFUERbenutzer.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.xxxFUERbenutzer.ButtonsRight.Add(EditorButton1)
        Me.xxxFUERbenutzer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.xxxFUERbenutzer.Location = New System.Drawing.Point(176, 16)
        Me.xxxFUERbenutzer.MaxLength = 25
        Me.xxxFUERbenutzer.Name = "xxxFUERbenutzer"
        Me.xxxFUERbenutzer.Size = New System.Drawing.Size(150, 20)
        Me.xxxFUERbenutzer.TabIndex = 1
        Me.xxxFUERbenutzer.TabStop = False
        '
        'xxxLeistungszeitraum
        '
        Me.xxxLeistungszeitraum.AutoSize = False
        Me.xxxLeistungszeitraum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.xxxLeistungszeitraum.Location = New System.Drawing.Point(176, 44)
        Me.xxxLeistungszeitraum.MaxLength = 100
        Me.xxxLeistungszeitraum.Name = "xxxLeistungszeitraum"
        Me.xxxLeistungszeitraum.Size = New System.Drawing.Size(330, 20)
        Me.xxxLeistungszeitraum.TabIndex = 2
        '
        'UltraLabel2
        '
        Appearance57.TextHAlignAsString = "Left"
        Appearance57.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance57
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 44)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 80
        Me.UltraLabel2.Text = "Leistungszeitraum"
        '
        'TxtCopies
        '
        Me.TxtCopies.AutoSize = False
        Me.TxtCopies.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtCopies.Location = New System.Drawing.Point(176, 100)
        Me.TxtCopies.MaskInput = "nn"
        Me.TxtCopies.Name = "TxtCopies"
        Me.TxtCopies.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCopies.Size = New System.Drawing.Size(25, 20)
        Me.TxtCopies.TabIndex = 4
        Me.TxtCopies.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblCopies
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.LblCopies.Appearance = Appearance26
        Me.LblCopies.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCopies.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCopies.Location = New System.Drawing.Point(9, 100)
        Me.LblCopies.Name = "LblCopies"
        Me.LblCopies.Size = New System.Drawing.Size(160, 20)
        Me.LblCopies.TabIndex = 36
        Me.LblCopies.Text = "Anzahl Duplikate"
        '
        'TxtDrucker
        '
        Me.TxtDrucker.AutoSize = False
        Me.TxtDrucker.DisplayMember = "Printername"
        Me.TxtDrucker.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtDrucker.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.TxtDrucker.LimitToList = True
        Me.TxtDrucker.Location = New System.Drawing.Point(176, 72)
        Me.TxtDrucker.MaxLength = 3
        Me.TxtDrucker.Name = "TxtDrucker"
        Me.TxtDrucker.Size = New System.Drawing.Size(330, 20)
        Me.TxtDrucker.TabIndex = 3
        Me.TxtDrucker.ValueMember = "Printername"
        '
        'LblDrucker
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.LblDrucker.Appearance = Appearance27
        Me.LblDrucker.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDrucker.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDrucker.Location = New System.Drawing.Point(9, 72)
        Me.LblDrucker.Name = "LblDrucker"
        Me.LblDrucker.Size = New System.Drawing.Size(160, 20)
        Me.LblDrucker.TabIndex = 34
        Me.LblDrucker.Text = "Drucker"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.LblXXXabrufart)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtXXXabrufart)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 414)
        '
        'LblXXXabrufart
        '
        Appearance108.TextVAlignAsString = "Middle"
        Me.LblXXXabrufart.Appearance = Appearance108
        Me.LblXXXabrufart.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblXXXabrufart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXXXabrufart.Location = New System.Drawing.Point(190, 197)
        Me.LblXXXabrufart.Name = "LblXXXabrufart"
        Me.LblXXXabrufart.Size = New System.Drawing.Size(160, 20)
        Me.LblXXXabrufart.TabIndex = 28
        Me.LblXXXabrufart.Text = "Abrechnungsart"
        '
        'TxtXXXabrufart
        '
        Appearance109.BackColor = System.Drawing.Color.White
        Me.TxtXXXabrufart.Appearance = Appearance109
        Me.TxtXXXabrufart.AutoSize = False
        Me.TxtXXXabrufart.BackColor = System.Drawing.Color.White
        Me.TxtXXXabrufart.DisplayMember = "CodeText"
        Me.TxtXXXabrufart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtXXXabrufart.LimitToList = True
        Me.TxtXXXabrufart.Location = New System.Drawing.Point(357, 197)
        Me.TxtXXXabrufart.MaxLength = 3
        Me.TxtXXXabrufart.Name = "TxtXXXabrufart"
        Me.TxtXXXabrufart.Size = New System.Drawing.Size(165, 20)
        Me.TxtXXXabrufart.TabIndex = 27
        Me.TxtXXXabrufart.ValueMember = "Code"
        '
        'LblARKaeda
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblARKaeda.Appearance = Appearance21
        Me.LblARKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblARKaeda.Name = "LblARKaeda"
        Me.LblARKaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblARKaeda.TabIndex = 131
        Me.LblARKaeda.Text = "am"
        Me.LblARKaeda.Visible = False
        '
        'LblARKaeuser
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.LblARKaeuser.Appearance = Appearance22
        Me.LblARKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblARKaeuser.Name = "LblARKaeuser"
        Me.LblARKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblARKaeuser.TabIndex = 130
        Me.LblARKaeuser.Text = "geändert von"
        Me.LblARKaeuser.Visible = False
        '
        'LblARKerda
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.LblARKerda.Appearance = Appearance23
        Me.LblARKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKerda.Location = New System.Drawing.Point(240, 512)
        Me.LblARKerda.Name = "LblARKerda"
        Me.LblARKerda.Size = New System.Drawing.Size(24, 16)
        Me.LblARKerda.TabIndex = 128
        Me.LblARKerda.Text = "am"
        Me.LblARKerda.Visible = False
        '
        'LblARKeruser
        '
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.TextVAlignAsString = "Middle"
        Me.LblARKeruser.Appearance = Appearance24
        Me.LblARKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblARKeruser.Name = "LblARKeruser"
        Me.LblARKeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblARKeruser.TabIndex = 1000
        Me.LblARKeruser.Text = "erstellt von"
        Me.LblARKeruser.Visible = False
        '
        'txtARKaeda
        '
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Appearance25.TextVAlignAsString = "Middle"
        Me.txtARKaeda.Appearance = Appearance25
        Me.txtARKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtARKaeda.Name = "txtARKaeda"
        Me.txtARKaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtARKaeda.TabIndex = 133
        Me.txtARKaeda.Text = "01.01.0001 00:00:00"
        Me.txtARKaeda.Visible = False
        '
        'TxtARKaeuser
        '
        Appearance32.ForeColor = System.Drawing.Color.Gray
        Appearance32.TextVAlignAsString = "Middle"
        Me.TxtARKaeuser.Appearance = Appearance32
        Me.TxtARKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtARKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtARKaeuser.Name = "TxtARKaeuser"
        Me.TxtARKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtARKaeuser.TabIndex = 132
        Me.TxtARKaeuser.Text = "Benutzer"
        Me.TxtARKaeuser.Visible = False
        '
        'TxtARKerda
        '
        Appearance33.ForeColor = System.Drawing.Color.Gray
        Appearance33.TextVAlignAsString = "Middle"
        Me.TxtARKerda.Appearance = Appearance33
        Me.TxtARKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtARKerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtARKerda.Name = "TxtARKerda"
        Me.TxtARKerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtARKerda.TabIndex = 129
        Me.TxtARKerda.Text = "01.01.0001 00:00:00"
        Me.TxtARKerda.Visible = False
        '
        'TxtARKeruser
        '
        Appearance34.ForeColor = System.Drawing.Color.Gray
        Appearance34.TextVAlignAsString = "Middle"
        Me.TxtARKeruser.Appearance = Appearance34
        Me.TxtARKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtARKeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtARKeruser.Name = "TxtARKeruser"
        Me.TxtARKeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtARKeruser.TabIndex = 128
        Me.TxtARKeruser.Text = "Benutzer"
        Me.TxtARKeruser.Visible = False
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance35.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance35.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance35
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RaisedSoft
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
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance37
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
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance36.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance36
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RaisedSoft
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance53.Image = resources.GetObject("Appearance53.Image")
        Me.cmdExit.Appearance = Appearance53
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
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
        Appearance54.Image = resources.GetObject("Appearance54.Image")
        Me.cmdOK.Appearance = Appearance54
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Appearance39.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance39.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance39.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance39
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Appearance42.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance42.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance42.BorderColor = System.Drawing.Color.Transparent
        Appearance42.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance42
        Appearance44.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance44.BackColor2 = System.Drawing.SystemColors.Window
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance44.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance44.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance44
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance45.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance45
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommandButton
        Me.TabControl.TabIndex = 1
        Tab2.TabPage = Me.TabPage1
        Tab2.Text = "Rechnungsabruf"
        UltraTab8.TabPage = Me.UltraTabPageControl1
        UltraTab8.Text = "Druckeinstellungen"
        Tab1.Key = "unsichtbar"
        Tab1.TabPage = Me.UltraTabPageControl2
        Tab1.Text = "unsichtbar"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab2, UltraTab8, Tab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'AR_NEW_GU
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblARKaeda)
        Me.Controls.Add(Me.txtARKaeda)
        Me.Controls.Add(Me.LblARKaeuser)
        Me.Controls.Add(Me.TxtARKaeuser)
        Me.Controls.Add(Me.LblARKerda)
        Me.Controls.Add(Me.TxtARKerda)
        Me.Controls.Add(Me.LblARKeruser)
        Me.Controls.Add(Me.TxtARKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Name = "AR_NEW_GU"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtARKbelegnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXabruftyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtARKvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtARKprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtARKdatum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.xxxFUERbenutzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxLeistungszeitraum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCopies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDrucker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.TxtXXXabrufart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
