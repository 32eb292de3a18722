Partial Public Class BENUTZER_DTL
    Inherits System.Windows.Forms.UserControl

#Region "Vom Windows Form Designer generierter Code"

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TxtUSRdrucker.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRdrucker.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtUSRdrucker.LimitToList = True
        Me.TxtUSRdrucker.Location = New System.Drawing.Point(176, 184)
        Me.TxtUSRdrucker.MaxLength = 3
        Me.TxtUSRdrucker.Name = "TxtUSRdrucker"
        Me.TxtUSRdrucker.Size = New System.Drawing.Size(350, 20)
        Me.TxtUSRdrucker.TabIndex = 8
        Me.TxtUSRdrucker.ValueMember = "Printername"
        Appearance100.TextVAlignAsString = "Middle"
        Me.LblUSRdrucker.Appearance = Appearance100
        Me.LblUSRdrucker.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRdrucker.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRdrucker.Location = New System.Drawing.Point(9, 184)
        Me.LblUSRdrucker.Name = "LblUSRdrucker"
        Me.LblUSRdrucker.Size = New System.Drawing.Size(160, 20)
        Me.LblUSRdrucker.TabIndex = 3
        Me.LblUSRdrucker.Text = "Standarddrucker"
        Appearance104.TextVAlignAsString = "Middle"
        Me.LblUSRbenutzer.Appearance = Appearance104
        Me.LblUSRbenutzer.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRbenutzer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRbenutzer.Location = New System.Drawing.Point(9, 16)
        Me.LblUSRbenutzer.Name = "LblUSRbenutzer"
        Me.LblUSRbenutzer.Size = New System.Drawing.Size(160, 20)
        Me.LblUSRbenutzer.TabIndex = 1
        Me.LblUSRbenutzer.Text = "Benutzer-Id"
        Me.TxtUSRbenutzer.AutoSize = False
        Me.TxtUSRbenutzer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRbenutzer.Location = New System.Drawing.Point(176, 16)
        Me.TxtUSRbenutzer.MaxLength = 25
        Me.TxtUSRbenutzer.Name = "TxtUSRbenutzer"
        Me.TxtUSRbenutzer.Size = New System.Drawing.Size(180, 20)
        Me.TxtUSRbenutzer.TabIndex = 1
        Appearance105.TextVAlignAsString = "Middle"
        Me.LblUSRname.Appearance = Appearance105
        Me.LblUSRname.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRname.Location = New System.Drawing.Point(9, 44)
        Me.LblUSRname.Name = "LblUSRname"
        Me.LblUSRname.Size = New System.Drawing.Size(160, 20)
        Me.LblUSRname.TabIndex = 1
        Me.LblUSRname.Text = "Benutzername"
        Me.TxtUSRname.AutoSize = False
        Me.TxtUSRname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRname.Location = New System.Drawing.Point(176, 44)
        Me.TxtUSRname.MaxLength = 50
        Me.TxtUSRname.Name = "TxtUSRname"
        Me.TxtUSRname.Size = New System.Drawing.Size(260, 20)
        Me.TxtUSRname.TabIndex = 2
        Appearance59.TextVAlignAsString = "Middle"
        Me.LblUSRpassword.Appearance = Appearance59
        Me.LblUSRpassword.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRpassword.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRpassword.Location = New System.Drawing.Point(9, 100)
        Me.LblUSRpassword.Name = "LblUSRpassword"
        Me.LblUSRpassword.Size = New System.Drawing.Size(160, 20)
        Me.LblUSRpassword.TabIndex = 1
        Me.LblUSRpassword.Text = "Kennwort"
        Me.TxtUSRpassword.AutoSize = False
        Me.TxtUSRpassword.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRpassword.Location = New System.Drawing.Point(176, 100)
        Me.TxtUSRpassword.MaxLength = 20
        Me.TxtUSRpassword.Name = "TxtUSRpassword"
        Me.TxtUSRpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(9679)
        Me.TxtUSRpassword.Size = New System.Drawing.Size(110, 20)
        Me.TxtUSRpassword.TabIndex = 4
        Appearance60.TextVAlignAsString = "Middle"
        Me.LblUSRloek.Appearance = Appearance60
        Me.LblUSRloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRloek.Location = New System.Drawing.Point(371, 101)
        Me.LblUSRloek.Name = "LblUSRloek"
        Me.LblUSRloek.Size = New System.Drawing.Size(160, 20)
        Me.LblUSRloek.TabIndex = 1
        Me.LblUSRloek.Text = "Löschkennzeichen (*)"
        Me.LblUSRloek.Visible = False
        Me.TxtUSRloek.AutoSize = False
        Me.TxtUSRloek.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtUSRloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRloek.Location = New System.Drawing.Point(539, 101)
        Me.TxtUSRloek.MaxLength = 1
        Me.TxtUSRloek.Name = "TxtUSRloek"
        Me.TxtUSRloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtUSRloek.TabIndex = 8
        Me.TxtUSRloek.Visible = False
        Me.UltraTabPageControl4.Controls.Add(Me.TabControl2)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(585, 414)
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance61.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance61.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl2.ActiveTabAppearance = Appearance61
        Appearance62.BackColor = System.Drawing.SystemColors.Window
        Appearance62.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance62.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance62.BorderColor = System.Drawing.Color.Transparent
        Appearance62.FontData.Name = "Verdana"
        Me.TabControl2.Appearance = Appearance62
        Appearance63.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance63.BackColor2 = System.Drawing.SystemColors.Window
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance63.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance63.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl2.ClientAreaAppearance = Appearance63
        Me.TabControl2.Controls.Add(Me.TabPageOutlook)
        Me.TabControl2.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TabControl2.Controls.Add(Me.TabPageAllgemein)
        Me.TabControl2.Controls.Add(Me.TabPageFunktionstasten)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl5)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl7)
        Me.TabControl2.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl2.Location = New System.Drawing.Point(9, 9)
        Me.TabControl2.Name = "TabControl2"
        Appearance65.FontData.BoldAsString = "True"
        Me.TabControl2.SelectedTabAppearance = Appearance65
        Me.TabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TabControl2.Size = New System.Drawing.Size(567, 396)
        Me.TabControl2.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Appearance66.BackColor = System.Drawing.SystemColors.Window
        Appearance66.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance66.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.TabControl2.TabHeaderAreaAppearance = Appearance66
        Me.TabControl2.TabIndex = 110
        UltraTab5.Key = "Allgemein"
        UltraTab5.TabPage = Me.TabPageAllgemein
        UltraTab5.Text = "Allgemein"
        UltraTab1.Key = "Outlook"
        UltraTab1.TabPage = Me.TabPageOutlook
        UltraTab1.Text = "Outlook"
        UltraTab2.Key = "AddIn1"
        UltraTab2.TabPage = Me.UltraTabPageControl5
        UltraTab2.Text = "Outlook-AddIn"
        UltraTab3.Key = "AddIn2"
        UltraTab3.TabPage = Me.UltraTabPageControl7
        UltraTab3.Text = "Outlook-AddIn (2)"
        UltraTab4.Key = "Funktionstasten"
        UltraTab4.TabPage = Me.TabPageFunktionstasten
        UltraTab4.Text = "Funktionstasten"
        Me.TabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab5, UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.TabControl2.TabsPerRow = 8
        Me.TabControl2.TabStop = False
        Me.TabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(565, 375)
        Me.TabPage2.Controls.Add(Me.txtUSRberportal)
        Me.TabPage2.Controls.Add(Me.UltraLabel47)
        Me.TabPage2.Controls.Add(Me.lblUSRbersperrePR)
        Me.TabPage2.Controls.Add(Me.txtUSRbererbuch)
        Me.TabPage2.Controls.Add(Me.UltraLabel51)
        Me.TabPage2.Controls.Add(Me.txtUSRberreport)
        Me.TabPage2.Controls.Add(Me.txtUSRberdb1)
        Me.TabPage2.Controls.Add(Me.UltraLabel48)
        Me.TabPage2.Controls.Add(Me.UltraLabel49)
        Me.TabPage2.Controls.Add(Me.txtUSRbersperrePR)
        Me.TabPage2.Controls.Add(Me.txtUSRbersperreVK)
        Me.TabPage2.Controls.Add(Me.UltraLabel46)
        Me.TabPage2.Controls.Add(Me.UltraLabel44)
        Me.TabPage2.Controls.Add(Me.txtUSRberERfrei)
        Me.TabPage2.Controls.Add(Me.UltraLabel40)
        Me.TabPage2.Controls.Add(Me.txtUSRberERctl)
        Me.TabPage2.Controls.Add(Me.UltraLabel39)
        Me.TabPage2.Controls.Add(Me.txtUSRberelba)
        Me.TabPage2.Controls.Add(Me.UltraLabel11)
        Me.TabPage2.Controls.Add(Me.txtUSRvertraulich)
        Me.TabPage2.Controls.Add(Me.UltraLabel6)
        Me.TabPage2.Controls.Add(Me.TxtUSRbermietverwaltung)
        Me.TabPage2.Controls.Add(Me.LblUSRbermaengel)
        Me.TabPage2.Controls.Add(Me.TxtUSRbermaengel)
        Me.TabPage2.Controls.Add(Me.LblUSRbersystem)
        Me.TabPage2.Controls.Add(Me.TxtUSRbersystem)
        Me.TabPage2.Controls.Add(Me.LblUSRberbenutzer)
        Me.TabPage2.Controls.Add(Me.TxtUSRberbenutzer)
        Me.TabPage2.Controls.Add(Me.LblUSRberbasis)
        Me.TabPage2.Controls.Add(Me.TxtUSRberbasis)
        Me.TabPage2.Controls.Add(Me.LblUSRberadresse)
        Me.TabPage2.Controls.Add(Me.TxtUSRberadresse)
        Me.TabPage2.Controls.Add(Me.LblUSRbercrm)
        Me.TabPage2.Controls.Add(Me.TxtUSRbercrm)
        Me.TabPage2.Controls.Add(Me.LblUSRberkvertrag)
        Me.TabPage2.Controls.Add(Me.TxtUSRberkvertrag)
        Me.TabPage2.Controls.Add(Me.LblUSRberar)
        Me.TabPage2.Controls.Add(Me.TxtUSRberar)
        Me.TabPage2.Controls.Add(Me.LblUSRberprojekt)
        Me.TabPage2.Controls.Add(Me.TxtUSRberprojekt)
        Me.TabPage2.Controls.Add(Me.LblUSRberwvertrag)
        Me.TabPage2.Controls.Add(Me.TxtUSRberwvertrag)
        Me.TabPage2.Controls.Add(Me.LblUSRberer)
        Me.TabPage2.Controls.Add(Me.TxtUSRberer)
        Me.TabPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(585, 414)
        Me.txtUSRberportal.AutoSize = False
        Me.txtUSRberportal.DisplayMember = "CodeText"
        Me.txtUSRberportal.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtUSRberportal.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem15.DataValue = "2"
        ValueListItem15.DisplayText = "Ja"
        ValueListItem16.DataValue = "0"
        ValueListItem16.DisplayText = "Nein"
        Me.txtUSRberportal.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem15, ValueListItem16})
        Me.txtUSRberportal.LimitToList = True
        Me.txtUSRberportal.Location = New System.Drawing.Point(468, 338)
        Me.txtUSRberportal.MaxLength = 3
        Me.txtUSRberportal.Name = "txtUSRberportal"
        Me.txtUSRberportal.Size = New System.Drawing.Size(80, 20)
        Me.txtUSRberportal.TabIndex = 44
        Me.txtUSRberportal.ValueMember = "Code"
        Appearance76.TextVAlignAsString = "Middle"
        Me.UltraLabel47.Appearance = Appearance76
        Me.UltraLabel47.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel47.Location = New System.Drawing.Point(292, 338)
        Me.UltraLabel47.Name = "UltraLabel47"
        Me.UltraLabel47.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel47.TabIndex = 45
        Me.UltraLabel47.Text = "Export Immo-Portale"
        Appearance77.TextVAlignAsString = "Middle"
        Me.lblUSRbersperrePR.Appearance = Appearance77
        Me.lblUSRbersperrePR.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblUSRbersperrePR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUSRbersperrePR.Location = New System.Drawing.Point(292, 177)
        Me.lblUSRbersperrePR.Name = "lblUSRbersperrePR"
        Me.lblUSRbersperrePR.Size = New System.Drawing.Size(167, 20)
        Me.lblUSRbersperrePR.TabIndex = 43
        Me.lblUSRbersperrePR.Text = "[PARKM9.x3] verwalten"
        Me.txtUSRbererbuch.AutoSize = False
        Me.txtUSRbererbuch.CheckedListSettings.CheckBoxAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.txtUSRbererbuch.CheckedListSettings.CheckBoxStyle = Infragistics.Win.CheckStyle.CheckBox
        Me.txtUSRbererbuch.CheckedListSettings.EditorValueSource = Infragistics.Win.EditorWithComboValueSource.CheckedItems
        Me.txtUSRbererbuch.CheckedListSettings.ItemCheckArea = Infragistics.Win.ItemCheckArea.Item
        Me.txtUSRbererbuch.CheckedListSettings.ListSeparator = "|"
        Me.txtUSRbererbuch.DisplayMember = "CodeText"
        Me.txtUSRbererbuch.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtUSRbererbuch.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtUSRbererbuch.Location = New System.Drawing.Point(384, 223)
        Me.txtUSRbererbuch.MaxDropDownItems = 10
        Me.txtUSRbererbuch.MaxLength = 3
        Me.txtUSRbererbuch.Name = "txtUSRbererbuch"
        Me.txtUSRbererbuch.Size = New System.Drawing.Size(164, 20)
        Me.txtUSRbererbuch.TabIndex = 10
        Me.txtUSRbererbuch.ValueMember = "Code"
        Appearance78.TextVAlignAsString = "Middle"
        Me.UltraLabel51.Appearance = Appearance78
        Me.UltraLabel51.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel51.Location = New System.Drawing.Point(292, 223)
        Me.UltraLabel51.Name = "UltraLabel51"
        Me.UltraLabel51.Size = New System.Drawing.Size(95, 20)
        Me.UltraLabel51.TabIndex = 42
        Me.UltraLabel51.Text = "ER-Buch"
        Me.txtUSRberreport.AutoSize = False
        Me.txtUSRberreport.DisplayMember = "CodeText"
        Me.txtUSRberreport.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtUSRberreport.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem17.DataValue = "2"
        ValueListItem17.DisplayText = "Ja"
        ValueListItem18.DataValue = "0"
        ValueListItem18.DisplayText = "Nein"
        Me.txtUSRberreport.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem17, ValueListItem18})
        Me.txtUSRberreport.LimitToList = True
        Me.txtUSRberreport.Location = New System.Drawing.Point(468, 85)
        Me.txtUSRberreport.MaxLength = 3
        Me.txtUSRberreport.Name = "txtUSRberreport"
        Me.txtUSRberreport.Size = New System.Drawing.Size(80, 20)
        Me.txtUSRberreport.TabIndex = 19
        Me.txtUSRberreport.ValueMember = "Code"
        Me.txtUSRberdb1.AutoSize = False
        Me.txtUSRberdb1.DisplayMember = "CodeText"
        Me.txtUSRberdb1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtUSRberdb1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem19.DataValue = "2"
        ValueListItem19.DisplayText = "Ja"
        ValueListItem20.DataValue = "0"
        ValueListItem20.DisplayText = "Nein"
        Me.txtUSRberdb1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem19, ValueListItem20})
        Me.txtUSRberdb1.LimitToList = True
        Me.txtUSRberdb1.Location = New System.Drawing.Point(468, 62)
        Me.txtUSRberdb1.MaxLength = 3
        Me.txtUSRberdb1.Name = "txtUSRberdb1"
        Me.txtUSRberdb1.Size = New System.Drawing.Size(80, 20)
        Me.txtUSRberdb1.TabIndex = 18
        Me.txtUSRberdb1.ValueMember = "Code"
        Appearance81.TextVAlignAsString = "Middle"
        Me.UltraLabel48.Appearance = Appearance81
        Me.UltraLabel48.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel48.Location = New System.Drawing.Point(292, 85)
        Me.UltraLabel48.Name = "UltraLabel48"
        Me.UltraLabel48.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel48.TabIndex = 39
        Me.UltraLabel48.Text = "Unternehmensreports"
        Appearance85.TextVAlignAsString = "Middle"
        Me.UltraLabel49.Appearance = Appearance85
        Me.UltraLabel49.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel49.Location = New System.Drawing.Point(292, 62)
        Me.UltraLabel49.Name = "UltraLabel49"
        Me.UltraLabel49.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel49.TabIndex = 38
        Me.UltraLabel49.Text = "Rohertrag verwalten"
        Me.txtUSRbersperrePR.AutoSize = False
        Me.txtUSRbersperrePR.DisplayMember = "CodeText"
        Me.txtUSRbersperrePR.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtUSRbersperrePR.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem21.DataValue = "2"
        ValueListItem21.DisplayText = "Ja"
        ValueListItem22.DataValue = "0"
        ValueListItem22.DisplayText = "Nein"
        Me.txtUSRbersperrePR.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem21, ValueListItem22})
        Me.txtUSRbersperrePR.LimitToList = True
        Me.txtUSRbersperrePR.Location = New System.Drawing.Point(468, 177)
        Me.txtUSRbersperrePR.MaxLength = 3
        Me.txtUSRbersperrePR.Name = "txtUSRbersperrePR"
        Me.txtUSRbersperrePR.Size = New System.Drawing.Size(80, 20)
        Me.txtUSRbersperrePR.TabIndex = 17
        Me.txtUSRbersperrePR.ValueMember = "Code"
        Me.txtUSRbersperreVK.AutoSize = False
        Me.txtUSRbersperreVK.DisplayMember = "CodeText"
        Me.txtUSRbersperreVK.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtUSRbersperreVK.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem23.DataValue = "2"
        ValueListItem23.DisplayText = "Ja"
        ValueListItem24.DataValue = "0"
        ValueListItem24.DisplayText = "Nein"
        Me.txtUSRbersperreVK.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem23, ValueListItem24})
        Me.txtUSRbersperreVK.LimitToList = True
        Me.txtUSRbersperreVK.Location = New System.Drawing.Point(468, 16)
        Me.txtUSRbersperreVK.MaxLength = 3
        Me.txtUSRbersperreVK.Name = "txtUSRbersperreVK"
        Me.txtUSRbersperreVK.Size = New System.Drawing.Size(80, 20)
        Me.txtUSRbersperreVK.TabIndex = 16
        Me.txtUSRbersperreVK.ValueMember = "Code"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel46.Appearance = Appearance17
        Me.UltraLabel46.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel46.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel46.Location = New System.Drawing.Point(292, 16)
        Me.UltraLabel46.Name = "UltraLabel46"
        Me.UltraLabel46.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel46.TabIndex = 34
        Me.UltraLabel46.Text = "VK und Preise sperren"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel44.Appearance = Appearance18
        Me.UltraLabel44.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel44.Location = New System.Drawing.Point(9, 269)
        Me.UltraLabel44.Name = "UltraLabel44"
        Me.UltraLabel44.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel44.TabIndex = 32
        Me.UltraLabel44.Text = "ER-Freigabe"
        Me.txtUSRberERfrei.AutoSize = False
        Me.txtUSRberERfrei.DisplayMember = "CodeText"
        Me.txtUSRberERfrei.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtUSRberERfrei.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtUSRberERfrei.LimitToList = True
        Me.txtUSRberERfrei.Location = New System.Drawing.Point(176, 269)
        Me.txtUSRberERfrei.MaxLength = 3
        Me.txtUSRberERfrei.Name = "txtUSRberERfrei"
        Me.txtUSRberERfrei.Size = New System.Drawing.Size(80, 20)
        Me.txtUSRberERfrei.TabIndex = 12
        Me.txtUSRberERfrei.ValueMember = "Code"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel40.Appearance = Appearance19
        Me.UltraLabel40.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel40.Location = New System.Drawing.Point(9, 246)
        Me.UltraLabel40.Name = "UltraLabel40"
        Me.UltraLabel40.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel40.TabIndex = 30
        Me.UltraLabel40.Text = "ER-Kontrolle"
        Me.txtUSRberERctl.AutoSize = False
        Me.txtUSRberERctl.DisplayMember = "CodeText"
        Me.txtUSRberERctl.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtUSRberERctl.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtUSRberERctl.LimitToList = True
        Me.txtUSRberERctl.Location = New System.Drawing.Point(176, 246)
        Me.txtUSRberERctl.MaxLength = 3
        Me.txtUSRberERctl.Name = "txtUSRberERctl"
        Me.txtUSRberERctl.Size = New System.Drawing.Size(80, 20)
        Me.txtUSRberERctl.TabIndex = 11
        Me.txtUSRberERctl.ValueMember = "Code"
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel39.Appearance = Appearance23
        Me.UltraLabel39.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel39.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel39.Location = New System.Drawing.Point(9, 292)
        Me.UltraLabel39.Name = "UltraLabel39"
        Me.UltraLabel39.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel39.TabIndex = 28
        Me.UltraLabel39.Text = "eBanking | FIBU"
        Me.txtUSRberelba.AutoSize = False
        Me.txtUSRberelba.DisplayMember = "CodeText"
        Me.txtUSRberelba.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtUSRberelba.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtUSRberelba.LimitToList = True
        Me.txtUSRberelba.Location = New System.Drawing.Point(176, 292)
        Me.txtUSRberelba.MaxLength = 3
        Me.txtUSRberelba.Name = "txtUSRberelba"
        Me.txtUSRberelba.Size = New System.Drawing.Size(80, 20)
        Me.txtUSRberelba.TabIndex = 13
        Me.txtUSRberelba.ValueMember = "Code"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance24
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(9, 375)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel11.TabIndex = 27
        Me.UltraLabel11.Text = "Vertraulichkeitsstufe"
        Me.txtUSRvertraulich.AutoSize = False
        Me.txtUSRvertraulich.DisplayMember = "CodeText"
        Me.txtUSRvertraulich.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtUSRvertraulich.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtUSRvertraulich.LimitToList = True
        Me.txtUSRvertraulich.Location = New System.Drawing.Point(176, 375)
        Me.txtUSRvertraulich.MaxLength = 3
        Me.txtUSRvertraulich.Name = "txtUSRvertraulich"
        Me.txtUSRvertraulich.Size = New System.Drawing.Size(80, 20)
        Me.txtUSRvertraulich.TabIndex = 20
        Me.txtUSRvertraulich.ValueMember = "Code"
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance25
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 338)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 25
        Me.UltraLabel6.Text = "Mietverwaltung"
        Me.TxtUSRbermietverwaltung.AutoSize = False
        Me.TxtUSRbermietverwaltung.DisplayMember = "CodeText"
        Me.TxtUSRbermietverwaltung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRbermietverwaltung.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtUSRbermietverwaltung.LimitToList = True
        Me.TxtUSRbermietverwaltung.Location = New System.Drawing.Point(176, 338)
        Me.TxtUSRbermietverwaltung.MaxLength = 3
        Me.TxtUSRbermietverwaltung.Name = "TxtUSRbermietverwaltung"
        Me.TxtUSRbermietverwaltung.Size = New System.Drawing.Size(80, 20)
        Me.TxtUSRbermietverwaltung.TabIndex = 15
        Me.TxtUSRbermietverwaltung.ValueMember = "Code"
        Appearance31.TextVAlignAsString = "Middle"
        Me.LblUSRbermaengel.Appearance = Appearance31
        Me.LblUSRbermaengel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRbermaengel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRbermaengel.Location = New System.Drawing.Point(9, 315)
        Me.LblUSRbermaengel.Name = "LblUSRbermaengel"
        Me.LblUSRbermaengel.Size = New System.Drawing.Size(160, 20)
        Me.LblUSRbermaengel.TabIndex = 23
        Me.LblUSRbermaengel.Text = "Mängelverwaltung"
        Me.TxtUSRbermaengel.AutoSize = False
        Me.TxtUSRbermaengel.DisplayMember = "CodeText"
        Me.TxtUSRbermaengel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRbermaengel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtUSRbermaengel.LimitToList = True
        Me.TxtUSRbermaengel.Location = New System.Drawing.Point(176, 315)
        Me.TxtUSRbermaengel.MaxLength = 3
        Me.TxtUSRbermaengel.Name = "TxtUSRbermaengel"
        Me.TxtUSRbermaengel.Size = New System.Drawing.Size(80, 20)
        Me.TxtUSRbermaengel.TabIndex = 14
        Me.TxtUSRbermaengel.ValueMember = "Code"
        Appearance32.TextVAlignAsString = "Middle"
        Me.LblUSRbersystem.Appearance = Appearance32
        Me.LblUSRbersystem.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRbersystem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRbersystem.Location = New System.Drawing.Point(9, 16)
        Me.LblUSRbersystem.Name = "LblUSRbersystem"
        Me.LblUSRbersystem.Size = New System.Drawing.Size(160, 20)
        Me.LblUSRbersystem.TabIndex = 15
        Me.LblUSRbersystem.Text = "Systemverwaltung"
        Me.TxtUSRbersystem.AutoSize = False
        Me.TxtUSRbersystem.DisplayMember = "CodeText"
        Me.TxtUSRbersystem.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRbersystem.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtUSRbersystem.LimitToList = True
        Me.TxtUSRbersystem.Location = New System.Drawing.Point(176, 16)
        Me.TxtUSRbersystem.MaxLength = 3
        Me.TxtUSRbersystem.Name = "TxtUSRbersystem"
        Me.TxtUSRbersystem.Size = New System.Drawing.Size(80, 20)
        Me.TxtUSRbersystem.TabIndex = 0
        Me.TxtUSRbersystem.ValueMember = "Code"
        Appearance37.TextVAlignAsString = "Middle"
        Me.LblUSRberbenutzer.Appearance = Appearance37
        Me.LblUSRberbenutzer.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRberbenutzer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRberbenutzer.Location = New System.Drawing.Point(9, 39)
        Me.LblUSRberbenutzer.Name = "LblUSRberbenutzer"
        Me.LblUSRberbenutzer.Size = New System.Drawing.Size(160, 20)
        Me.LblUSRberbenutzer.TabIndex = 14
        Me.LblUSRberbenutzer.Text = "Benutzer"
        Me.TxtUSRberbenutzer.AutoSize = False
        Me.TxtUSRberbenutzer.DisplayMember = "CodeText"
        Me.TxtUSRberbenutzer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRberbenutzer.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtUSRberbenutzer.LimitToList = True
        Me.TxtUSRberbenutzer.Location = New System.Drawing.Point(176, 39)
        Me.TxtUSRberbenutzer.MaxLength = 3
        Me.TxtUSRberbenutzer.Name = "TxtUSRberbenutzer"
        Me.TxtUSRberbenutzer.Size = New System.Drawing.Size(80, 20)
        Me.TxtUSRberbenutzer.TabIndex = 1
        Me.TxtUSRberbenutzer.ValueMember = "Code"
        Appearance38.TextVAlignAsString = "Middle"
        Me.LblUSRberbasis.Appearance = Appearance38
        Me.LblUSRberbasis.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRberbasis.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRberbasis.Location = New System.Drawing.Point(9, 62)
        Me.LblUSRberbasis.Name = "LblUSRberbasis"
        Me.LblUSRberbasis.Size = New System.Drawing.Size(160, 20)
        Me.LblUSRberbasis.TabIndex = 13
        Me.LblUSRberbasis.Text = "Basisdaten / Vorlagen"
        Me.TxtUSRberbasis.AutoSize = False
        Me.TxtUSRberbasis.DisplayMember = "CodeText"
        Me.TxtUSRberbasis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRberbasis.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtUSRberbasis.LimitToList = True
        Me.TxtUSRberbasis.Location = New System.Drawing.Point(176, 62)
        Me.TxtUSRberbasis.MaxLength = 3
        Me.TxtUSRberbasis.Name = "TxtUSRberbasis"
        Me.TxtUSRberbasis.Size = New System.Drawing.Size(80, 20)
        Me.TxtUSRberbasis.TabIndex = 2
        Me.TxtUSRberbasis.ValueMember = "Code"
        Appearance39.TextVAlignAsString = "Middle"
        Me.LblUSRberadresse.Appearance = Appearance39
        Me.LblUSRberadresse.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRberadresse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRberadresse.Location = New System.Drawing.Point(9, 85)
        Me.LblUSRberadresse.Name = "LblUSRberadresse"
        Me.LblUSRberadresse.Size = New System.Drawing.Size(160, 20)
        Me.LblUSRberadresse.TabIndex = 21
        Me.LblUSRberadresse.Text = "Adressen"
        Me.TxtUSRberadresse.AutoSize = False
        Me.TxtUSRberadresse.DisplayMember = "CodeText"
        Me.TxtUSRberadresse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRberadresse.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtUSRberadresse.LimitToList = True
        Me.TxtUSRberadresse.Location = New System.Drawing.Point(176, 85)
        Me.TxtUSRberadresse.MaxLength = 3
        Me.TxtUSRberadresse.Name = "TxtUSRberadresse"
        Me.TxtUSRberadresse.Size = New System.Drawing.Size(80, 20)
        Me.TxtUSRberadresse.TabIndex = 3
        Me.TxtUSRberadresse.ValueMember = "Code"
        Appearance43.TextVAlignAsString = "Middle"
        Me.LblUSRbercrm.Appearance = Appearance43
        Me.LblUSRbercrm.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRbercrm.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRbercrm.Location = New System.Drawing.Point(9, 108)
        Me.LblUSRbercrm.Name = "LblUSRbercrm"
        Me.LblUSRbercrm.Size = New System.Drawing.Size(160, 20)
        Me.LblUSRbercrm.TabIndex = 17
        Me.LblUSRbercrm.Text = "CRM"
        Me.TxtUSRbercrm.AutoSize = False
        Me.TxtUSRbercrm.DisplayMember = "CodeText"
        Me.TxtUSRbercrm.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRbercrm.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtUSRbercrm.LimitToList = True
        Me.TxtUSRbercrm.Location = New System.Drawing.Point(176, 108)
        Me.TxtUSRbercrm.MaxLength = 3
        Me.TxtUSRbercrm.Name = "TxtUSRbercrm"
        Me.TxtUSRbercrm.Size = New System.Drawing.Size(80, 20)
        Me.TxtUSRbercrm.TabIndex = 4
        Me.TxtUSRbercrm.ValueMember = "Code"
        Appearance45.TextVAlignAsString = "Middle"
        Me.LblUSRberkvertrag.Appearance = Appearance45
        Me.LblUSRberkvertrag.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUSRberkvertrag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblUSRberkvertrag.Location = New System.Drawing.Point(9, 131)
        Me.LblUSRberkvertrag.Name = "LblUSRberkvertrag"
        Me.LblUSRberkvertrag.Size = New System.Drawing.Size(160, 20)
        Me.LblUSRberkvertrag.TabIndex = 5
        Me.LblUSRberkvertrag.Text = "Kaufverträge"
        Me.TxtUSRberkvertrag.AutoSize = False
        Me.TxtUSRberkvertrag.DisplayMember = "CodeText"
        Me.TxtUSRberkvertrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRberkvertrag.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtUSRberkvertrag.LimitToList = True
        Me.TxtUSRberkvertrag.Location = New System.Drawing.Point(176, 131)
        Me.TxtUSRberkvertrag.MaxLength = 3
        Me.TxtUSRberkvertrag.Name = "TxtUSRberkvertrag"
        Me.TxtUSRberkvertrag.Size = New System.Drawing.Size(80, 20)
        Me.TxtUSRberkvertrag.TabIndex = 5
        Me.TxtUSRberkvertrag.ValueMember = "Code"
    End Sub


#End Region


End Class
