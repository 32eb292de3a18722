Partial Class Programmoptionen
    Inherits Programmoptionen_Basis

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim Appearance240 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem475 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem476 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance241 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem477 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem478 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance242 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem479 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem480 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance243 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem481 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem482 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance244 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem483 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem484 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem485 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance245 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem486 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem487 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance246 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem488 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem489 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance247 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem490 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem491 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance248 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem492 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem493 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance249 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem494 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem495 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem496 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem497 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem498 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance250 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem499 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem500 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem501 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance251 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance252 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance253 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem502 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem503 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance254 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem504 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem505 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance255 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem506 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem507 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance256 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem508 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem509 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance257 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem510 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem511 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance258 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance259 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem512 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem513 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance260 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance261 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem514 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem515 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance262 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance263 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem516 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem517 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance264 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance265 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance266 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraGroupBox25.Controls.Add(Me.UltraLabel125)
        Me.UltraGroupBox25.Controls.Add(Me.KM6x4)
        Me.UltraGroupBox25.Controls.Add(Me.UltraLabel109)
        Me.UltraGroupBox25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance240.FontData.BoldAsString = "True"
        Appearance240.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox25.HeaderAppearance = Appearance240
        Me.UltraGroupBox25.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox25.Name = "UltraGroupBox25"
        Me.UltraGroupBox25.Size = New System.Drawing.Size(665, 400)
        Me.UltraGroupBox25.TabIndex = 3
        Me.UltraGroupBox25.Text = "Eingangsrechnungen / Zahlungsfreigabe (2)"
        Me.UltraGroupBox25.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Standard
        '
        'KM5x6
        '
        Me.KM5x6.AutoSize = False
        Me.KM5x6.DisplayMember = ""
        Me.KM5x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.KM5x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM5x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem475.DataValue = "J"
        ValueListItem475.DisplayText = "Ja"
        ValueListItem476.DataValue = "N"
        ValueListItem476.DisplayText = "Nein"
        Me.KM5x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem475, ValueListItem476})
        Me.KM5x6.LimitToList = True
        Me.KM5x6.Location = New System.Drawing.Point(350, 156)
        Me.KM5x6.MaxLength = 3
        Me.KM5x6.Name = "KM5x6"
        Me.KM5x6.Size = New System.Drawing.Size(66, 20)
        Me.KM5x6.TabIndex = 5
        Me.KM5x6.ValueMember = "Ausgabe"
        '
        'UltraLabel178
        '
        Appearance241.TextVAlignAsString = "Middle"
        Me.UltraLabel178.Appearance = Appearance241
        Me.UltraLabel178.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel178.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel178.Location = New System.Drawing.Point(9, 156)
        Me.UltraLabel178.Name = "UltraLabel178"
        Me.UltraLabel178.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel178.TabIndex = 118
        Me.UltraLabel178.Text = "Auszahlung Haftrücklass auch ohne Haftbrief möglich?"
        '
        'KM8x6
        '
        Me.KM8x6.AutoSize = False
        Me.KM8x6.DisplayMember = ""
        Me.KM8x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.KM8x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM8x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem477.DataValue = "J"
        ValueListItem477.DisplayText = "Ja"
        ValueListItem478.DataValue = "N"
        ValueListItem478.DisplayText = "Nein"
        Me.KM8x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem477, ValueListItem478})
        Me.KM8x6.LimitToList = True
        Me.KM8x6.Location = New System.Drawing.Point(350, 234)
        Me.KM8x6.MaxLength = 3
        Me.KM8x6.Name = "KM8x6"
        Me.KM8x6.Size = New System.Drawing.Size(66, 20)
        Me.KM8x6.TabIndex = 8
        Me.KM8x6.ValueMember = "Ausgabe"
        '
        'UltraLabel171
        '
        Appearance242.TextVAlignAsString = "Middle"
        Me.UltraLabel171.Appearance = Appearance242
        Me.UltraLabel171.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel171.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel171.Location = New System.Drawing.Point(9, 234)
        Me.UltraLabel171.Name = "UltraLabel171"
        Me.UltraLabel171.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel171.TabIndex = 116
        Me.UltraLabel171.Text = "Eingangsrechnungsbuch mit Barcodeverarbeitung?"
        '
        'KM4x6
        '
        Me.KM4x6.AutoSize = False
        Me.KM4x6.DisplayMember = ""
        Me.KM4x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.KM4x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM4x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem479.DataValue = "J"
        ValueListItem479.DisplayText = "Ja"
        ValueListItem480.DataValue = "N"
        ValueListItem480.DisplayText = "Nein"
        Me.KM4x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem479, ValueListItem480})
        Me.KM4x6.LimitToList = True
        Me.KM4x6.Location = New System.Drawing.Point(350, 208)
        Me.KM4x6.MaxLength = 3
        Me.KM4x6.Name = "KM4x6"
        Me.KM4x6.Size = New System.Drawing.Size(66, 20)
        Me.KM4x6.TabIndex = 7
        Me.KM4x6.ValueMember = "Ausgabe"
        '
        'UltraLabel158
        '
        Appearance243.TextVAlignAsString = "Middle"
        Me.UltraLabel158.Appearance = Appearance243
        Me.UltraLabel158.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel158.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel158.Location = New System.Drawing.Point(9, 208)
        Me.UltraLabel158.Name = "UltraLabel158"
        Me.UltraLabel158.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel158.TabIndex = 114
        Me.UltraLabel158.Text = "Weiterverrechnungen / Gegenbelastungen verwalten?"
        '
        'KM7x4
        '
        Me.KM7x4.AutoSize = False
        Me.KM7x4.DisplayMember = ""
        Me.KM7x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.KM7x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM7x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem481.DataValue = "J"
        ValueListItem481.DisplayText = "Ja"
        ValueListItem482.DataValue = "N"
        ValueListItem482.DisplayText = "Nein"
        Me.KM7x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem481, ValueListItem482})
        Me.KM7x4.LimitToList = True
        Me.KM7x4.Location = New System.Drawing.Point(573, 351)
        Me.KM7x4.MaxLength = 3
        Me.KM7x4.Name = "KM7x4"
        Me.KM7x4.Size = New System.Drawing.Size(66, 20)
        Me.KM7x4.TabIndex = 111
        Me.KM7x4.ValueMember = "Ausgabe"
        Me.KM7x4.Visible = False
        '
        'UltraLabel156
        '
        Appearance244.TextVAlignAsString = "Middle"
        Me.UltraLabel156.Appearance = Appearance244
        Me.UltraLabel156.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel156.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel156.Location = New System.Drawing.Point(232, 351)
        Me.UltraLabel156.Name = "UltraLabel156"
        Me.UltraLabel156.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel156.TabIndex = 112
        Me.UltraLabel156.Text = "Benutzer bei 'Prüfen' bzw. 'Freigeben' aktualisieren?"
        Me.UltraLabel156.Visible = False
        '
        'KM3x4
        '
        Me.KM3x4.AutoSize = False
        Me.KM3x4.DisplayMember = ""
        Me.KM3x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.KM3x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM3x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem483.DataValue = "J"
        ValueListItem483.DisplayText = "Ja"
        ValueListItem484.DataValue = "N"
        ValueListItem484.DisplayText = "Nein"
        ValueListItem485.DataValue = "F"
        ValueListItem485.DisplayText = "bei Freigabe FIBU"
        Me.KM3x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem483, ValueListItem484, ValueListItem485})
        Me.KM3x4.LimitToList = True
        Me.KM3x4.Location = New System.Drawing.Point(350, 182)
        Me.KM3x4.MaxLength = 3
        Me.KM3x4.Name = "KM3x4"
        Me.KM3x4.Size = New System.Drawing.Size(166, 20)
        Me.KM3x4.TabIndex = 6
        Me.KM3x4.ValueMember = "Ausgabe"
        '
        'UltraLabel114
        '
        Appearance245.TextVAlignAsString = "Middle"
        Me.UltraLabel114.Appearance = Appearance245
        Me.UltraLabel114.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel114.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel114.Location = New System.Drawing.Point(9, 182)
        Me.UltraLabel114.Name = "UltraLabel114"
        Me.UltraLabel114.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel114.TabIndex = 109
        Me.UltraLabel114.Text = "Zahlungsfreigabe im PDF-Format erstellen?"
        '
        'KM3x5
        '
        Me.KM3x5.AutoSize = False
        Me.KM3x5.DisplayMember = ""
        Me.KM3x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.KM3x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM3x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem486.DataValue = "J"
        ValueListItem486.DisplayText = "Ja"
        ValueListItem487.DataValue = "N"
        ValueListItem487.DisplayText = "Nein"
        Me.KM3x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem486, ValueListItem487})
        Me.KM3x5.LimitToList = True
        Me.KM3x5.Location = New System.Drawing.Point(573, 325)
        Me.KM3x5.MaxLength = 3
        Me.KM3x5.Name = "KM3x5"
        Me.KM3x5.Size = New System.Drawing.Size(66, 20)
        Me.KM3x5.TabIndex = 107
        Me.KM3x5.ValueMember = "Ausgabe"
        Me.KM3x5.Visible = False
        '
        'UltraLabel149
        '
        Appearance246.TextVAlignAsString = "Middle"
        Me.UltraLabel149.Appearance = Appearance246
        Me.UltraLabel149.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel149.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel149.Location = New System.Drawing.Point(232, 325)
        Me.UltraLabel149.Name = "UltraLabel149"
        Me.UltraLabel149.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel149.TabIndex = 108
        Me.UltraLabel149.Text = "Benutzer für 'ER prüfen' automatisch aktualisieren?"
        Me.UltraLabel149.Visible = False
        '
        'KM1x5
        '
        Me.KM1x5.AutoSize = False
        Me.KM1x5.DisplayMember = ""
        Me.KM1x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.KM1x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM1x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem488.DataValue = "J"
        ValueListItem488.DisplayText = "Ja"
        ValueListItem489.DataValue = "N"
        ValueListItem489.DisplayText = "Nein"
        Me.KM1x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem488, ValueListItem489})
        Me.KM1x5.LimitToList = True
        Me.KM1x5.Location = New System.Drawing.Point(350, 52)
        Me.KM1x5.MaxLength = 3
        Me.KM1x5.Name = "KM1x5"
        Me.KM1x5.Size = New System.Drawing.Size(66, 20)
        Me.KM1x5.TabIndex = 1
        Me.KM1x5.ValueMember = "Ausgabe"
        '
        'UltraLabel144
        '
        Appearance247.TextVAlignAsString = "Middle"
        Me.UltraLabel144.Appearance = Appearance247
        Me.UltraLabel144.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel144.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel144.Location = New System.Drawing.Point(9, 52)
        Me.UltraLabel144.Name = "UltraLabel144"
        Me.UltraLabel144.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel144.TabIndex = 103
        Me.UltraLabel144.Text = "Freigabebeleg erforderlich für Funktion 'ER Prüfen'?"
        '
        'KM6x6
        '
        Me.KM6x6.AutoSize = False
        Me.KM6x6.DisplayMember = ""
        Me.KM6x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.KM6x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM6x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem490.DataValue = "J"
        ValueListItem490.DisplayText = "Ja"
        ValueListItem491.DataValue = "N"
        ValueListItem491.DisplayText = "Nein"
        Me.KM6x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem490, ValueListItem491})
        Me.KM6x6.LimitToList = True
        Me.KM6x6.Location = New System.Drawing.Point(350, 130)
        Me.KM6x6.MaxLength = 3
        Me.KM6x6.Name = "KM6x6"
        Me.KM6x6.Size = New System.Drawing.Size(66, 20)
        Me.KM6x6.TabIndex = 4
        Me.KM6x6.ValueMember = "Ausgabe"
        '
        'UltraLabel139
        '
        Appearance248.TextVAlignAsString = "Middle"
        Me.UltraLabel139.Appearance = Appearance248
        Me.UltraLabel139.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel139.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel139.Location = New System.Drawing.Point(9, 130)
        Me.UltraLabel139.Name = "UltraLabel139"
        Me.UltraLabel139.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel139.TabIndex = 101
        Me.UltraLabel139.Text = "Haftrücklässe mit Pelvetor verwalten?"
        '
        'KM6x5
        '
        Me.KM6x5.AutoSize = False
        Me.KM6x5.DisplayMember = ""
        Me.KM6x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.KM6x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM6x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem492.DataValue = "J"
        ValueListItem492.DisplayText = "Ja"
        ValueListItem493.DataValue = "N"
        ValueListItem493.DisplayText = "Nein"
        Me.KM6x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem492, ValueListItem493})
        Me.KM6x5.LimitToList = True
        Me.KM6x5.Location = New System.Drawing.Point(350, 104)
        Me.KM6x5.MaxLength = 3
        Me.KM6x5.Name = "KM6x5"
        Me.KM6x5.Size = New System.Drawing.Size(66, 20)
        Me.KM6x5.TabIndex = 3
        Me.KM6x5.ValueMember = "Ausgabe"
        '
        'UltraLabel135
        '
        Appearance249.TextVAlignAsString = "Middle"
        Me.UltraLabel135.Appearance = Appearance249
        Me.UltraLabel135.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel135.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel135.Location = New System.Drawing.Point(9, 104)
        Me.UltraLabel135.Name = "UltraLabel135"
        Me.UltraLabel135.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel135.TabIndex = 99
        Me.UltraLabel135.Text = """Zahlungsavis"" nach Freigabe FIBU aktivieren?"
        '
        'KM2x4
        '
        Me.KM2x4.AutoSize = False
        Me.KM2x4.DisplayMember = ""
        Me.KM2x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.KM2x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM2x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem494.DataValue = "1"
        ValueListItem494.DisplayText = "Zahlungsfreigabe-Beleg"
        ValueListItem495.DataValue = "4"
        ValueListItem495.DisplayText = "geprüft + freigegeben"
        ValueListItem496.DataValue = "2"
        ValueListItem496.DisplayText = "Übergabe ELBA / FIBU"
        ValueListItem497.DataValue = "3"
        ValueListItem497.DisplayText = "durch FIBU"
        ValueListItem498.DataValue = "N"
        ValueListItem498.DisplayText = "Nein"
        Me.KM2x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem494, ValueListItem495, ValueListItem496, ValueListItem497, ValueListItem498})
        Me.KM2x4.LimitToList = True
        Me.KM2x4.Location = New System.Drawing.Point(350, 78)
        Me.KM2x4.MaxLength = 3
        Me.KM2x4.Name = "KM2x4"
        Me.KM2x4.Size = New System.Drawing.Size(166, 20)
        Me.KM2x4.TabIndex = 2
        Me.KM2x4.ValueMember = "Ausgabe"
        '
        'UltraLabel125
        '
        Appearance250.TextVAlignAsString = "Middle"
        Me.UltraLabel125.Appearance = Appearance250
        Me.UltraLabel125.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel125.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel125.Location = New System.Drawing.Point(9, 78)
        Me.UltraLabel125.Name = "UltraLabel125"
        Me.UltraLabel125.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel125.TabIndex = 97
        Me.UltraLabel125.Text = "Kennzeichen 'bezahlt' für Rechnung automatisch setzen?"
        '
        'KM6x4
        '
        Me.KM6x4.AutoSize = False
        Me.KM6x4.DisplayMember = ""
        Me.KM6x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.KM6x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM6x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem499.DataValue = "N"
        ValueListItem499.DisplayText = "Nein"
        ValueListItem500.DataValue = "J"
        ValueListItem500.DisplayText = "nur Freigabe"
        ValueListItem501.DataValue = "2"
        ValueListItem501.DisplayText = "Prüfung + Freigabe"
        Me.KM6x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem499, ValueListItem500, ValueListItem501})
        Me.KM6x4.LimitToList = True
        Me.KM6x4.Location = New System.Drawing.Point(350, 26)
        Me.KM6x4.MaxLength = 3
        Me.KM6x4.Name = "KM6x4"
        Me.KM6x4.Size = New System.Drawing.Size(166, 20)
        Me.KM6x4.TabIndex = 0
        Me.KM6x4.ValueMember = "Ausgabe"
        '
        'UltraLabel109
        '
        Appearance251.TextVAlignAsString = "Middle"
        Me.UltraLabel109.Appearance = Appearance251
        Me.UltraLabel109.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel109.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel109.Location = New System.Drawing.Point(9, 26)
        Me.UltraLabel109.Name = "UltraLabel109"
        Me.UltraLabel109.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel109.TabIndex = 74
        Me.UltraLabel109.Text = "Eigene Freigabe für Buchhaltung bzw. E-Banking"
        '
        'UltraTabPageControl17
        '
        Me.UltraTabPageControl17.Controls.Add(Me.UltraGroupBox18)
        Me.UltraTabPageControl17.Controls.Add(Me.UltraLabel113)
        Me.UltraTabPageControl17.Controls.Add(Me.MNGx1)
        Me.UltraTabPageControl17.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl17.Name = "UltraTabPageControl17"
        Me.UltraTabPageControl17.Size = New System.Drawing.Size(713, 428)
        '
        'UltraGroupBox18
        '
        Appearance252.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox18.Appearance = Appearance252
        Me.UltraGroupBox18.Controls.Add(Me.MNGx6)
        Me.UltraGroupBox18.Controls.Add(Me.UltraLabel155)
        Me.UltraGroupBox18.Controls.Add(Me.MNGx5)
        Me.UltraGroupBox18.Controls.Add(Me.UltraLabel154)
        Me.UltraGroupBox18.Controls.Add(Me.MNGx4)
        Me.UltraGroupBox18.Controls.Add(Me.UltraLabel152)
        Me.UltraGroupBox18.Controls.Add(Me.MNGx3)
        Me.UltraGroupBox18.Controls.Add(Me.UltraLabel151)
        Me.UltraGroupBox18.Controls.Add(Me.MNGx2)
        Me.UltraGroupBox18.Controls.Add(Me.UltraLabel145)
        Me.UltraGroupBox18.Controls.Add(Me.UltraLabel111)
        Me.UltraGroupBox18.Controls.Add(Me.SY7m1)
        Me.UltraGroupBox18.Controls.Add(Me.SY7x2)
        Me.UltraGroupBox18.Controls.Add(Me.UltraLabel83)
        Me.UltraGroupBox18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance253.FontData.BoldAsString = "True"
        Appearance253.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox18.HeaderAppearance = Appearance253
        Me.UltraGroupBox18.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox18.Name = "UltraGroupBox18"
        Me.UltraGroupBox18.Size = New System.Drawing.Size(665, 216)
        Me.UltraGroupBox18.TabIndex = 82
        Me.UltraGroupBox18.Text = "Mängelverwaltung"
        Me.UltraGroupBox18.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Standard
        '
        'MNGx6
        '
        Me.MNGx6.AutoSize = False
        Me.MNGx6.DisplayMember = ""
        Me.MNGx6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.MNGx6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.MNGx6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem502.DataValue = "J"
        ValueListItem502.DisplayText = "Ja"
        ValueListItem503.DataValue = "N"
        ValueListItem503.DisplayText = "Nein"
        Me.MNGx6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem502, ValueListItem503})
        Me.MNGx6.LimitToList = True
        Me.MNGx6.Location = New System.Drawing.Point(350, 181)
        Me.MNGx6.MaxLength = 3
        Me.MNGx6.Name = "MNGx6"
        Me.MNGx6.Size = New System.Drawing.Size(66, 20)
        Me.MNGx6.TabIndex = 63
        Me.MNGx6.ValueMember = "Ausgabe"
        '
        'UltraLabel155
        '
        Appearance254.TextVAlignAsString = "Middle"
        Me.UltraLabel155.Appearance = Appearance254
        Me.UltraLabel155.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel155.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel155.Location = New System.Drawing.Point(9, 181)
        Me.UltraLabel155.Name = "UltraLabel155"
        Me.UltraLabel155.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel155.TabIndex = 64
        Me.UltraLabel155.Text = "Erweiterte Version Mängelbearbeitung aktivieren?"
        '
        'MNGx5
        '
        Me.MNGx5.AutoSize = False
        Me.MNGx5.DisplayMember = ""
        Me.MNGx5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.MNGx5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.MNGx5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem504.DataValue = "J"
        ValueListItem504.DisplayText = "Ja"
        ValueListItem505.DataValue = "N"
        ValueListItem505.DisplayText = "Nein"
        Me.MNGx5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem504, ValueListItem505})
        Me.MNGx5.LimitToList = True
        Me.MNGx5.Location = New System.Drawing.Point(350, 155)
        Me.MNGx5.MaxLength = 3
        Me.MNGx5.Name = "MNGx5"
        Me.MNGx5.Size = New System.Drawing.Size(66, 20)
        Me.MNGx5.TabIndex = 61
        Me.MNGx5.ValueMember = "Ausgabe"
        '
        'UltraLabel154
        '
        Appearance255.TextVAlignAsString = "Middle"
        Me.UltraLabel154.Appearance = Appearance255
        Me.UltraLabel154.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel154.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel154.Location = New System.Drawing.Point(9, 155)
        Me.UltraLabel154.Name = "UltraLabel154"
        Me.UltraLabel154.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel154.TabIndex = 62
        Me.UltraLabel154.Text = "Eigenes Feld für Status verwalten?"
        '
        'MNGx4
        '
        Me.MNGx4.AutoSize = False
        Me.MNGx4.DisplayMember = ""
        Me.MNGx4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.MNGx4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.MNGx4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem506.DataValue = "J"
        ValueListItem506.DisplayText = "Ja"
        ValueListItem507.DataValue = "N"
        ValueListItem507.DisplayText = "Nein"
        Me.MNGx4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem506, ValueListItem507})
        Me.MNGx4.LimitToList = True
        Me.MNGx4.Location = New System.Drawing.Point(350, 51)
        Me.MNGx4.MaxLength = 3
        Me.MNGx4.Name = "MNGx4"
        Me.MNGx4.Size = New System.Drawing.Size(66, 20)
        Me.MNGx4.TabIndex = 59
        Me.MNGx4.ValueMember = "Ausgabe"
        '
        'UltraLabel152
        '
        Appearance256.TextVAlignAsString = "Middle"
        Me.UltraLabel152.Appearance = Appearance256
        Me.UltraLabel152.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel152.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel152.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel152.Name = "UltraLabel152"
        Me.UltraLabel152.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel152.TabIndex = 60
        Me.UltraLabel152.Text = "Mängel farbig darstellen (neu=gelb, fällig=rot) ?"
        '
        'MNGx3
        '
        Me.MNGx3.AutoSize = False
        Me.MNGx3.DisplayMember = ""
        Me.MNGx3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.MNGx3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.MNGx3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem508.DataValue = "J"
        ValueListItem508.DisplayText = "Ja"
        ValueListItem509.DataValue = "N"
        ValueListItem509.DisplayText = "Nein"
        Me.MNGx3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem508, ValueListItem509})
        Me.MNGx3.LimitToList = True
        Me.MNGx3.Location = New System.Drawing.Point(350, 129)
        Me.MNGx3.MaxLength = 3
        Me.MNGx3.Name = "MNGx3"
        Me.MNGx3.Size = New System.Drawing.Size(66, 20)
        Me.MNGx3.TabIndex = 57
        Me.MNGx3.ValueMember = "Ausgabe"
        '
        'UltraLabel151
        '
        Appearance257.TextVAlignAsString = "Middle"
        Me.UltraLabel151.Appearance = Appearance257
        Me.UltraLabel151.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel151.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel151.Location = New System.Drawing.Point(9, 129)
        Me.UltraLabel151.Name = "UltraLabel151"
        Me.UltraLabel151.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel151.TabIndex = 58
        Me.UltraLabel151.Text = "Details zu Lage, Geschoss, Raum verwalten?"
        '
        'MNGx2
        '
        Me.MNGx2.AutoSize = False
        Me.MNGx2.DisplayMember = ""
        Me.MNGx2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.MNGx2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.MNGx2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem510.DataValue = "J"
        ValueListItem510.DisplayText = "Ja"
        ValueListItem511.DataValue = "N"
        ValueListItem511.DisplayText = "Nein"
        Me.MNGx2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem510, ValueListItem511})
        Me.MNGx2.LimitToList = True
        Me.MNGx2.Location = New System.Drawing.Point(350, 25)
        Me.MNGx2.MaxLength = 3
        Me.MNGx2.Name = "MNGx2"
        Me.MNGx2.Size = New System.Drawing.Size(66, 20)
        Me.MNGx2.TabIndex = 3
        Me.MNGx2.ValueMember = "Ausgabe"
        '
        'UltraLabel145
        '
        Appearance258.TextVAlignAsString = "Middle"
        Me.UltraLabel145.Appearance = Appearance258
        Me.UltraLabel145.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel145.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel145.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel145.Name = "UltraLabel145"
        Me.UltraLabel145.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel145.TabIndex = 56
        Me.UltraLabel145.Text = "Mängel-Id manuell verwalten?"
        '
        'UltraLabel111
        '
        Appearance259.TextVAlignAsString = "Middle"
        Me.UltraLabel111.Appearance = Appearance259
        Me.UltraLabel111.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel111.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel111.Location = New System.Drawing.Point(9, 103)
        Me.UltraLabel111.Name = "UltraLabel111"
        Me.UltraLabel111.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel111.TabIndex = 51
        Me.UltraLabel111.Text = "Betreff für Email   (&&P=Projekt, &&T=Top, &&K=Käufer)"
        '
        'SY7m1
        '
        Me.SY7m1.AutoSize = False
        Me.SY7m1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.SY7m1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SY7m1.Location = New System.Drawing.Point(350, 103)
        Me.SY7m1.MaxLength = 100
        Me.SY7m1.Name = "SY7m1"
        Me.SY7m1.Size = New System.Drawing.Size(300, 20)
        Me.SY7m1.TabIndex = 5
        '
        'SY7x2
        '
        Me.SY7x2.AutoSize = False
        Me.SY7x2.DisplayMember = ""
        Me.SY7x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.SY7x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY7x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem512.DataValue = "J"
        ValueListItem512.DisplayText = "Ja"
        ValueListItem513.DataValue = "N"
        ValueListItem513.DisplayText = "Nein"
        Me.SY7x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem512, ValueListItem513})
        Me.SY7x2.LimitToList = True
        Me.SY7x2.Location = New System.Drawing.Point(350, 77)
        Me.SY7x2.MaxLength = 3
        Me.SY7x2.Name = "SY7x2"
        Me.SY7x2.Size = New System.Drawing.Size(66, 20)
        Me.SY7x2.TabIndex = 4
        Me.SY7x2.ValueMember = "Ausgabe"
        '
        'UltraLabel83
        '
        Appearance260.TextVAlignAsString = "Middle"
        Me.UltraLabel83.Appearance = Appearance260
        Me.UltraLabel83.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel83.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel83.Location = New System.Drawing.Point(9, 77)
        Me.UltraLabel83.Name = "UltraLabel83"
        Me.UltraLabel83.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel83.TabIndex = 50
        Me.UltraLabel83.Text = "Zuständige(n) bei Neuanlage per Email benachrichten?"
        '
        'UltraLabel113
        '
        Appearance261.TextVAlignAsString = "Middle"
        Me.UltraLabel113.Appearance = Appearance261
        Me.UltraLabel113.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel113.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel113.Location = New System.Drawing.Point(29, 291)
        Me.UltraLabel113.Name = "UltraLabel113"
        Me.UltraLabel113.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel113.TabIndex = 54
        Me.UltraLabel113.Text = "Kennzeichen ""erledigt"" gesondert verwalten?"
        Me.UltraLabel113.Visible = False
        '
        'MNGx1
        '
        Me.MNGx1.AutoSize = False
        Me.MNGx1.DisplayMember = ""
        Me.MNGx1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.MNGx1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.MNGx1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem514.DataValue = "J"
        ValueListItem514.DisplayText = "Ja"
        ValueListItem515.DataValue = "N"
        ValueListItem515.DisplayText = "Nein"
        Me.MNGx1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem514, ValueListItem515})
        Me.MNGx1.LimitToList = True
        Me.MNGx1.Location = New System.Drawing.Point(370, 291)
        Me.MNGx1.MaxLength = 3
        Me.MNGx1.Name = "MNGx1"
        Me.MNGx1.Size = New System.Drawing.Size(66, 20)
        Me.MNGx1.TabIndex = 6
        Me.MNGx1.ValueMember = "Ausgabe"
        Me.MNGx1.Visible = False
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox16)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox8)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraGroupBox7)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(713, 428)
        '
        'UltraGroupBox16
        '
        Appearance262.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox16.Appearance = Appearance262
        Me.UltraGroupBox16.Controls.Add(Me.OL1x4)
        Me.UltraGroupBox16.Controls.Add(Me.UltraLabel56)
        Me.UltraGroupBox16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance263.FontData.BoldAsString = "True"
        Appearance263.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox16.HeaderAppearance = Appearance263
        Me.UltraGroupBox16.Location = New System.Drawing.Point(20, 235)
        Me.UltraGroupBox16.Name = "UltraGroupBox16"
        Me.UltraGroupBox16.Size = New System.Drawing.Size(665, 60)
        Me.UltraGroupBox16.TabIndex = 78
        Me.UltraGroupBox16.Text = "MAPI-Control"
        Me.UltraGroupBox16.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Standard
        '
        'OL1x4
        '
        Me.OL1x4.AutoSize = False
        Me.OL1x4.DisplayMember = ""
        Me.OL1x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.OL1x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.OL1x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem516.DataValue = "J"
        ValueListItem516.DisplayText = "Ja"
        ValueListItem517.DataValue = "N"
        ValueListItem517.DisplayText = "Nein"
        Me.OL1x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem516, ValueListItem517})
        Me.OL1x4.LimitToList = True
        Me.OL1x4.Location = New System.Drawing.Point(350, 25)
        Me.OL1x4.MaxLength = 3
        Me.OL1x4.Name = "OL1x4"
        Me.OL1x4.Size = New System.Drawing.Size(66, 20)
        Me.OL1x4.TabIndex = 4
        Me.OL1x4.ValueMember = "Ausgabe"
        '
        'UltraLabel56
        '
        Appearance264.ForeColor = System.Drawing.Color.MediumBlue
        Appearance264.TextVAlignAsString = "Middle"
        Me.UltraLabel56.Appearance = Appearance264
        Me.UltraLabel56.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel56.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel56.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel56.Name = "UltraLabel56"
        Me.UltraLabel56.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel56.TabIndex = 50
        Me.UltraLabel56.Text = "E-Mails beim Erstellen in Entwürfe sichern?"
        '
        'UltraGroupBox8
        '
        Appearance265.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox8.Appearance = Appearance265
        Me.UltraGroupBox8.Controls.Add(Me.SY2x6)
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel132)
        Me.UltraGroupBox8.Controls.Add(Me.OL1x2)
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox8.Controls.Add(Me.OL1x3)
        Me.UltraGroupBox8.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance266.FontData.BoldAsString = "True"
        Appearance266.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox8.HeaderAppearance = Appearance266
        Me.UltraGroupBox8.Location = New System.Drawing.Point(20, 104)
        Me.UltraGroupBox8.Name = "UltraGroupBox8"
        Me.UltraGroupBox8.Size = New System.Drawing.Size(665, 106)
        Me.UltraGroupBox8.TabIndex = 77
        Me.UltraGroupBox8.Text = "Schnittstelle zu Outlook"
        Me.UltraGroupBox8.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Standard
        '
        'SY2x6
        '
        Me.SY2x6.AutoSize = False
        Me.SY2x6.DisplayMember = ""
        Me.SY2x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
    End Sub

End Class
