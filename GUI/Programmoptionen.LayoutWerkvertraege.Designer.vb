Partial Class Programmoptionen
    Inherits Programmoptionen_Basis

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem37 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem38 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem43 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem44 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.KM6x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "J"
        ValueListItem1.DisplayText = "Ja"
        ValueListItem2.DataValue = "N"
        ValueListItem2.DisplayText = "Nein"
        Me.KM6x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.KM6x1.LimitToList = True
        Me.KM6x1.Location = New System.Drawing.Point(350, 182)
        Me.KM6x1.MaxLength = 3
        Me.KM6x1.Name = "KM6x1"
        Me.KM6x1.Size = New System.Drawing.Size(66, 20)
        Me.KM6x1.TabIndex = 6
        Me.KM6x1.ValueMember = "Ausgabe"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel85.Appearance = Appearance1
        Me.UltraLabel85.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel85.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel85.Location = New System.Drawing.Point(9, 182)
        Me.UltraLabel85.Name = "UltraLabel85"
        Me.UltraLabel85.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel85.TabIndex = 95
        Me.UltraLabel85.Text = "KS bei Abrechnung mit RE-Summe überschreiben?"
        Me.KM8x4.AutoSize = False
        Me.KM8x4.DisplayMember = ""
        Me.KM8x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM8x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM8x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem3.DataValue = "J"
        ValueListItem3.DisplayText = "Ja"
        ValueListItem4.DataValue = "N"
        ValueListItem4.DisplayText = "Nein"
        Me.KM8x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4})
        Me.KM8x4.LimitToList = True
        Me.KM8x4.Location = New System.Drawing.Point(350, 156)
        Me.KM8x4.MaxLength = 3
        Me.KM8x4.Name = "KM8x4"
        Me.KM8x4.Size = New System.Drawing.Size(66, 20)
        Me.KM8x4.TabIndex = 5
        Me.KM8x4.ValueMember = "Ausgabe"
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel161.Appearance = Appearance2
        Me.UltraLabel161.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel161.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel161.Location = New System.Drawing.Point(9, 156)
        Me.UltraLabel161.Name = "UltraLabel161"
        Me.UltraLabel161.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel161.TabIndex = 93
        Me.UltraLabel161.Text = "'Vergabe erfolgt'  als abgeschlossen  interpretieren?"
        Me.SY7x5.AutoSize = False
        Me.SY7x5.DisplayMember = ""
        Me.SY7x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.SY7x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY7x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem5.DataValue = "J"
        ValueListItem5.DisplayText = "Ja"
        ValueListItem6.DataValue = "N"
        ValueListItem6.DisplayText = "Nein"
        Me.SY7x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6})
        Me.SY7x5.LimitToList = True
        Me.SY7x5.Location = New System.Drawing.Point(350, 104)
        Me.SY7x5.MaxLength = 3
        Me.SY7x5.Name = "SY7x5"
        Me.SY7x5.Size = New System.Drawing.Size(66, 20)
        Me.SY7x5.TabIndex = 3
        Me.SY7x5.ValueMember = "Ausgabe"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel164.Appearance = Appearance3
        Me.UltraLabel164.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel164.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel164.Location = New System.Drawing.Point(9, 104)
        Me.UltraLabel164.Name = "UltraLabel164"
        Me.UltraLabel164.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel164.TabIndex = 91
        Me.UltraLabel164.Text = "Gruppe Grundkosten nach 1.Schlussrechnung sperren?"
        Me.KM7x5.AutoSize = False
        Me.KM7x5.DisplayMember = ""
        Me.KM7x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM7x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM7x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem7.DataValue = "J"
        ValueListItem7.DisplayText = "Ja"
        ValueListItem8.DataValue = "N"
        ValueListItem8.DisplayText = "Nein"
        Me.KM7x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem8})
        Me.KM7x5.LimitToList = True
        Me.KM7x5.Location = New System.Drawing.Point(350, 338)
        Me.KM7x5.MaxLength = 3
        Me.KM7x5.Name = "KM7x5"
        Me.KM7x5.Size = New System.Drawing.Size(66, 20)
        Me.KM7x5.TabIndex = 14
        Me.KM7x5.ValueMember = "Ausgabe"
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel159.Appearance = Appearance4
        Me.UltraLabel159.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel159.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel159.Location = New System.Drawing.Point(9, 338)
        Me.UltraLabel159.Name = "UltraLabel159"
        Me.UltraLabel159.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel159.TabIndex = 83
        Me.UltraLabel159.Text = "Vergabe: Nachträge als eigene Spalte anzeigen ?"
        Me.KM7x3.AutoSize = False
        Me.KM7x3.DisplayMember = ""
        Me.KM7x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM7x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM7x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem9.DataValue = "N"
        ValueListItem9.DisplayText = "keine"
        ValueListItem10.DataValue = "P"
        ValueListItem10.DisplayText = "Preis"
        ValueListItem11.DataValue = "J"
        ValueListItem11.DisplayText = "Kalkulation + Preis"
        Me.KM7x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10, ValueListItem11})
        Me.KM7x3.LimitToList = True
        Me.KM7x3.Location = New System.Drawing.Point(350, 208)
        Me.KM7x3.MaxLength = 3
        Me.KM7x3.Name = "KM7x3"
        Me.KM7x3.Size = New System.Drawing.Size(139, 20)
        Me.KM7x3.TabIndex = 7
        Me.KM7x3.ValueMember = "Ausgabe"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel110.Appearance = Appearance5
        Me.UltraLabel110.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel110.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel110.Location = New System.Drawing.Point(9, 208)
        Me.UltraLabel110.Name = "UltraLabel110"
        Me.UltraLabel110.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel110.TabIndex = 68
        Me.UltraLabel110.Text = "Spalten in Kostenübersicht ausblenden ? "
        Me.KM6x2.AutoSize = False
        Me.KM6x2.DisplayMember = ""
        Me.KM6x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM6x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM6x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem12.DataValue = "J"
        ValueListItem12.DisplayText = "Ja"
        ValueListItem13.DataValue = "N"
        ValueListItem13.DisplayText = "Nein"
        Me.KM6x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem12, ValueListItem13})
        Me.KM6x2.LimitToList = True
        Me.KM6x2.Location = New System.Drawing.Point(350, 78)
        Me.KM6x2.MaxLength = 3
        Me.KM6x2.Name = "KM6x2"
        Me.KM6x2.Size = New System.Drawing.Size(66, 20)
        Me.KM6x2.TabIndex = 2
        Me.KM6x2.ValueMember = "Ausgabe"
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel91.Appearance = Appearance6
        Me.UltraLabel91.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel91.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel91.Location = New System.Drawing.Point(9, 78)
        Me.UltraLabel91.Name = "UltraLabel91"
        Me.UltraLabel91.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel91.TabIndex = 66
        Me.UltraLabel91.Text = "Neuanlage/Löschen von Gewerkepositionen verhindern?"
        Me.KM5x1.AutoSize = False
        Me.KM5x1.DisplayMember = ""
        Me.KM5x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM5x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM5x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem14.DataValue = "J"
        ValueListItem14.DisplayText = "Ja"
        ValueListItem15.DataValue = "N"
        ValueListItem15.DisplayText = "Nein"
        Me.KM5x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem14, ValueListItem15})
        Me.KM5x1.LimitToList = True
        Me.KM5x1.Location = New System.Drawing.Point(350, 26)
        Me.KM5x1.MaxLength = 3
        Me.KM5x1.Name = "KM5x1"
        Me.KM5x1.Size = New System.Drawing.Size(66, 20)
        Me.KM5x1.TabIndex = 0
        Me.KM5x1.ValueMember = "Ausgabe"
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel74.Appearance = Appearance7
        Me.UltraLabel74.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel74.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel74.Location = New System.Drawing.Point(9, 26)
        Me.UltraLabel74.Name = "UltraLabel74"
        Me.UltraLabel74.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel74.TabIndex = 62
        Me.UltraLabel74.Text = "Kostenmanagement mit Fremdwährungen"
        Me.KM1x2.AutoSize = False
        Me.KM1x2.DisplayMember = ""
        Me.KM1x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM1x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM1x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem16.DataValue = "N"
        ValueListItem16.DisplayText = "-"
        ValueListItem17.DataValue = "J"
        ValueListItem17.DisplayText = "Rabatt"
        ValueListItem18.DataValue = "A"
        ValueListItem18.DisplayText = "Alles"
        Me.KM1x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem16, ValueListItem17, ValueListItem18})
        Me.KM1x2.LimitToList = True
        Me.KM1x2.Location = New System.Drawing.Point(350, 364)
        Me.KM1x2.MaxLength = 3
        Me.KM1x2.Name = "KM1x2"
        Me.KM1x2.Size = New System.Drawing.Size(66, 20)
        Me.KM1x2.TabIndex = 15
        Me.KM1x2.ValueMember = "Ausgabe"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel59.Appearance = Appearance8
        Me.UltraLabel59.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel59.Location = New System.Drawing.Point(9, 364)
        Me.UltraLabel59.Name = "UltraLabel59"
        Me.UltraLabel59.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel59.TabIndex = 58
        Me.UltraLabel59.Text = "In Spalte 'Vergabesumme' berücksichtigen ..."
        Me.KM2x1.AutoSize = False
        Me.KM2x1.DisplayMember = ""
        Me.KM2x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM2x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM2x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem19.DataValue = "J"
        ValueListItem19.DisplayText = "Ja"
        ValueListItem20.DataValue = "N"
        ValueListItem20.DisplayText = "Nein"
        Me.KM2x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem19, ValueListItem20})
        Me.KM2x1.LimitToList = True
        Me.KM2x1.Location = New System.Drawing.Point(350, 52)
        Me.KM2x1.MaxLength = 3
        Me.KM2x1.Name = "KM2x1"
        Me.KM2x1.Size = New System.Drawing.Size(66, 20)
        Me.KM2x1.TabIndex = 1
        Me.KM2x1.ValueMember = "Ausgabe"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel33.Appearance = Appearance9
        Me.UltraLabel33.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel33.Location = New System.Drawing.Point(9, 52)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel33.TabIndex = 56
        Me.UltraLabel33.Text = "Bauträger-Rohentnahmen verwalten ?"
        Me.KM4x3.AutoSize = False
        Me.KM4x3.DisplayMember = ""
        Me.KM4x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM4x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM4x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem21.DataValue = "J"
        ValueListItem21.DisplayText = "Ja"
        ValueListItem22.DataValue = "N"
        ValueListItem22.DisplayText = "Nein"
        ValueListItem23.DataValue = "P"
        ValueListItem23.DisplayText = "Projektabhängig"
        Me.KM4x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem21, ValueListItem22, ValueListItem23})
        Me.KM4x3.LimitToList = True
        Me.KM4x3.Location = New System.Drawing.Point(350, 130)
        Me.KM4x3.MaxLength = 3
        Me.KM4x3.Name = "KM4x3"
        Me.KM4x3.Size = New System.Drawing.Size(139, 20)
        Me.KM4x3.TabIndex = 4
        Me.KM4x3.ValueMember = "Ausgabe"
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel69.Appearance = Appearance10
        Me.UltraLabel69.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel69.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel69.Location = New System.Drawing.Point(9, 130)
        Me.UltraLabel69.Name = "UltraLabel69"
        Me.UltraLabel69.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel69.TabIndex = 60
        Me.UltraLabel69.Text = "Vorkalkulation sperren, wenn Vergaben erfolgt ?"
        Me.UltraTabPageControl12.Controls.Add(Me.UltraGroupBox28)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(713, 428)
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox28.Appearance = Appearance11
        Me.UltraGroupBox28.Controls.Add(Me.KM1z2)
        Me.UltraGroupBox28.Controls.Add(Me.UltraLabel181)
        Me.UltraGroupBox28.Controls.Add(Me.KM1z1)
        Me.UltraGroupBox28.Controls.Add(Me.UltraLabel180)
        Me.UltraGroupBox28.Controls.Add(Me.cmdERbezahltBerechnen)
        Me.UltraGroupBox28.Controls.Add(Me.KM1x6)
        Me.UltraGroupBox28.Controls.Add(Me.UltraLabel146)
        Me.UltraGroupBox28.Controls.Add(Me.KM7x6)
        Me.UltraGroupBox28.Controls.Add(Me.UltraLabel160)
        Me.UltraGroupBox28.Controls.Add(Me.KM8x5)
        Me.UltraGroupBox28.Controls.Add(Me.UltraLabel162)
        Me.UltraGroupBox28.Controls.Add(Me.cmdBerechnenPrognose)
        Me.UltraGroupBox28.Controls.Add(Me.KM4x5)
        Me.UltraGroupBox28.Controls.Add(Me.UltraLabel157)
        Me.UltraGroupBox28.Controls.Add(Me.KM2x6)
        Me.UltraGroupBox28.Controls.Add(Me.UltraLabel148)
        Me.UltraGroupBox28.Controls.Add(Me.KM1x1)
        Me.UltraGroupBox28.Controls.Add(Me.UltraLabel31)
        Me.UltraGroupBox28.Controls.Add(Me.SY1x5)
        Me.UltraGroupBox28.Controls.Add(Me.UltraLabel126)
        Me.UltraGroupBox28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox28.HeaderAppearance = Appearance12
        Me.UltraGroupBox28.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox28.Name = "UltraGroupBox28"
        Me.UltraGroupBox28.Size = New System.Drawing.Size(665, 270)
        Me.UltraGroupBox28.TabIndex = 60
        Me.UltraGroupBox28.Text = "Gewerke- / Kostenübersicht (2)"
        Me.UltraGroupBox28.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Me.KM1z2.AutoSize = False
        Me.KM1z2.DisplayMember = ""
        Me.KM1z2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM1z2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM1z2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem24.DataValue = "1"
        ValueListItem24.DisplayText = "Ja"
        ValueListItem25.DataValue = "0"
        ValueListItem25.DisplayText = "Nein"
        Me.KM1z2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem24, ValueListItem25})
        Me.KM1z2.LimitToList = True
        Me.KM1z2.Location = New System.Drawing.Point(350, 234)
        Me.KM1z2.MaxLength = 3
        Me.KM1z2.Name = "KM1z2"
        Me.KM1z2.Size = New System.Drawing.Size(66, 20)
        Me.KM1z2.TabIndex = 112
        Me.KM1z2.ValueMember = "Ausgabe"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel181.Appearance = Appearance13
        Me.UltraLabel181.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel181.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel181.Location = New System.Drawing.Point(9, 234)
        Me.UltraLabel181.Name = "UltraLabel181"
        Me.UltraLabel181.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel181.TabIndex = 113
        Me.UltraLabel181.Text = "Änderungsgeschichte für  Spalte Kostenschätzung ?"
        Me.KM1z1.AutoSize = False
        Me.KM1z1.DisplayMember = ""
        Me.KM1z1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM1z1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM1z1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem26.DataValue = "1"
        ValueListItem26.DisplayText = "Ja"
        ValueListItem27.DataValue = "0"
        ValueListItem27.DisplayText = "Nein"
        Me.KM1z1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem26, ValueListItem27})
        Me.KM1z1.LimitToList = True
        Me.KM1z1.Location = New System.Drawing.Point(350, 208)
        Me.KM1z1.MaxLength = 3
        Me.KM1z1.Name = "KM1z1"
        Me.KM1z1.Size = New System.Drawing.Size(66, 20)
        Me.KM1z1.TabIndex = 110
        Me.KM1z1.ValueMember = "Ausgabe"
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel180.Appearance = Appearance14
        Me.UltraLabel180.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel180.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel180.Location = New System.Drawing.Point(9, 208)
        Me.UltraLabel180.Name = "UltraLabel180"
        Me.UltraLabel180.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel180.TabIndex = 111
        Me.UltraLabel180.Text = "Leerzeilen standardmässig ausblenden ?"
        Me.cmdERbezahltBerechnen.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdERbezahltBerechnen.Location = New System.Drawing.Point(544, 130)
        Me.cmdERbezahltBerechnen.Name = "cmdERbezahltBerechnen"
        Me.cmdERbezahltBerechnen.Size = New System.Drawing.Size(103, 20)
        Me.cmdERbezahltBerechnen.TabIndex = 109
        Me.cmdERbezahltBerechnen.Text = "Neu berechnen"
        Me.cmdERbezahltBerechnen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.KM1x6.AutoSize = False
        Me.KM1x6.DisplayMember = ""
        Me.KM1x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM1x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM1x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem28.DataValue = "1"
        ValueListItem28.DisplayText = "Zahlbetrag erfasst"
        ValueListItem29.DataValue = "2"
        ValueListItem29.DisplayText = "Kennzeichen 'bezahlt'"
        Me.KM1x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem28, ValueListItem29})
        Me.KM1x6.LimitToList = True
        Me.KM1x6.Location = New System.Drawing.Point(350, 130)
        Me.KM1x6.MaxLength = 3
        Me.KM1x6.Name = "KM1x6"
        Me.KM1x6.Size = New System.Drawing.Size(188, 20)
        Me.KM1x6.TabIndex = 4
        Me.KM1x6.ValueMember = "Ausgabe"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel146.Appearance = Appearance15
        Me.UltraLabel146.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel146.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel146.Location = New System.Drawing.Point(9, 130)
        Me.UltraLabel146.Name = "UltraLabel146"
        Me.UltraLabel146.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel146.TabIndex = 108
        Me.UltraLabel146.Text = "Rechnung in Spalte 'bezahlt' berücksichtigen, wenn"
        Me.KM7x6.AutoSize = False
        Me.KM7x6.DisplayMember = ""
        Me.KM7x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM7x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM7x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem30.DataValue = "J"
        ValueListItem30.DisplayText = "Ja"
        ValueListItem31.DataValue = "N"
        ValueListItem31.DisplayText = "Nein"
        Me.KM7x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem30, ValueListItem31})
        Me.KM7x6.LimitToList = True
        Me.KM7x6.Location = New System.Drawing.Point(350, 26)
        Me.KM7x6.MaxLength = 3
        Me.KM7x6.Name = "KM7x6"
        Me.KM7x6.Size = New System.Drawing.Size(66, 20)
        Me.KM7x6.TabIndex = 0
        Me.KM7x6.ValueMember = "Ausgabe"
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel160.Appearance = Appearance16
        Me.UltraLabel160.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel160.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel160.Location = New System.Drawing.Point(9, 26)
        Me.UltraLabel160.Name = "UltraLabel160"
        Me.UltraLabel160.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel160.TabIndex = 106
        Me.UltraLabel160.Text = "Differenzspalte 'KS-VS' (Reserve) immer anzeigen ? "
        Me.KM8x5.AutoSize = False
        Me.KM8x5.DisplayMember = ""
        Me.KM8x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM8x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM8x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem32.DataValue = "J"
        ValueListItem32.DisplayText = "Ja"
        ValueListItem33.DataValue = "N"
        ValueListItem33.DisplayText = "Nein"
        Me.KM8x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem32, ValueListItem33})
        Me.KM8x5.LimitToList = True
        Me.KM8x5.Location = New System.Drawing.Point(350, 52)
        Me.KM8x5.MaxLength = 3
        Me.KM8x5.Name = "KM8x5"
        Me.KM8x5.Size = New System.Drawing.Size(66, 20)
        Me.KM8x5.TabIndex = 1
        Me.KM8x5.ValueMember = "Ausgabe"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel162.Appearance = Appearance17
        Me.UltraLabel162.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel162.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel162.Location = New System.Drawing.Point(9, 52)
        Me.UltraLabel162.Name = "UltraLabel162"
        Me.UltraLabel162.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel162.TabIndex = 104
        Me.UltraLabel162.Text = "Differenzspalte 'KS-VS' löschen wenn abgerechnet?"
        Me.cmdBerechnenPrognose.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdBerechnenPrognose.Location = New System.Drawing.Point(544, 78)
        Me.cmdBerechnenPrognose.Name = "cmdBerechnenPrognose"
        Me.cmdBerechnenPrognose.Size = New System.Drawing.Size(103, 20)
        Me.cmdBerechnenPrognose.TabIndex = 100
        Me.cmdBerechnenPrognose.Text = "Neu berechnen"
        Me.cmdBerechnenPrognose.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.KM4x5.AutoSize = False
        Me.KM4x5.DisplayMember = ""
        Me.KM4x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM4x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM4x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem34.DataValue = "J"
        ValueListItem34.DisplayText = "Ja"
        ValueListItem35.DataValue = "N"
        ValueListItem35.DisplayText = "Nein"
        Me.KM4x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem34, ValueListItem35})
        Me.KM4x5.LimitToList = True
        Me.KM4x5.Location = New System.Drawing.Point(350, 78)
        Me.KM4x5.MaxLength = 3
        Me.KM4x5.Name = "KM4x5"
        Me.KM4x5.Size = New System.Drawing.Size(66, 20)
        Me.KM4x5.TabIndex = 2
        Me.KM4x5.ValueMember = "Ausgabe"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel157.Appearance = Appearance18
        Me.UltraLabel157.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel157.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel157.Location = New System.Drawing.Point(9, 78)
        Me.UltraLabel157.Name = "UltraLabel157"
        Me.UltraLabel157.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel157.TabIndex = 98
        Me.UltraLabel157.Text = "Skonto in Spalte 'Prognose' berücksichtigen ?"
        Me.KM2x6.AutoSize = False
        Me.KM2x6.DisplayMember = ""
        Me.KM2x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM2x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM2x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem36.DataValue = "C"
        ValueListItem36.DisplayText = "Pelvetor"
        ValueListItem37.DataValue = "F"
        ValueListItem37.DisplayText = "Buchhaltung"
        Me.KM2x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem36, ValueListItem37})
        Me.KM2x6.LimitToList = True
        Me.KM2x6.Location = New System.Drawing.Point(350, 104)
        Me.KM2x6.MaxLength = 3
        Me.KM2x6.Name = "KM2x6"
        Me.KM2x6.Size = New System.Drawing.Size(188, 20)
        Me.KM2x6.TabIndex = 3
        Me.KM2x6.ValueMember = "Ausgabe"
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel148.Appearance = Appearance19
        Me.UltraLabel148.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel148.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel148.Location = New System.Drawing.Point(9, 104)
        Me.UltraLabel148.Name = "UltraLabel148"
        Me.UltraLabel148.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel148.TabIndex = 95
        Me.UltraLabel148.Text = "Kostenübersicht Spalte 'bezahlt': Werte anzeigen aus ..."
        Me.KM1x1.AutoSize = False
        Me.KM1x1.DisplayMember = ""
        Me.KM1x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM1x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM1x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem38.DataValue = "J"
        ValueListItem38.DisplayText = "Ja"
        ValueListItem39.DataValue = "N"
        ValueListItem39.DisplayText = "Nein"
        Me.KM1x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem38, ValueListItem39})
        Me.KM1x1.LimitToList = True
        Me.KM1x1.Location = New System.Drawing.Point(350, 182)
        Me.KM1x1.MaxLength = 3
        Me.KM1x1.Name = "KM1x1"
        Me.KM1x1.Size = New System.Drawing.Size(66, 20)
        Me.KM1x1.TabIndex = 6
        Me.KM1x1.ValueMember = "Ausgabe"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel31.Appearance = Appearance20
        Me.UltraLabel31.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel31.Location = New System.Drawing.Point(9, 182)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel31.TabIndex = 91
        Me.UltraLabel31.Text = "Summenblock in Kostenübersicht anzeigen ?"
        Me.SY1x5.AutoSize = False
        Me.SY1x5.DisplayMember = ""
        Me.SY1x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.SY1x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY1x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem40.DataValue = "J"
        ValueListItem40.DisplayText = "Ja"
        ValueListItem41.DataValue = "N"
        ValueListItem41.DisplayText = "Nein"
        Me.SY1x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem40, ValueListItem41})
        Me.SY1x5.LimitToList = True
        Me.SY1x5.Location = New System.Drawing.Point(350, 156)
        Me.SY1x5.MaxLength = 3
        Me.SY1x5.Name = "SY1x5"
        Me.SY1x5.Size = New System.Drawing.Size(66, 20)
        Me.SY1x5.TabIndex = 5
        Me.SY1x5.ValueMember = "Ausgabe"
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel126.Appearance = Appearance21
        Me.UltraLabel126.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel126.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel126.Location = New System.Drawing.Point(9, 156)
        Me.UltraLabel126.Name = "UltraLabel126"
        Me.UltraLabel126.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel126.TabIndex = 87
        Me.UltraLabel126.Text = "Zusammenfassung (Gruppen) lt. ÖNORM?"
        Me.UltraTabPageControl18.Controls.Add(Me.UltraGroupBox6)
        Me.UltraTabPageControl18.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl18.Name = "UltraTabPageControl18"
        Me.UltraTabPageControl18.Size = New System.Drawing.Size(713, 428)
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox6.Appearance = Appearance22
        Me.UltraGroupBox6.Controls.Add(Me.KM9x6)
        Me.UltraGroupBox6.Controls.Add(Me.UltraLabel198)
        Me.UltraGroupBox6.Controls.Add(Me.UltraLabel105)
        Me.UltraGroupBox6.Controls.Add(Me.KM5x4)
        Me.UltraGroupBox6.Controls.Add(Me.KM7x2)
        Me.UltraGroupBox6.Controls.Add(Me.UltraLabel82)
        Me.UltraGroupBox6.Controls.Add(Me.UltraLabel106)
        Me.UltraGroupBox6.Controls.Add(Me.KM7x1)
        Me.UltraGroupBox6.Controls.Add(Me.cmdProjektadressen)
        Me.UltraGroupBox6.Controls.Add(Me.KM4x4)
        Me.UltraGroupBox6.Controls.Add(Me.UltraLabel68)
        Me.UltraGroupBox6.Controls.Add(Me.KM4z2)
        Me.UltraGroupBox6.Controls.Add(Me.KM4z1)
        Me.UltraGroupBox6.Controls.Add(Me.UltraLabel67)
        Me.UltraGroupBox6.Controls.Add(Me.KM3x2)
        Me.UltraGroupBox6.Controls.Add(Me.KM3x1)
        Me.UltraGroupBox6.Controls.Add(Me.UltraLabel52)
        Me.UltraGroupBox6.Controls.Add(Me.KM2x3)
        Me.UltraGroupBox6.Controls.Add(Me.UltraLabel34)
        Me.UltraGroupBox6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox6.HeaderAppearance = Appearance23
        Me.UltraGroupBox6.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(665, 244)
        Me.UltraGroupBox6.TabIndex = 60
        Me.UltraGroupBox6.Text = "Werkverträge / Nachträge"
        Me.UltraGroupBox6.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Me.KM9x6.AutoSize = False
        Me.KM9x6.DisplayMember = ""
        Me.KM9x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.KM9x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.KM9x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem42.DataValue = "J"
        ValueListItem42.DisplayText = "Ja"
        ValueListItem43.DataValue = "N"
        ValueListItem43.DisplayText = "Nein"
        ValueListItem44.DataValue = "B"
        ValueListItem44.DisplayText = "Bereich"
        Me.KM9x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem42, ValueListItem43, ValueListItem44})
        Me.KM9x6.LimitToList = True
        Me.KM9x6.Location = New System.Drawing.Point(348, 208)
        Me.KM9x6.MaxLength = 3
        Me.KM9x6.Name = "KM9x6"
        Me.KM9x6.Size = New System.Drawing.Size(100, 20)
        Me.KM9x6.TabIndex = 9
        Me.KM9x6.ValueMember = "Ausgabe"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel198.Appearance = Appearance24
        Me.UltraLabel198.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel198.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel198.Location = New System.Drawing.Point(7, 208)
        Me.UltraLabel198.Name = "UltraLabel198"
        Me.UltraLabel198.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel198.TabIndex = 100
        Me.UltraLabel198.Text = "Bei Erfassung Überschreitung Kostenschätzung prüfen ?"
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel105.Appearance = Appearance25
    End Sub

End Class
