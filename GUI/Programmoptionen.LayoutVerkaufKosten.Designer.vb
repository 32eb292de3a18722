Partial Class Programmoptionen

    Inherits Programmoptionen_Basis

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem49 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem50 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem51 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem52 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem53 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem54 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem55 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem56 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem57 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem58 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem59 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem60 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem61 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem62 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem63 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem64 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem65 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem66 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem67 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem68 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem69 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem70 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem71 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem72 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem73 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem74 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem75 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem76 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem77 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem78 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem79 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem80 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem81 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem82 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.VK3x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VK3x4.Location = New System.Drawing.Point(418, 103)
        Me.VK3x4.MaxLength = 50
        Me.VK3x4.Name = "VK3x4"
        Me.VK3x4.Size = New System.Drawing.Size(21, 20)
        Me.VK3x4.TabIndex = 12
        '
        'UltraTabPageControl14
        '
        Me.UltraTabPageControl14.Controls.Add(Me.UltraGroupBox22)
        Me.UltraTabPageControl14.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl14.Name = "UltraTabPageControl14"
        Me.UltraTabPageControl14.Size = New System.Drawing.Size(713, 428)
        '
        'UltraGroupBox22
        '
        Appearance50.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox22.Appearance = Appearance50
        Me.UltraGroupBox22.Controls.Add(Me.UltraLabel163)
        Me.UltraGroupBox22.Controls.Add(Me.SY6x6)
        Me.UltraGroupBox22.Controls.Add(Me.VK6x6)
        Me.UltraGroupBox22.Controls.Add(Me.UltraLabel137)
        Me.UltraGroupBox22.Controls.Add(Me.VK6x4)
        Me.UltraGroupBox22.Controls.Add(Me.UltraLabel115)
        Me.UltraGroupBox22.Controls.Add(Me.VK6x3)
        Me.UltraGroupBox22.Controls.Add(Me.UltraLabel117)
        Me.UltraGroupBox22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox22.HeaderAppearance = Appearance51
        Me.UltraGroupBox22.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox22.Name = "UltraGroupBox22"
        Me.UltraGroupBox22.Size = New System.Drawing.Size(665, 141)
        Me.UltraGroupBox22.TabIndex = 4
        Me.UltraGroupBox22.Text = "Kaufverträge (2)"
        Me.UltraGroupBox22.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'UltraLabel163
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel163.Appearance = Appearance12
        Me.UltraLabel163.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel163.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel163.Location = New System.Drawing.Point(9, 103)
        Me.UltraLabel163.Name = "UltraLabel163"
        Me.UltraLabel163.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel163.TabIndex = 158
        Me.UltraLabel163.Text = "0-Unterdrückung für leere Textmarken in Kaufvertrag?"
        '
        'SY6x6
        '
        Me.SY6x6.AutoSize = False
        Me.SY6x6.DisplayMember = ""
        Me.SY6x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.SY6x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY6x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem49.DataValue = "J"
        ValueListItem49.DisplayText = "Ja"
        ValueListItem50.DataValue = "N"
        ValueListItem50.DisplayText = "Nein"
        Me.SY6x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem49, ValueListItem50})
        Me.SY6x6.LimitToList = True
        Me.SY6x6.Location = New System.Drawing.Point(350, 103)
        Me.SY6x6.MaxLength = 3
        Me.SY6x6.Name = "SY6x6"
        Me.SY6x6.Size = New System.Drawing.Size(66, 20)
        Me.SY6x6.TabIndex = 157
        Me.SY6x6.ValueMember = "Ausgabe"
        '
        'VK6x6
        '
        Me.VK6x6.AutoSize = False
        Me.VK6x6.DisplayMember = ""
        Me.VK6x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.VK6x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.VK6x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem51.DataValue = "V"
        ValueListItem51.DisplayText = "Vertrag"
        ValueListItem52.DataValue = "P"
        ValueListItem52.DisplayText = "Projekt"
        Me.VK6x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem51, ValueListItem52})
        Me.VK6x6.LimitToList = True
        Me.VK6x6.Location = New System.Drawing.Point(350, 77)
        Me.VK6x6.MaxLength = 3
        Me.VK6x6.Name = "VK6x6"
        Me.VK6x6.Size = New System.Drawing.Size(82, 20)
        Me.VK6x6.TabIndex = 93
        Me.VK6x6.ValueMember = "Ausgabe"
        '
        'UltraLabel137
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.UltraLabel137.Appearance = Appearance30
        Me.UltraLabel137.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel137.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel137.Location = New System.Drawing.Point(9, 77)
        Me.UltraLabel137.Name = "UltraLabel137"
        Me.UltraLabel137.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel137.TabIndex = 94
        Me.UltraLabel137.Text = "Steuerung Treuhandkonto in Kaufvertrag"
        '
        'VK6x4
        '
        Me.VK6x4.AutoSize = False
        Me.VK6x4.DisplayMember = ""
        Me.VK6x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.VK6x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.VK6x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem53.DataValue = "J"
        ValueListItem53.DisplayText = "Ja"
        ValueListItem54.DataValue = "N"
        ValueListItem54.DisplayText = "Nein"
        Me.VK6x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem53, ValueListItem54})
        Me.VK6x4.LimitToList = True
        Me.VK6x4.Location = New System.Drawing.Point(350, 51)
        Me.VK6x4.MaxLength = 3
        Me.VK6x4.Name = "VK6x4"
        Me.VK6x4.Size = New System.Drawing.Size(66, 20)
        Me.VK6x4.TabIndex = 18
        Me.VK6x4.ValueMember = "Ausgabe"
        '
        'UltraLabel115
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.UltraLabel115.Appearance = Appearance36
        Me.UltraLabel115.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel115.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel115.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel115.Name = "UltraLabel115"
        Me.UltraLabel115.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel115.TabIndex = 92
        Me.UltraLabel115.Text = "Maske für Zuordnung Sondernutzungsrechte anzeigen?"
        '
        'VK6x3
        '
        Me.VK6x3.AutoSize = False
        Me.VK6x3.DisplayMember = ""
        Me.VK6x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.VK6x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.VK6x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem55.DataValue = "J"
        ValueListItem55.DisplayText = "Ja"
        ValueListItem56.DataValue = "N"
        ValueListItem56.DisplayText = "Nein"
        Me.VK6x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem55, ValueListItem56})
        Me.VK6x3.LimitToList = True
        Me.VK6x3.Location = New System.Drawing.Point(350, 25)
        Me.VK6x3.MaxLength = 3
        Me.VK6x3.Name = "VK6x3"
        Me.VK6x3.Size = New System.Drawing.Size(66, 20)
        Me.VK6x3.TabIndex = 15
        Me.VK6x3.ValueMember = "Ausgabe"
        '
        'UltraLabel117
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.UltraLabel117.Appearance = Appearance44
        Me.UltraLabel117.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel117.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel117.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel117.Name = "UltraLabel117"
        Me.UltraLabel117.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel117.TabIndex = 88
        Me.UltraLabel117.Text = "Daten Bankgarantie bereits bei Neuanlage eingeben?"
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.UltraGroupBox5)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(713, 428)
        '
        'UltraGroupBox5
        '
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox5.Appearance = Appearance10
        Me.UltraGroupBox5.Controls.Add(Me.VK6M1)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel195)
        Me.UltraGroupBox5.Controls.Add(Me.VK6x5)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel136)
        Me.UltraGroupBox5.Controls.Add(Me.STDz1)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel45)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel44)
        Me.UltraGroupBox5.Controls.Add(Me.STDz2)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel43)
        Me.UltraGroupBox5.Controls.Add(Me.STDx1)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel42)
        Me.UltraGroupBox5.Controls.Add(Me.STDx2)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel41)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel25)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel28)
        Me.UltraGroupBox5.Controls.Add(Me.VK1x2)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel27)
        Me.UltraGroupBox5.Controls.Add(Me.VK0x2)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel29)
        Me.UltraGroupBox5.Controls.Add(Me.VK0x1)
        Me.UltraGroupBox5.Controls.Add(Me.UltraLabel24)
        Me.UltraGroupBox5.Controls.Add(Me.VK1x4)
        Me.UltraGroupBox5.Controls.Add(Me.VK1x1)
        Me.UltraGroupBox5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox5.HeaderAppearance = Appearance11
        Me.UltraGroupBox5.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(665, 322)
        Me.UltraGroupBox5.TabIndex = 77
        Me.UltraGroupBox5.Text = "Ausgangsrechnungen"
        Me.UltraGroupBox5.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'VK6M1
        '
        Me.VK6M1.AutoSize = False
        Me.VK6M1.DisplayMember = ""
        Me.VK6M1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.VK6M1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.VK6M1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem57.DataValue = "J"
        ValueListItem57.DisplayText = "Ja"
        ValueListItem58.DataValue = "N"
        ValueListItem58.DisplayText = "Nein"
        ValueListItem59.DataValue = "F"
        ValueListItem59.DisplayText = "bei Freigabe FIBU"
        Me.VK6M1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem57, ValueListItem58, ValueListItem59})
        Me.VK6M1.LimitToList = True
        Me.VK6M1.Location = New System.Drawing.Point(350, 285)
        Me.VK6M1.MaxLength = 3
        Me.VK6M1.Name = "VK6M1"
        Me.VK6M1.Size = New System.Drawing.Size(166, 20)
        Me.VK6M1.TabIndex = 110
        Me.VK6M1.ValueMember = "Ausgabe"
        '
        'UltraLabel195
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.UltraLabel195.Appearance = Appearance37
        Me.UltraLabel195.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel195.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel195.Location = New System.Drawing.Point(9, 285)
        Me.UltraLabel195.Name = "UltraLabel195"
        Me.UltraLabel195.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel195.TabIndex = 111
        Me.UltraLabel195.Text = "Ausgangsrechnung im PDF-Format erstellen?"
        '
        'VK6x5
        '
        Me.VK6x5.AutoSize = False
        Me.VK6x5.DisplayMember = ""
        Me.VK6x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.VK6x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.VK6x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem60.DataValue = "J"
        ValueListItem60.DisplayText = "Ja"
        ValueListItem61.DataValue = "N"
        ValueListItem61.DisplayText = "Nein"
        Me.VK6x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem60, ValueListItem61})
        Me.VK6x5.LimitToList = True
        Me.VK6x5.Location = New System.Drawing.Point(350, 259)
        Me.VK6x5.MaxLength = 3
        Me.VK6x5.Name = "VK6x5"
        Me.VK6x5.Size = New System.Drawing.Size(66, 20)
        Me.VK6x5.TabIndex = 93
        Me.VK6x5.ValueMember = "Ausgabe"
        '
        'UltraLabel136
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel136.Appearance = Appearance20
        Me.UltraLabel136.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel136.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel136.Location = New System.Drawing.Point(9, 259)
        Me.UltraLabel136.Name = "UltraLabel136"
        Me.UltraLabel136.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel136.TabIndex = 94
        Me.UltraLabel136.Text = "Begleitschreiben für Kaufverträge mit Kontaktperson?"
        '
        'STDz1
        '
        Me.STDz1.AutoSize = False
        Me.STDz1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.STDz1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDz1.Location = New System.Drawing.Point(350, 233)
        Me.STDz1.MaskInput = "-n"
        Me.STDz1.Name = "STDz1"
        Me.STDz1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.STDz1.Size = New System.Drawing.Size(25, 20)
        Me.STDz1.TabIndex = 11
        Me.STDz1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel45
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel45.Appearance = Appearance13
        Me.UltraLabel45.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel45.Location = New System.Drawing.Point(9, 233)
        Me.UltraLabel45.Name = "UltraLabel45"
        Me.UltraLabel45.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel45.TabIndex = 84
        Me.UltraLabel45.Text = "Anzahl Kopien Rechnungsdruck"
        '
        'UltraLabel44
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel44.Appearance = Appearance22
        Me.UltraLabel44.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel44.Location = New System.Drawing.Point(402, 207)
        Me.UltraLabel44.Name = "UltraLabel44"
        Me.UltraLabel44.Size = New System.Drawing.Size(14, 20)
        Me.UltraLabel44.TabIndex = 83
        Me.UltraLabel44.Text = "%"
        '
        'STDz2
        '
        Me.STDz2.AutoSize = False
        Me.STDz2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.STDz2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.STDz2.Location = New System.Drawing.Point(350, 207)
        Me.STDz2.MaskInput = "nn.n"
        Me.STDz2.Name = "STDz2"
        Me.STDz2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.STDz2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.STDz2.Size = New System.Drawing.Size(52, 20)
        Me.STDz2.TabIndex = 10
        Me.STDz2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel43
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel43.Appearance = Appearance23
        Me.UltraLabel43.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel43.Location = New System.Drawing.Point(9, 207)
        Me.UltraLabel43.Name = "UltraLabel43"
        Me.UltraLabel43.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel43.TabIndex = 78
        Me.UltraLabel43.Text = "Verzugszinsen"
        '
        'STDx1
        '
        Me.STDx1.AutoSize = False
        Me.STDx1.DisplayMember = "CodeText"
        Me.STDx1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.STDx1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.STDx1.LimitToList = True
        Me.STDx1.Location = New System.Drawing.Point(350, 181)
        Me.STDx1.MaxLength = 3
        Me.STDx1.Name = "STDx1"
        Me.STDx1.Size = New System.Drawing.Size(66, 20)
        Me.STDx1.TabIndex = 9
        Me.STDx1.ValueMember = "Code"
        '
        'UltraLabel42
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel42.Appearance = Appearance24
        Me.UltraLabel42.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel42.Location = New System.Drawing.Point(9, 181)
        Me.UltraLabel42.Name = "UltraLabel42"
        Me.UltraLabel42.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel42.TabIndex = 76
        Me.UltraLabel42.Text = "Mehrwertsteuersatz"
        '
        'STDx2
        '
        Me.STDx2.AutoSize = False
        Me.STDx2.DisplayMember = "CodeText"
        Me.STDx2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.STDx2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.STDx2.LimitToList = True
        Me.STDx2.Location = New System.Drawing.Point(350, 155)
        Me.STDx2.MaxLength = 3
        Me.STDx2.Name = "STDx2"
        Me.STDx2.Size = New System.Drawing.Size(163, 20)
        Me.STDx2.TabIndex = 8
        Me.STDx2.ValueMember = "Code"
        '
        'UltraLabel41
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel41.Appearance = Appearance25
        Me.UltraLabel41.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel41.Location = New System.Drawing.Point(9, 155)
        Me.UltraLabel41.Name = "UltraLabel41"
        Me.UltraLabel41.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel41.TabIndex = 74
        Me.UltraLabel41.Text = "Vorschlagswert für Fälligkeit"
        '
        'UltraLabel25
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel25.Appearance = Appearance26
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel25.Location = New System.Drawing.Point(9, 103)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel25.TabIndex = 64
        Me.UltraLabel25.Text = "Zahlungsanforderung für Anleger"
        '
        'UltraLabel28
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.UltraLabel28.Appearance = Appearance27
        Me.UltraLabel28.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel28.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel28.TabIndex = 70
        Me.UltraLabel28.Text = "Belegnummernvergabe"
        '
        'VK1x2
        '
        Me.VK1x2.AutoSize = False
        Me.VK1x2.DisplayMember = ""
        Me.VK1x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.VK1x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem62.DataValue = "ZA"
        ValueListItem62.DisplayText = "Zahlungsanforderung"
        ValueListItem63.DataValue = "IR"
        ValueListItem63.DisplayText = "Investorenrechnung"
        Me.VK1x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem62, ValueListItem63})
        Me.VK1x2.LimitToList = True
        Me.VK1x2.Location = New System.Drawing.Point(350, 129)
        Me.VK1x2.MaxLength = 3
        Me.VK1x2.Name = "VK1x2"
        Me.VK1x2.Size = New System.Drawing.Size(163, 20)
        Me.VK1x2.TabIndex = 7
        Me.VK1x2.ValueMember = ""
        '
        'UltraLabel27
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.UltraLabel27.Appearance = Appearance28
        Me.UltraLabel27.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel27.Location = New System.Drawing.Point(9, 129)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel27.TabIndex = 68
        Me.UltraLabel27.Text = "Investorenrechnung für Anleger erstellen als ..."
        '
        'VK0x2
        '
        Me.VK0x2.AutoSize = False
        Me.VK0x2.DisplayMember = ""
        Me.VK0x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.VK0x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem64.DataValue = "B"
        ValueListItem64.DisplayText = "Brutto"
        ValueListItem65.DataValue = "N"
        ValueListItem65.DisplayText = "Netto"
        ValueListItem66.DataValue = "NM"
        ValueListItem66.DisplayText = "Netto+MwSt"
        Me.VK0x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem64, ValueListItem65, ValueListItem66})
        Me.VK0x2.LimitToList = True
        Me.VK0x2.Location = New System.Drawing.Point(350, 103)
        Me.VK0x2.MaxLength = 3
        Me.VK0x2.Name = "VK0x2"
        Me.VK0x2.Size = New System.Drawing.Size(163, 20)
        Me.VK0x2.TabIndex = 6
        Me.VK0x2.ValueMember = ""
        '
        'UltraLabel29
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel29.Appearance = Appearance29
        Me.UltraLabel29.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel29.Location = New System.Drawing.Point(9, 77)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel29.TabIndex = 72
        Me.UltraLabel29.Text = "Prefix für autom. generierte Rechnungsnummern"
        '
        'VK0x1
        '
        Me.VK0x1.AutoSize = False
        Me.VK0x1.DisplayMember = ""
        Me.VK0x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.VK0x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem67.DataValue = "1"
        ValueListItem67.DisplayText = "1"
        ValueListItem68.DataValue = "2"
        ValueListItem68.DisplayText = "2"
        Me.VK0x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem67, ValueListItem68})
        Me.VK0x1.LimitToList = True
        Me.VK0x1.Location = New System.Drawing.Point(350, 25)
        Me.VK0x1.MaxLength = 3
        Me.VK0x1.Name = "VK0x1"
        Me.VK0x1.Size = New System.Drawing.Size(66, 20)
        Me.VK0x1.TabIndex = 3
        Me.VK0x1.ValueMember = ""
        '
        'UltraLabel24
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel24.Appearance = Appearance31
        Me.UltraLabel24.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel24.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel24.TabIndex = 62
        Me.UltraLabel24.Text = "Variante Rechnungsschreibung"
        '
        'VK1x4
        '
        Me.VK1x4.AutoSize = False
        Me.VK1x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.VK1x4.Location = New System.Drawing.Point(350, 77)
        Me.VK1x4.MaxLength = 50
        Me.VK1x4.Name = "VK1x4"
        Me.VK1x4.Size = New System.Drawing.Size(66, 20)
        Me.VK1x4.TabIndex = 5
        '
        'VK1x1
        '
        Me.VK1x1.AutoSize = False
        Me.VK1x1.DisplayMember = ""
        Me.VK1x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.VK1x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem69.DataValue = "M"
        ValueListItem69.DisplayText = "Manuell"
        ValueListItem70.DataValue = "A"
        ValueListItem70.DisplayText = "Automatisch"
        ValueListItem71.DataValue = "3"
        ValueListItem71.DisplayText = "Auto (xxJJnnn)"
        ValueListItem72.DataValue = "1"
        ValueListItem72.DisplayText = "Auto (xxJJnnnn)"
        ValueListItem73.DataValue = "2"
        ValueListItem73.DisplayText = "Auto (xxnnnnJJ)"
        ValueListItem74.DataValue = "4"
        ValueListItem74.DisplayText = "Auto (xxJJJJ-nnnn)"
        ValueListItem75.DataValue = "9"
        ValueListItem75.DisplayText = "Auto (xxJJJJnnnn)"
        ValueListItem76.DataValue = "5"
        ValueListItem76.DisplayText = "Auto (xxnnnn-JJJJ)"
        ValueListItem77.DataValue = "8"
        ValueListItem77.DisplayText = "Auto (JJJJxxnnnn)"
        ValueListItem78.DataValue = "6"
        ValueListItem78.DisplayText = "Projekt (ppp-nnnn)"
        ValueListItem79.DataValue = "7"
        ValueListItem79.DisplayText = "Projekt (nnnn-ppp)"
        Me.VK1x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem69, ValueListItem70, ValueListItem71, ValueListItem72, ValueListItem73, ValueListItem74, ValueListItem75, ValueListItem76, ValueListItem77, ValueListItem78, ValueListItem79})
        Me.VK1x1.LimitToList = True
        Me.VK1x1.Location = New System.Drawing.Point(350, 51)
        Me.VK1x1.MaxDropDownItems = 20
        Me.VK1x1.MaxLength = 3
        Me.VK1x1.Name = "VK1x1"
        Me.VK1x1.Size = New System.Drawing.Size(163, 20)
        Me.VK1x1.TabIndex = 4
        Me.VK1x1.ValueMember = ""
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox3)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(713, 428)
        '
        'UltraGroupBox3
        '
        Appearance32.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox3.Appearance = Appearance32
        Me.UltraGroupBox3.Controls.Add(Me.KM9x4)
        Me.UltraGroupBox3.Controls.Add(Me.KM9x2)
        Me.UltraGroupBox3.Controls.Add(Me.KM9x5)
        Me.UltraGroupBox3.Controls.Add(Me.KM9x3)
        Me.UltraGroupBox3.Controls.Add(Me.KM9x1)
        Me.UltraGroupBox3.Controls.Add(Me.KM1x4)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel32)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel177)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel176)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel175)
        Me.UltraGroupBox3.Controls.Add(Me.KM6x1)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel85)
        Me.UltraGroupBox3.Controls.Add(Me.KM8x4)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel161)
        Me.UltraGroupBox3.Controls.Add(Me.SY7x5)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel164)
        Me.UltraGroupBox3.Controls.Add(Me.KM7x5)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel159)
        Me.UltraGroupBox3.Controls.Add(Me.KM7x3)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel110)
        Me.UltraGroupBox3.Controls.Add(Me.KM6x2)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel91)
        Me.UltraGroupBox3.Controls.Add(Me.KM5x1)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel74)
        Me.UltraGroupBox3.Controls.Add(Me.KM1x2)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel59)
        Me.UltraGroupBox3.Controls.Add(Me.KM2x1)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel33)
        Me.UltraGroupBox3.Controls.Add(Me.KM4x3)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel69)
        Me.UltraGroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox3.HeaderAppearance = Appearance33
        Me.UltraGroupBox3.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(665, 394)
        Me.UltraGroupBox3.TabIndex = 57
        Me.UltraGroupBox3.Text = "Gewerke- / Kostenübersicht (1)"
        Me.UltraGroupBox3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'KM9x4
        '
        Me.KM9x4.AutoSize = False
        Me.KM9x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.KM9x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KM9x4.Location = New System.Drawing.Point(495, 286)
        Me.KM9x4.MaxLength = 50
        Me.KM9x4.Name = "KM9x4"
        Me.KM9x4.Size = New System.Drawing.Size(41, 20)
        Me.KM9x4.TabIndex = 12
        '
        'KM9x2
        '
        Me.KM9x2.AutoSize = False
        Me.KM9x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.KM9x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KM9x2.Location = New System.Drawing.Point(495, 260)
        Me.KM9x2.MaxLength = 50
        Me.KM9x2.Name = "KM9x2"
        Me.KM9x2.Size = New System.Drawing.Size(41, 20)
        Me.KM9x2.TabIndex = 10
        '
        'KM9x5
        '
        Me.KM9x5.AutoSize = False
        Me.KM9x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.KM9x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KM9x5.Location = New System.Drawing.Point(350, 312)
        Me.KM9x5.MaxLength = 50
        Me.KM9x5.Name = "KM9x5"
        Me.KM9x5.Size = New System.Drawing.Size(139, 20)
        Me.KM9x5.TabIndex = 13
        '
        'KM9x3
        '
        Me.KM9x3.AutoSize = False
        Me.KM9x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.KM9x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KM9x3.Location = New System.Drawing.Point(350, 286)
        Me.KM9x3.MaxLength = 50
        Me.KM9x3.Name = "KM9x3"
        Me.KM9x3.Size = New System.Drawing.Size(139, 20)
        Me.KM9x3.TabIndex = 11
        '
        'KM9x1
        '
        Me.KM9x1.AutoSize = False
        Me.KM9x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.KM9x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KM9x1.Location = New System.Drawing.Point(350, 260)
        Me.KM9x1.MaxLength = 50
        Me.KM9x1.Name = "KM9x1"
        Me.KM9x1.Size = New System.Drawing.Size(139, 20)
        Me.KM9x1.TabIndex = 9
        '
        'KM1x4
        '
        Me.KM1x4.AutoSize = False
        Me.KM1x4.DisplayMember = ""
        Me.KM1x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.KM1x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM1x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem80.DataValue = "0"
        ValueListItem80.DisplayText = "-"
        ValueListItem81.DataValue = "1"
        ValueListItem81.DisplayText = "Kostenschätzung"
        ValueListItem82.DataValue = "2"
        ValueListItem82.DisplayText = "Preis"
        Me.KM1x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem80, ValueListItem81, ValueListItem82})
        Me.KM1x4.LimitToList = True
        Me.KM1x4.Location = New System.Drawing.Point(350, 234)
        Me.KM1x4.MaxLength = 3
        Me.KM1x4.Name = "KM1x4"
        Me.KM1x4.Size = New System.Drawing.Size(139, 20)
        Me.KM1x4.TabIndex = 8
        Me.KM1x4.ValueMember = "Ausgabe"
        '
        'UltraLabel32
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel32.Appearance = Appearance14
        Me.UltraLabel32.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel32.Location = New System.Drawing.Point(9, 234)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel32.TabIndex = 100
        Me.UltraLabel32.Text = "Feste Bezugsspalte Bezug für Differenzspalten ?"
        '
        'UltraLabel177
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.UltraLabel177.Appearance = Appearance34
        Me.UltraLabel177.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel177.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel177.Location = New System.Drawing.Point(9, 312)
        Me.UltraLabel177.Name = "UltraLabel177"
        Me.UltraLabel177.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel177.TabIndex = 98
        Me.UltraLabel177.Text = "Bezeichnung Spalte 'Kostenschätzung - Vergabesumme'"
        '
        'UltraLabel176
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.UltraLabel176.Appearance = Appearance35
        Me.UltraLabel176.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel176.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel176.Location = New System.Drawing.Point(9, 286)
        Me.UltraLabel176.Name = "UltraLabel176"
        Me.UltraLabel176.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel176.TabIndex = 97
        Me.UltraLabel176.Text = "Bezeichnung Spalte 'Kostenschätzung'"
        '
        'UltraLabel175
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraLabel175.Appearance = Appearance38
        Me.UltraLabel175.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel175.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel175.Location = New System.Drawing.Point(9, 260)
        Me.UltraLabel175.Name = "UltraLabel175"
        Me.UltraLabel175.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel175.TabIndex = 96
        Me.UltraLabel175.Text = "Bezeichnung Spalte 'Vorkalkulation'"
        '
        'KM6x1
        '
        Me.KM6x1.AutoSize = False
        Me.KM6x1.DisplayMember = ""
        Me.KM6x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.KM6x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
    End Sub

End Class
