Partial Class Programmoptionen
    Inherits Programmoptionen_Basis

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Programmoptionen))
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem16 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem23 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem35 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem37 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem38 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem39 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem40 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem41 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem42 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'UltraLabel80
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Appearance6.ForeColor = System.Drawing.Color.MediumBlue
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel80.Appearance = Appearance6
        Me.UltraLabel80.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel80.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel80.Location = New System.Drawing.Point(23, 350)
        Me.UltraLabel80.Name = "UltraLabel80"
        Me.UltraLabel80.Size = New System.Drawing.Size(665, 72)
        Me.UltraLabel80.TabIndex = 79
        Me.UltraLabel80.Text = resources.GetString("UltraLabel80.Text")
        '
        'UltraLabel58
        '
        Appearance42.ForeColor = System.Drawing.Color.MediumBlue
        Appearance42.TextVAlignAsString = "Middle"
        Me.UltraLabel58.Appearance = Appearance42
        Me.UltraLabel58.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel58.Location = New System.Drawing.Point(23, 312)
        Me.UltraLabel58.Name = "UltraLabel58"
        Me.UltraLabel58.Size = New System.Drawing.Size(671, 27)
        Me.UltraLabel58.TabIndex = 78
        Me.UltraLabel58.Text = "HINWEIS: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Blau gekennzeichnete Angaben können in de" & _
    "n persönlichen Einstellungen benutzerabhängig geändert werden."
        '
        'UltraGroupBox14
        '
        Appearance43.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox14.Appearance = Appearance43
        Me.UltraGroupBox14.Controls.Add(Me.UltraLabel167)
        Me.UltraGroupBox14.Controls.Add(Me.SY8x6)
        Me.UltraGroupBox14.Controls.Add(Me.UltraLabel166)
        Me.UltraGroupBox14.Controls.Add(Me.SY8x5)
        Me.UltraGroupBox14.Controls.Add(Me.UltraLabel131)
        Me.UltraGroupBox14.Controls.Add(Me.SY2x5)
        Me.UltraGroupBox14.Controls.Add(Me.LblFIRland)
        Me.UltraGroupBox14.Controls.Add(Me.SY8x4)
        Me.UltraGroupBox14.Controls.Add(Me.UltraLabel49)
        Me.UltraGroupBox14.Controls.Add(Me.SY3x4)
        Me.UltraGroupBox14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox14.HeaderAppearance = Appearance44
        Me.UltraGroupBox14.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox14.Name = "UltraGroupBox14"
        Me.UltraGroupBox14.Size = New System.Drawing.Size(665, 165)
        Me.UltraGroupBox14.TabIndex = 77
        Me.UltraGroupBox14.Text = "Allgemeine Einstellungen"
        Me.UltraGroupBox14.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'UltraLabel167
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.UltraLabel167.Appearance = Appearance45
        Me.UltraLabel167.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel167.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel167.Location = New System.Drawing.Point(9, 129)
        Me.UltraLabel167.Name = "UltraLabel167"
        Me.UltraLabel167.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel167.TabIndex = 159
        Me.UltraLabel167.Text = "Dokumente: auch Dokumente von Einheiten anzeigen?"
        '
        'SY8x6
        '
        Me.SY8x6.AutoSize = False
        Me.SY8x6.DisplayMember = ""
        Me.SY8x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY8x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY8x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "J"
        ValueListItem1.DisplayText = "Ja"
        ValueListItem2.DataValue = "N"
        ValueListItem2.DisplayText = "Nein"
        Me.SY8x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.SY8x6.LimitToList = True
        Me.SY8x6.Location = New System.Drawing.Point(350, 129)
        Me.SY8x6.MaxLength = 3
        Me.SY8x6.Name = "SY8x6"
        Me.SY8x6.Size = New System.Drawing.Size(66, 20)
        Me.SY8x6.TabIndex = 158
        Me.SY8x6.ValueMember = "Ausgabe"
        '
        'UltraLabel166
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.UltraLabel166.Appearance = Appearance46
        Me.UltraLabel166.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel166.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel166.Location = New System.Drawing.Point(9, 103)
        Me.UltraLabel166.Name = "UltraLabel166"
        Me.UltraLabel166.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel166.TabIndex = 157
        Me.UltraLabel166.Text = "Anlagen: Auch verknüpfte Dokumente anzeigen?"
        '
        'SY8x5
        '
        Me.SY8x5.AutoSize = False
        Me.SY8x5.DisplayMember = ""
        Me.SY8x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY8x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY8x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem3.DataValue = "J"
        ValueListItem3.DisplayText = "Ja"
        ValueListItem4.DataValue = "N"
        ValueListItem4.DisplayText = "Nein"
        Me.SY8x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4})
        Me.SY8x5.LimitToList = True
        Me.SY8x5.Location = New System.Drawing.Point(350, 103)
        Me.SY8x5.MaxLength = 3
        Me.SY8x5.Name = "SY8x5"
        Me.SY8x5.Size = New System.Drawing.Size(66, 20)
        Me.SY8x5.TabIndex = 156
        Me.SY8x5.ValueMember = "Ausgabe"
        '
        'UltraLabel131
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel131.Appearance = Appearance47
        Me.UltraLabel131.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel131.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel131.Location = New System.Drawing.Point(9, 77)
        Me.UltraLabel131.Name = "UltraLabel131"
        Me.UltraLabel131.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel131.TabIndex = 155
        Me.UltraLabel131.Text = "Installation auf Windows Terminalserver oder Citrix?"
        '
        'SY2x5
        '
        Me.SY2x5.AutoSize = False
        Me.SY2x5.DisplayMember = ""
        Me.SY2x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY2x5.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY2x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem5.DataValue = "J"
        ValueListItem5.DisplayText = "Ja"
        ValueListItem6.DataValue = "N"
        ValueListItem6.DisplayText = "Nein"
        Me.SY2x5.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6})
        Me.SY2x5.LimitToList = True
        Me.SY2x5.Location = New System.Drawing.Point(350, 77)
        Me.SY2x5.MaxLength = 3
        Me.SY2x5.Name = "SY2x5"
        Me.SY2x5.Size = New System.Drawing.Size(66, 20)
        Me.SY2x5.TabIndex = 3
        Me.SY2x5.ValueMember = "Ausgabe"
        '
        'LblFIRland
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.LblFIRland.Appearance = Appearance48
        Me.LblFIRland.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblFIRland.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFIRland.Location = New System.Drawing.Point(9, 25)
        Me.LblFIRland.Name = "LblFIRland"
        Me.LblFIRland.Size = New System.Drawing.Size(331, 20)
        Me.LblFIRland.TabIndex = 153
        Me.LblFIRland.Text = "Länderversion"
        '
        'SY8x4
        '
        Me.SY8x4.AutoSize = False
        Me.SY8x4.DisplayMember = "CodeText"
        Me.SY8x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY8x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem7.DataValue = "A"
        ValueListItem7.DisplayText = "AT"
        ValueListItem8.DataValue = "DE"
        ValueListItem8.DisplayText = "DE"
        ValueListItem9.DataValue = "CH"
        ValueListItem9.DisplayText = "CH"
        ValueListItem10.DataValue = "IT"
        ValueListItem10.DisplayText = "IT"
        Me.SY8x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem8, ValueListItem9, ValueListItem10})
        Me.SY8x4.LimitToList = True
        Me.SY8x4.Location = New System.Drawing.Point(350, 25)
        Me.SY8x4.MaxLength = 3
        Me.SY8x4.Name = "SY8x4"
        Me.SY8x4.Size = New System.Drawing.Size(66, 20)
        Me.SY8x4.TabIndex = 1
        Me.SY8x4.ValueMember = "Code"
        '
        'UltraLabel49
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel49.Appearance = Appearance49
        Me.UltraLabel49.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel49.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel49.Name = "UltraLabel49"
        Me.UltraLabel49.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel49.TabIndex = 46
        Me.UltraLabel49.Text = "Datumsformat für Dokumente"
        '
        'SY3x4
        '
        Me.SY3x4.AutoSize = False
        Me.SY3x4.DisplayMember = ""
        Me.SY3x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY3x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY3x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem11.DataValue = "dd.MM.yyyy"
        ValueListItem11.DisplayText = "01.01.2010"
        ValueListItem12.DataValue = "d.M.yyyy"
        ValueListItem12.DisplayText = "1.1.2010"
        ValueListItem13.DataValue = "d. MMMM yyyy"
        ValueListItem13.DisplayText = "1. Januar 2010"
        ValueListItem14.DataValue = "dd. MMMM yyyy"
        ValueListItem14.DisplayText = "01. Januar 2010"
        ValueListItem15.DataValue = "d. MMM yyyy"
        ValueListItem15.DisplayText = "1. Jan 2010"
        ValueListItem16.DataValue = "dd. MMM yyyy"
        ValueListItem16.DisplayText = "01. Jan 2010"
        Me.SY3x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem11, ValueListItem12, ValueListItem13, ValueListItem14, ValueListItem15, ValueListItem16})
        Me.SY3x4.LimitToList = True
        Me.SY3x4.Location = New System.Drawing.Point(350, 51)
        Me.SY3x4.MaxLength = 3
        Me.SY3x4.Name = "SY3x4"
        Me.SY3x4.Size = New System.Drawing.Size(116, 20)
        Me.SY3x4.TabIndex = 2
        Me.SY3x4.ValueMember = "Ausgabe"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox27)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 428)
        '
        'UltraGroupBox27
        '
        Appearance50.BackColor = System.Drawing.Color.Transparent
        Appearance50.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox27.Appearance = Appearance50
        Me.UltraGroupBox27.Controls.Add(Me.Ultralabel15)
        Me.UltraGroupBox27.Controls.Add(Me.SY1x4)
        Me.UltraGroupBox27.Controls.Add(Me.UltraLabel18)
        Me.UltraGroupBox27.Controls.Add(Me.SY1x2)
        Me.UltraGroupBox27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox27.HeaderAppearance = Appearance51
        Me.UltraGroupBox27.Location = New System.Drawing.Point(20, 337)
        Me.UltraGroupBox27.Name = "UltraGroupBox27"
        Me.UltraGroupBox27.Size = New System.Drawing.Size(665, 78)
        Me.UltraGroupBox27.TabIndex = 4
        Me.UltraGroupBox27.Text = "Geschäftsfälle && eMail 1/2"
        Me.UltraGroupBox27.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'Ultralabel15
        '
        Appearance52.ForeColor = System.Drawing.Color.MediumBlue
        Appearance52.TextVAlignAsString = "Middle"
        Me.Ultralabel15.Appearance = Appearance52
        Me.Ultralabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.Ultralabel15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ultralabel15.Location = New System.Drawing.Point(9, 22)
        Me.Ultralabel15.Name = "Ultralabel15"
        Me.Ultralabel15.Size = New System.Drawing.Size(332, 20)
        Me.Ultralabel15.TabIndex = 62
        Me.Ultralabel15.Text = "Anzahl Monate für Übersicht Geschäftsfälle"
        '
        'SY1x4
        '
        Me.SY1x4.AutoSize = False
        Me.SY1x4.DisplayMember = ""
        Me.SY1x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY1x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY1x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem17.DataValue = "N"
        ValueListItem17.DisplayText = "Nein"
        ValueListItem18.DataValue = "J"
        ValueListItem18.DisplayText = "Standardprojekt"
        ValueListItem19.DataValue = "S"
        ValueListItem19.DisplayText = "aus Verkaufsstatus"
        ValueListItem20.DataValue = "G"
        ValueListItem20.DisplayText = "aus Geschäftsfall"
        Me.SY1x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem17, ValueListItem18, ValueListItem19, ValueListItem20})
        Me.SY1x4.LimitToList = True
        Me.SY1x4.Location = New System.Drawing.Point(350, 48)
        Me.SY1x4.MaxLength = 3
        Me.SY1x4.Name = "SY1x4"
        Me.SY1x4.Size = New System.Drawing.Size(144, 20)
        Me.SY1x4.TabIndex = 1
        Me.SY1x4.ValueMember = ""
        '
        'UltraLabel18
        '
        Appearance53.ForeColor = System.Drawing.Color.MediumBlue
        Appearance53.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance53
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel18.Location = New System.Drawing.Point(9, 48)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel18.TabIndex = 63
        Me.UltraLabel18.Text = "Default für Projektnummer in GF verwenden ?"
        '
        'SY1x2
        '
        Me.SY1x2.AutoSize = False
        Me.SY1x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY1x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SY1x2.Location = New System.Drawing.Point(350, 22)
        Me.SY1x2.MaskInput = "nn"
        Me.SY1x2.Name = "SY1x2"
        Me.SY1x2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.SY1x2.Size = New System.Drawing.Size(25, 20)
        Me.SY1x2.TabIndex = 0
        Me.SY1x2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraGroupBox1
        '
        Appearance54.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox1.Appearance = Appearance54
        Me.UltraGroupBox1.Controls.Add(Me.SY1z1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel199)
        Me.UltraGroupBox1.Controls.Add(Me.VK2x6)
        Me.UltraGroupBox1.Controls.Add(Me.VK2x5)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel179)
        Me.UltraGroupBox1.Controls.Add(Me.SY5x6)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel142)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel133)
        Me.UltraGroupBox1.Controls.Add(Me.SY3x5)
        Me.UltraGroupBox1.Controls.Add(Me.VK4x2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel89)
        Me.UltraGroupBox1.Controls.Add(Me.SY7x1)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel75)
        Me.UltraGroupBox1.Controls.Add(Me.SY6x3)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel72)
        Me.UltraGroupBox1.Controls.Add(Me.SY6x2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel71)
        Me.UltraGroupBox1.Controls.Add(Me.SY5x4)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel64)
        Me.UltraGroupBox1.Controls.Add(Me.SY2x2)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel20)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel23)
        Me.UltraGroupBox1.Controls.Add(Me.SY3x1)
        Me.UltraGroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance55.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox1.HeaderAppearance = Appearance55
        Me.UltraGroupBox1.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(665, 311)
        Me.UltraGroupBox1.TabIndex = 1
        Me.UltraGroupBox1.Text = "Adressen"
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'SY1z1
        '
        Me.SY1z1.AutoSize = False
        Me.SY1z1.DisplayMember = ""
        Me.SY1z1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY1z1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY1z1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem21.DataValue = "1"
        ValueListItem21.DisplayText = "Ja"
        ValueListItem22.DataValue = "0"
        ValueListItem22.DisplayText = "Nein"
        Me.SY1z1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem21, ValueListItem22})
        Me.SY1z1.LimitToList = True
        Me.SY1z1.Location = New System.Drawing.Point(350, 285)
        Me.SY1z1.MaxLength = 3
        Me.SY1z1.Name = "SY1z1"
        Me.SY1z1.Size = New System.Drawing.Size(66, 20)
        Me.SY1z1.TabIndex = 107
        Me.SY1z1.ValueMember = "Ausgabe"
        '
        'UltraLabel199
        '
        Appearance56.TextVAlignAsString = "Middle"
        Me.UltraLabel199.Appearance = Appearance56
        Me.UltraLabel199.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel199.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel199.Location = New System.Drawing.Point(9, 285)
        Me.UltraLabel199.Name = "UltraLabel199"
        Me.UltraLabel199.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel199.TabIndex = 108
        Me.UltraLabel199.Text = "Prüfung auf Versand DSGVO-Informationen"
        '
        'VK2x6
        '
        Me.VK2x6.AcceptsReturn = True
        Me.VK2x6.AcceptsTab = True
        Me.VK2x6.AutoSize = False
        Me.VK2x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.VK2x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VK2x6.Location = New System.Drawing.Point(436, 259)
        Me.VK2x6.MaxLength = 100
        Me.VK2x6.Name = "VK2x6"
        Me.VK2x6.ShowOverflowIndicator = True
        Me.VK2x6.Size = New System.Drawing.Size(80, 20)
        Me.VK2x6.TabIndex = 10
        '
        'VK2x5
        '
        Me.VK2x5.AcceptsReturn = True
        Me.VK2x5.AcceptsTab = True
        Me.VK2x5.AutoSize = False
        Me.VK2x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.VK2x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.VK2x5.Location = New System.Drawing.Point(350, 259)
        Me.VK2x5.MaxLength = 100
        Me.VK2x5.Name = "VK2x5"
        Me.VK2x5.ShowOverflowIndicator = True
        Me.VK2x5.Size = New System.Drawing.Size(80, 20)
        Me.VK2x5.TabIndex = 9
        '
        'UltraLabel179
        '
        Appearance57.TextVAlignAsString = "Middle"
        Me.UltraLabel179.Appearance = Appearance57
        Me.UltraLabel179.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel179.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel179.Location = New System.Drawing.Point(9, 259)
        Me.UltraLabel179.Name = "UltraLabel179"
        Me.UltraLabel179.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel179.TabIndex = 106
        Me.UltraLabel179.Text = "Bezeichnung Art in Interessentenmaske 3 + 4"
        '
        'SY5x6
        '
        Me.SY5x6.AutoSize = False
        Me.SY5x6.DisplayMember = ""
        Me.SY5x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY5x6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY5x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem23.DataValue = "J"
        ValueListItem23.DisplayText = "Ja"
        ValueListItem24.DataValue = "N"
        ValueListItem24.DisplayText = "Nein"
        Me.SY5x6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem23, ValueListItem24})
        Me.SY5x6.LimitToList = True
        Me.SY5x6.Location = New System.Drawing.Point(350, 233)
        Me.SY5x6.MaxLength = 3
        Me.SY5x6.Name = "SY5x6"
        Me.SY5x6.Size = New System.Drawing.Size(66, 20)
        Me.SY5x6.TabIndex = 8
        Me.SY5x6.ValueMember = "Ausgabe"
        '
        'UltraLabel142
        '
        Appearance58.TextVAlignAsString = "Middle"
        Me.UltraLabel142.Appearance = Appearance58
        Me.UltraLabel142.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel142.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel142.Location = New System.Drawing.Point(9, 233)
        Me.UltraLabel142.Name = "UltraLabel142"
        Me.UltraLabel142.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel142.TabIndex = 104
        Me.UltraLabel142.Text = "PlugIn für Interessentenverwaltung anzeigen?"
        '
        'UltraLabel133
        '
        Appearance59.TextVAlignAsString = "Middle"
        Me.UltraLabel133.Appearance = Appearance59
        Me.UltraLabel133.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel133.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel133.Location = New System.Drawing.Point(9, 207)
        Me.UltraLabel133.Name = "UltraLabel133"
        Me.UltraLabel133.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel133.TabIndex = 103
        Me.UltraLabel133.Text = "Bezeichnung für Tab ""Eigene Daten"""
        '
        'SY3x5
        '
        Me.SY3x5.AcceptsReturn = True
        Me.SY3x5.AcceptsTab = True
        Me.SY3x5.AutoSize = False
        Me.SY3x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY3x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SY3x5.Location = New System.Drawing.Point(350, 207)
        Me.SY3x5.MaxLength = 100
        Me.SY3x5.Name = "SY3x5"
        Me.SY3x5.ShowOverflowIndicator = True
        Me.SY3x5.Size = New System.Drawing.Size(144, 20)
        Me.SY3x5.TabIndex = 7
        '
        'VK4x2
        '
        Me.VK4x2.AutoSize = False
        Me.VK4x2.DisplayMember = ""
        Me.VK4x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.VK4x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.VK4x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem25.DataValue = "J"
        ValueListItem25.DisplayText = "Ja"
        ValueListItem26.DataValue = "N"
        ValueListItem26.DisplayText = "Nein"
        Me.VK4x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem25, ValueListItem26})
        Me.VK4x2.LimitToList = True
        Me.VK4x2.Location = New System.Drawing.Point(350, 181)
        Me.VK4x2.MaxLength = 3
        Me.VK4x2.Name = "VK4x2"
        Me.VK4x2.Size = New System.Drawing.Size(66, 20)
        Me.VK4x2.TabIndex = 6
        Me.VK4x2.ValueMember = "Ausgabe"
        '
        'UltraLabel89
        '
        Appearance60.TextVAlignAsString = "Middle"
        Me.UltraLabel89.Appearance = Appearance60
        Me.UltraLabel89.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel89.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel89.Location = New System.Drawing.Point(9, 181)
        Me.UltraLabel89.Name = "UltraLabel89"
        Me.UltraLabel89.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel89.TabIndex = 71
        Me.UltraLabel89.Text = "Briefanrede bei Eingabe generieren?"
        '
        'SY7x1
        '
        Me.SY7x1.AutoSize = False
        Me.SY7x1.DisplayMember = ""
        Me.SY7x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY7x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY7x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem27.DataValue = "J"
        ValueListItem27.DisplayText = "Ja"
        ValueListItem28.DataValue = "N"
        ValueListItem28.DisplayText = "Nein"
        Me.SY7x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem27, ValueListItem28})
        Me.SY7x1.LimitToList = True
        Me.SY7x1.Location = New System.Drawing.Point(350, 155)
        Me.SY7x1.MaxLength = 3
        Me.SY7x1.Name = "SY7x1"
        Me.SY7x1.Size = New System.Drawing.Size(66, 20)
        Me.SY7x1.TabIndex = 5
        Me.SY7x1.ValueMember = "Ausgabe"
        '
        'UltraLabel75
        '
        Appearance61.TextVAlignAsString = "Middle"
        Me.UltraLabel75.Appearance = Appearance61
        Me.UltraLabel75.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel75.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel75.Location = New System.Drawing.Point(9, 155)
        Me.UltraLabel75.Name = "UltraLabel75"
        Me.UltraLabel75.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel75.TabIndex = 70
        Me.UltraLabel75.Text = "Projektzuordnungen im Tab ""Gruppen"" anzeigen?"
        '
        'SY6x3
        '
        Me.SY6x3.AutoSize = False
        Me.SY6x3.DisplayMember = ""
        Me.SY6x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY6x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY6x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem29.DataValue = "N"
        ValueListItem29.DisplayText = "Nein"
        ValueListItem30.DataValue = "J"
        ValueListItem30.DisplayText = "Gruppen"
        ValueListItem31.DataValue = "D"
        ValueListItem31.DisplayText = "Dokumente"
        ValueListItem32.DataValue = "A"
        ValueListItem32.DisplayText = "Alle"
        Me.SY6x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem29, ValueListItem30, ValueListItem31, ValueListItem32})
        Me.SY6x3.LimitToList = True
        Me.SY6x3.Location = New System.Drawing.Point(350, 129)
        Me.SY6x3.MaxLength = 3
        Me.SY6x3.Name = "SY6x3"
        Me.SY6x3.Size = New System.Drawing.Size(144, 20)
        Me.SY6x3.TabIndex = 4
        Me.SY6x3.ValueMember = "Ausgabe"
        '
        'UltraLabel72
        '
        Appearance62.TextVAlignAsString = "Middle"
        Me.UltraLabel72.Appearance = Appearance62
        Me.UltraLabel72.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel72.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel72.Location = New System.Drawing.Point(9, 129)
        Me.UltraLabel72.Name = "UltraLabel72"
        Me.UltraLabel72.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel72.TabIndex = 68
        Me.UltraLabel72.Text = "Weitere Fenster anzeigen"
        '
        'SY6x2
        '
        Me.SY6x2.AutoSize = False
        Me.SY6x2.DisplayMember = ""
        Me.SY6x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY6x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY6x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem33.DataValue = "J"
        ValueListItem33.DisplayText = "Ja"
        ValueListItem34.DataValue = "N"
        ValueListItem34.DisplayText = "Nein"
        Me.SY6x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem33, ValueListItem34})
        Me.SY6x2.LimitToList = True
        Me.SY6x2.Location = New System.Drawing.Point(350, 103)
        Me.SY6x2.MaxLength = 3
        Me.SY6x2.Name = "SY6x2"
        Me.SY6x2.Size = New System.Drawing.Size(66, 20)
        Me.SY6x2.TabIndex = 3
        Me.SY6x2.ValueMember = "Ausgabe"
        '
        'UltraLabel71
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.UltraLabel71.Appearance = Appearance63
        Me.UltraLabel71.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel71.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel71.Location = New System.Drawing.Point(9, 103)
        Me.UltraLabel71.Name = "UltraLabel71"
        Me.UltraLabel71.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel71.TabIndex = 66
        Me.UltraLabel71.Text = "Tab ""Dokumente"" auch für Firmenkontakte anzeigen ?"
        '
        'SY5x4
        '
        Me.SY5x4.AutoSize = False
        Me.SY5x4.DisplayMember = ""
        Me.SY5x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY5x4.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY5x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem35.DataValue = "J"
        ValueListItem35.DisplayText = "nur Personen"
        ValueListItem36.DataValue = "A"
        ValueListItem36.DisplayText = "Ja"
        ValueListItem37.DataValue = "N"
        ValueListItem37.DisplayText = "Nein"
        Me.SY5x4.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem35, ValueListItem36, ValueListItem37})
        Me.SY5x4.LimitToList = True
        Me.SY5x4.Location = New System.Drawing.Point(350, 77)
        Me.SY5x4.MaxLength = 3
        Me.SY5x4.Name = "SY5x4"
        Me.SY5x4.Size = New System.Drawing.Size(144, 20)
        Me.SY5x4.TabIndex = 2
        Me.SY5x4.ValueMember = "Ausgabe"
        '
        'UltraLabel64
        '
        Appearance64.TextVAlignAsString = "Middle"
        Me.UltraLabel64.Appearance = Appearance64
        Me.UltraLabel64.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel64.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel64.Location = New System.Drawing.Point(9, 77)
        Me.UltraLabel64.Name = "UltraLabel64"
        Me.UltraLabel64.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel64.TabIndex = 64
        Me.UltraLabel64.Text = "Hinweis bei Adressen ohne Gruppenzuordnung?"
        '
        'SY2x2
        '
        Me.SY2x2.AutoSize = False
        Me.SY2x2.DisplayMember = ""
        Me.SY2x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY2x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY2x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem38.DataValue = "J"
        ValueListItem38.DisplayText = "Ja"
        ValueListItem39.DataValue = "N"
        ValueListItem39.DisplayText = "Nein"
        Me.SY2x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem38, ValueListItem39})
        Me.SY2x2.LimitToList = True
        Me.SY2x2.Location = New System.Drawing.Point(350, 25)
        Me.SY2x2.MaxLength = 3
        Me.SY2x2.Name = "SY2x2"
        Me.SY2x2.Size = New System.Drawing.Size(66, 20)
        Me.SY2x2.TabIndex = 0
        Me.SY2x2.ValueMember = "Ausgabe"
        '
        'UltraLabel20
        '
        Appearance65.ForeColor = System.Drawing.Color.MediumBlue
        Appearance65.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance65
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel20.TabIndex = 56
        Me.UltraLabel20.Text = "Suchfunktion immer generisch interpretieren?"
        '
        'UltraLabel23
        '
        Appearance66.TextVAlignAsString = "Middle"
        Me.UltraLabel23.Appearance = Appearance66
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel23.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel23.TabIndex = 62
        Me.UltraLabel23.Text = "Telefon Firma bei Änderung autom. nachführen ?"
        '
        'SY3x1
        '
        Me.SY3x1.AutoSize = False
        Me.SY3x1.DisplayMember = ""
        Me.SY3x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.SY3x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.SY3x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem40.DataValue = "0"
        ValueListItem40.DisplayText = "Nein"
        ValueListItem41.DataValue = "1"
        ValueListItem41.DisplayText = "nach Bestätigung"
        ValueListItem42.DataValue = "2"
        ValueListItem42.DisplayText = "Ja"
        Me.SY3x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem40, ValueListItem41, ValueListItem42})
        Me.SY3x1.LimitToList = True
        Me.SY3x1.Location = New System.Drawing.Point(350, 51)
        Me.SY3x1.MaxLength = 3
        Me.SY3x1.Name = "SY3x1"
        Me.SY3x1.Size = New System.Drawing.Size(144, 20)
        Me.SY3x1.TabIndex = 1
        Me.SY3x1.ValueMember = ""
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(713, 428)
        '
        'UltraGroupBox2
        '
        Appearance67.BackColor = System.Drawing.Color.Transparent
        Appearance67.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox2.Appearance = Appearance67
        Me.UltraGroupBox2.Controls.Add(Me.SY2x4)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel21)
        Me.UltraGroupBox2.Controls.Add(Me.SY4x5)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel140)
        Me.UltraGroupBox2.Controls.Add(Me.SY3x6)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel138)
        Me.UltraGroupBox2.Controls.Add(Me.SY2z1)
        Me.UltraGroupBox2.Controls.Add(Me.SY8x3)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel108)
        Me.UltraGroupBox2.Controls.Add(Me.SY8x2)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel107)
        Me.UltraGroupBox2.Controls.Add(Me.VK6x2)
        Me.UltraGroupBox2.Controls.Add(Me.UltraLabel90)
    End Sub

End Class
