Partial Public Class BENUTZER_DTL
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vorname")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nachname")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BENUTZER_DTL))
        '
        'LblUSRberar
        '
        Appearance1.TextVAlignAsString = "Middle"
        LblUSRberar.Appearance = Appearance1
        LblUSRberar.BackColorInternal = System.Drawing.Color.Transparent
        LblUSRberar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUSRberar.Location = New System.Drawing.Point(9, 154)
        LblUSRberar.Name = "LblUSRberar"
        LblUSRberar.Size = New System.Drawing.Size(160, 20)
        LblUSRberar.TabIndex = 4
        LblUSRberar.Text = "Ausgangsrechnungen"
        '
        'TxtUSRberar
        '
        Me.TxtUSRberar.AutoSize = False
        Me.TxtUSRberar.DisplayMember = "CodeText"
        Me.TxtUSRberar.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRberar.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtUSRberar.LimitToList = True
        Me.TxtUSRberar.Location = New System.Drawing.Point(176, 154)
        Me.TxtUSRberar.MaxLength = 3
        Me.TxtUSRberar.Name = "TxtUSRberar"
        Me.TxtUSRberar.Size = New System.Drawing.Size(80, 20)
        Me.TxtUSRberar.TabIndex = 6
        Me.TxtUSRberar.ValueMember = "Code"
        '
        'LblUSRberprojekt
        '
        Appearance2.TextVAlignAsString = "Middle"
        LblUSRberprojekt.Appearance = Appearance2
        LblUSRberprojekt.BackColorInternal = System.Drawing.Color.Transparent
        LblUSRberprojekt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUSRberprojekt.Location = New System.Drawing.Point(9, 177)
        LblUSRberprojekt.Name = "LblUSRberprojekt"
        LblUSRberprojekt.Size = New System.Drawing.Size(160, 20)
        LblUSRberprojekt.TabIndex = 3
        LblUSRberprojekt.Text = "Projekte / Einheiten"
        '
        'TxtUSRberprojekt
        '
        Me.TxtUSRberprojekt.AutoSize = False
        Me.TxtUSRberprojekt.DisplayMember = "CodeText"
        Me.TxtUSRberprojekt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRberprojekt.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtUSRberprojekt.LimitToList = True
        Me.TxtUSRberprojekt.Location = New System.Drawing.Point(176, 177)
        Me.TxtUSRberprojekt.MaxLength = 3
        Me.TxtUSRberprojekt.Name = "TxtUSRberprojekt"
        Me.TxtUSRberprojekt.Size = New System.Drawing.Size(80, 20)
        Me.TxtUSRberprojekt.TabIndex = 7
        Me.TxtUSRberprojekt.ValueMember = "Code"
        '
        'LblUSRberwvertrag
        '
        Appearance3.TextVAlignAsString = "Middle"
        LblUSRberwvertrag.Appearance = Appearance3
        LblUSRberwvertrag.BackColorInternal = System.Drawing.Color.Transparent
        LblUSRberwvertrag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUSRberwvertrag.Location = New System.Drawing.Point(9, 200)
        LblUSRberwvertrag.Name = "LblUSRberwvertrag"
        LblUSRberwvertrag.Size = New System.Drawing.Size(160, 20)
        LblUSRberwvertrag.TabIndex = 11
        LblUSRberwvertrag.Text = "Werkverträge"
        '
        'TxtUSRberwvertrag
        '
        Me.TxtUSRberwvertrag.AutoSize = False
        Me.TxtUSRberwvertrag.DisplayMember = "CodeText"
        Me.TxtUSRberwvertrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRberwvertrag.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtUSRberwvertrag.LimitToList = True
        Me.TxtUSRberwvertrag.Location = New System.Drawing.Point(176, 200)
        Me.TxtUSRberwvertrag.MaxLength = 3
        Me.TxtUSRberwvertrag.Name = "TxtUSRberwvertrag"
        Me.TxtUSRberwvertrag.Size = New System.Drawing.Size(80, 20)
        Me.TxtUSRberwvertrag.TabIndex = 8
        Me.TxtUSRberwvertrag.ValueMember = "Code"
        '
        'LblUSRberer
        '
        Appearance4.TextVAlignAsString = "Middle"
        LblUSRberer.Appearance = Appearance4
        LblUSRberer.BackColorInternal = System.Drawing.Color.Transparent
        LblUSRberer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUSRberer.Location = New System.Drawing.Point(9, 223)
        LblUSRberer.Name = "LblUSRberer"
        LblUSRberer.Size = New System.Drawing.Size(160, 20)
        LblUSRberer.TabIndex = 7
        LblUSRberer.Text = "Eingangsrechnungen"
        '
        'TxtUSRberer
        '
        Me.TxtUSRberer.AutoSize = False
        Me.TxtUSRberer.DisplayMember = "CodeText"
        Me.TxtUSRberer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRberer.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtUSRberer.LimitToList = True
        Me.TxtUSRberer.Location = New System.Drawing.Point(176, 223)
        Me.TxtUSRberer.MaxLength = 3
        Me.TxtUSRberer.Name = "TxtUSRberer"
        Me.TxtUSRberer.Size = New System.Drawing.Size(80, 20)
        Me.TxtUSRberer.TabIndex = 9
        Me.TxtUSRberer.ValueMember = "Code"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.lblPROJEKT_USR)
        Me.UltraTabPageControl6.Controls.Add(Me.Projekt_usr_LST_PJUbenutzer2)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(585, 414)
        '
        'lblPROJEKT_USR
        '
        Appearance5.TextVAlignAsString = "Middle"
        lblPROJEKT_USR.Appearance = Appearance5
        lblPROJEKT_USR.BackColorInternal = System.Drawing.Color.Transparent
        lblPROJEKT_USR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblPROJEKT_USR.Location = New System.Drawing.Point(9, 10)
        lblPROJEKT_USR.Name = "lblPROJEKT_USR"
        lblPROJEKT_USR.Size = New System.Drawing.Size(553, 20)
        lblPROJEKT_USR.TabIndex = 244
        lblPROJEKT_USR.Text = "Ausgeschlossene oder berechtigte Projekte - Text wird im Programm gesetzt"
        '
        'Projekt_usr_LST_PJUbenutzer2
        '
        Projekt_usr_LST_PJUbenutzer2.AutoScroll = True
        Projekt_usr_LST_PJUbenutzer2.BackColor = System.Drawing.Color.White
        Projekt_usr_LST_PJUbenutzer2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Projekt_usr_LST_PJUbenutzer2.Location = New System.Drawing.Point(9, 37)
        Projekt_usr_LST_PJUbenutzer2.Name = "Projekt_usr_LST_PJUbenutzer2"
        Projekt_usr_LST_PJUbenutzer2.Size = New System.Drawing.Size(569, 385)
        Projekt_usr_LST_PJUbenutzer2.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.grpMaskColor)
        Me.TabPage3.Controls.Add(Me.grpHeaderColor)
        Me.TabPage3.Controls.Add(Me.UltraLabel5)
        Me.TabPage3.Controls.Add(Me.txtColorDefault)
        Me.TabPage3.Controls.Add(Me.VStab)
        Me.TabPage3.Controls.Add(Me.Panel1)
        Me.TabPage3.Controls.Add(Me.VSbot)
        Me.TabPage3.Controls.Add(Me.VShdr)
        Me.TabPage3.Controls.Add(Me.VSgrid)
        Me.TabPage3.Controls.Add(Me.cmdColorTest)
        Me.TabPage3.Controls.Add(Me.UltraLabel2)
        Me.TabPage3.Controls.Add(Me.UltraLabel1)
        Me.TabPage3.Controls.Add(Me.Panel2)
        Me.TabPage3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(585, 414)
        '
        'grpMaskColor
        '
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.grpMaskColor.Appearance = Appearance6
        Me.grpMaskColor.Controls.Add(Me.LblUSRctab1)
        Me.grpMaskColor.Controls.Add(Me.TxtUSRctaba2)
        Me.grpMaskColor.Controls.Add(Me.TxtUSRctaba1)
        Me.grpMaskColor.Controls.Add(Me.LblUSRctaba1)
        Me.grpMaskColor.Controls.Add(Me.TxtUSRctab2)
        Me.grpMaskColor.Controls.Add(Me.TxtUSRctab1)
        Me.grpMaskColor.Controls.Add(Me.TxtUSRctabc2)
        Me.grpMaskColor.Controls.Add(Me.TxtUSRctabc1)
        Me.grpMaskColor.Controls.Add(Me.LblUSRctabc1)
        Appearance7.FontData.BoldAsString = "True"
        Me.grpMaskColor.HeaderAppearance = Appearance7
        Me.grpMaskColor.Location = New System.Drawing.Point(8, 194)
        Me.grpMaskColor.Name = "grpMaskColor"
        Me.grpMaskColor.Size = New System.Drawing.Size(320, 113)
        Me.grpMaskColor.TabIndex = 126
        Me.grpMaskColor.Text = "Eingabemasken"
        Me.grpMaskColor.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'LblUSRctab1
        '
        Appearance8.TextVAlignAsString = "Middle"
        LblUSRctab1.Appearance = Appearance8
        LblUSRctab1.BackColorInternal = System.Drawing.Color.Transparent
        LblUSRctab1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUSRctab1.Location = New System.Drawing.Point(9, 25)
        LblUSRctab1.Name = "LblUSRctab1"
        LblUSRctab1.Size = New System.Drawing.Size(160, 20)
        LblUSRctab1.TabIndex = 2
        LblUSRctab1.Text = "Tab"
        '
        'TxtUSRctaba2
        '
        Me.TxtUSRctaba2.AutoSize = False
        Me.TxtUSRctaba2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRctaba2.Location = New System.Drawing.Point(242, 53)
        Me.TxtUSRctaba2.MaxLength = 20
        Me.TxtUSRctaba2.Name = "TxtUSRctaba2"
        Me.TxtUSRctaba2.Size = New System.Drawing.Size(40, 20)
        Me.TxtUSRctaba2.TabIndex = 11
        Me.TxtUSRctaba2.Text = "Control"
        '
        'TxtUSRctaba1
        '
        Me.TxtUSRctaba1.AutoSize = False
        Me.TxtUSRctaba1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRctaba1.Location = New System.Drawing.Point(176, 53)
        Me.TxtUSRctaba1.MaxLength = 20
        Me.TxtUSRctaba1.Name = "TxtUSRctaba1"
        Me.TxtUSRctaba1.Size = New System.Drawing.Size(40, 20)
        Me.TxtUSRctaba1.TabIndex = 10
        Me.TxtUSRctaba1.Text = "Control"
        '
        'LblUSRctaba1
        '
        Appearance9.TextVAlignAsString = "Middle"
        LblUSRctaba1.Appearance = Appearance9
        LblUSRctaba1.BackColorInternal = System.Drawing.Color.Transparent
        LblUSRctaba1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUSRctaba1.Location = New System.Drawing.Point(9, 53)
        LblUSRctaba1.Name = "LblUSRctaba1"
        LblUSRctaba1.Size = New System.Drawing.Size(160, 20)
        LblUSRctaba1.TabIndex = 12
        LblUSRctaba1.Text = "aktiver Tab"
        '
        'TxtUSRctab2
        '
        Me.TxtUSRctab2.AutoSize = False
        Me.TxtUSRctab2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRctab2.Location = New System.Drawing.Point(242, 25)
        Me.TxtUSRctab2.MaxLength = 20
        Me.TxtUSRctab2.Name = "TxtUSRctab2"
        Me.TxtUSRctab2.Size = New System.Drawing.Size(40, 20)
        Me.TxtUSRctab2.TabIndex = 9
        Me.TxtUSRctab2.Text = "Control"
        '
        'TxtUSRctab1
        '
        Me.TxtUSRctab1.AutoSize = False
        Me.TxtUSRctab1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRctab1.Location = New System.Drawing.Point(176, 25)
        Me.TxtUSRctab1.MaxLength = 20
        Me.TxtUSRctab1.Name = "TxtUSRctab1"
        Me.TxtUSRctab1.Size = New System.Drawing.Size(40, 20)
        Me.TxtUSRctab1.TabIndex = 8
        Me.TxtUSRctab1.Text = "Control"
        '
        'TxtUSRctabc2
        '
        Me.TxtUSRctabc2.AutoSize = False
        Me.TxtUSRctabc2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRctabc2.Location = New System.Drawing.Point(242, 81)
        Me.TxtUSRctabc2.MaxLength = 20
        Me.TxtUSRctabc2.Name = "TxtUSRctabc2"
        Me.TxtUSRctabc2.Size = New System.Drawing.Size(40, 20)
        Me.TxtUSRctabc2.TabIndex = 13
        Me.TxtUSRctabc2.Text = "Control"
        '
        'TxtUSRctabc1
        '
        Me.TxtUSRctabc1.AutoSize = False
        Me.TxtUSRctabc1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRctabc1.Location = New System.Drawing.Point(176, 81)
        Me.TxtUSRctabc1.MaxLength = 20
        Me.TxtUSRctabc1.Name = "TxtUSRctabc1"
        Me.TxtUSRctabc1.Size = New System.Drawing.Size(40, 20)
        Me.TxtUSRctabc1.TabIndex = 12
        Me.TxtUSRctabc1.Text = "Control"
        '
        'LblUSRctabc1
        '
        Appearance10.TextVAlignAsString = "Middle"
        LblUSRctabc1.Appearance = Appearance10
        LblUSRctabc1.BackColorInternal = System.Drawing.Color.Transparent
        LblUSRctabc1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUSRctabc1.Location = New System.Drawing.Point(8, 81)
        LblUSRctabc1.Name = "LblUSRctabc1"
        LblUSRctabc1.Size = New System.Drawing.Size(160, 20)
        LblUSRctabc1.TabIndex = 26
        LblUSRctabc1.Text = "Eingabebereich"
        '
        'grpHeaderColor
        '
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.grpHeaderColor.Appearance = Appearance11
        Me.grpHeaderColor.Controls.Add(Me.LblUSRchdr1)
        Me.grpHeaderColor.Controls.Add(Me.TxtUSRcbot2)
        Me.grpHeaderColor.Controls.Add(Me.TxtUSRcbot1)
        Me.grpHeaderColor.Controls.Add(Me.LblUSRcbot1)
        Me.grpHeaderColor.Controls.Add(Me.TxtUSRcgridr)
        Me.grpHeaderColor.Controls.Add(Me.LblUSRcgridr)
        Me.grpHeaderColor.Controls.Add(Me.TxtUSRcgridh2)
        Me.grpHeaderColor.Controls.Add(Me.TxtUSRcgridh1)
        Me.grpHeaderColor.Controls.Add(Me.LblUSRcgridh1)
        Me.grpHeaderColor.Controls.Add(Me.TxtUSRchdr2)
        Me.grpHeaderColor.Controls.Add(Me.TxtUSRchdr1)
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.ForeColor = System.Drawing.Color.Black
        Me.grpHeaderColor.HeaderAppearance = Appearance12
        Me.grpHeaderColor.Location = New System.Drawing.Point(8, 42)
        Me.grpHeaderColor.Name = "grpHeaderColor"
        Me.grpHeaderColor.Size = New System.Drawing.Size(320, 139)
        Me.grpHeaderColor.TabIndex = 125
        Me.grpHeaderColor.Text = "Übersichten"
        Me.grpHeaderColor.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'LblUSRchdr1
        '
        Appearance13.TextVAlignAsString = "Middle"
        LblUSRchdr1.Appearance = Appearance13
        LblUSRchdr1.BackColorInternal = System.Drawing.Color.Transparent
        LblUSRchdr1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUSRchdr1.Location = New System.Drawing.Point(9, 25)
        LblUSRchdr1.Name = "LblUSRchdr1"
        LblUSRchdr1.Size = New System.Drawing.Size(160, 20)
        LblUSRchdr1.TabIndex = 16
        LblUSRchdr1.Text = "Kopfbereich"
        '
        'TxtUSRcbot2
        '
        Me.TxtUSRcbot2.AutoSize = False
        Me.TxtUSRcbot2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRcbot2.Location = New System.Drawing.Point(242, 109)
        Me.TxtUSRcbot2.MaxLength = 20
        Me.TxtUSRcbot2.Name = "TxtUSRcbot2"
        Me.TxtUSRcbot2.Size = New System.Drawing.Size(40, 20)
        Me.TxtUSRcbot2.TabIndex = 7
        Me.TxtUSRcbot2.Text = "Control"
        '
        'TxtUSRcbot1
        '
        Me.TxtUSRcbot1.AutoSize = False
        Me.TxtUSRcbot1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRcbot1.Location = New System.Drawing.Point(176, 109)
        Me.TxtUSRcbot1.MaxLength = 20
        Me.TxtUSRcbot1.Name = "TxtUSRcbot1"
        Me.TxtUSRcbot1.Size = New System.Drawing.Size(40, 20)
        Me.TxtUSRcbot1.TabIndex = 6
        Me.TxtUSRcbot1.Text = "Control"
        '
        'LblUSRcbot1
        '
        Appearance14.TextVAlignAsString = "Middle"
        LblUSRcbot1.Appearance = Appearance14
        LblUSRcbot1.BackColorInternal = System.Drawing.Color.Transparent
        LblUSRcbot1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUSRcbot1.Location = New System.Drawing.Point(9, 109)
        LblUSRcbot1.Name = "LblUSRcbot1"
        LblUSRcbot1.Size = New System.Drawing.Size(160, 20)
        LblUSRcbot1.TabIndex = 20
        LblUSRcbot1.Text = "Fussbereich"
        '
        'TxtUSRcgridr
        '
        Me.TxtUSRcgridr.AutoSize = False
        Me.TxtUSRcgridr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRcgridr.Location = New System.Drawing.Point(176, 81)
        Me.TxtUSRcgridr.MaxLength = 20
        Me.TxtUSRcgridr.Name = "TxtUSRcgridr"
        Me.TxtUSRcgridr.Size = New System.Drawing.Size(40, 20)
        Me.TxtUSRcgridr.TabIndex = 5
        Me.TxtUSRcgridr.Text = "Control"
        '
        'LblUSRcgridr
        '
        Appearance15.TextVAlignAsString = "Middle"
        LblUSRcgridr.Appearance = Appearance15
        LblUSRcgridr.BackColorInternal = System.Drawing.Color.Transparent
        LblUSRcgridr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUSRcgridr.Location = New System.Drawing.Point(9, 81)
        LblUSRcgridr.Name = "LblUSRcgridr"
        LblUSRcgridr.Size = New System.Drawing.Size(160, 20)
        LblUSRcgridr.TabIndex = 21
        LblUSRcgridr.Text = "Zeilen"
        '
        'TxtUSRcgridh2
        '
        Me.TxtUSRcgridh2.AutoSize = False
        Me.TxtUSRcgridh2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRcgridh2.Location = New System.Drawing.Point(242, 53)
        Me.TxtUSRcgridh2.MaxLength = 20
        Me.TxtUSRcgridh2.Name = "TxtUSRcgridh2"
        Me.TxtUSRcgridh2.Size = New System.Drawing.Size(40, 20)
        Me.TxtUSRcgridh2.TabIndex = 4
        Me.TxtUSRcgridh2.Text = "Control"
        '
        'TxtUSRcgridh1
        '
        Me.TxtUSRcgridh1.AutoSize = False
        Me.TxtUSRcgridh1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRcgridh1.Location = New System.Drawing.Point(176, 53)
        Me.TxtUSRcgridh1.MaxLength = 20
        Me.TxtUSRcgridh1.Name = "TxtUSRcgridh1"
        Me.TxtUSRcgridh1.Size = New System.Drawing.Size(40, 20)
        Me.TxtUSRcgridh1.TabIndex = 3
        Me.TxtUSRcgridh1.Text = "Control"
        '
        'LblUSRcgridh1
        '
        Appearance16.TextVAlignAsString = "Middle"
        LblUSRcgridh1.Appearance = Appearance16
        LblUSRcgridh1.BackColorInternal = System.Drawing.Color.Transparent
        LblUSRcgridh1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LblUSRcgridh1.Location = New System.Drawing.Point(9, 53)
        LblUSRcgridh1.Name = "LblUSRcgridh1"
        LblUSRcgridh1.Size = New System.Drawing.Size(160, 20)
        LblUSRcgridh1.TabIndex = 14
        LblUSRcgridh1.Text = "Spaltenüberschriften"
        '
        'TxtUSRchdr2
        '
        Me.TxtUSRchdr2.AutoSize = False
        Me.TxtUSRchdr2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRchdr2.Location = New System.Drawing.Point(242, 25)
        Me.TxtUSRchdr2.MaxLength = 20
        Me.TxtUSRchdr2.Name = "TxtUSRchdr2"
        Me.TxtUSRchdr2.Size = New System.Drawing.Size(40, 20)
        Me.TxtUSRchdr2.TabIndex = 2
        Me.TxtUSRchdr2.Text = "Control"
        '
        'TxtUSRchdr1
        '
        Me.TxtUSRchdr1.AutoSize = False
        Me.TxtUSRchdr1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtUSRchdr1.Location = New System.Drawing.Point(176, 25)
        Me.TxtUSRchdr1.MaxLength = 20
        Me.TxtUSRchdr1.Name = "TxtUSRchdr1"
        Me.TxtUSRchdr1.Size = New System.Drawing.Size(40, 20)
        Me.TxtUSRchdr1.TabIndex = 1
        Me.TxtUSRchdr1.Text = "Control"
        '
        'UltraLabel5
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance17
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(8, 335)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel5.TabIndex = 124
        Me.UltraLabel5.Text = "Farbschema auswählen"
        '
        'txtColorDefault
        '
        Me.txtColorDefault.AutoSize = False
        Me.txtColorDefault.DisplayMember = ""
        Me.txtColorDefault.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtColorDefault.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = "0"
        ValueListItem1.DisplayText = "--- Farbschemas ---"
        ValueListItem2.DataValue = "Default"
        ValueListItem2.DisplayText = "(Standard)"
        ValueListItem3.DataValue = "Blau"
        ValueListItem3.DisplayText = "Blau"
        ValueListItem4.DataValue = "Silber"
        ValueListItem4.DisplayText = "Silber"
        ValueListItem5.DataValue = "1"
        ValueListItem5.DisplayText = "--- Stylesheets ---"
        ValueListItem6.DataValue = "Pelvetor"
        ValueListItem6.DisplayText = "(Individuell)"
        ValueListItem7.DataValue = "2007_blue"
        ValueListItem7.DisplayText = "Office 2007 - blau"
        ValueListItem8.DataValue = "2007_silver"
        ValueListItem8.DisplayText = "Office 2007 - silber"
        ValueListItem9.DataValue = "2007_black"
        ValueListItem9.DisplayText = "Office 2007 - schwarz"
        ValueListItem10.DataValue = "2010_blue"
        ValueListItem10.DisplayText = "Office 2010 - blau"
        ValueListItem11.DataValue = "2010_silver"
        ValueListItem11.DisplayText = "Office 2010 - silber"
        ValueListItem12.DataValue = "2010_black"
        ValueListItem12.DisplayText = "Office 2010 - schwarz"
        ValueListItem13.DataValue = "Natur"
        ValueListItem13.DisplayText = "Grün"
        Me.txtColorDefault.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3, ValueListItem4, ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12, ValueListItem13})
        Me.txtColorDefault.LimitToList = True
        Me.txtColorDefault.Location = New System.Drawing.Point(176, 335)
        Me.txtColorDefault.MaxLength = 3
        Me.txtColorDefault.Name = "txtColorDefault"
        Me.txtColorDefault.Size = New System.Drawing.Size(145, 20)
        Me.txtColorDefault.TabIndex = 123
        Me.txtColorDefault.ValueMember = ""
        '
        'VStab
        '
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance18.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance18.BorderColor = System.Drawing.Color.Transparent
        Me.VStab.ActiveTabAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance19.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance19.BorderColor = System.Drawing.Color.Transparent
        Appearance19.FontData.Name = "Verdana"
        Me.VStab.Appearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance20.BackColor2 = System.Drawing.SystemColors.Window
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance20.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.BorderColor = System.Drawing.Color.Transparent
        Me.VStab.ClientAreaAppearance = Appearance20
        Me.VStab.Controls.Add(Me.UltraTabPageControl1)
        Me.VStab.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.VStab.Controls.Add(Me.UltraTabPageControl2)
        Me.VStab.Location = New System.Drawing.Point(336, 215)
        Me.VStab.Name = "VStab"
        Appearance21.FontData.BoldAsString = "True"
        Me.VStab.SelectedTabAppearance = Appearance21
        Me.VStab.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.VStab.Size = New System.Drawing.Size(225, 79)
        Me.VStab.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Flat
        Me.VStab.TabIndex = 120
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Daten"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Daten-2"
        Me.VStab.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.VStab.TabsPerRow = 8
        Me.VStab.TabStop = False
        Me.VStab.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(223, 58)
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(335, 214)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(227, 81)
        Me.Panel1.TabIndex = 121
        '
        'VSbot
        '
        Me.VSbot.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance22.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.VSbot.Appearance = Appearance22
        Me.VSbot.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.VSbot.Controls.Add(Me.UltraButton1)
        Me.VSbot.Location = New System.Drawing.Point(335, 147)
        Me.VSbot.Name = "VSbot"
        Me.VSbot.Size = New System.Drawing.Size(225, 28)
        Me.VSbot.TabIndex = 119
        '
        'UltraButton1
        '
        Me.UltraButton1.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance23.Image = CType(resources.GetObject("Appearance107.Image"), Object)
        Me.UltraButton1.Appearance = Appearance23
        Me.UltraButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.UltraButton1.Location = New System.Drawing.Point(123, 2)
        Me.UltraButton1.Name = "UltraButton1"
        Me.UltraButton1.Size = New System.Drawing.Size(96, 24)
        Me.UltraButton1.TabIndex = 38
        Me.UltraButton1.Text = "Abbrechen"
        Me.UltraButton1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'VShdr
        '
        Me.VShdr.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance24.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.VShdr.Appearance = Appearance24
        Me.VShdr.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.VShdr.Controls.Add(Me.txtListAnfang)
        Me.VShdr.Controls.Add(Me.lblListanfang)
        Me.VShdr.Location = New System.Drawing.Point(335, 59)
        Me.VShdr.Name = "VShdr"
        Me.VShdr.Size = New System.Drawing.Size(225, 28)
        Me.VShdr.TabIndex = 118
        '
        'txtListAnfang
        '
        Me.txtListAnfang.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.txtListAnfang.AutoSize = False
        Me.txtListAnfang.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtListAnfang.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtListAnfang.Location = New System.Drawing.Point(141, 6)
        Me.txtListAnfang.MaskInput = "nnnnnn"
        Me.txtListAnfang.MaxValue = 999999
        Me.txtListAnfang.MinValue = 0
        Me.txtListAnfang.Name = "txtListAnfang"
        Me.txtListAnfang.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtListAnfang.Size = New System.Drawing.Size(66, 20)
        Me.txtListAnfang.TabIndex = 4
        '
        'lblListanfang
        '
        Me.lblListanfang.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblListanfang.Appearance = Appearance25
        Me.lblListanfang.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblListanfang.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblListanfang.Location = New System.Drawing.Point(13, 6)
        Me.lblListanfang.Name = "lblListanfang"
        Me.lblListanfang.Size = New System.Drawing.Size(112, 20)
        Me.lblListanfang.TabIndex = 2
        Me.lblListanfang.Text = "Listenanfang bei"
        '
        'VSgrid
        '
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.VSgrid.DisplayLayout.Appearance = Appearance26
        UltraGridColumn1.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(112, 0)
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(93, 0)
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.VSgrid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.VSgrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.VSgrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance27.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.SystemColors.Window
        Me.VSgrid.DisplayLayout.GroupByBox.Appearance = Appearance27
        Appearance28.ForeColor = System.Drawing.SystemColors.GrayText
        Me.VSgrid.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance28
        Me.VSgrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.VSgrid.DisplayLayout.GroupByBox.Hidden = True
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance29.BackColor2 = System.Drawing.SystemColors.Control
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.ForeColor = System.Drawing.SystemColors.GrayText
        Me.VSgrid.DisplayLayout.GroupByBox.PromptAppearance = Appearance29
        Me.VSgrid.DisplayLayout.MaxColScrollRegions = 1
        Me.VSgrid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Me.VSgrid.DisplayLayout.Override.ActiveCellAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.SystemColors.Highlight
        Appearance31.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.VSgrid.DisplayLayout.Override.ActiveRowAppearance = Appearance31
        Me.VSgrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.VSgrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.VSgrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.VSgrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.VSgrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.VSgrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Me.VSgrid.DisplayLayout.Override.CardAreaAppearance = Appearance32
        Appearance33.BorderColor = System.Drawing.Color.Silver
        Appearance33.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.VSgrid.DisplayLayout.Override.CellAppearance = Appearance33
        Me.VSgrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.VSgrid.DisplayLayout.Override.CellPadding = 0
        Appearance34.BackColor = System.Drawing.SystemColors.Control
        Appearance34.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance34.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance34.BorderColor = System.Drawing.SystemColors.Window
        Me.VSgrid.DisplayLayout.Override.GroupByRowAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.SystemColors.Highlight
        Appearance35.BackColor2 = System.Drawing.SystemColors.Window
        Appearance35.FontData.Name = "Verdana"
        Appearance35.TextHAlignAsString = "Left"
        Me.VSgrid.DisplayLayout.Override.HeaderAppearance = Appearance35
        Me.VSgrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.VSgrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance36.BackColor = System.Drawing.SystemColors.ControlLight
        Me.VSgrid.DisplayLayout.Override.HotTrackRowAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.Color.Silver
        Appearance37.FontData.Name = "Verdana"
        Me.VSgrid.DisplayLayout.Override.RowAppearance = Appearance37
        Me.VSgrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.Highlight
        Me.VSgrid.DisplayLayout.Override.SelectedCellAppearance = Appearance38
        Me.VSgrid.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.VSgrid.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.VSgrid.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.VSgrid.DisplayLayout.Override.TemplateAddRowAppearance = Appearance39
        Me.VSgrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.VSgrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.VSgrid.Location = New System.Drawing.Point(335, 87)
        Me.VSgrid.Name = "VSgrid"
        Me.VSgrid.Size = New System.Drawing.Size(225, 60)
        Me.VSgrid.TabIndex = 103
        Me.VSgrid.Text = "UltraGrid1"
        '
        'cmdColorTest
        '
        Me.cmdColorTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdColorTest.Location = New System.Drawing.Point(335, 335)
        Me.cmdColorTest.Name = "cmdColorTest"
        Me.cmdColorTest.Size = New System.Drawing.Size(131, 24)
        Me.cmdColorTest.TabIndex = 102
        Me.cmdColorTest.Text = "Farbschema testen"
        Me.cmdColorTest.Visible = False
        '
        'UltraLabel2
        '
        Appearance40.TextHAlignAsString = "Center"
        Me.UltraLabel2.Appearance = Appearance40
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(335, 16)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(225, 20)
        Me.UltraLabel2.TabIndex = 29
        Me.UltraLabel2.Text = "Vorschau"
        '
        'UltraLabel1
        '
        Appearance41.TextHAlignAsString = "Center"
        Me.UltraLabel1.Appearance = Appearance41
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(184, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
    End Sub

End Class
