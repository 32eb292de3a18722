Partial Class PROJEKT_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projekt")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Lfdnr")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bereich")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bezeichnung")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datei")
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
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PROJEKT_DTL))
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        UltraLabel36.Appearance = Appearance1
        UltraLabel36.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel36.Location = New System.Drawing.Point(109, 225)
        UltraLabel36.Name = "UltraLabel36"
        UltraLabel36.Size = New System.Drawing.Size(57, 20)
        UltraLabel36.TabIndex = 198
        UltraLabel36.Text = "Prüfen"
        Me.txtPJland.AutoSize = False
        Me.txtPJland.DisplayMember = "CodeText"
        Me.txtPJland.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJland.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJland.LimitToList = True
        Me.txtPJland.Location = New System.Drawing.Point(176, 16)
        Me.txtPJland.MaxDropDownItems = 20
        Me.txtPJland.MaxLength = 3
        Me.txtPJland.Name = "txtPJland"
        Me.txtPJland.Size = New System.Drawing.Size(60, 20)
        Me.txtPJland.TabIndex = 0
        Me.txtPJland.ValueMember = "Code"
        Appearance2.FontData.ItalicAsString = "True"
        Appearance2.TextVAlignAsString = "Middle"
        UltraLabel81.Appearance = Appearance2
        UltraLabel81.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel81.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel81.Location = New System.Drawing.Point(9, 178)
        UltraLabel81.Name = "UltraLabel81"
        UltraLabel81.Size = New System.Drawing.Size(183, 20)
        UltraLabel81.TabIndex = 80
        UltraLabel81.Text = "Eingangsrechnungen"
        Me.txtPJwcd.AutoSize = False
        Me.txtPJwcd.DisplayMember = "CodeText"
        Me.txtPJwcd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJwcd.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtPJwcd.LimitToList = True
        Me.txtPJwcd.Location = New System.Drawing.Point(299, 16)
        Me.txtPJwcd.MaxLength = 3
        Me.txtPJwcd.Name = "txtPJwcd"
        Me.txtPJwcd.Size = New System.Drawing.Size(60, 20)
        Me.txtPJwcd.TabIndex = 1
        Me.txtPJwcd.ValueMember = "Code"
        Appearance3.TextVAlignAsString = "Middle"
        UltraLabel35.Appearance = Appearance3
        UltraLabel35.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel35.Location = New System.Drawing.Point(242, 149)
        UltraLabel35.Name = "UltraLabel35"
        UltraLabel35.Size = New System.Drawing.Size(51, 20)
        UltraLabel35.TabIndex = 75
        UltraLabel35.Text = "max.m²"
        Me.txtPJwbfmax.AutoSize = False
        Me.txtPJwbfmax.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJwbfmax.Location = New System.Drawing.Point(299, 149)
        Me.txtPJwbfmax.MaskInput = "n,nnn.nn"
        Me.txtPJwbfmax.Name = "txtPJwbfmax"
        Me.txtPJwbfmax.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJwbfmax.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJwbfmax.Size = New System.Drawing.Size(60, 20)
        Me.txtPJwbfmax.TabIndex = 8
        Me.txtPJwbfmax.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance4.TextVAlignAsString = "Middle"
        UltraLabel58.Appearance = Appearance4
        UltraLabel58.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel58.Location = New System.Drawing.Point(9, 16)
        UltraLabel58.Name = "UltraLabel58"
        UltraLabel58.Size = New System.Drawing.Size(160, 20)
        UltraLabel58.TabIndex = 71
        UltraLabel58.Text = "Land / Währung"
        Appearance5.TextVAlignAsString = "Middle"
        Me.txtUstProzIST.Appearance = Appearance5
        Me.txtUstProzIST.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtUstProzIST.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUstProzIST.Location = New System.Drawing.Point(299, 99)
        Me.txtUstProzIST.Name = "txtUstProzIST"
        Me.txtUstProzIST.Size = New System.Drawing.Size(214, 20)
        Me.txtUstProzIST.TabIndex = 66
        Appearance6.TextVAlignAsString = "Middle"
        UltraLabel16.Appearance = Appearance6
        UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel16.Location = New System.Drawing.Point(244, 99)
        UltraLabel16.Name = "UltraLabel16"
        UltraLabel16.Size = New System.Drawing.Size(25, 20)
        UltraLabel16.TabIndex = 53
        UltraLabel16.Text = "%"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblPJustproz.Appearance = Appearance7
        Me.lblPJustproz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJustproz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJustproz.Location = New System.Drawing.Point(9, 99)
        Me.lblPJustproz.Name = "lblPJustproz"
        Me.lblPJustproz.Size = New System.Drawing.Size(160, 20)
        Me.lblPJustproz.TabIndex = 10
        Me.lblPJustproz.Text = "Vorsteuer "
        Me.txtPJustproz.AutoSize = False
        Me.txtPJustproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJustproz.Location = New System.Drawing.Point(176, 99)
        Me.txtPJustproz.MaskInput = "nn.nnnn"
        Me.txtPJustproz.Name = "txtPJustproz"
        Me.txtPJustproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJustproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJustproz.Size = New System.Drawing.Size(60, 20)
        Me.txtPJustproz.TabIndex = 5
        Me.txtPJustproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblPJwbf.Appearance = Appearance8
        Me.lblPJwbf.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJwbf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJwbf.Location = New System.Drawing.Point(9, 149)
        Me.lblPJwbf.Name = "lblPJwbf"
        Me.lblPJwbf.Size = New System.Drawing.Size(160, 20)
        Me.lblPJwbf.TabIndex = 8
        Me.lblPJwbf.Text = "Wohnbauförderung / m²"
        Me.txtPJwbf.AutoSize = False
        Me.txtPJwbf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJwbf.Location = New System.Drawing.Point(176, 149)
        Me.txtPJwbf.MaskInput = "n,nnn.nn"
        Me.txtPJwbf.Name = "txtPJwbf"
        Me.txtPJwbf.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPJwbf.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJwbf.Size = New System.Drawing.Size(60, 20)
        Me.txtPJwbf.TabIndex = 7
        Me.txtPJwbf.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.txtPJnameMng)
        Me.UltraTabPageControl1.Controls.Add(Me.txtPJprojektnrMng)
        Me.UltraTabPageControl1.Controls.Add(Me.DOKVL)
        Me.UltraTabPageControl1.Controls.Add(Me.ec_bereich)
        Me.UltraTabPageControl1.Controls.Add(Me.ec_file)
        Me.UltraTabPageControl1.Controls.Add(Me.txtPJnameDok)
        Me.UltraTabPageControl1.Controls.Add(Me.txtPJprojektnrDok)
        Me.UltraTabPageControl1.Controls.Add(Me.lblPJprojektnrMng)
        Me.UltraTabPageControl1.Controls.Add(Me.lblProjektnrDok)
        Me.UltraTabPageControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        Appearance9.TextVAlignAsString = "Middle"
        Me.txtPJnameMng.Appearance = Appearance9
        Me.txtPJnameMng.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJnameMng.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJnameMng.Location = New System.Drawing.Point(329, 381)
        Me.txtPJnameMng.Name = "txtPJnameMng"
        Me.txtPJnameMng.Size = New System.Drawing.Size(360, 20)
        Me.txtPJnameMng.TabIndex = 154
        '
        'txtPJprojektnrMng
        '
        Me.txtPJprojektnrMng.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtPJprojektnrMng.ButtonsRight.Add(EditorButton2)
        Me.txtPJprojektnrMng.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJprojektnrMng.Location = New System.Drawing.Point(219, 381)
        Me.txtPJprojektnrMng.MaskInput = "nnnnnnnnnn"
        Me.txtPJprojektnrMng.Name = "txtPJprojektnrMng"
        Me.txtPJprojektnrMng.Nullable = True
        Me.txtPJprojektnrMng.NullText = "0"
        Me.txtPJprojektnrMng.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJprojektnrMng.Size = New System.Drawing.Size(94, 20)
        Me.txtPJprojektnrMng.TabIndex = 2
        Me.txtPJprojektnrMng.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'DOKVL
        '
        Me.DOKVL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Toolbar.SetContextMenuUltra(Me.DOKVL, "PopupMenu")
        Me.DOKVL.Cursor = System.Windows.Forms.Cursors.Default
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.DOKVL.DisplayLayout.Appearance = Appearance11
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.EditorComponent = Me.ec_bereich
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 181
        UltraGridColumn4.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 160
        UltraGridColumn5.EditorComponent = Me.ec_file
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 355
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5})
        Me.DOKVL.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.DOKVL.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DOKVL.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance20.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance20.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.BorderColor = System.Drawing.SystemColors.Window
        Me.DOKVL.DisplayLayout.GroupByBox.Appearance = Appearance20
        Appearance21.ForeColor = System.Drawing.SystemColors.GrayText
        Me.DOKVL.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance21
        Me.DOKVL.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DOKVL.DisplayLayout.GroupByBox.Hidden = True
        Appearance22.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance22.BackColor2 = System.Drawing.SystemColors.Control
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.ForeColor = System.Drawing.SystemColors.GrayText
        Me.DOKVL.DisplayLayout.GroupByBox.PromptAppearance = Appearance22
        Me.DOKVL.DisplayLayout.MaxColScrollRegions = 1
        Me.DOKVL.DisplayLayout.MaxRowScrollRegions = 1
        Me.DOKVL.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.DOKVL.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.DOKVL.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.DOKVL.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.DOKVL.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[True]
        Me.DOKVL.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.DOKVL.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Me.DOKVL.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.DOKVL.DisplayLayout.Override.CellAppearance = Appearance24
        Me.DOKVL.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.DOKVL.DisplayLayout.Override.CellPadding = 0
        Appearance25.BackColor = System.Drawing.SystemColors.Control
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.DOKVL.DisplayLayout.Override.GroupByRowAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.Highlight
        Appearance26.BackColor2 = System.Drawing.SystemColors.Window
        Appearance26.FontData.Name = "Verdana"
        Appearance26.TextHAlignAsString = "Left"
        Me.DOKVL.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.DOKVL.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.DOKVL.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.DOKVL.DisplayLayout.Override.HotTrackRowAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Appearance28.FontData.Name = "Verdana"
        Me.DOKVL.DisplayLayout.Override.RowAppearance = Appearance28
        Me.DOKVL.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.DOKVL.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Me.DOKVL.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.DOKVL.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.DOKVL.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.DOKVL.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.DOKVL.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DOKVL.Location = New System.Drawing.Point(9, 13)
        Me.DOKVL.Name = "DOKVL"
        Me.DOKVL.Size = New System.Drawing.Size(698, 338)
        Me.DOKVL.TabIndex = 0
        Appearance29.TextVAlignAsString = "Middle"
        Me.txtPJnameDok.Appearance = Appearance29
        Me.txtPJnameDok.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJnameDok.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJnameDok.Location = New System.Drawing.Point(329, 359)
        Me.txtPJnameDok.Name = "txtPJnameDok"
        Me.txtPJnameDok.Size = New System.Drawing.Size(360, 20)
        Me.txtPJnameDok.TabIndex = 112
        '
        'txtPJprojektnrDok
        '
        Me.txtPJprojektnrDok.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtPJprojektnrDok.ButtonsRight.Add(EditorButton3)
        Me.txtPJprojektnrDok.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJprojektnrDok.Location = New System.Drawing.Point(219, 359)
        Me.txtPJprojektnrDok.MaskInput = "nnnnnnnnnn"
        Me.txtPJprojektnrDok.Name = "txtPJprojektnrDok"
        Me.txtPJprojektnrDok.Nullable = True
        Me.txtPJprojektnrDok.NullText = "0"
        Me.txtPJprojektnrDok.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtPJprojektnrDok.Size = New System.Drawing.Size(94, 20)
        Me.txtPJprojektnrDok.TabIndex = 1
        Me.txtPJprojektnrDok.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblPJprojektnrMng.Appearance = Appearance30
        Me.lblPJprojektnrMng.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJprojektnrMng.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJprojektnrMng.Location = New System.Drawing.Point(9, 381)
        Me.lblPJprojektnrMng.Name = "lblPJprojektnrMng"
        Me.lblPJprojektnrMng.Size = New System.Drawing.Size(204, 20)
        Me.lblPJprojektnrMng.TabIndex = 110
        Me.lblPJprojektnrMng.Text = "Mängel verwalten mit Projekt "
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblProjektnrDok.Appearance = Appearance31
        Me.lblProjektnrDok.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblProjektnrDok.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjektnrDok.Location = New System.Drawing.Point(9, 359)
        Me.lblProjektnrDok.Name = "lblProjektnrDok"
        Me.lblProjektnrDok.Size = New System.Drawing.Size(212, 20)
        Me.lblProjektnrDok.TabIndex = 109
        Me.lblProjektnrDok.Text = "Dokumente verwalten mit Projekt "
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.txtPJmailQR)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel80)
        Me.UltraTabPageControl4.Controls.Add(Me.cmdSendCLoudDir)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel98)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel97)
        Me.UltraTabPageControl4.Controls.Add(Me.lblPJdirCQR)
        Me.UltraTabPageControl4.Controls.Add(Me.txtPJdirCQR)
        Me.UltraTabPageControl4.Controls.Add(Me.lblPJdirCloud)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWsort)
        Me.UltraTabPageControl4.Controls.Add(Me.lblWWsort)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWtext5)
        Me.UltraTabPageControl4.Controls.Add(Me.lblWWtext5)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWtext4)
        Me.UltraTabPageControl4.Controls.Add(Me.lblWWtext4)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWtext3)
        Me.UltraTabPageControl4.Controls.Add(Me.lblWWtext3)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWtext2)
        Me.UltraTabPageControl4.Controls.Add(Me.lblWWtext2)
        Me.UltraTabPageControl4.Controls.Add(Me.txtWWtext1)
        Me.UltraTabPageControl4.Controls.Add(Me.lblWWtext1)
        Me.UltraTabPageControl4.Controls.Add(Me.txtPJdirCloud)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(713, 414)
        '
        'txtPJmailQR
        '
        Me.txtPJmailQR.AutoSize = False
        Me.txtPJmailQR.DisplayMember = "CodeText"
        Me.txtPJmailQR.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJmailQR.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = "0"
        ValueListItem1.DisplayText = "keine"
        ValueListItem2.DataValue = "1"
        ValueListItem2.DisplayText = "einfach"
        ValueListItem3.DataValue = "2"
        ValueListItem3.DisplayText = "mit Kommentar"
        Me.txtPJmailQR.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.txtPJmailQR.LimitToList = True
        Me.txtPJmailQR.Location = New System.Drawing.Point(176, 377)
        Me.txtPJmailQR.MaxDropDownItems = 20
        Me.txtPJmailQR.MaxLength = 3
        Me.txtPJmailQR.Name = "txtPJmailQR"
        Me.txtPJmailQR.Size = New System.Drawing.Size(170, 20)
        Me.txtPJmailQR.TabIndex = 103
        Me.txtPJmailQR.ValueMember = "Code"
        '
        'UltraLabel80
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel80.Appearance = Appearance32
        Me.UltraLabel80.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel80.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel80.Location = New System.Drawing.Point(9, 377)
        Me.UltraLabel80.Name = "UltraLabel80"
        Me.UltraLabel80.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel80.TabIndex = 102
        Me.UltraLabel80.Text = "Email-Benachrichtigung"
        '
        'cmdSendCLoudDir
        '
        Me.cmdSendCLoudDir.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.Image = CType(resources.GetObject("Appearance247.Image"), Object)
        Me.cmdSendCLoudDir.Appearance = Appearance33
        Me.cmdSendCLoudDir.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdSendCLoudDir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSendCLoudDir.Location = New System.Drawing.Point(595, 322)
        Me.cmdSendCLoudDir.Name = "cmdSendCLoudDir"
        Me.cmdSendCLoudDir.Size = New System.Drawing.Size(96, 20)
        Me.cmdSendCLoudDir.TabIndex = 101
        Me.cmdSendCLoudDir.Text = "Versenden"
        Me.cmdSendCLoudDir.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdSendCLoudDir.Visible = False
        '
        'UltraLabel98
        '
        Appearance34.FontData.ItalicAsString = "True"
        Appearance34.TextVAlignAsString = "Middle"
        Me.UltraLabel98.Appearance = Appearance34
        Me.UltraLabel98.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel98.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel98.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel98.Name = "UltraLabel98"
        Me.UltraLabel98.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel98.TabIndex = 61
        Me.UltraLabel98.Text = "Internet-Portal"
        '
        'UltraLabel97
        '
        Appearance35.FontData.ItalicAsString = "True"
        Appearance35.TextVAlignAsString = "Middle"
        Me.UltraLabel97.Appearance = Appearance35
        Me.UltraLabel97.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel97.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel97.Location = New System.Drawing.Point(9, 327)
        Me.UltraLabel97.Name = "UltraLabel97"
        Me.UltraLabel97.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel97.TabIndex = 60
        Me.UltraLabel97.Text = "Partner-Cloud"
        '
        'lblPJdirCQR
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblPJdirCQR.Appearance = Appearance36
        Me.lblPJdirCQR.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJdirCQR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJdirCQR.Location = New System.Drawing.Point(245, 325)
        Me.lblPJdirCQR.Name = "lblPJdirCQR"
        Me.lblPJdirCQR.Size = New System.Drawing.Size(160, 20)
        Me.lblPJdirCQR.TabIndex = 58
        Me.lblPJdirCQR.Text = "Verzeichnis QR-Codes"
        Me.lblPJdirCQR.Visible = False
        '
        'txtPJdirCQR
        '
        Me.txtPJdirCQR.AutoSize = False
        Me.txtPJdirCQR.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJdirCQR.Location = New System.Drawing.Point(212, 325)
        Me.txtPJdirCQR.MaxLength = 255
        Me.txtPJdirCQR.Name = "txtPJdirCQR"
        Me.txtPJdirCQR.Size = New System.Drawing.Size(500, 20)
        Me.txtPJdirCQR.TabIndex = 59
        Me.txtPJdirCQR.Visible = False
        '
        'lblPJdirCloud
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblPJdirCloud.Appearance = Appearance37
        Me.lblPJdirCloud.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJdirCloud.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJdirCloud.Location = New System.Drawing.Point(9, 351)
        Me.lblPJdirCloud.Name = "lblPJdirCloud"
        Me.lblPJdirCloud.Size = New System.Drawing.Size(160, 20)
        Me.lblPJdirCloud.TabIndex = 56
        Me.lblPJdirCloud.Text = "URL Projektdokumente"
        '
        'txtWWsort
        '
        Me.txtWWsort.AutoSize = False
        Me.txtWWsort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWsort.Location = New System.Drawing.Point(176, 284)
        Me.txtWWsort.MaskInput = "nnnn"
        Me.txtWWsort.Name = "txtWWsort"
        Me.txtWWsort.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWWsort.Size = New System.Drawing.Size(40, 20)
        Me.txtWWsort.TabIndex = 54
        Me.txtWWsort.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblWWsort
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblWWsort.Appearance = Appearance38
        Me.lblWWsort.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWsort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWsort.Location = New System.Drawing.Point(9, 284)
        Me.lblWWsort.Name = "lblWWsort"
        Me.lblWWsort.Size = New System.Drawing.Size(160, 20)
        Me.lblWWsort.TabIndex = 55
        Me.lblWWsort.Text = "Reihenfolge"
        '
        'txtWWtext5
        '
        Me.txtWWtext5.AcceptsReturn = True
        Me.txtWWtext5.AcceptsTab = True
        Me.txtWWtext5.AlwaysInEditMode = True
        Me.txtWWtext5.AutoSize = False
        Me.txtWWtext5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWtext5.Location = New System.Drawing.Point(176, 236)
        Me.txtWWtext5.Multiline = True
        Me.txtWWtext5.Name = "txtWWtext5"
        Me.txtWWtext5.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext5.ShowOverflowIndicator = True
        Me.txtWWtext5.Size = New System.Drawing.Size(520, 40)
        Me.txtWWtext5.TabIndex = 5
        '
        'lblWWtext5
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblWWtext5.Appearance = Appearance39
        Me.lblWWtext5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWtext5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWtext5.Location = New System.Drawing.Point(9, 236)
        Me.lblWWtext5.Name = "lblWWtext5"
        Me.lblWWtext5.Size = New System.Drawing.Size(160, 20)
        Me.lblWWtext5.TabIndex = 24
        Me.lblWWtext5.Text = "Text-5"
        '
        'txtWWtext4
        '
        Me.txtWWtext4.AcceptsReturn = True
        Me.txtWWtext4.AcceptsTab = True
        Me.txtWWtext4.AlwaysInEditMode = True
        Me.txtWWtext4.AutoSize = False
        Me.txtWWtext4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWtext4.Location = New System.Drawing.Point(176, 187)
        Me.txtWWtext4.Multiline = True
        Me.txtWWtext4.Name = "txtWWtext4"
        Me.txtWWtext4.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext4.ShowOverflowIndicator = True
        Me.txtWWtext4.Size = New System.Drawing.Size(520, 40)
        Me.txtWWtext4.TabIndex = 4
        '
        'lblWWtext4
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblWWtext4.Appearance = Appearance40
        Me.lblWWtext4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWtext4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWtext4.Location = New System.Drawing.Point(9, 187)
        Me.lblWWtext4.Name = "lblWWtext4"
        Me.lblWWtext4.Size = New System.Drawing.Size(160, 20)
        Me.lblWWtext4.TabIndex = 22
        Me.lblWWtext4.Text = "Text-4"
        '
        'txtWWtext3
        '
        Me.txtWWtext3.AcceptsReturn = True
        Me.txtWWtext3.AcceptsTab = True
        Me.txtWWtext3.AlwaysInEditMode = True
        Me.txtWWtext3.AutoSize = False
        Me.txtWWtext3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWtext3.Location = New System.Drawing.Point(176, 138)
        Me.txtWWtext3.Multiline = True
        Me.txtWWtext3.Name = "txtWWtext3"
        Me.txtWWtext3.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext3.ShowOverflowIndicator = True
        Me.txtWWtext3.Size = New System.Drawing.Size(520, 40)
        Me.txtWWtext3.TabIndex = 3
        '
        'lblWWtext3
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblWWtext3.Appearance = Appearance41
        Me.lblWWtext3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWtext3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWtext3.Location = New System.Drawing.Point(9, 138)
        Me.lblWWtext3.Name = "lblWWtext3"
        Me.lblWWtext3.Size = New System.Drawing.Size(160, 20)
        Me.lblWWtext3.TabIndex = 20
        Me.lblWWtext3.Text = "Text-3"
        '
        'txtWWtext2
        '
        Me.txtWWtext2.AcceptsReturn = True
        Me.txtWWtext2.AcceptsTab = True
        Me.txtWWtext2.AlwaysInEditMode = True
        Me.txtWWtext2.AutoSize = False
        Me.txtWWtext2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWtext2.Location = New System.Drawing.Point(176, 89)
        Me.txtWWtext2.Multiline = True
        Me.txtWWtext2.Name = "txtWWtext2"
        Me.txtWWtext2.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext2.ShowOverflowIndicator = True
        Me.txtWWtext2.Size = New System.Drawing.Size(520, 40)
        Me.txtWWtext2.TabIndex = 2
        '
        'lblWWtext2
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblWWtext2.Appearance = Appearance42
        Me.lblWWtext2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWtext2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWtext2.Location = New System.Drawing.Point(9, 89)
        Me.lblWWtext2.Name = "lblWWtext2"
        Me.lblWWtext2.Size = New System.Drawing.Size(160, 20)
        Me.lblWWtext2.TabIndex = 18
        Me.lblWWtext2.Text = "Text-2"
        '
        'txtWWtext1
        '
        Me.txtWWtext1.AcceptsReturn = True
        Me.txtWWtext1.AcceptsTab = True
        Me.txtWWtext1.AlwaysInEditMode = True
        Me.txtWWtext1.AutoSize = False
        Me.txtWWtext1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWtext1.Location = New System.Drawing.Point(176, 40)
        Me.txtWWtext1.Multiline = True
        Me.txtWWtext1.Name = "txtWWtext1"
        Me.txtWWtext1.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext1.ShowOverflowIndicator = True
        Me.txtWWtext1.Size = New System.Drawing.Size(520, 40)
        Me.txtWWtext1.TabIndex = 1
        '
        'lblWWtext1
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblWWtext1.Appearance = Appearance43
        Me.lblWWtext1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWtext1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWtext1.Location = New System.Drawing.Point(9, 40)
        Me.lblWWtext1.Name = "lblWWtext1"
        Me.lblWWtext1.Size = New System.Drawing.Size(160, 20)
        Me.lblWWtext1.TabIndex = 2
        Me.lblWWtext1.Text = "Text-1"
        '
        'txtPJdirCloud
        '
        Me.txtPJdirCloud.AutoSize = False
        Me.txtPJdirCloud.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPJdirCloud.Location = New System.Drawing.Point(176, 351)
        Me.txtPJdirCloud.MaxLength = 255
        Me.txtPJdirCloud.Name = "txtPJdirCloud"
        Me.txtPJdirCloud.Size = New System.Drawing.Size(520, 20)
        Me.txtPJdirCloud.TabIndex = 57
        '
        'TabPagePortal
        '
        Me.TabPagePortal.Controls.Add(Me.cmdWWtext2a)
        Me.TabPagePortal.Controls.Add(Me.txtWWgeob)
        Me.TabPagePortal.Controls.Add(Me.txtWWlink2)
        Me.TabPagePortal.Controls.Add(Me.txtWWhnr)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel104)
        Me.TabPagePortal.Controls.Add(Me.lblWWlift)
        Me.TabPagePortal.Controls.Add(Me.txtWWlift)
        Me.TabPagePortal.Controls.Add(Me.txtWWlink1)
        Me.TabPagePortal.Controls.Add(Me.TabControl2)
        Me.TabPagePortal.Controls.Add(Me.txtSUBEwww)
        Me.TabPagePortal.Controls.Add(Me.LblADland)
        Me.TabPagePortal.Controls.Add(Me.txtPJplzA)
        Me.TabPagePortal.Controls.Add(Me.txtPJortA)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel112)
        Me.TabPagePortal.Controls.Add(Me.txtWWstrasse)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel110)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel109)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel106)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel103)
        Me.TabPagePortal.Controls.Add(Me.cmdADshowPortal)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel41)
        Me.TabPagePortal.Controls.Add(Me.txtWWadnr)
        Me.TabPagePortal.Controls.Add(Me.txtWWgeol)
    End Sub

End Class
