Partial Public Class TOP_DTL
    Inherits System.Windows.Forms.UserControl


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblWWtext2.Appearance = Appearance1
        Me.lblWWtext2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWtext2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWtext2.Location = New System.Drawing.Point(9, 76)
        Me.lblWWtext2.Name = "lblWWtext2"
        Me.lblWWtext2.Size = New System.Drawing.Size(160, 20)
        Me.lblWWtext2.TabIndex = 31
        Me.lblWWtext2.Text = "Text-2"
        '
        'txtWWtext1
        '
        Me.txtWWtext1.AcceptsReturn = True
        Me.txtWWtext1.AcceptsTab = True
        Me.txtWWtext1.AlwaysInEditMode = True
        Me.txtWWtext1.AutoSize = False
        Me.txtWWtext1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWtext1.Location = New System.Drawing.Point(176, 16)
        Me.txtWWtext1.Multiline = True
        Me.txtWWtext1.Name = "txtWWtext1"
        Me.txtWWtext1.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWWtext1.ShowOverflowIndicator = True
        Me.txtWWtext1.Size = New System.Drawing.Size(500, 50)
        Me.txtWWtext1.TabIndex = 1
        '
        'lblWWtext1
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblWWtext1.Appearance = Appearance2
        Me.lblWWtext1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWtext1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWtext1.Location = New System.Drawing.Point(9, 16)
        Me.lblWWtext1.Name = "lblWWtext1"
        Me.lblWWtext1.Size = New System.Drawing.Size(160, 20)
        Me.lblWWtext1.TabIndex = 27
        Me.lblWWtext1.Text = "Text-1"
        '
        'TabPagePortal
        '
        Me.TabPagePortal.Controls.Add(Me.UltraLabel24)
        Me.TabPagePortal.Controls.Add(Me.lblWWhaus)
        Me.TabPagePortal.Controls.Add(Me.txtWWhaus)
        Me.TabPagePortal.Controls.Add(Me.txtTOPrzrate)
        Me.TabPagePortal.Controls.Add(Me.txtWWtext4a)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel22)
        Me.TabPagePortal.Controls.Add(Me.cmdBoxIndiv2)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel19)
        Me.TabPagePortal.Controls.Add(Me.dspTOPbalkon)
        Me.TabPagePortal.Controls.Add(Me.lblPJwcd)
        Me.TabPagePortal.Controls.Add(Me.txtWWvktop)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel16)
        Me.TabPagePortal.Controls.Add(Me.dspTOPeinheitenart)
        Me.TabPagePortal.Controls.Add(Me.dspTOPgeschoss)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel18)
        Me.TabPagePortal.Controls.Add(Me.dspTOPzimmer)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel13)
        Me.TabPagePortal.Controls.Add(Me.dspTOPloggia)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel14)
        Me.TabPagePortal.Controls.Add(Me.dspTOPgarten)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel15)
        Me.TabPagePortal.Controls.Add(Me.dspTOPkeller)
        Me.TabPagePortal.Controls.Add(Me.dspTOPwohnfläche)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel2)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel5)
        Me.TabPagePortal.Controls.Add(Me.dspTOPterasse)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel105)
        Me.TabPagePortal.Controls.Add(Me.txtWWtext1a)
        Me.TabPagePortal.Controls.Add(Me.UltraLabel108)
        Me.TabPagePortal.Controls.Add(Me.TabControl2)
        Me.TabPagePortal.Controls.Add(Me.dspTOPvkISTbrutto)
        Me.TabPagePortal.Controls.Add(Me.boxIndiv)
        Me.TabPagePortal.Controls.Add(Me.txtWWvktopz)
        Me.TabPagePortal.Controls.Add(Me.boxIndiv2)
        Me.TabPagePortal.Location = New System.Drawing.Point(1, 20)
        Me.TabPagePortal.Name = "TabPagePortal"
        Me.TabPagePortal.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel24
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel24.Appearance = Appearance19
        Me.UltraLabel24.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel24.Location = New System.Drawing.Point(580, 43)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(30, 20)
        Me.UltraLabel24.TabIndex = 302
        Me.UltraLabel24.Text = "Rate"
        '
        'lblWWhaus
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblWWhaus.Appearance = Appearance20
        Me.lblWWhaus.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWhaus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWhaus.Location = New System.Drawing.Point(580, 16)
        Me.lblWWhaus.Name = "lblWWhaus"
        Me.lblWWhaus.Size = New System.Drawing.Size(44, 20)
        Me.lblWWhaus.TabIndex = 300
        Me.lblWWhaus.Text = "Haus"
        '
        'txtWWhaus
        '
        Me.txtWWhaus.AutoSize = False
        Me.txtWWhaus.DisplayMember = ""
        Me.txtWWhaus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWhaus.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtWWhaus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "0"
        ValueListItem1.DisplayText = " "
        ValueListItem2.DataValue = "A"
        ValueListItem2.DisplayText = "A"
        ValueListItem3.DataValue = "B"
        ValueListItem3.DisplayText = "B"
        ValueListItem4.DataValue = "C"
        ValueListItem4.DisplayText = "C"
        ValueListItem5.DataValue = "D"
        ValueListItem5.DisplayText = "D"
        ValueListItem6.DataValue = "E"
        ValueListItem6.DisplayText = "E"
        ValueListItem7.DataValue = "F"
        ValueListItem7.DisplayText = "F"
        ValueListItem8.DataValue = "G"
        ValueListItem8.DisplayText = "G"
        ValueListItem9.DataValue = "H"
        ValueListItem9.DisplayText = "H"
        ValueListItem10.DataValue = "1"
        ValueListItem10.DisplayText = "1"
        ValueListItem11.DataValue = "2"
        ValueListItem11.DisplayText = "2"
        ValueListItem12.DataValue = "3"
        ValueListItem12.DisplayText = "3"
        ValueListItem13.DataValue = "4"
        ValueListItem13.DisplayText = "4"
        ValueListItem14.DataValue = "5"
        ValueListItem14.DisplayText = "5"
        ValueListItem15.DataValue = "N"
        ValueListItem15.DisplayText = "N"
        ValueListItem16.DataValue = "O"
        ValueListItem16.DisplayText = "O"
        ValueListItem17.DataValue = "S"
        ValueListItem17.DisplayText = "S"
        ValueListItem18.DataValue = "W"
        ValueListItem18.DisplayText = "W"
        Me.txtWWhaus.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16, ValueListItem17, ValueListItem18})
        Me.txtWWhaus.LimitToList = True
        Me.txtWWhaus.Location = New System.Drawing.Point(644, 16)
        Me.txtWWhaus.MaxDropDownItems = 10
        Me.txtWWhaus.MaxLength = 3
        Me.txtWWhaus.Name = "txtWWhaus"
        Me.txtWWhaus.Size = New System.Drawing.Size(50, 20)
        Me.txtWWhaus.TabIndex = 299
        Me.txtWWhaus.TabStop = False
        Me.txtWWhaus.ValueMember = "Ausgabe"
        '
        'txtTOPrzrate
        '
        Me.txtTOPrzrate.AutoSize = False
        Me.txtTOPrzrate.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPrzrate.FormatString = ""
        Me.txtTOPrzrate.Location = New System.Drawing.Point(617, 43)
        Me.txtTOPrzrate.MaskInput = "nnn,nnn.nn"
        Me.txtTOPrzrate.Name = "txtTOPrzrate"
        Me.txtTOPrzrate.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPrzrate.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPrzrate.Size = New System.Drawing.Size(77, 20)
        Me.txtTOPrzrate.TabIndex = 301
        Me.txtTOPrzrate.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtWWtext4a
        '
        Me.txtWWtext4a.AlwaysInEditMode = True
        Appearance3.TextHAlignAsString = "Center"
        Me.txtWWtext4a.Appearance = Appearance3
        Me.txtWWtext4a.AutoSize = False
        Me.txtWWtext4a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWtext4a.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWtext4a.Location = New System.Drawing.Point(337, 171)
        Me.txtWWtext4a.Name = "txtWWtext4a"
        Me.txtWWtext4a.Size = New System.Drawing.Size(27, 20)
        Me.txtWWtext4a.TabIndex = 298
        '
        'UltraLabel22
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance4
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel22.Location = New System.Drawing.Point(276, 171)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(48, 20)
        Me.UltraLabel22.TabIndex = 297
        Me.UltraLabel22.Text = "Anzahl"
        '
        'cmdBoxIndiv2
        '
        Me.cmdBoxIndiv2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.cmdBoxIndiv2.Appearance = Appearance5
        Me.cmdBoxIndiv2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.cmdBoxIndiv2.Font = New System.Drawing.Font("Verdana", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBoxIndiv2.Location = New System.Drawing.Point(149, 18)
        Me.cmdBoxIndiv2.Name = "cmdBoxIndiv2"
        Me.cmdBoxIndiv2.Size = New System.Drawing.Size(16, 16)
        Me.cmdBoxIndiv2.TabIndex = 294
        Me.cmdBoxIndiv2.TabStop = False
        Me.cmdBoxIndiv2.Text = "+"
        Me.cmdBoxIndiv2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel19
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance6
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel19.Location = New System.Drawing.Point(9, 171)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel19.TabIndex = 289
        Me.UltraLabel19.Text = "Balkon m²"
        '
        'dspTOPbalkon
        '
        Me.dspTOPbalkon.AutoSize = False
        Me.dspTOPbalkon.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.dspTOPbalkon.Enabled = False
        Me.dspTOPbalkon.Location = New System.Drawing.Point(176, 171)
        Me.dspTOPbalkon.MaskInput = "nnn.nn"
        Me.dspTOPbalkon.Name = "dspTOPbalkon"
        Me.dspTOPbalkon.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.dspTOPbalkon.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.dspTOPbalkon.Size = New System.Drawing.Size(70, 20)
        Me.dspTOPbalkon.TabIndex = 290
        Me.dspTOPbalkon.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblPJwcd
        '
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblPJwcd.Appearance = Appearance7
        Me.lblPJwcd.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJwcd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJwcd.Location = New System.Drawing.Point(380, 43)
        Me.lblPJwcd.Name = "lblPJwcd"
        Me.lblPJwcd.Size = New System.Drawing.Size(30, 20)
        Me.lblPJwcd.TabIndex = 288
        Me.lblPJwcd.Text = "EUR"
        '
        'txtWWvktop
        '
        Me.txtWWvktop.AutoSize = False
        Me.txtWWvktop.DisplayMember = ""
        Me.txtWWvktop.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWvktop.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtWWvktop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem19.DataValue = "N"
        ValueListItem19.DisplayText = "lt. Stammdaten brutto"
        ValueListItem20.DataValue = "J"
        ValueListItem20.DisplayText = "manuelle Eingabe"
        ValueListItem21.DataValue = "A"
        ValueListItem21.DisplayText = "auf Anfrage"
        Me.txtWWvktop.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem19, ValueListItem20, ValueListItem21})
        Me.txtWWvktop.LimitToList = True
        Me.txtWWvktop.Location = New System.Drawing.Point(176, 43)
        Me.txtWWvktop.MaxLength = 3
        Me.txtWWvktop.Name = "txtWWvktop"
        Me.txtWWvktop.Size = New System.Drawing.Size(188, 20)
        Me.txtWWvktop.TabIndex = 1
        Me.txtWWvktop.ValueMember = "Ausgabe"
        '
        'UltraLabel16
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance8
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel16.Location = New System.Drawing.Point(9, 75)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel16.TabIndex = 281
        Me.UltraLabel16.Text = "Einheitenart / Geschoss"
        '
        'dspTOPeinheitenart
        '
        Me.dspTOPeinheitenart.AutoSize = False
        Me.dspTOPeinheitenart.DisplayMember = "CodeText"
        Me.dspTOPeinheitenart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.dspTOPeinheitenart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.dspTOPeinheitenart.Enabled = False
        Me.dspTOPeinheitenart.LimitToList = True
        Me.dspTOPeinheitenart.Location = New System.Drawing.Point(176, 75)
        Me.dspTOPeinheitenart.MaxDropDownItems = 20
        Me.dspTOPeinheitenart.MaxLength = 3
        Me.dspTOPeinheitenart.Name = "dspTOPeinheitenart"
        Me.dspTOPeinheitenart.Size = New System.Drawing.Size(188, 20)
        Me.dspTOPeinheitenart.TabIndex = 3
        Me.dspTOPeinheitenart.ValueMember = "Code"
        '
        'dspTOPgeschoss
        '
        Me.dspTOPgeschoss.AutoSize = False
        Me.dspTOPgeschoss.ContextMenu = Me.context_Code
        Me.dspTOPgeschoss.DisplayMember = "CodeText"
        Me.dspTOPgeschoss.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.dspTOPgeschoss.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.dspTOPgeschoss.Enabled = False
        Me.dspTOPgeschoss.LimitToList = True
        Me.dspTOPgeschoss.Location = New System.Drawing.Point(380, 75)
        Me.dspTOPgeschoss.MaxDropDownItems = 20
        Me.dspTOPgeschoss.MaxLength = 3
        Me.dspTOPgeschoss.Name = "dspTOPgeschoss"
        Me.dspTOPgeschoss.Size = New System.Drawing.Size(178, 20)
        Me.dspTOPgeschoss.TabIndex = 4
        Me.dspTOPgeschoss.ValueMember = "Code"
        '
        'UltraLabel18
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance9
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel18.Location = New System.Drawing.Point(9, 102)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel18.TabIndex = 282
        Me.UltraLabel18.Text = "Anzahl Zimmer"
        '
        'dspTOPzimmer
        '
        Me.dspTOPzimmer.AutoSize = False
        Me.dspTOPzimmer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.dspTOPzimmer.Enabled = False
        Me.dspTOPzimmer.Location = New System.Drawing.Point(176, 102)
        Me.dspTOPzimmer.MaskInput = "nn.n"
        Me.dspTOPzimmer.Name = "dspTOPzimmer"
        Me.dspTOPzimmer.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.dspTOPzimmer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.dspTOPzimmer.Size = New System.Drawing.Size(56, 20)
        Me.dspTOPzimmer.TabIndex = 5
        Me.dspTOPzimmer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel13
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance10
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(9, 194)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel13.TabIndex = 278
        Me.UltraLabel13.Text = "Loggia m²"
        '
        'dspTOPloggia
        '
        Me.dspTOPloggia.AutoSize = False
        Me.dspTOPloggia.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.dspTOPloggia.Enabled = False
        Me.dspTOPloggia.Location = New System.Drawing.Point(176, 194)
        Me.dspTOPloggia.MaskInput = "nnn.nn"
        Me.dspTOPloggia.Name = "dspTOPloggia"
        Me.dspTOPloggia.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.dspTOPloggia.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.dspTOPloggia.Size = New System.Drawing.Size(70, 20)
        Me.dspTOPloggia.TabIndex = 8
        Me.dspTOPloggia.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel14
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance11
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel14.Location = New System.Drawing.Point(9, 217)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel14.TabIndex = 279
        Me.UltraLabel14.Text = "Gartenanteil m²"
        '
        'dspTOPgarten
        '
        Me.dspTOPgarten.AutoSize = False
        Me.dspTOPgarten.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.dspTOPgarten.Enabled = False
        Me.dspTOPgarten.Location = New System.Drawing.Point(176, 217)
        Me.dspTOPgarten.MaskInput = "n,nnn.nn"
        Me.dspTOPgarten.Name = "dspTOPgarten"
        Me.dspTOPgarten.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.dspTOPgarten.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.dspTOPgarten.Size = New System.Drawing.Size(70, 20)
        Me.dspTOPgarten.TabIndex = 9
        Me.dspTOPgarten.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel15
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance12
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(9, 240)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel15.TabIndex = 280
        Me.UltraLabel15.Text = "Kellerabteil m²"
        '
        'dspTOPkeller
        '
        Me.dspTOPkeller.AutoSize = False
        Me.dspTOPkeller.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.dspTOPkeller.Enabled = False
        Me.dspTOPkeller.Location = New System.Drawing.Point(176, 240)
        Me.dspTOPkeller.MaskInput = "nnn.nn"
        Me.dspTOPkeller.Name = "dspTOPkeller"
        Me.dspTOPkeller.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.dspTOPkeller.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.dspTOPkeller.Size = New System.Drawing.Size(70, 20)
        Me.dspTOPkeller.TabIndex = 10
        Me.dspTOPkeller.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'dspTOPwohnfläche
        '
        Me.dspTOPwohnfläche.AutoSize = False
        Me.dspTOPwohnfläche.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.dspTOPwohnfläche.Enabled = False
        Me.dspTOPwohnfläche.Location = New System.Drawing.Point(176, 125)
        Me.dspTOPwohnfläche.MaskInput = "nn,nnn.nn"
        Me.dspTOPwohnfläche.Name = "dspTOPwohnfläche"
        Me.dspTOPwohnfläche.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.dspTOPwohnfläche.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.dspTOPwohnfläche.Size = New System.Drawing.Size(70, 20)
        Me.dspTOPwohnfläche.TabIndex = 6
        Me.dspTOPwohnfläche.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel2
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance13
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 125)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 276
        Me.UltraLabel2.Text = "Verkaufsfläche m²"
        '
        'UltraLabel5
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance14
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 148)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel5.TabIndex = 277
        Me.UltraLabel5.Text = "Terrasse m²"
        '
        'dspTOPterasse
        '
        Me.dspTOPterasse.AutoSize = False
        Me.dspTOPterasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.dspTOPterasse.Enabled = False
        Me.dspTOPterasse.Location = New System.Drawing.Point(176, 148)
        Me.dspTOPterasse.MaskInput = "nnn.nn"
        Me.dspTOPterasse.Name = "dspTOPterasse"
        Me.dspTOPterasse.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.dspTOPterasse.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.dspTOPterasse.Size = New System.Drawing.Size(70, 20)
        Me.dspTOPterasse.TabIndex = 7
        Me.dspTOPterasse.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel105
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel105.Appearance = Appearance15
        Me.UltraLabel105.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel105.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel105.Location = New System.Drawing.Point(9, 43)
        Me.UltraLabel105.Name = "UltraLabel105"
        Me.UltraLabel105.Size = New System.Drawing.Size(144, 20)
        Me.UltraLabel105.TabIndex = 275
        Me.UltraLabel105.Text = "Verkaufspreis für Portal"
        '
        'txtWWtext1a
        '
        Me.txtWWtext1a.AlwaysInEditMode = True
        Me.txtWWtext1a.AutoSize = False
        Me.txtWWtext1a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWtext1a.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWtext1a.Location = New System.Drawing.Point(176, 16)
        Me.txtWWtext1a.Name = "txtWWtext1a"
        Me.txtWWtext1a.Size = New System.Drawing.Size(382, 20)
        Me.txtWWtext1a.TabIndex = 0
        '
        'UltraLabel108
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel108.Appearance = Appearance16
        Me.UltraLabel108.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel108.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel108.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel108.Name = "UltraLabel108"
        Me.UltraLabel108.Size = New System.Drawing.Size(144, 20)
        Me.UltraLabel108.TabIndex = 274
        Me.UltraLabel108.Text = "Bezeichnung"
        '
        'TabControl2
        '
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance17.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance17.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl2.ActiveTabAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance18.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance18.BorderColor = System.Drawing.Color.Transparent
        Appearance18.FontData.Name = "Verdana"
        Me.TabControl2.Appearance = Appearance18
        Appearance21.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance21.BackColor2 = System.Drawing.SystemColors.Window
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance21.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance21.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl2.ClientAreaAppearance = Appearance21
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl8)
        Me.TabControl2.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl9)
        Me.TabControl2.InterTabSpacing = New Infragistics.Win.DefaultableInteger(0)
        Me.TabControl2.Location = New System.Drawing.Point(9, 270)
        Me.TabControl2.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl2.MaxVisibleTabRows = 1
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.ScrollButtons = Infragistics.Win.UltraWinTabs.TabScrollButtons.None
        Appearance26.FontData.BoldAsString = "True"
        Me.TabControl2.SelectedTabAppearance = Appearance26
        Me.TabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabControl2.ShowTabListButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.TabControl2.Size = New System.Drawing.Size(687, 140)
        Me.TabControl2.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TabControl2.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.TabControl2.TabIndex = 283
        Me.TabControl2.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.SingleRowTabsPerRow
        Me.TabControl2.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        Me.TabControl2.TabPageMargins.Bottom = 0
        Me.TabControl2.TabPageMargins.Left = 0
        Me.TabControl2.TabPageMargins.Right = 0
        Me.TabControl2.TabPageMargins.Top = 0
        UltraTab1.Key = "Bilder"
        UltraTab1.TabPage = Me.UltraTabPageControl8
        UltraTab1.Text = "Bilder"
        UltraTab2.Key = "Dokumente"
        UltraTab2.TabPage = Me.UltraTabPageControl9
        UltraTab2.Text = "Dokumente"
        Me.TabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.TabControl2.TabsPerRow = 2
        Me.TabControl2.TabStop = False
        Me.TabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(666, 138)
        '
        'dspTOPvkISTbrutto
        '
        Me.dspTOPvkISTbrutto.AutoSize = False
        Me.dspTOPvkISTbrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.dspTOPvkISTbrutto.Enabled = False
        Me.dspTOPvkISTbrutto.FormatString = ""
        Me.dspTOPvkISTbrutto.Location = New System.Drawing.Point(415, 43)
        Me.dspTOPvkISTbrutto.MaskInput = "nn,nnn,nnn.nn"
        Me.dspTOPvkISTbrutto.Name = "dspTOPvkISTbrutto"
        Me.dspTOPvkISTbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.dspTOPvkISTbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.dspTOPvkISTbrutto.Size = New System.Drawing.Size(95, 20)
        Me.dspTOPvkISTbrutto.TabIndex = 287
        Me.dspTOPvkISTbrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'boxIndiv
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Me.boxIndiv.Appearance = Appearance22
        Me.boxIndiv.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.boxIndiv.Controls.Add(Me.lblWWindiv6)
        Me.boxIndiv.Controls.Add(Me.chkWWindiv6)
        Me.boxIndiv.Controls.Add(Me.lblWWindiv5)
        Me.boxIndiv.Controls.Add(Me.chkWWindiv5)
        Me.boxIndiv.Controls.Add(Me.lblWWindiv4)
        Me.boxIndiv.Controls.Add(Me.chkWWindiv4)
        Me.boxIndiv.Controls.Add(Me.txtWWtext5a)
        Me.boxIndiv.Controls.Add(Me.lblWWindiv3)
        Me.boxIndiv.Controls.Add(Me.chkWWindiv3)
        Me.boxIndiv.Controls.Add(Me.txtWWsorta)
        Me.boxIndiv.Controls.Add(Me.lblWWindiv2)
        Me.boxIndiv.Controls.Add(Me.UltraLabel17)
        Me.boxIndiv.Controls.Add(Me.chkWWindiv2)
        Me.boxIndiv.Controls.Add(Me.lblWWindiv1)
        Me.boxIndiv.Controls.Add(Me.chkWWindiv1)
        Me.boxIndiv.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.boxIndiv.Location = New System.Drawing.Point(380, 102)
        Me.boxIndiv.Name = "boxIndiv"
        Me.boxIndiv.Size = New System.Drawing.Size(315, 158)
        Me.boxIndiv.TabIndex = 291
        Me.boxIndiv.Visible = False
        '
        'lblWWindiv6
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblWWindiv6.Appearance = Appearance23
        Me.lblWWindiv6.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWindiv6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWindiv6.Location = New System.Drawing.Point(0, 138)
        Me.lblWWindiv6.Name = "lblWWindiv6"
        Me.lblWWindiv6.Size = New System.Drawing.Size(160, 20)
        Me.lblWWindiv6.TabIndex = 59
        Me.lblWWindiv6.Text = "Individueller Text-6"
        '
        'chkWWindiv6
        '
        Me.chkWWindiv6.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindiv6.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindiv6.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.chkWWindiv6.Location = New System.Drawing.Point(167, 138)
        Me.chkWWindiv6.Name = "chkWWindiv6"
        Me.chkWWindiv6.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindiv6.TabIndex = 58
        Me.chkWWindiv6.TabStop = False
        '
        'lblWWindiv5
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblWWindiv5.Appearance = Appearance24
        Me.lblWWindiv5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWindiv5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWindiv5.Location = New System.Drawing.Point(0, 115)
        Me.lblWWindiv5.Name = "lblWWindiv5"
        Me.lblWWindiv5.Size = New System.Drawing.Size(160, 20)
        Me.lblWWindiv5.TabIndex = 57
        Me.lblWWindiv5.Text = "Individueller Text-5"
        '
        'chkWWindiv5
        '
        Me.chkWWindiv5.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindiv5.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindiv5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.chkWWindiv5.Location = New System.Drawing.Point(167, 115)
        Me.chkWWindiv5.Name = "chkWWindiv5"
        Me.chkWWindiv5.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindiv5.TabIndex = 56
        Me.chkWWindiv5.TabStop = False
        '
        'lblWWindiv4
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblWWindiv4.Appearance = Appearance25
        Me.lblWWindiv4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWWindiv4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWWindiv4.Location = New System.Drawing.Point(0, 92)
        Me.lblWWindiv4.Name = "lblWWindiv4"
        Me.lblWWindiv4.Size = New System.Drawing.Size(160, 20)
        Me.lblWWindiv4.TabIndex = 55
        Me.lblWWindiv4.Text = "Individueller Text-4"
        '
        'chkWWindiv4
        '
        Me.chkWWindiv4.BackColor = System.Drawing.Color.Transparent
        Me.chkWWindiv4.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWWindiv4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.chkWWindiv4.Location = New System.Drawing.Point(167, 92)
        Me.chkWWindiv4.Name = "chkWWindiv4"
        Me.chkWWindiv4.Size = New System.Drawing.Size(20, 20)
        Me.chkWWindiv4.TabIndex = 54
        Me.chkWWindiv4.TabStop = False
        '
        'txtWWtext5a
        '
        Me.txtWWtext5a.AlwaysInEditMode = True
        Me.txtWWtext5a.AutoSize = False
        Me.txtWWtext5a.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWWtext5a.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWWtext5a.Location = New System.Drawing.Point(3, 1)
        Me.txtWWtext5a.Name = "txtWWtext5a"
        Me.txtWWtext5a.Size = New System.Drawing.Size(312, 20)
        Me.txtWWtext5a.TabIndex = 53
        Me.txtWWtext5a.Visible = False
    End Sub
End Class
