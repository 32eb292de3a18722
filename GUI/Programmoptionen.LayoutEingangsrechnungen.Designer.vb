Partial Class Programmoptionen
    Inherits Programmoptionen_Basis

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance239 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance240 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance241 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance242 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance243 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance244 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance245 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance246 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance247 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance248 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance249 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance250 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance251 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance252 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance253 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem37 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance254 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem38 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance255 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance256 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem43 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem44 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance257 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem45 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem46 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem47 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem48 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem49 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem50 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance258 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance259 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem51 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem52 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance260 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance261 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        UltraLabel105.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel105.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel105.Location = New System.Drawing.Point(9, 182)
        UltraLabel105.Name = "UltraLabel105"
        UltraLabel105.Size = New System.Drawing.Size(335, 20)
        UltraLabel105.TabIndex = 86
        UltraLabel105.Text = "Feldbezeichnung WV-Nachtrag Detailbeschreibung-2"
        KM5x4.AutoSize = False
        KM5x4.DisplayMember = ""
        KM5x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM5x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        KM5x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem19.DataValue = "T"
        ValueListItem19.DisplayText = "Textfeld"
        ValueListItem20.DataValue = "C"
        ValueListItem20.DisplayText = "Codetabelle"
        ValueListItem21.DataValue = "A"
        ValueListItem21.DisplayText = "Automatisch"
        KM5x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem19, ValueListItem20, ValueListItem21})
        KM5x4.LimitToList = True
        KM5x4.Location = New System.Drawing.Point(350, 52)
        KM5x4.MaxLength = 3
        KM5x4.Name = "KM5x4"
        KM5x4.Size = New System.Drawing.Size(114, 20)
        KM5x4.TabIndex = 1
        KM5x4.ValueMember = "Ausgabe"
        KM7x2.AutoSize = False
        KM7x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM7x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        KM7x2.Location = New System.Drawing.Point(350, 182)
        KM7x2.MaxLength = 50
        KM7x2.Name = "KM7x2"
        KM7x2.Size = New System.Drawing.Size(300, 20)
        KM7x2.TabIndex = 8
        Appearance239.TextVAlignAsString = "Middle"
        UltraLabel82.Appearance = Appearance239
        UltraLabel82.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel82.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel82.Location = New System.Drawing.Point(9, 52)
        UltraLabel82.Name = "UltraLabel82"
        UltraLabel82.Size = New System.Drawing.Size(332, 20)
        UltraLabel82.TabIndex = 83
        UltraLabel82.Text = "Feld ""Arbeiten"" als Textfeld oder Codetabelle führen?"
        Appearance240.TextVAlignAsString = "Middle"
        UltraLabel106.Appearance = Appearance240
        UltraLabel106.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel106.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel106.Location = New System.Drawing.Point(9, 156)
        UltraLabel106.Name = "UltraLabel106"
        UltraLabel106.Size = New System.Drawing.Size(335, 20)
        UltraLabel106.TabIndex = 84
        UltraLabel106.Text = "Feldbezeichnung WV-Nachtrag Detailbeschreibung-1"
        KM7x1.AutoSize = False
        KM7x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM7x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        KM7x1.Location = New System.Drawing.Point(350, 156)
        KM7x1.MaxLength = 50
        KM7x1.Name = "KM7x1"
        KM7x1.Size = New System.Drawing.Size(300, 20)
        KM7x1.TabIndex = 7
        cmdProjektadressen.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        cmdProjektadressen.Location = New System.Drawing.Point(485, 26)
        cmdProjektadressen.Name = "cmdProjektadressen"
        cmdProjektadressen.Size = New System.Drawing.Size(171, 20)
        cmdProjektadressen.TabIndex = 81
        cmdProjektadressen.Text = "Projektadressen generieren"
        cmdProjektadressen.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        KM4x4.AutoSize = False
        KM4x4.DisplayMember = ""
        KM4x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM4x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        KM4x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem22.DataValue = "J"
        ValueListItem22.DisplayText = "Ja"
        ValueListItem23.DataValue = "N"
        ValueListItem23.DisplayText = "Nein"
        KM4x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem22, ValueListItem23})
        KM4x4.LimitToList = True
        KM4x4.Location = New System.Drawing.Point(350, 130)
        KM4x4.MaxLength = 3
        KM4x4.Name = "KM4x4"
        KM4x4.Size = New System.Drawing.Size(66, 20)
        KM4x4.TabIndex = 6
        KM4x4.ValueMember = "Ausgabe"
        Appearance241.TextVAlignAsString = "Middle"
        UltraLabel68.Appearance = Appearance241
        UltraLabel68.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel68.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel68.Location = New System.Drawing.Point(10, 130)
        UltraLabel68.Name = "UltraLabel68"
        UltraLabel68.Size = New System.Drawing.Size(332, 20)
        UltraLabel68.TabIndex = 63
        UltraLabel68.Text = "Konditionen sperren, wenn Rechnung vorhanden?"
        KM4z2.AutoSize = False
        KM4z2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM4z2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        KM4z2.Location = New System.Drawing.Point(391, 104)
        KM4z2.MaskInput = "nn"
        KM4z2.Name = "KM4z2"
        KM4z2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        KM4z2.Size = New System.Drawing.Size(25, 20)
        KM4z2.TabIndex = 5
        KM4z2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        KM4z1.AutoSize = False
        KM4z1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM4z1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        KM4z1.Location = New System.Drawing.Point(350, 104)
        KM4z1.MaskInput = "nn"
        KM4z1.Name = "KM4z1"
        KM4z1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        KM4z1.Size = New System.Drawing.Size(25, 20)
        KM4z1.TabIndex = 4
        KM4z1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance242.TextVAlignAsString = "Middle"
        UltraLabel67.Appearance = Appearance242
        UltraLabel67.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel67.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel67.Location = New System.Drawing.Point(10, 104)
        UltraLabel67.Name = "UltraLabel67"
        UltraLabel67.Size = New System.Drawing.Size(332, 20)
        UltraLabel67.TabIndex = 61
        UltraLabel67.Text = "Standard Nettofälligkeit Teil- und Schlussrechnung"
        KM3x2.AutoSize = False
        KM3x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM3x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        KM3x2.Location = New System.Drawing.Point(391, 78)
        KM3x2.MaskInput = "nn"
        KM3x2.Name = "KM3x2"
        KM3x2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        KM3x2.Size = New System.Drawing.Size(25, 20)
        KM3x2.TabIndex = 3
        KM3x2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        KM3x1.AutoSize = False
        KM3x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM3x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        KM3x1.Location = New System.Drawing.Point(350, 78)
        KM3x1.MaskInput = "nn"
        KM3x1.Name = "KM3x1"
        KM3x1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        KM3x1.Size = New System.Drawing.Size(25, 20)
        KM3x1.TabIndex = 2
        KM3x1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance243.TextVAlignAsString = "Middle"
        UltraLabel52.Appearance = Appearance243
        UltraLabel52.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel52.Location = New System.Drawing.Point(9, 78)
        UltraLabel52.Name = "UltraLabel52"
        UltraLabel52.Size = New System.Drawing.Size(332, 20)
        UltraLabel52.TabIndex = 58
        UltraLabel52.Text = "Standard Prüffristen Teil- und Schlussrechnung"
        KM2x3.AutoSize = False
        KM2x3.DisplayMember = ""
        KM2x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM2x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        KM2x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem24.DataValue = "J"
        ValueListItem24.DisplayText = "Ja"
        ValueListItem25.DataValue = "N"
        ValueListItem25.DisplayText = "Nein"
        ValueListItem26.DataValue = "A"
        ValueListItem26.DisplayText = "Ja + Anzeige"
        KM2x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem24, ValueListItem25, ValueListItem26})
        KM2x3.LimitToList = True
        KM2x3.Location = New System.Drawing.Point(350, 26)
        KM2x3.MaxLength = 3
        KM2x3.Name = "KM2x3"
        KM2x3.Size = New System.Drawing.Size(114, 20)
        KM2x3.TabIndex = 0
        KM2x3.ValueMember = "Ausgabe"
        Appearance244.TextVAlignAsString = "Middle"
        UltraLabel34.Appearance = Appearance244
        UltraLabel34.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel34.Location = New System.Drawing.Point(9, 26)
        UltraLabel34.Name = "UltraLabel34"
        UltraLabel34.Size = New System.Drawing.Size(332, 20)
        UltraLabel34.TabIndex = 54
        UltraLabel34.Text = "Liste Projektadressen autom. erzeugen?"
        UltraTabPageControl4.Controls.Add(Me.UltraGroupBox11)
        UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl4.Name = "UltraTabPageControl4"
        UltraTabPageControl4.Size = New System.Drawing.Size(713, 428)
        Appearance245.BackColor = System.Drawing.Color.Transparent
        UltraGroupBox11.Appearance = Appearance245
        UltraGroupBox11.Controls.Add(Me.KM3x6)
        UltraGroupBox11.Controls.Add(Me.UltraLabel150)
        UltraGroupBox11.Controls.Add(Me.KM2x5)
        UltraGroupBox11.Controls.Add(Me.UltraLabel147)
        UltraGroupBox11.Controls.Add(Me.UltraLabel129)
        UltraGroupBox11.Controls.Add(Me.KM8x3)
        UltraGroupBox11.Controls.Add(Me.UltraLabel84)
        UltraGroupBox11.Controls.Add(Me.KM8x2)
        UltraGroupBox11.Controls.Add(Me.UltraLabel112)
        UltraGroupBox11.Controls.Add(Me.KM8x1)
        UltraGroupBox11.Controls.Add(Me.KM6x3)
        UltraGroupBox11.Controls.Add(Me.UltraLabel102)
        UltraGroupBox11.Controls.Add(Me.KM5x3)
        UltraGroupBox11.Controls.Add(Me.UltraLabel81)
        UltraGroupBox11.Controls.Add(Me.KM5x2)
        UltraGroupBox11.Controls.Add(Me.UltraLabel76)
        UltraGroupBox11.Controls.Add(Me.KM4x2)
        UltraGroupBox11.Controls.Add(Me.UltraLabel70)
        UltraGroupBox11.Controls.Add(Me.KM4x1)
        UltraGroupBox11.Controls.Add(Me.UltraLabel66)
        UltraGroupBox11.Controls.Add(Me.KM1x3)
        UltraGroupBox11.Controls.Add(Me.UltraLabel65)
        UltraGroupBox11.Controls.Add(Me.KM3x3)
        UltraGroupBox11.Controls.Add(Me.UltraLabel53)
        UltraGroupBox11.Controls.Add(Me.KM2z1)
        UltraGroupBox11.Controls.Add(Me.UltraLabel36)
        UltraGroupBox11.Controls.Add(Me.KM2x2)
        UltraGroupBox11.Controls.Add(Me.UltraLabel35)
        UltraGroupBox11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance246.FontData.BoldAsString = "True"
        Appearance246.ForeColor = System.Drawing.Color.Black
        UltraGroupBox11.HeaderAppearance = Appearance246
        UltraGroupBox11.Location = New System.Drawing.Point(20, 20)
        UltraGroupBox11.Name = "UltraGroupBox11"
        UltraGroupBox11.Size = New System.Drawing.Size(665, 400)
        UltraGroupBox11.TabIndex = 2
        UltraGroupBox11.Text = "Eingangsrechnungen / Zahlungsfreigabe (1)"
        UltraGroupBox11.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        KM3x6.AutoSize = False
        KM3x6.DisplayMember = ""
        KM3x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM3x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        KM3x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem27.DataValue = "J"
        ValueListItem27.DisplayText = "Ja"
        ValueListItem28.DataValue = "N"
        ValueListItem28.DisplayText = "Nein"
        KM3x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem27, ValueListItem28})
        KM3x6.LimitToList = True
        KM3x6.Location = New System.Drawing.Point(350, 78)
        KM3x6.MaxLength = 3
        KM3x6.Name = "KM3x6"
        KM3x6.Size = New System.Drawing.Size(66, 20)
        KM3x6.TabIndex = 100
        KM3x6.ValueMember = "Ausgabe"
        Appearance247.TextVAlignAsString = "Middle"
        UltraLabel150.Appearance = Appearance247
        UltraLabel150.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel150.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel150.Location = New System.Drawing.Point(9, 78)
        UltraLabel150.Name = "UltraLabel150"
        UltraLabel150.Size = New System.Drawing.Size(332, 20)
        UltraLabel150.TabIndex = 101
        UltraLabel150.Text = "Nachträge einzeln auf Zahlungsfreigabe anführen ?"
        KM2x5.AutoSize = False
        KM2x5.DisplayMember = ""
        KM2x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM2x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        KM2x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem29.DataValue = "J"
        ValueListItem29.DisplayText = "Ja"
        ValueListItem30.DataValue = "N"
        ValueListItem30.DisplayText = "Nein"
        ValueListItem31.DataValue = "B"
        ValueListItem31.DisplayText = "Bereich"
        KM2x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem29, ValueListItem30, ValueListItem31})
        KM2x5.LimitToList = True
        KM2x5.Location = New System.Drawing.Point(350, 364)
        KM2x5.MaxLength = 3
        KM2x5.Name = "KM2x5"
        KM2x5.Size = New System.Drawing.Size(100, 20)
        KM2x5.TabIndex = 99
        KM2x5.ValueMember = "Ausgabe"
        Appearance248.TextVAlignAsString = "Middle"
        UltraLabel147.Appearance = Appearance248
        UltraLabel147.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel147.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel147.Location = New System.Drawing.Point(9, 364)
        UltraLabel147.Name = "UltraLabel147"
        UltraLabel147.Size = New System.Drawing.Size(332, 20)
        UltraLabel147.TabIndex = 98
        UltraLabel147.Text = "Bei Erfassung Überschreitung Vergabesumme prüfen ?"
        Appearance249.TextVAlignAsString = "Middle"
        UltraLabel129.Appearance = Appearance249
        UltraLabel129.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel129.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel129.Location = New System.Drawing.Point(9, 338)
        UltraLabel129.Name = "UltraLabel129"
        UltraLabel129.Size = New System.Drawing.Size(335, 20)
        UltraLabel129.TabIndex = 94
        UltraLabel129.Text = "Text für ""Reduzierte Rechnungssumme"""
        KM8x3.AutoSize = False
        KM8x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM8x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        KM8x3.Location = New System.Drawing.Point(350, 338)
        KM8x3.MaxLength = 50
        KM8x3.Name = "KM8x3"
        KM8x3.Size = New System.Drawing.Size(300, 20)
        KM8x3.TabIndex = 95
        Appearance250.TextVAlignAsString = "Middle"
        UltraLabel84.Appearance = Appearance250
        UltraLabel84.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel84.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel84.Location = New System.Drawing.Point(9, 312)
        UltraLabel84.Name = "UltraLabel84"
        UltraLabel84.Size = New System.Drawing.Size(335, 20)
        UltraLabel84.TabIndex = 90
        UltraLabel84.Text = "Text für ""Anerkannte Rechnungssumme"""
        KM8x2.AutoSize = False
        KM8x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM8x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        KM8x2.Location = New System.Drawing.Point(350, 312)
        KM8x2.MaxLength = 50
        KM8x2.Name = "KM8x2"
        KM8x2.Size = New System.Drawing.Size(300, 20)
        KM8x2.TabIndex = 91
        Appearance251.TextVAlignAsString = "Middle"
        UltraLabel112.Appearance = Appearance251
        UltraLabel112.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel112.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel112.Location = New System.Drawing.Point(9, 286)
        UltraLabel112.Name = "UltraLabel112"
        UltraLabel112.Size = New System.Drawing.Size(335, 20)
        UltraLabel112.TabIndex = 88
        UltraLabel112.Text = "Text für ""Geprüfte Rechnungssumme"""
        KM8x1.AutoSize = False
        KM8x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM8x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        KM8x1.Location = New System.Drawing.Point(350, 286)
        KM8x1.MaxLength = 50
        KM8x1.Name = "KM8x1"
        KM8x1.Size = New System.Drawing.Size(300, 20)
        KM8x1.TabIndex = 89
        KM6x3.AutoSize = False
        KM6x3.DisplayMember = ""
        KM6x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM6x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        KM6x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem32.DataValue = "J"
        ValueListItem32.DisplayText = "Ja"
        ValueListItem33.DataValue = "N"
        ValueListItem33.DisplayText = "Nein"
        KM6x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem32, ValueListItem33})
        KM6x3.LimitToList = True
        KM6x3.Location = New System.Drawing.Point(350, 260)
        KM6x3.MaxLength = 3
        KM6x3.Name = "KM6x3"
        KM6x3.Size = New System.Drawing.Size(66, 20)
        KM6x3.TabIndex = 69
        KM6x3.ValueMember = "Ausgabe"
        Appearance252.TextVAlignAsString = "Middle"
        UltraLabel102.Appearance = Appearance252
        UltraLabel102.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel102.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel102.Location = New System.Drawing.Point(9, 260)
        UltraLabel102.Name = "UltraLabel102"
        UltraLabel102.Size = New System.Drawing.Size(332, 20)
        UltraLabel102.TabIndex = 70
        UltraLabel102.Text = "SR: Abweichung zu Prgnose für abger. WV anzeigen?"
        KM5x3.AutoSize = False
        KM5x3.DisplayMember = ""
        KM5x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM5x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        KM5x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem34.DataValue = "J"
        ValueListItem34.DisplayText = "Ja"
        ValueListItem35.DataValue = "N"
        ValueListItem35.DisplayText = "Nein"
        KM5x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem34, ValueListItem35})
        KM5x3.LimitToList = True
        KM5x3.Location = New System.Drawing.Point(350, 26)
        KM5x3.MaxLength = 3
        KM5x3.Name = "KM5x3"
        KM5x3.Size = New System.Drawing.Size(66, 20)
        KM5x3.TabIndex = 5
        KM5x3.ValueMember = "Ausgabe"
        Appearance253.TextVAlignAsString = "Middle"
        UltraLabel81.Appearance = Appearance253
        UltraLabel81.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel81.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel81.Location = New System.Drawing.Point(9, 26)
        UltraLabel81.Name = "UltraLabel81"
        UltraLabel81.Size = New System.Drawing.Size(332, 20)
        UltraLabel81.TabIndex = 68
        UltraLabel81.Text = """Rechnungsbetrag geprüft"" automatisch ergänzen ?"
        KM5x2.AutoSize = False
        KM5x2.DisplayMember = ""
        KM5x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM5x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        KM5x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem36.DataValue = "J"
        ValueListItem36.DisplayText = "Ja"
        ValueListItem37.DataValue = "N"
        ValueListItem37.DisplayText = "Nein"
        KM5x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem36, ValueListItem37})
        KM5x2.LimitToList = True
        KM5x2.Location = New System.Drawing.Point(350, 156)
        KM5x2.MaxLength = 3
        KM5x2.Name = "KM5x2"
        KM5x2.Size = New System.Drawing.Size(66, 20)
        KM5x2.TabIndex = 9
        KM5x2.ValueMember = "Ausgabe"
        Appearance254.TextVAlignAsString = "Middle"
        UltraLabel76.Appearance = Appearance254
        UltraLabel76.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel76.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel76.Location = New System.Drawing.Point(9, 156)
        UltraLabel76.Name = "UltraLabel76"
        UltraLabel76.Size = New System.Drawing.Size(332, 20)
        UltraLabel76.TabIndex = 66
        UltraLabel76.Text = "Überweisungsbetrag Netto in Freigabe anzeigen?"
        KM4x2.AutoSize = False
        KM4x2.DisplayMember = ""
        KM4x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM4x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        KM4x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem38.DataValue = "J"
        ValueListItem38.DisplayText = "Ja"
        ValueListItem39.DataValue = "N"
        ValueListItem39.DisplayText = "Nein"
        KM4x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem38, ValueListItem39})
        KM4x2.LimitToList = True
        KM4x2.Location = New System.Drawing.Point(350, 234)
        KM4x2.MaxLength = 3
        KM4x2.Name = "KM4x2"
        KM4x2.Size = New System.Drawing.Size(66, 20)
        KM4x2.TabIndex = 63
        KM4x2.ValueMember = "Ausgabe"
        Appearance255.TextVAlignAsString = "Middle"
        UltraLabel70.Appearance = Appearance255
        UltraLabel70.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel70.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel70.Location = New System.Drawing.Point(9, 234)
        UltraLabel70.Name = "UltraLabel70"
        UltraLabel70.Size = New System.Drawing.Size(332, 20)
        UltraLabel70.TabIndex = 64
        UltraLabel70.Text = "Skontofrist ab Freigabedatum rechnen ?"
        KM4x1.AutoSize = False
        KM4x1.DisplayMember = ""
        KM4x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM4x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        KM4x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem40.DataValue = "J"
        ValueListItem40.DisplayText = "Ja"
        ValueListItem41.DataValue = "N"
        ValueListItem41.DisplayText = "Nein"
        ValueListItem42.DataValue = "B"
        ValueListItem42.DisplayText = "Beide"
        KM4x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem40, ValueListItem41, ValueListItem42})
        KM4x1.LimitToList = True
        KM4x1.Location = New System.Drawing.Point(350, 52)
        KM4x1.MaxLength = 3
        KM4x1.Name = "KM4x1"
        KM4x1.Size = New System.Drawing.Size(66, 20)
        KM4x1.TabIndex = 6
        KM4x1.ValueMember = "Ausgabe"
        Appearance256.TextVAlignAsString = "Middle"
        UltraLabel66.Appearance = Appearance256
        UltraLabel66.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel66.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel66.Location = New System.Drawing.Point(9, 52)
        UltraLabel66.Name = "UltraLabel66"
        UltraLabel66.Size = New System.Drawing.Size(332, 20)
        UltraLabel66.TabIndex = 62
        UltraLabel66.Text = "Auftragssumme auf Zahlungsfreigabe inkl. Rabatt ?"
        KM1x3.AutoSize = False
        KM1x3.DisplayMember = ""
        KM1x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM1x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        KM1x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem43.DataValue = "J"
        ValueListItem43.DisplayText = "Ja"
        ValueListItem44.DataValue = "N"
        ValueListItem44.DisplayText = "Nein"
        KM1x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem43, ValueListItem44})
        KM1x3.LimitToList = True
        KM1x3.Location = New System.Drawing.Point(350, 104)
        KM1x3.MaxLength = 3
        KM1x3.Name = "KM1x3"
        KM1x3.Size = New System.Drawing.Size(66, 20)
        KM1x3.TabIndex = 7
        KM1x3.ValueMember = "Ausgabe"
        Appearance257.TextVAlignAsString = "Middle"
        UltraLabel65.Appearance = Appearance257
        UltraLabel65.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel65.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel65.Location = New System.Drawing.Point(9, 104)
        UltraLabel65.Name = "UltraLabel65"
        UltraLabel65.Size = New System.Drawing.Size(332, 20)
        UltraLabel65.TabIndex = 60
        UltraLabel65.Text = "TR mit Zahlungsbetrag in Freigabe berücksichtigen ?"
        KM3x3.AutoSize = False
        KM3x3.DisplayMember = ""
        KM3x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM3x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        KM3x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem45.DataValue = "N"
        ValueListItem45.DisplayText = "Nein"
        ValueListItem46.DataValue = "1"
        ValueListItem46.DisplayText = "Montag"
        ValueListItem47.DataValue = "2"
        ValueListItem47.DisplayText = "Dienstag"
        ValueListItem48.DataValue = "3"
        ValueListItem48.DisplayText = "Mittwoch"
        ValueListItem49.DataValue = "4"
        ValueListItem49.DisplayText = "Donnerstag"
        ValueListItem50.DataValue = "5"
        ValueListItem50.DisplayText = "Freitag"
        KM3x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem45, ValueListItem46, ValueListItem47, ValueListItem48, ValueListItem49, ValueListItem50})
        KM3x3.LimitToList = True
        KM3x3.Location = New System.Drawing.Point(350, 208)
        KM3x3.MaxLength = 3
        KM3x3.Name = "KM3x3"
        KM3x3.Size = New System.Drawing.Size(100, 20)
        KM3x3.TabIndex = 11
        KM3x3.ValueMember = "Ausgabe"
        Appearance258.TextVAlignAsString = "Middle"
        UltraLabel53.Appearance = Appearance258
        UltraLabel53.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel53.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel53.Location = New System.Drawing.Point(9, 208)
        UltraLabel53.Name = "UltraLabel53"
        UltraLabel53.Size = New System.Drawing.Size(332, 20)
        UltraLabel53.TabIndex = 58
        UltraLabel53.Text = "Zahlungsdatum an fixem Wochentag ?"
        KM2z1.AutoSize = False
        KM2z1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM2z1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        KM2z1.Location = New System.Drawing.Point(350, 182)
        KM2z1.MaskInput = "nn"
        KM2z1.Name = "KM2z1"
        KM2z1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        KM2z1.Size = New System.Drawing.Size(25, 20)
        KM2z1.TabIndex = 10
        KM2z1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance259.TextVAlignAsString = "Middle"
        UltraLabel36.Appearance = Appearance259
        UltraLabel36.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel36.Location = New System.Drawing.Point(9, 182)
        UltraLabel36.Name = "UltraLabel36"
        UltraLabel36.Size = New System.Drawing.Size(332, 20)
        UltraLabel36.TabIndex = 56
        UltraLabel36.Text = "Anzahl Monate für Berechnung Fälligkeit Haftbrief"
        KM2x2.AutoSize = False
        KM2x2.DisplayMember = ""
        KM2x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        KM2x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        KM2x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem51.DataValue = "J"
        ValueListItem51.DisplayText = "Ja"
        ValueListItem52.DataValue = "N"
        ValueListItem52.DisplayText = "Nein"
        KM2x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem51, ValueListItem52})
        KM2x2.LimitToList = True
        KM2x2.Location = New System.Drawing.Point(350, 130)
        KM2x2.MaxLength = 3
        KM2x2.Name = "KM2x2"
        KM2x2.Size = New System.Drawing.Size(66, 20)
        KM2x2.TabIndex = 8
        KM2x2.ValueMember = "Ausgabe"
        Appearance260.TextVAlignAsString = "Middle"
        UltraLabel35.Appearance = Appearance260
        UltraLabel35.BackColorInternal = System.Drawing.Color.Transparent
        UltraLabel35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        UltraLabel35.Location = New System.Drawing.Point(9, 130)
        UltraLabel35.Name = "UltraLabel35"
        UltraLabel35.Size = New System.Drawing.Size(332, 20)
        UltraLabel35.TabIndex = 54
        UltraLabel35.Text = "Überschriften in Zahlungsfreigabe anzeigen ?"
        UltraTabPageControl16.Controls.Add(Me.UltraGroupBox25)
        UltraTabPageControl16.Location = New System.Drawing.Point(-10000, -10000)
        UltraTabPageControl16.Name = "UltraTabPageControl16"
        UltraTabPageControl16.Size = New System.Drawing.Size(713, 428)
        Appearance261.BackColor = System.Drawing.Color.Transparent
        UltraGroupBox25.Appearance = Appearance261
        UltraGroupBox25.Controls.Add(Me.KM5x6)
        UltraGroupBox25.Controls.Add(Me.UltraLabel178)
        UltraGroupBox25.Controls.Add(Me.KM8x6)
        UltraGroupBox25.Controls.Add(Me.UltraLabel171)
        UltraGroupBox25.Controls.Add(Me.KM4x6)
        UltraGroupBox25.Controls.Add(Me.UltraLabel158)
        UltraGroupBox25.Controls.Add(Me.KM7x4)
        UltraGroupBox25.Controls.Add(Me.UltraLabel156)
        UltraGroupBox25.Controls.Add(Me.KM3x4)
        UltraGroupBox25.Controls.Add(Me.UltraLabel114)
        UltraGroupBox25.Controls.Add(Me.KM3x5)
        UltraGroupBox25.Controls.Add(Me.UltraLabel149)
        UltraGroupBox25.Controls.Add(Me.KM1x5)
        UltraGroupBox25.Controls.Add(Me.UltraLabel144)
        UltraGroupBox25.Controls.Add(Me.KM6x6)
        UltraGroupBox25.Controls.Add(Me.UltraLabel139)
        UltraGroupBox25.Controls.Add(Me.KM6x5)
        UltraGroupBox25.Controls.Add(Me.UltraLabel135)
        UltraGroupBox25.Controls.Add(Me.KM2x4)

    End Sub

End Class
