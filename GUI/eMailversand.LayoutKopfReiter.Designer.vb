Partial Class eMailversand
    Inherits System.Windows.Forms.UserControl

    ' Kopf, Fuß, die Reiter Senden (Geschäftsfall und Empfänger) und Vorlagen: der dritte Teil des Aufbaus.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(eMailversand))
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim UltraGridBand4 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn33 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADNR")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Suchbegriff")
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Firma")
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("eMail")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Funktion")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tel-Privat")
        Dim UltraGridColumn39 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fax-Privat")
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tel-Firma")
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Fax-Firma")
        Dim UltraGridColumn42 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mobil Nummer 1")
        Dim UltraGridColumn43 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mobil Nummer 2")
        Dim UltraGridColumn44 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkungen")
        Dim UltraGridColumn45 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ort")
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        '
        'kopNEU
        '
        Me.kopNEU.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance66.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance66.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance66.Image = CType(resources.GetObject("Appearance106.Image"), Object)
        Me.kopNEU.Appearance = Appearance66
        Me.kopNEU.AutoSize = True
        Me.kopNEU.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.kopNEU.Location = New System.Drawing.Point(-2, -1)
        Me.kopNEU.Name = "kopNEU"
        Me.kopNEU.Size = New System.Drawing.Size(26, 26)
        Me.kopNEU.TabIndex = 106
        Me.kopNEU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid5
        '
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid5.DisplayLayout.Appearance = Appearance67
        UltraGridColumn33.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn33.Header.VisiblePosition = 0
        UltraGridColumn33.Hidden = True
        UltraGridColumn34.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn34.Header.VisiblePosition = 1
        UltraGridColumn35.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn35.Header.VisiblePosition = 2
        UltraGridColumn36.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn36.Header.VisiblePosition = 3
        UltraGridColumn37.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn37.Header.VisiblePosition = 4
        UltraGridColumn38.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn38.Header.VisiblePosition = 5
        UltraGridColumn39.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn39.Header.VisiblePosition = 6
        UltraGridColumn40.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn40.Header.VisiblePosition = 7
        UltraGridColumn41.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn41.Header.VisiblePosition = 8
        UltraGridColumn42.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn42.Header.Caption = "Mobil-Privat"
        UltraGridColumn42.Header.VisiblePosition = 9
        UltraGridColumn43.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn43.Header.Caption = "Mobil-Firma"
        UltraGridColumn43.Header.VisiblePosition = 10
        UltraGridColumn44.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn44.Header.VisiblePosition = 11
        UltraGridColumn45.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn45.Header.VisiblePosition = 12
        UltraGridBand4.Columns.AddRange(New Object() {UltraGridColumn33, UltraGridColumn34, UltraGridColumn35, UltraGridColumn36, UltraGridColumn37, UltraGridColumn38, UltraGridColumn39, UltraGridColumn40, UltraGridColumn41, UltraGridColumn42, UltraGridColumn43, UltraGridColumn44, UltraGridColumn45})
        Me.UltraGrid5.DisplayLayout.BandsSerializer.Add(UltraGridBand4)
        Me.UltraGrid5.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid5.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance68.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance68.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance68.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid5.DisplayLayout.GroupByBox.Appearance = Appearance68
        Appearance69.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid5.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance69
        Me.UltraGrid5.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid5.DisplayLayout.GroupByBox.Hidden = True
        Appearance70.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance70.BackColor2 = System.Drawing.SystemColors.Control
        Appearance70.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance70.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid5.DisplayLayout.GroupByBox.PromptAppearance = Appearance70
        Me.UltraGrid5.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid5.DisplayLayout.MaxRowScrollRegions = 1
        Appearance71.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid5.DisplayLayout.Override.ActiveCellAppearance = Appearance71
        Appearance72.BackColor = System.Drawing.SystemColors.Highlight
        Appearance72.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid5.DisplayLayout.Override.ActiveRowAppearance = Appearance72
        Me.UltraGrid5.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.UltraGrid5.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid5.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid5.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid5.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid5.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance73.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid5.DisplayLayout.Override.CardAreaAppearance = Appearance73
        Appearance74.BorderColor = System.Drawing.Color.Silver
        Appearance74.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid5.DisplayLayout.Override.CellAppearance = Appearance74
        Me.UltraGrid5.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid5.DisplayLayout.Override.CellPadding = 0
        Appearance75.BackColor = System.Drawing.SystemColors.Control
        Appearance75.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance75.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance75.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid5.DisplayLayout.Override.GroupByRowAppearance = Appearance75
        Appearance76.BackColor = System.Drawing.SystemColors.Highlight
        Appearance76.BackColor2 = System.Drawing.SystemColors.Window
        Appearance76.FontData.Name = "Verdana"
        Appearance76.TextHAlignAsString = "Left"
        Me.UltraGrid5.DisplayLayout.Override.HeaderAppearance = Appearance76
        Me.UltraGrid5.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid5.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance77.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid5.DisplayLayout.Override.HotTrackRowAppearance = Appearance77
        Appearance78.BackColor = System.Drawing.SystemColors.Window
        Appearance78.BorderColor = System.Drawing.Color.Silver
        Appearance78.FontData.ItalicAsString = "True"
        Appearance78.FontData.Name = "Verdana"
        Me.UltraGrid5.DisplayLayout.Override.RowAppearance = Appearance78
        Me.UltraGrid5.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance79.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid5.DisplayLayout.Override.SelectedCellAppearance = Appearance79
        Me.UltraGrid5.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid5.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid5.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance80.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid5.DisplayLayout.Override.TemplateAddRowAppearance = Appearance80
        Me.UltraGrid5.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid5.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid5.Location = New System.Drawing.Point(0, 26)
        Me.UltraGrid5.Name = "UltraGrid5"
        Me.UltraGrid5.Size = New System.Drawing.Size(686, 280)
        Me.UltraGrid5.TabIndex = 105
        Me.UltraGrid5.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtEinheitennr)
        Me.TabPage1.Controls.Add(Me.txtGFvertraulich)
        Me.TabPage1.Controls.Add(Me.txtGFklasse)
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Controls.Add(Me.txtKategorie)
        Me.TabPage1.Controls.Add(Me.lblEinheitGFklasse)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtProjektnr)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.lblGFvertraulich)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtEinheitennr
        '
        Me.txtEinheitennr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtEinheitennr.ButtonsRight.Add(EditorButton1)
        Me.txtEinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtEinheitennr.Location = New System.Drawing.Point(176, 44)
        Me.txtEinheitennr.MaxLength = 10
        Me.txtEinheitennr.Name = "txtEinheitennr"
        Me.txtEinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.txtEinheitennr.TabIndex = 5
        '
        'txtGFvertraulich
        '
        Me.txtGFvertraulich.AutoSize = False
        Me.txtGFvertraulich.DisplayMember = "CodeText"
        Me.txtGFvertraulich.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtGFvertraulich.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGFvertraulich.LimitToList = True
        Me.txtGFvertraulich.Location = New System.Drawing.Point(623, 44)
        Me.txtGFvertraulich.MaxLength = 3
        Me.txtGFvertraulich.Name = "txtGFvertraulich"
        Me.txtGFvertraulich.Size = New System.Drawing.Size(80, 20)
        Me.txtGFvertraulich.TabIndex = 10
        Me.txtGFvertraulich.ValueMember = "Code"
        '
        'txtGFklasse
        '
        Me.txtGFklasse.AutoSize = False
        Me.txtGFklasse.DisplayMember = "CodeText"
        Me.txtGFklasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtGFklasse.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGFklasse.LimitToList = True
        Me.txtGFklasse.Location = New System.Drawing.Point(304, 44)
        Me.txtGFklasse.MaxDropDownItems = 30
        Me.txtGFklasse.MaxLength = 3
        Me.txtGFklasse.Name = "txtGFklasse"
        Me.txtGFklasse.Size = New System.Drawing.Size(147, 20)
        Me.txtGFklasse.TabIndex = 6
        Me.txtGFklasse.ValueMember = "Code"
        '
        'TabControl2
        '
        Appearance81.BackColor = System.Drawing.SystemColors.Window
        Appearance81.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance81.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance81.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl2.ActiveTabAppearance = Appearance81
        Appearance82.BackColor = System.Drawing.SystemColors.Window
        Appearance82.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance82.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance82.BorderColor = System.Drawing.Color.Transparent
        Appearance82.FontData.Name = "Verdana"
        Me.TabControl2.Appearance = Appearance82
        Appearance83.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance83.BackColor2 = System.Drawing.SystemColors.Window
        Appearance83.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance83.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance83.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl2.ClientAreaAppearance = Appearance83
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl2.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl8)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl2.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl2.Location = New System.Drawing.Point(11, 82)
        Me.TabControl2.Name = "TabControl2"
        Appearance84.FontData.BoldAsString = "True"
        Me.TabControl2.SelectedTabAppearance = Appearance84
        Me.TabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabControl2.Size = New System.Drawing.Size(692, 324)
        Me.TabControl2.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.TabControl2.TabIndex = 110
        UltraTab1.FixedWidth = 150
        UltraTab1.Key = "TO"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Empfänger:   . . . An"
        UltraTab2.FixedWidth = 80
        UltraTab2.Key = "CC"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = ". . . Cc"
        UltraTab3.FixedWidth = 80
        UltraTab3.Key = "BCC"
        UltraTab3.TabPage = Me.UltraTabPageControl8
        UltraTab3.Text = ". . . Bcc"
        UltraTab4.FixedWidth = 80
        UltraTab4.Key = "ATT"
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "Anhänge"
        UltraTab5.Key = "KOP"
        UltraTab5.TabPage = Me.UltraTabPageControl4
        UltraTab5.Text = "Verknüpfungen"
        Me.TabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.TabControl2.TabsPerRow = 8
        Me.TabControl2.TabStop = False
        Me.TabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(690, 303)
        '
        'txtKategorie
        '
        Me.txtKategorie.AutoSize = False
        Me.txtKategorie.DisplayMember = "CodeText"
        Me.txtKategorie.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtKategorie.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtKategorie.LimitToList = True
        Me.txtKategorie.Location = New System.Drawing.Point(207, 67)
        Me.txtKategorie.MaxLength = 3
        Me.txtKategorie.Name = "txtKategorie"
        Me.txtKategorie.Size = New System.Drawing.Size(320, 20)
        Me.txtKategorie.TabIndex = 5
        Me.txtKategorie.ValueMember = "Code"
        Me.txtKategorie.Visible = False
        '
        'lblEinheitGFklasse
        '
        Appearance85.TextVAlignAsString = "Middle"
        Me.lblEinheitGFklasse.Appearance = Appearance85
        Me.lblEinheitGFklasse.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEinheitGFklasse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEinheitGFklasse.Location = New System.Drawing.Point(9, 44)
        Me.lblEinheitGFklasse.Name = "lblEinheitGFklasse"
        Me.lblEinheitGFklasse.Size = New System.Drawing.Size(160, 20)
        Me.lblEinheitGFklasse.TabIndex = 59
        Me.lblEinheitGFklasse.Text = "Einheitennummer / Klasse"
        '
        'txtPJNAME
        '
        Appearance86.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance86
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(286, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 57
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtProjektnr
        '
        Me.txtProjektnr.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtProjektnr.ButtonsRight.Add(EditorButton2)
        Me.txtProjektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtProjektnr.Location = New System.Drawing.Point(176, 16)
        Me.txtProjektnr.MaskInput = "nnnnnnnnnn"
        Me.txtProjektnr.Name = "txtProjektnr"
        Me.txtProjektnr.PromptChar = " "c
        Me.txtProjektnr.Size = New System.Drawing.Size(94, 20)
        Me.txtProjektnr.TabIndex = 4
        Me.txtProjektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraLabel1
        '
        Appearance87.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance87
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 56
        Me.UltraLabel1.Text = "Projekt"
        '
        'lblGFvertraulich
        '
        Appearance88.TextVAlignAsString = "Middle"
        Me.lblGFvertraulich.Appearance = Appearance88
        Me.lblGFvertraulich.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGFvertraulich.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGFvertraulich.Location = New System.Drawing.Point(544, 44)
        Me.lblGFvertraulich.Name = "lblGFvertraulich"
        Me.lblGFvertraulich.Size = New System.Drawing.Size(75, 20)
        Me.lblGFvertraulich.TabIndex = 114
        Me.lblGFvertraulich.Text = "Vertraulich?"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance97.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance97.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance97
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(735, 64)
        Me.grpHeader.TabIndex = 113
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
        Appearance98.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance98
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
        Appearance99.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance99.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance99.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance99
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Controls.Add(Me.cmdWVcreate)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance100.Image = CType(resources.GetObject("Appearance140.Image"), Object)
        Me.cmdExit.Appearance = Appearance100
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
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
        Appearance101.Image = CType(resources.GetObject("Appearance141.Image"), Object)
        Me.cmdOK.Appearance = Appearance101
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance102.BackColor = System.Drawing.SystemColors.Window
        Appearance102.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance102.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance102.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance102
        Appearance103.BackColor = System.Drawing.SystemColors.Window
        Appearance103.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance103.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance103.BorderColor = System.Drawing.Color.Transparent
        Appearance103.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance103
        Appearance104.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance104.BackColor2 = System.Drawing.SystemColors.Window
        Appearance104.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance104.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance104.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance104
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance105.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance105
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.TabControl.TabIndex = 1
        UltraTab6.FixedWidth = 70
        UltraTab6.TabPage = Me.TabPage1
        UltraTab6.Text = "Senden"
        UltraTab6.Key = "Senden"
        UltraTab7.FixedWidth = 70
        UltraTab7.Key = "Vorlagen"
        UltraTab7.TabPage = Me.UltraTabPageControl5
        UltraTab7.Text = "Vorlagen"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab7})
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
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.lblBereich)
        Me.UltraTabPageControl5.Controls.Add(Me.txtBereich)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl5.Controls.Add(Me.txtPJname2)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGrid6)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel2
        '
        Me.UltraLabel2.Location = New System.Drawing.Point(11, 12)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(80, 18)
        Me.UltraLabel2.Text = "Projekt"
        '
        'txtPJname2
        '
        Me.txtPJname2.Location = New System.Drawing.Point(95, 12)
        Me.txtPJname2.Name = "txtPJname2"
        Me.txtPJname2.Size = New System.Drawing.Size(300, 18)
        '
        'lblBereich
        '
        Me.lblBereich.Location = New System.Drawing.Point(11, 37)
        Me.lblBereich.Name = "lblBereich"
        Me.lblBereich.Size = New System.Drawing.Size(80, 18)
        Me.lblBereich.Text = "Bereich"
        '
        'txtBereich
        '
        Me.txtBereich.Location = New System.Drawing.Point(95, 34)
        Me.txtBereich.Name = "txtBereich"
        Me.txtBereich.Size = New System.Drawing.Size(200, 21)
        Me.txtBereich.TabIndex = 1
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Location = New System.Drawing.Point(310, 37)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(390, 18)
        Me.UltraLabel4.Text = "Doppelklick auf eine Vorlage übernimmt sie in die E-Mail"
        '
        'cmdWVcreate
        '
        Me.cmdWVcreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdWVcreate.Location = New System.Drawing.Point(8, 8)
        Me.cmdWVcreate.Name = "cmdWVcreate"
        Me.cmdWVcreate.Size = New System.Drawing.Size(120, 24)
        Me.cmdWVcreate.TabIndex = 102
        Me.cmdWVcreate.Text = "Wiedervorlage"
        Me.cmdWVcreate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    End Sub
End Class
