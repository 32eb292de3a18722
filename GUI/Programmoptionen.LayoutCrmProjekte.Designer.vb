Partial Class Programmoptionen
    Inherits Programmoptionen_Basis

#Region "Vom Windows Form-Designer generierter Code"

    'Hinweis: Die folgende Prozedur wird vom Windows Form-Designer benötigt.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem37 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem38 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem43 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem44 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem45 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim ValueListItem46 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem47 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem54 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem55 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem56 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem57 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem58 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem59 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem67 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem68 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem69 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem70 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem71 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem72 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance645 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance643 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem73 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem74 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem75 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem76 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem77 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem78 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem79 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGroupBox2.Controls.Add(Me.SY6x1)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel88)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel61)
        Me.UltraGroupBox2.Controls.Add(Me.SY5x2)
        Me.UltraGroupBox2.Controls.Add(Me.LblGVAvorlagedok)
        Me.UltraGroupBox2.Controls.Add(Me.SY5x1)
        Me.UltraGroupBox2.Controls.Add(Me.SY3x3)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel48)
        Me.UltraGroupBox2.Controls.Add(Me.SY1x1)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox2.Controls.Add(Me.SY3x2)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel47)
        Me.UltraGroupBox2.Controls.Add(Me.SY1x3)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel19)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel22)
        Me.UltraGroupBox2.Controls.Add(Me.SY2x3)
        Me.UltraGroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance60.FontData.BoldAsString = "True"
        Appearance60.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox2.HeaderAppearance = Appearance60
        Me.UltraGroupBox2.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(665, 401)
        Me.UltraGroupBox2.TabIndex = 3
        Me.UltraGroupBox2.Text = "Geschäftsfälle && eMail"
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'SY2x4
        '
        Me.SY2x4.AutoSize = False
        Me.SY2x4.DisplayMember = ""
        Me.SY2x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY2x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY2x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem29.DataValue = "J"
        ValueListItem29.DisplayText = "Ja"
        ValueListItem30.DataValue = "N"
        ValueListItem30.DisplayText = "Nein"
        Me.SY2x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem29, ValueListItem30})
        Me.SY2x4.LimitToList = True
        Me.SY2x4.Location = New System.Drawing.Point(350, 25)
        Me.SY2x4.MaxLength = 3
        Me.SY2x4.Name = "SY2x4"
        Me.SY2x4.Size = New System.Drawing.Size(66, 20)
        Me.SY2x4.TabIndex = 0
        Me.SY2x4.ValueMember = ""
        '
        'UltraLabel21
        '
        Appearance56.ForeColor = System.Drawing.Color.MediumBlue
        Appearance56.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance56
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel21.TabIndex = 123
        Me.UltraLabel21.Text = "Auswahlfenster Adresse nach 1. Auswahl schließen ?"
        '
        'SY4x5
        '
        Me.SY4x5.AutoSize = False
        Me.SY4x5.DisplayMember = ""
        Me.SY4x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY4x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY4x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem31.DataValue = "J"
        ValueListItem31.DisplayText = "Ja"
        ValueListItem32.DataValue = "N"
        ValueListItem32.DisplayText = "Nein"
        Me.SY4x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem31, ValueListItem32})
        Me.SY4x5.LimitToList = True
        Me.SY4x5.Location = New System.Drawing.Point(350, 363)
        Me.SY4x5.MaxLength = 3
        Me.SY4x5.Name = "SY4x5"
        Me.SY4x5.Size = New System.Drawing.Size(66, 20)
        Me.SY4x5.TabIndex = 14
        Me.SY4x5.ValueMember = ""
        '
        'UltraLabel140
        '
        Appearance57.TextVAlignAsString = "Middle"
        Me.UltraLabel140.Appearance = Appearance57
        Me.UltraLabel140.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel140.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel140.Location = New System.Drawing.Point(9, 363)
        Me.UltraLabel140.Name = "UltraLabel140"
        Me.UltraLabel140.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel140.TabIndex = 121
        Me.UltraLabel140.Text = "Bemerkungen in Übersichten mehrzeilig anzeigen?"
        '
        'SY3x6
        '
        Me.SY3x6.AutoSize = False
        Me.SY3x6.DisplayMember = ""
        Me.SY3x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY3x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY3x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem33.DataValue = "J"
        ValueListItem33.DisplayText = "Ja"
        ValueListItem34.DataValue = "N"
        ValueListItem34.DisplayText = "Nein"
        Me.SY3x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem33, ValueListItem34})
        Me.SY3x6.LimitToList = True
        Me.SY3x6.Location = New System.Drawing.Point(350, 337)
        Me.SY3x6.MaxLength = 3
        Me.SY3x6.Name = "SY3x6"
        Me.SY3x6.Size = New System.Drawing.Size(66, 20)
        Me.SY3x6.TabIndex = 13
        Me.SY3x6.ValueMember = ""
        '
        'UltraLabel138
        '
        Appearance58.TextVAlignAsString = "Middle"
        Me.UltraLabel138.Appearance = Appearance58
        Me.UltraLabel138.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel138.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel138.Location = New System.Drawing.Point(9, 337)
        Me.UltraLabel138.Name = "UltraLabel138"
        Me.UltraLabel138.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel138.TabIndex = 119
        Me.UltraLabel138.Text = "Geschäftsfall-Klasse anzeigen?"
        '
        'SY2z1
        '
        Me.SY2z1.AutoSize = False
        Me.SY2z1.DisplayMember = ""
        Me.SY2z1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY2z1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY2z1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem35.DataValue = "10"
        ValueListItem35.DisplayText = "10"
        ValueListItem36.DataValue = "11"
        ValueListItem36.DisplayText = "11"
        ValueListItem37.DataValue = "12"
        ValueListItem37.DisplayText = "12"
        Me.SY2z1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem35, ValueListItem36, ValueListItem37})
        Me.SY2z1.LimitToList = True
        Me.SY2z1.Location = New System.Drawing.Point(510, 259)
        Me.SY2z1.MaxLength = 3
        Me.SY2z1.Name = "SY2z1"
        Me.SY2z1.Size = New System.Drawing.Size(66, 20)
        Me.SY2z1.TabIndex = 10
        Me.SY2z1.ValueMember = ""
        '
        'SY8x3
        '
        Me.SY8x3.AutoSize = False
        Me.SY8x3.DisplayMember = ""
        Me.SY8x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY8x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY8x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem38.DataValue = "J"
        ValueListItem38.DisplayText = "Ja"
        ValueListItem39.DataValue = "N"
        ValueListItem39.DisplayText = "Nein"
        Me.SY8x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem38, ValueListItem39})
        Me.SY8x3.LimitToList = True
        Me.SY8x3.Location = New System.Drawing.Point(350, 311)
        Me.SY8x3.MaxLength = 3
        Me.SY8x3.Name = "SY8x3"
        Me.SY8x3.Size = New System.Drawing.Size(66, 20)
        Me.SY8x3.TabIndex = 12
        Me.SY8x3.ValueMember = ""
        '
        'UltraLabel108
        '
        Appearance59.TextVAlignAsString = "Middle"
        Me.UltraLabel108.Appearance = Appearance59
        Me.UltraLabel108.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel108.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel108.Location = New System.Drawing.Point(9, 311)
        Me.UltraLabel108.Name = "UltraLabel108"
        Me.UltraLabel108.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel108.TabIndex = 116
        Me.UltraLabel108.Text = "Verteiler standardmässig ""nur verknüpfen""?"
        '
        'SY8x2
        '
        Me.SY8x2.AutoSize = False
        Me.SY8x2.DisplayMember = ""
        Me.SY8x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY8x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY8x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem40.DataValue = "J"
        ValueListItem40.DisplayText = "Ja"
        ValueListItem41.DataValue = "N"
        ValueListItem41.DisplayText = "Nein"
        Me.SY8x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem40, ValueListItem41})
        Me.SY8x2.LimitToList = True
        Me.SY8x2.Location = New System.Drawing.Point(350, 285)
        Me.SY8x2.MaxLength = 3
        Me.SY8x2.Name = "SY8x2"
        Me.SY8x2.Size = New System.Drawing.Size(66, 20)
        Me.SY8x2.TabIndex = 11
        Me.SY8x2.ValueMember = ""
        '
        'UltraLabel107
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.UltraLabel107.Appearance = Appearance54
        Me.UltraLabel107.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel107.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel107.Location = New System.Drawing.Point(9, 285)
        Me.UltraLabel107.Name = "UltraLabel107"
        Me.UltraLabel107.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel107.TabIndex = 114
        Me.UltraLabel107.Text = "Selektion anzeigen wenn mehrere Email-Adressen?"
        '
        'VK6x2
        '
        Me.VK6x2.AutoSize = False
        Me.VK6x2.DisplayMember = ""
        Me.VK6x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.VK6x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.VK6x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem42.DataValue = "E"
        ValueListItem42.DisplayText = "Einzeln"
        ValueListItem43.DataValue = "F"
        ValueListItem43.DisplayText = "Familie"
        Me.VK6x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem42, ValueListItem43})
        Me.VK6x2.LimitToList = True
        Me.VK6x2.Location = New System.Drawing.Point(350, 207)
        Me.VK6x2.MaxLength = 3
        Me.VK6x2.Name = "VK6x2"
        Me.VK6x2.Size = New System.Drawing.Size(144, 20)
        Me.VK6x2.TabIndex = 7
        Me.VK6x2.ValueMember = "Ausgabe"
        '
        'UltraLabel90
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.UltraLabel90.Appearance = Appearance53
        Me.UltraLabel90.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel90.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel90.Location = New System.Drawing.Point(9, 207)
        Me.UltraLabel90.Name = "UltraLabel90"
        Me.UltraLabel90.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel90.TabIndex = 111
        Me.UltraLabel90.Text = "Anrede für Paare in Anschrift"
        '
        'SY6x1
        '
        Me.SY6x1.AutoSize = False
        Me.SY6x1.DisplayMember = ""
        Me.SY6x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY6x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY6x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem44.DataValue = "J"
        ValueListItem44.DisplayText = "Ja"
        ValueListItem45.DataValue = "N"
        ValueListItem45.DisplayText = "Nein"
        Me.SY6x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem44, ValueListItem45})
        Me.SY6x1.LimitToList = True
        Me.SY6x1.Location = New System.Drawing.Point(350, 181)
        Me.SY6x1.MaxLength = 3
        Me.SY6x1.Name = "SY6x1"
        Me.SY6x1.Size = New System.Drawing.Size(66, 20)
        Me.SY6x1.TabIndex = 6
        Me.SY6x1.ValueMember = "Ausgabe"
        '
        'UltraLabel88
        '
        Appearance52.TextVAlignAsString = "Middle"
        Me.UltraLabel88.Appearance = Appearance52
        Me.UltraLabel88.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel88.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel88.Location = New System.Drawing.Point(9, 181)
        Me.UltraLabel88.Name = "UltraLabel88"
        Me.UltraLabel88.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel88.TabIndex = 109
        Me.UltraLabel88.Text = "Briefanrede einzeilig aufbereiten"
        '
        'UltraLabel61
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel61.Appearance = Appearance22
        Me.UltraLabel61.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel61.Location = New System.Drawing.Point(9, 155)
        Me.UltraLabel61.Name = "UltraLabel61"
        Me.UltraLabel61.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel61.TabIndex = 108
        Me.UltraLabel61.Text = "Baustein für Brief-Fußzeile"
        '
        'SY5x2
        '
        Me.SY5x2.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.SY5x2.ButtonsRight.Add(EditorButton2)
        Me.SY5x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY5x2.Location = New System.Drawing.Point(350, 155)
        Me.SY5x2.MaxLength = 50
        Me.SY5x2.Name = "SY5x2"
        Me.SY5x2.Size = New System.Drawing.Size(300, 20)
        Me.SY5x2.TabIndex = 5
        '
        'LblGVAvorlagedok
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.LblGVAvorlagedok.Appearance = Appearance24
        Me.LblGVAvorlagedok.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGVAvorlagedok.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGVAvorlagedok.Location = New System.Drawing.Point(9, 129)
        Me.LblGVAvorlagedok.Name = "LblGVAvorlagedok"
        Me.LblGVAvorlagedok.Size = New System.Drawing.Size(332, 20)
        Me.LblGVAvorlagedok.TabIndex = 106
        Me.LblGVAvorlagedok.Text = "Baustein für Brief-Kopfzeile"
        '
        'SY5x1
        '
        Me.SY5x1.AutoSize = False
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.SY5x1.ButtonsRight.Add(EditorButton4)
        Me.SY5x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY5x1.Location = New System.Drawing.Point(350, 129)
        Me.SY5x1.MaxLength = 50
        Me.SY5x1.Name = "SY5x1"
        Me.SY5x1.Size = New System.Drawing.Size(300, 20)
        Me.SY5x1.TabIndex = 4
        '
        'SY3x3
        '
        Me.SY3x3.AutoSize = False
        Me.SY3x3.DisplayMember = ""
        Me.SY3x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY3x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY3x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem46.DataValue = "J"
        ValueListItem46.DisplayText = "Ja"
        ValueListItem47.DataValue = "N"
        ValueListItem47.DisplayText = "Nein"
        Me.SY3x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem46, ValueListItem47})
        Me.SY3x3.LimitToList = True
        Me.SY3x3.Location = New System.Drawing.Point(350, 103)
        Me.SY3x3.MaxLength = 3
        Me.SY3x3.Name = "SY3x3"
        Me.SY3x3.Size = New System.Drawing.Size(66, 20)
        Me.SY3x3.TabIndex = 3
        Me.SY3x3.ValueMember = "Ausgabe"
        '
        'UltraLabel48
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.UltraLabel48.Appearance = Appearance46
        Me.UltraLabel48.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel48.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel48.Location = New System.Drawing.Point(9, 103)
        Me.UltraLabel48.Name = "UltraLabel48"
        Me.UltraLabel48.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel48.TabIndex = 68
        Me.UltraLabel48.Text = "Autom. GF-Verknüpfung bei Firma erstellen?"
        '
        'SY1x1
        '
        Me.SY1x1.AutoSize = False
        Me.SY1x1.DisplayMember = ""
        Me.SY1x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY1x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY1x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem54.DataValue = "J"
        ValueListItem54.DisplayText = "Ja"
        ValueListItem55.DataValue = "N"
        ValueListItem55.DisplayText = "Nein"
        Me.SY1x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem54, ValueListItem55})
        Me.SY1x1.LimitToList = True
        Me.SY1x1.Location = New System.Drawing.Point(350, 51)
        Me.SY1x1.MaxLength = 3
        Me.SY1x1.Name = "SY1x1"
        Me.SY1x1.Size = New System.Drawing.Size(66, 20)
        Me.SY1x1.TabIndex = 1
        Me.SY1x1.ValueMember = "Ausgabe"
        '
        'UltraLabel1
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance47
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel1.TabIndex = 48
        Me.UltraLabel1.Text = "Dürfen nur die eigenen Geschäftsfälle gelöscht werden ?"
        '
        'SY3x2
        '
        Me.SY3x2.AutoSize = False
        Me.SY3x2.DisplayMember = ""
        Me.SY3x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY3x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY3x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem56.DataValue = "J"
        ValueListItem56.DisplayText = "Ja"
        ValueListItem57.DataValue = "N"
        ValueListItem57.DisplayText = "Nein"
        Me.SY3x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem56, ValueListItem57})
        Me.SY3x2.LimitToList = True
        Me.SY3x2.Location = New System.Drawing.Point(350, 77)
        Me.SY3x2.MaxLength = 3
        Me.SY3x2.Name = "SY3x2"
        Me.SY3x2.Size = New System.Drawing.Size(66, 20)
        Me.SY3x2.TabIndex = 2
        Me.SY3x2.ValueMember = "Ausgabe"
        '
        'UltraLabel47
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.UltraLabel47.Appearance = Appearance48
        Me.UltraLabel47.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel47.Location = New System.Drawing.Point(9, 77)
        Me.UltraLabel47.Name = "UltraLabel47"
        Me.UltraLabel47.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel47.TabIndex = 66
        Me.UltraLabel47.Text = "Verkaufsstatus automatisch aktualisieren ?"
        '
        'SY1x3
        '
        Me.SY1x3.AutoSize = False
        Me.SY1x3.DisplayMember = ""
        Me.SY1x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY1x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY1x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem58.DataValue = "J"
        ValueListItem58.DisplayText = "Ja"
        ValueListItem59.DataValue = "N"
        ValueListItem59.DisplayText = "Nein"
        Me.SY1x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem58, ValueListItem59})
        Me.SY1x3.LimitToList = True
        Me.SY1x3.Location = New System.Drawing.Point(350, 233)
        Me.SY1x3.MaxLength = 3
        Me.SY1x3.Name = "SY1x3"
        Me.SY1x3.Size = New System.Drawing.Size(66, 20)
        Me.SY1x3.TabIndex = 8
        Me.SY1x3.ValueMember = ""
        '
        'UltraLabel19
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance49
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel19.Location = New System.Drawing.Point(9, 233)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel19.TabIndex = 54
        Me.UltraLabel19.Text = "E-Mail für Weiterleitung aufbereiten ?"
        '
        'UltraLabel22
        '
        Appearance62.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance62
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel22.Location = New System.Drawing.Point(9, 259)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel22.TabIndex = 59
        Me.UltraLabel22.Text = "E-Mail Standardschriftart / - grösse"
        '
        'SY2x3
        '
        Me.SY2x3.AutoSize = False
        Me.SY2x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY2x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY2x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SY2x3.LimitToList = True
        Me.SY2x3.Location = New System.Drawing.Point(350, 259)
        Me.SY2x3.Name = "SY2x3"
        Me.SY2x3.Size = New System.Drawing.Size(144, 21)
        Me.SY2x3.TabIndex = 9
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox26)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGroupBox4)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel141)
        Me.UltraTabPageControl1.Controls.Add(Me.SY5x5)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 428)
        '
        'UltraGroupBox26
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox26.Appearance = Appearance44
        Me.UltraGroupBox26.Controls.Add(Me.SY7x6)
        Me.UltraGroupBox26.Controls.Add(Me.UltraLabel165)
        Me.UltraGroupBox26.Controls.Add(Me.SY6x5)
        Me.UltraGroupBox26.Controls.Add(Me.UltraLabel143)
        Me.UltraGroupBox26.Controls.Add(Me.SY1x6)
        Me.UltraGroupBox26.Controls.Add(Me.UltraLabel130)
        Me.UltraGroupBox26.Controls.Add(Me.Ultralabel16)
        Me.UltraGroupBox26.Controls.Add(Me.SY2x1)
        Me.UltraGroupBox26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox26.HeaderAppearance = Appearance45
        Me.UltraGroupBox26.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox26.Name = "UltraGroupBox26"
        Me.UltraGroupBox26.Size = New System.Drawing.Size(665, 129)
        Me.UltraGroupBox26.TabIndex = 85
        Me.UltraGroupBox26.Text = "Projekte"
        Me.UltraGroupBox26.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'SY7x6
        '
        Me.SY7x6.AutoSize = False
        Me.SY7x6.DisplayMember = ""
        Me.SY7x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY7x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY7x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem67.DataValue = "J"
        ValueListItem67.DisplayText = "Ja"
        ValueListItem68.DataValue = "N"
        ValueListItem68.DisplayText = "Nein"
        Me.SY7x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem67, ValueListItem68})
        Me.SY7x6.LimitToList = True
        Me.SY7x6.Location = New System.Drawing.Point(350, 97)
        Me.SY7x6.MaxLength = 3
        Me.SY7x6.Name = "SY7x6"
        Me.SY7x6.Size = New System.Drawing.Size(66, 20)
        Me.SY7x6.TabIndex = 156
        Me.SY7x6.ValueMember = "Ausgabe"
        '
        'UltraLabel165
        '
        Appearance64.TextVAlignAsString = "Middle"
        Me.UltraLabel165.Appearance = Appearance64
        Me.UltraLabel165.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel165.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel165.Location = New System.Drawing.Point(9, 97)
        Me.UltraLabel165.Name = "UltraLabel165"
        Me.UltraLabel165.Size = New System.Drawing.Size(331, 20)
        Me.UltraLabel165.TabIndex = 157
        Me.UltraLabel165.Text = "Einheitliche Laufzeit für Haftbriefe je Projekt ?"
        '
        'SY6x5
        '
        Me.SY6x5.AutoSize = False
        Me.SY6x5.DisplayMember = ""
        Me.SY6x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY6x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY6x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem69.DataValue = "J"
        ValueListItem69.DisplayText = "Ja"
        ValueListItem70.DataValue = "N"
        ValueListItem70.DisplayText = "Nein"
        Me.SY6x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem69, ValueListItem70})
        Me.SY6x5.LimitToList = True
        Me.SY6x5.Location = New System.Drawing.Point(350, 25)
        Me.SY6x5.MaxLength = 3
        Me.SY6x5.Name = "SY6x5"
        Me.SY6x5.Size = New System.Drawing.Size(66, 20)
        Me.SY6x5.TabIndex = 154
        Me.SY6x5.ValueMember = "Ausgabe"
        '
        'UltraLabel143
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.UltraLabel143.Appearance = Appearance63
        Me.UltraLabel143.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel143.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel143.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel143.Name = "UltraLabel143"
        Me.UltraLabel143.Size = New System.Drawing.Size(331, 20)
        Me.UltraLabel143.TabIndex = 155
        Me.UltraLabel143.Text = "Projektnummern automatisch vergeben"
        '
        'SY1x6
        '
        Me.SY1x6.AutoSize = False
        Me.SY1x6.DisplayMember = ""
        Me.SY1x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY1x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY1x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem71.DataValue = "J"
        ValueListItem71.DisplayText = "Ja"
        ValueListItem72.DataValue = "N"
        ValueListItem72.DisplayText = "Nein"
        Me.SY1x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem71, ValueListItem72})
        Me.SY1x6.LimitToList = True
        Me.SY1x6.Location = New System.Drawing.Point(350, 73)
        Me.SY1x6.MaxLength = 3
        Me.SY1x6.Name = "SY1x6"
        Me.SY1x6.Size = New System.Drawing.Size(66, 20)
        Me.SY1x6.TabIndex = 11
        Me.SY1x6.ValueMember = "Ausgabe"
        '
        'UltraLabel130
        '
        Appearance645.TextVAlignAsString = "Middle"
        Me.UltraLabel130.Appearance = Appearance645
        Me.UltraLabel130.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel130.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel130.Location = New System.Drawing.Point(9, 73)
        Me.UltraLabel130.Name = "UltraLabel130"
        Me.UltraLabel130.Size = New System.Drawing.Size(331, 20)
        Me.UltraLabel130.TabIndex = 153
        Me.UltraLabel130.Text = "Kennzahlen manuell eingeben"
        '
        'Ultralabel16
        '
        Appearance643.TextVAlignAsString = "Middle"
        Me.Ultralabel16.Appearance = Appearance643
        Me.Ultralabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Ultralabel16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ultralabel16.Location = New System.Drawing.Point(9, 49)
        Me.Ultralabel16.Name = "Ultralabel16"
        Me.Ultralabel16.Size = New System.Drawing.Size(332, 20)
        Me.Ultralabel16.TabIndex = 44
        Me.Ultralabel16.Text = "Erweiterte Berechtigungen für Projekte"
        '
        'SY2x1
        '
        Me.SY2x1.AutoSize = False
        Me.SY2x1.DisplayMember = ""
        Me.SY2x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY2x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY2x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem73.DataValue = "N"
        ValueListItem73.DisplayText = "Nein"
        ValueListItem74.DataValue = "J"
        ValueListItem74.DisplayText = "Benutzer"
        ValueListItem75.DataValue = "B"
        ValueListItem75.DisplayText = "Bereich"
        Me.SY2x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem73, ValueListItem74, ValueListItem75})
        Me.SY2x1.LimitToList = True
        Me.SY2x1.Location = New System.Drawing.Point(350, 49)
        Me.SY2x1.MaxLength = 3
        Me.SY2x1.Name = "SY2x1"
        Me.SY2x1.Size = New System.Drawing.Size(116, 20)
        Me.SY2x1.TabIndex = 10
        Me.SY2x1.ValueMember = "Ausgabe"
        '
        'UltraGroupBox4
        '
        Appearance15.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox4.Appearance = Appearance15
        Me.UltraGroupBox4.Controls.Add(Me.SY9x3)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel153)
        Me.UltraGroupBox4.Controls.Add(Me.VK0x5)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel127)
        Me.UltraGroupBox4.Controls.Add(Me.cmdBerechnen)
        Me.UltraGroupBox4.Controls.Add(Me.VK4x4)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel63)
        Me.UltraGroupBox4.Controls.Add(Me.VK4x3)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel62)
        Me.UltraGroupBox4.Controls.Add(Me.VK3z2)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel54)
        Me.UltraGroupBox4.Controls.Add(Me.VK0x4)
        Me.UltraGroupBox4.Controls.Add(Me.VK0x3)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel30)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel26)
        Me.UltraGroupBox4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox4.HeaderAppearance = Appearance16
        Me.UltraGroupBox4.Location = New System.Drawing.Point(20, 175)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(665, 205)
        Me.UltraGroupBox4.TabIndex = 1
        Me.UltraGroupBox4.Text = "Einheiten / Verkaufsstatus"
        Me.UltraGroupBox4.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'SY9x3
        '
        Me.SY9x3.AutoSize = False
        Me.SY9x3.DisplayMember = ""
        Me.SY9x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY9x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY9x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem76.DataValue = "J"
        ValueListItem76.DisplayText = "Ja"
        ValueListItem77.DataValue = "N"
        ValueListItem77.DisplayText = "Nein"
        Me.SY9x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem76, ValueListItem77})
        Me.SY9x3.LimitToList = True
        Me.SY9x3.Location = New System.Drawing.Point(350, 169)
        Me.SY9x3.MaxLength = 3
        Me.SY9x3.Name = "SY9x3"
        Me.SY9x3.Size = New System.Drawing.Size(66, 20)
        Me.SY9x3.TabIndex = 85
        Me.SY9x3.ValueMember = "Ausgabe"
        '
        'UltraLabel153
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel153.Appearance = Appearance5
        Me.UltraLabel153.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel153.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel153.Location = New System.Drawing.Point(9, 169)
        Me.UltraLabel153.Name = "UltraLabel153"
        Me.UltraLabel153.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel153.TabIndex = 86
        Me.UltraLabel153.Text = "Email, wenn reservierte Tops verkauft werden?"
        '
        'VK0x5
        '
        Me.VK0x5.AutoSize = False
        Me.VK0x5.DisplayMember = ""
        Me.VK0x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.VK0x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.VK0x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem78.DataValue = "J"
        ValueListItem78.DisplayText = "Ja"
        ValueListItem79.DataValue = "N"
        ValueListItem79.DisplayText = "Nein"
        Me.VK0x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem78, ValueListItem79})
        Me.VK0x5.LimitToList = True
        Me.VK0x5.Location = New System.Drawing.Point(350, 25)
        Me.VK0x5.MaxLength = 3
        Me.VK0x5.Name = "VK0x5"
        Me.VK0x5.Size = New System.Drawing.Size(66, 20)
        Me.VK0x5.TabIndex = 81
        Me.VK0x5.ValueMember = "Ausgabe"
        '
        'UltraLabel127
        '
        Appearance123.TextVAlignAsString = "Middle"
        Me.UltraLabel127.Appearance = Appearance123
        Me.UltraLabel127.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel127.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel127.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel127.Name = "UltraLabel127"
        Me.UltraLabel127.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel127.TabIndex = 82
        Me.UltraLabel127.Text = "Mängel zu Einheit in eigenem Tab anzeigen ?"
        '
        'cmdBerechnen
        '
        Me.cmdBerechnen.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdBerechnen.Location = New System.Drawing.Point(546, 73)
        Me.cmdBerechnen.Name = "cmdBerechnen"
        Me.cmdBerechnen.Size = New System.Drawing.Size(102, 48)
        Me.cmdBerechnen.TabIndex = 80
        Me.cmdBerechnen.Text = "Nettopreise neu berechnen"
        Me.cmdBerechnen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'VK4x4
        '
        Me.VK4x4.AutoSize = False
        Me.VK4x4.DisplayMember = ""
        Me.VK4x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
    End Sub

#End Region


End Class
