Partial Class Programmoptionen
    Inherits Programmoptionen_Basis

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Hinweis:  Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem UserControl-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Programmoptionen))
        Dim EditorButton10 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'EditorButton10
        '
        EditorButton10.Text = ".."
        EditorButton10.Width = 16
        Me.FB2x3.ButtonsRight.Add(EditorButton10)
        Me.FB2x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.FB2x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FB2x3.Location = New System.Drawing.Point(350, 77)
        Me.FB2x3.MaxLength = 100
        Me.FB2x3.Name = "FB2x3"
        Me.FB2x3.Size = New System.Drawing.Size(299, 20)
        Me.FB2x3.TabIndex = 220
        '
        'UltraGroupBox19
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox19.Appearance = Appearance2
        Me.UltraGroupBox19.Controls.Add(Me.FB1x5)
        Me.UltraGroupBox19.Controls.Add(Me.UltraLabel134)
        Me.UltraGroupBox19.Controls.Add(Me.FB2x5)
        Me.UltraGroupBox19.Controls.Add(Me.UltraLabel124)
        Me.UltraGroupBox19.Controls.Add(Me.FB2x1)
        Me.UltraGroupBox19.Controls.Add(Me.FB1x4)
        Me.UltraGroupBox19.Controls.Add(Me.UltraLabel123)
        Me.UltraGroupBox19.Controls.Add(Me.FB1x3)
        Me.UltraGroupBox19.Controls.Add(Me.UltraLabel122)
        Me.UltraGroupBox19.Controls.Add(Me.FB1x2)
        Me.UltraGroupBox19.Controls.Add(Me.UltraLabel121)
        Me.UltraGroupBox19.Controls.Add(Me.FB1x1)
        Me.UltraGroupBox19.Controls.Add(Me.UltraLabel119)
        Me.UltraGroupBox19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox19.HeaderAppearance = Appearance23
        Me.UltraGroupBox19.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox19.Name = "UltraGroupBox19"
        Me.UltraGroupBox19.Size = New System.Drawing.Size(665, 189)
        Me.UltraGroupBox19.TabIndex = 1
        Me.UltraGroupBox19.Text = "Finanzbuchhaltung"
        Me.UltraGroupBox19.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'FB1x5
        '
        Me.FB1x5.AutoSize = False
        Me.FB1x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.FB1x5.Location = New System.Drawing.Point(350, 155)
        Me.FB1x5.MaxLength = 50
        Me.FB1x5.Name = "FB1x5"
        Me.FB1x5.Size = New System.Drawing.Size(100, 20)
        Me.FB1x5.TabIndex = 70
        '
        'UltraLabel134
        '
        Appearance59.TextVAlignAsString = "Middle"
        Me.UltraLabel134.Appearance = Appearance59
        Me.UltraLabel134.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel134.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel134.Location = New System.Drawing.Point(9, 155)
        Me.UltraLabel134.Name = "UltraLabel134"
        Me.UltraLabel134.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel134.TabIndex = 94
        Me.UltraLabel134.Text = "Grunderwerbsteuer Durchlaufkonto"
        '
        'FB2x5
        '
        Me.FB2x5.AutoSize = False
        Me.FB2x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.FB2x5.Location = New System.Drawing.Point(350, 129)
        Me.FB2x5.MaxLength = 50
        Me.FB2x5.Name = "FB2x5"
        Me.FB2x5.Size = New System.Drawing.Size(100, 20)
        Me.FB2x5.TabIndex = 50
        '
        'UltraLabel124
        '
        Appearance60.TextVAlignAsString = "Middle"
        Me.UltraLabel124.Appearance = Appearance60
        Me.UltraLabel124.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel124.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel124.Location = New System.Drawing.Point(9, 129)
        Me.UltraLabel124.Name = "UltraLabel124"
        Me.UltraLabel124.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel124.TabIndex = 92
        Me.UltraLabel124.Text = "AR ohne Projektzuordnung: Mandant / Erlöskonto "
        '
        'FB2x1
        '
        Me.FB2x1.AutoSize = False
        Me.FB2x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.FB2x1.Location = New System.Drawing.Point(468, 129)
        Me.FB2x1.MaxLength = 50
        Me.FB2x1.Name = "FB2x1"
        Me.FB2x1.Size = New System.Drawing.Size(100, 20)
        Me.FB2x1.TabIndex = 60
        '
        'FB1x4
        '
        Me.FB1x4.AutoSize = False
        Me.FB1x4.DisplayMember = ""
        Me.FB1x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.FB1x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "J"
        ValueListItem1.DisplayText = "Ja"
        ValueListItem2.DataValue = "N"
        ValueListItem2.DisplayText = "Nein"
        Me.FB1x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.FB1x4.LimitToList = True
        Me.FB1x4.Location = New System.Drawing.Point(350, 103)
        Me.FB1x4.MaxLength = 3
        Me.FB1x4.Name = "FB1x4"
        Me.FB1x4.Size = New System.Drawing.Size(66, 20)
        Me.FB1x4.TabIndex = 40
        Me.FB1x4.ValueMember = "Ausgabe"
        '
        'UltraLabel123
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel123.Appearance = Appearance1
        Me.UltraLabel123.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel123.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel123.Location = New System.Drawing.Point(9, 103)
        Me.UltraLabel123.Name = "UltraLabel123"
        Me.UltraLabel123.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel123.TabIndex = 89
        Me.UltraLabel123.Text = "Eingangsrechnungen "
        '
        'FB1x3
        '
        Me.FB1x3.AutoSize = False
        Me.FB1x3.DisplayMember = ""
        Me.FB1x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.FB1x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem3.DataValue = "J"
        ValueListItem3.DisplayText = "Ja"
        ValueListItem4.DataValue = "N"
        ValueListItem4.DisplayText = "Nein"
        Me.FB1x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4})
        Me.FB1x3.LimitToList = True
        Me.FB1x3.Location = New System.Drawing.Point(350, 77)
        Me.FB1x3.MaxLength = 3
        Me.FB1x3.Name = "FB1x3"
        Me.FB1x3.Size = New System.Drawing.Size(66, 20)
        Me.FB1x3.TabIndex = 30
        Me.FB1x3.ValueMember = "Ausgabe"
        '
        'UltraLabel122
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel122.Appearance = Appearance41
        Me.UltraLabel122.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel122.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel122.Location = New System.Drawing.Point(9, 77)
        Me.UltraLabel122.Name = "UltraLabel122"
        Me.UltraLabel122.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel122.TabIndex = 87
        Me.UltraLabel122.Text = "Ausgangsrechnungen - Sofortfaktura "
        '
        'FB1x2
        '
        Me.FB1x2.AutoSize = False
        Me.FB1x2.DisplayMember = ""
        Me.FB1x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.FB1x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem5.DataValue = "J"
        ValueListItem5.DisplayText = "Ja"
        ValueListItem6.DataValue = "N"
        ValueListItem6.DisplayText = "Nein"
        Me.FB1x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6})
        Me.FB1x2.LimitToList = True
        Me.FB1x2.Location = New System.Drawing.Point(350, 51)
        Me.FB1x2.MaxLength = 3
        Me.FB1x2.Name = "FB1x2"
        Me.FB1x2.Size = New System.Drawing.Size(66, 20)
        Me.FB1x2.TabIndex = 20
        Me.FB1x2.ValueMember = "Ausgabe"
        '
        'UltraLabel121
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel121.Appearance = Appearance24
        Me.UltraLabel121.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel121.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel121.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel121.Name = "UltraLabel121"
        Me.UltraLabel121.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel121.TabIndex = 85
        Me.UltraLabel121.Text = "Ausgangsrechnungen - Kaufverträge "
        '
        'FB1x1
        '
        Me.FB1x1.AutoSize = False
        Me.FB1x1.DisplayMember = ""
        Me.FB1x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.FB1x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.FB1x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem7.DataValue = "N"
        ValueListItem7.DisplayText = "keine"
        ValueListItem8.DataValue = "B"
        ValueListItem8.DisplayText = "BMD"
        Me.FB1x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem8})
        Me.FB1x1.LimitToList = True
        Me.FB1x1.Location = New System.Drawing.Point(350, 25)
        Me.FB1x1.MaxLength = 3
        Me.FB1x1.Name = "FB1x1"
        Me.FB1x1.Size = New System.Drawing.Size(66, 20)
        Me.FB1x1.TabIndex = 10
        Me.FB1x1.ValueMember = "Ausgabe"
        '
        'UltraLabel119
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.UltraLabel119.Appearance = Appearance37
        Me.UltraLabel119.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel119.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel119.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel119.Name = "UltraLabel119"
        Me.UltraLabel119.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel119.TabIndex = 80
        Me.UltraLabel119.Text = "Schnittstelle"
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.UltraGroupBox29)
        Me.UltraTabPageControl11.Controls.Add(Me.UltraGroupBox17)
        Me.UltraTabPageControl11.Controls.Add(Me.UltraGroupBox13)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(713, 428)
        '
        'UltraGroupBox29
        '
        Appearance58.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox29.Appearance = Appearance58
        Me.UltraGroupBox29.Controls.Add(Me.UltraLabel202)
        Me.UltraGroupBox29.Controls.Add(Me.SY8z2)
        Me.UltraGroupBox29.Controls.Add(Me.UltraLabel200)
        Me.UltraGroupBox29.Controls.Add(Me.SY8z1)
        Me.UltraGroupBox29.Controls.Add(Me.UltraLabel201)
        Me.UltraGroupBox29.Controls.Add(Me.UltraLabel170)
        Me.UltraGroupBox29.Controls.Add(Me.SY9x4)
        Me.UltraGroupBox29.Controls.Add(Me.UltraLabel169)
        Me.UltraGroupBox29.Controls.Add(Me.SY9x2)
        Me.UltraGroupBox29.Controls.Add(Me.UltraLabel168)
        Me.UltraGroupBox29.Controls.Add(Me.SY9x1)
        Me.UltraGroupBox29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox29.HeaderAppearance = Appearance3
        Me.UltraGroupBox29.Location = New System.Drawing.Point(20, 248)
        Me.UltraGroupBox29.Name = "UltraGroupBox29"
        Me.UltraGroupBox29.Size = New System.Drawing.Size(665, 162)
        Me.UltraGroupBox29.TabIndex = 85
        Me.UltraGroupBox29.Text = "Mietverträge"
        Me.UltraGroupBox29.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'UltraLabel202
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.UltraLabel202.Appearance = Appearance40
        Me.UltraLabel202.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel202.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel202.Location = New System.Drawing.Point(9, 129)
        Me.UltraLabel202.Name = "UltraLabel202"
        Me.UltraLabel202.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel202.TabIndex = 88
        Me.UltraLabel202.Text = "Standardmonat für Indexierung"
        '
        'SY8z2
        '
        Me.SY8z2.AutoSize = False
        Me.SY8z2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.SY8z2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SY8z2.Location = New System.Drawing.Point(350, 129)
        Me.SY8z2.MaskInput = "nn"
        Me.SY8z2.MaxValue = 12
        Me.SY8z2.MinValue = 0
        Me.SY8z2.Name = "SY8z2"
        Me.SY8z2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.SY8z2.Size = New System.Drawing.Size(25, 20)
        Me.SY8z2.TabIndex = 87
        Me.SY8z2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControlOnLastCharacter
        '
        'UltraLabel200
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraLabel200.Appearance = Appearance38
        Me.UltraLabel200.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel200.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel200.Location = New System.Drawing.Point(402, 103)
        Me.UltraLabel200.Name = "UltraLabel200"
        Me.UltraLabel200.Size = New System.Drawing.Size(14, 20)
        Me.UltraLabel200.TabIndex = 86
        Me.UltraLabel200.Text = "%"
        '
        'SY8z1
        '
        Me.SY8z1.AutoSize = False
        Me.SY8z1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.SY8z1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SY8z1.Location = New System.Drawing.Point(350, 103)
        Me.SY8z1.MaskInput = "nn.n"
        Me.SY8z1.Name = "SY8z1"
        Me.SY8z1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.SY8z1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.SY8z1.Size = New System.Drawing.Size(52, 20)
        Me.SY8z1.TabIndex = 84
        Me.SY8z1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControlOnLastCharacter
        '
        'UltraLabel201
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel201.Appearance = Appearance39
        Me.UltraLabel201.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel201.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel201.Location = New System.Drawing.Point(9, 103)
        Me.UltraLabel201.Name = "UltraLabel201"
        Me.UltraLabel201.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel201.TabIndex = 85
        Me.UltraLabel201.Text = "Honorar Mietverwaltung"
        '
        'UltraLabel170
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel170.Appearance = Appearance8
        Me.UltraLabel170.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel170.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel170.Location = New System.Drawing.Point(9, 77)
        Me.UltraLabel170.Name = "UltraLabel170"
        Me.UltraLabel170.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel170.TabIndex = 16
        Me.UltraLabel170.Text = "Bei Indexierung automatisch Dauerrechnung erstellen?"
        '
        'SY9x4
        '
        Me.SY9x4.AutoSize = False
        Me.SY9x4.DisplayMember = ""
        Me.SY9x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.SY9x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY9x4.Enabled = False
        ValueListItem9.DataValue = "J"
        ValueListItem9.DisplayText = "Ja"
        ValueListItem10.DataValue = "N"
        ValueListItem10.DisplayText = "Nein"
        Me.SY9x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10})
        Me.SY9x4.LimitToList = True
        Me.SY9x4.Location = New System.Drawing.Point(350, 77)
        Me.SY9x4.MaxLength = 3
        Me.SY9x4.Name = "SY9x4"
        Me.SY9x4.Size = New System.Drawing.Size(87, 20)
        Me.SY9x4.TabIndex = 2
        Me.SY9x4.ValueMember = ""
        '
        'UltraLabel169
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel169.Appearance = Appearance9
        Me.UltraLabel169.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel169.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel169.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel169.Name = "UltraLabel169"
        Me.UltraLabel169.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel169.TabIndex = 14
        Me.UltraLabel169.Text = "Autom. Wiedervorlage für Vertragsablauf erstellen?"
        '
        'SY9x2
        '
        Me.SY9x2.AutoSize = False
        Me.SY9x2.DisplayMember = ""
        Me.SY9x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.SY9x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem11.DataValue = "J"
        ValueListItem11.DisplayText = "Ja"
        ValueListItem12.DataValue = "N"
        ValueListItem12.DisplayText = "Nein"
        Me.SY9x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem11, ValueListItem12})
        Me.SY9x2.LimitToList = True
        Me.SY9x2.Location = New System.Drawing.Point(350, 25)
        Me.SY9x2.MaxLength = 3
        Me.SY9x2.Name = "SY9x2"
        Me.SY9x2.Size = New System.Drawing.Size(87, 20)
        Me.SY9x2.TabIndex = 0
        Me.SY9x2.ValueMember = ""
        '
        'UltraLabel168
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel168.Appearance = Appearance5
        Me.UltraLabel168.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel168.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel168.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel168.Name = "UltraLabel168"
        Me.UltraLabel168.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel168.TabIndex = 12
        Me.UltraLabel168.Text = "Indexierung mit Durschnittswerten?"
        '
        'SY9x1
        '
        Me.SY9x1.AutoSize = False
        Me.SY9x1.DisplayMember = ""
        Me.SY9x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.SY9x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem13.DataValue = "J"
        ValueListItem13.DisplayText = "Ja"
        ValueListItem14.DataValue = "N"
        ValueListItem14.DisplayText = "Nein"
        Me.SY9x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem13, ValueListItem14})
        Me.SY9x1.LimitToList = True
        Me.SY9x1.Location = New System.Drawing.Point(350, 51)
        Me.SY9x1.MaxLength = 3
        Me.SY9x1.Name = "SY9x1"
        Me.SY9x1.Size = New System.Drawing.Size(87, 20)
        Me.SY9x1.TabIndex = 1
        Me.SY9x1.ValueMember = ""
        '
        'UltraGroupBox17
        '
        Appearance12.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox17.Appearance = Appearance12
        Me.UltraGroupBox17.Controls.Add(Me.UltraLabel77)
        Me.UltraGroupBox17.Controls.Add(Me.PJAx3)
        Me.UltraGroupBox17.Controls.Add(Me.UltraLabel78)
        Me.UltraGroupBox17.Controls.Add(Me.PJAx2)
        Me.UltraGroupBox17.Controls.Add(Me.UltraLabel79)
        Me.UltraGroupBox17.Controls.Add(Me.PJAx1)
        Me.UltraGroupBox17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox17.HeaderAppearance = Appearance13
        Me.UltraGroupBox17.Location = New System.Drawing.Point(20, 122)
        Me.UltraGroupBox17.Name = "UltraGroupBox17"
        Me.UltraGroupBox17.Size = New System.Drawing.Size(665, 110)
        Me.UltraGroupBox17.TabIndex = 84
        Me.UltraGroupBox17.Text = "Projektadressen - Verteiler "
        Me.UltraGroupBox17.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'UltraLabel77
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel77.Appearance = Appearance14
        Me.UltraLabel77.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel77.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel77.Location = New System.Drawing.Point(9, 77)
        Me.UltraLabel77.Name = "UltraLabel77"
        Me.UltraLabel77.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel77.TabIndex = 11
        Me.UltraLabel77.Text = "Bezeichnung Verteiler-3"
        '
        'PJAx3
        '
        Me.PJAx3.AutoSize = False
        Me.PJAx3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PJAx3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PJAx3.Location = New System.Drawing.Point(350, 77)
        Me.PJAx3.MaxLength = 50
        Me.PJAx3.Name = "PJAx3"
        Me.PJAx3.Size = New System.Drawing.Size(300, 20)
        Me.PJAx3.TabIndex = 2
        '
        'UltraLabel78
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel78.Appearance = Appearance15
        Me.UltraLabel78.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel78.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel78.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel78.Name = "UltraLabel78"
        Me.UltraLabel78.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel78.TabIndex = 9
        Me.UltraLabel78.Text = "Bezeichnung Verteiler-2"
        '
        'PJAx2
        '
        Me.PJAx2.AutoSize = False
        Me.PJAx2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PJAx2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PJAx2.Location = New System.Drawing.Point(350, 51)
        Me.PJAx2.MaxLength = 50
        Me.PJAx2.Name = "PJAx2"
        Me.PJAx2.Size = New System.Drawing.Size(300, 20)
        Me.PJAx2.TabIndex = 1
        '
        'UltraLabel79
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel79.Appearance = Appearance16
        Me.UltraLabel79.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel79.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel79.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel79.Name = "UltraLabel79"
        Me.UltraLabel79.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel79.TabIndex = 7
        Me.UltraLabel79.Text = "Bezeichnung Verteiler-1"
        '
        'PJAx1
        '
        Me.PJAx1.AutoSize = False
        Me.PJAx1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PJAx1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PJAx1.Location = New System.Drawing.Point(350, 25)
        Me.PJAx1.MaxLength = 50
        Me.PJAx1.Name = "PJAx1"
        Me.PJAx1.Size = New System.Drawing.Size(300, 20)
        Me.PJAx1.TabIndex = 0
        '
        'UltraGroupBox13
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox13.Appearance = Appearance17
        Me.UltraGroupBox13.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox13.Controls.Add(Me.PLTx2)
        Me.UltraGroupBox13.Controls.Add(Me.Ultralabel17)
        Me.UltraGroupBox13.Controls.Add(Me.PLTx1)
        Me.UltraGroupBox13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox13.HeaderAppearance = Appearance18
        Me.UltraGroupBox13.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox13.Name = "UltraGroupBox13"
        Me.UltraGroupBox13.Size = New System.Drawing.Size(665, 82)
        Me.UltraGroupBox13.TabIndex = 83
        Me.UltraGroupBox13.Text = "Plotter-Unterstützung"
        Me.UltraGroupBox13.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'UltraLabel2
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance19
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel2.TabIndex = 5
        Me.UltraLabel2.Text = "Parameterstring  (%1 = Platzhalter für Dateiname)"
        '
        'PLTx2
        '
        Me.PLTx2.AutoSize = False
        Me.PLTx2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PLTx2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLTx2.Location = New System.Drawing.Point(350, 51)
        Me.PLTx2.MaxLength = 50
        Me.PLTx2.Name = "PLTx2"
        Me.PLTx2.Size = New System.Drawing.Size(300, 20)
        Me.PLTx2.TabIndex = 1
        '
        'Ultralabel17
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.Ultralabel17.Appearance = Appearance20
        Me.Ultralabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.Ultralabel17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ultralabel17.Location = New System.Drawing.Point(9, 25)
        Me.Ultralabel17.Name = "Ultralabel17"
        Me.Ultralabel17.Size = New System.Drawing.Size(335, 20)
        Me.Ultralabel17.TabIndex = 3
        Me.Ultralabel17.Text = "Pfad && Name des Druckprogrammes"
        '
        'PLTx1
        '
        Me.PLTx1.AutoSize = False
        Me.PLTx1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PLTx1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PLTx1.Location = New System.Drawing.Point(350, 25)
        Me.PLTx1.MaxLength = 50
        Me.PLTx1.Name = "PLTx1"
        Me.PLTx1.Size = New System.Drawing.Size(300, 20)
        Me.PLTx1.TabIndex = 0
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance21.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.grpHeader.Appearance = Appearance21
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded3
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(735, 64)
        Me.grpHeader.TabIndex = 1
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
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance10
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
        Appearance11.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance11.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Me.grpBottom.Appearance = Appearance11
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded3
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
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
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance4.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance4.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance4
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance6.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        Appearance6.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance6
        Appearance7.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance7.BackColor2 = System.Drawing.SystemColors.Window
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance7.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance7
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl6)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl7)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl8)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl9)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl10)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl11)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl12)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl13)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl14)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl15)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl16)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl17)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl18)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl19)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 68)
        Me.TabControl.Name = "TabControl"
        Appearance22.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance22
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 468)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office12
        Me.TabControl.TabIndex = 1
        Me.TabControl.TabLayoutStyle = Infragistics.Win.UltraWinTabs.TabLayoutStyle.MultiLine
    End Sub

End Class
