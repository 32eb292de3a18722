Partial Public Class Programmoptionen
    Inherits Programmoptionen_Basis

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()

        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem24 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem25 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem26 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem27 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem34 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem36 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Appearance69.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance69
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 48)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel6.TabIndex = 9
        Me.UltraLabel6.Text = "Benutzername für FTP-Upload"
        Me.WWWx2.AutoSize = False
        Me.WWWx2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.WWWx2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WWWx2.Location = New System.Drawing.Point(350, 48)
        Me.WWWx2.MaxLength = 50
        Me.WWWx2.Name = "WWWx2"
        Me.WWWx2.Size = New System.Drawing.Size(300, 20)
        Me.WWWx2.TabIndex = 1
        Appearance70.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance70
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel7.TabIndex = 7
        Me.UltraLabel7.Text = "Name oder IP-Adresse Webserver"
        Me.WWWx1.AutoSize = False
        Me.WWWx1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.WWWx1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WWWx1.Location = New System.Drawing.Point(350, 25)
        Me.WWWx1.MaxLength = 50
        Me.WWWx1.Name = "WWWx1"
        Me.WWWx1.Size = New System.Drawing.Size(300, 20)
        Me.WWWx1.TabIndex = 0
        '
        'UltraTabPageControl19
        '
        Me.UltraTabPageControl19.Controls.Add(Me.UltraGroupBox20)
        Me.UltraTabPageControl19.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl19.Name = "UltraTabPageControl19"
        Me.UltraTabPageControl19.Size = New System.Drawing.Size(713, 428)
        '
        'UltraGroupBox20
        '
        Appearance71.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox20.Appearance = Appearance71
        Me.UltraGroupBox20.Controls.Add(Me.PC2x5)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel190)
        Me.UltraGroupBox20.Controls.Add(Me.PC2x6)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel182)
        Me.UltraGroupBox20.Controls.Add(Me.PC3x6)
        Me.UltraGroupBox20.Controls.Add(Me.PC3x5)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel189)
        Me.UltraGroupBox20.Controls.Add(Me.PC3x4)
        Me.UltraGroupBox20.Controls.Add(Me.PC3x3)
        Me.UltraGroupBox20.Controls.Add(Me.PC3x2)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel188)
        Me.UltraGroupBox20.Controls.Add(Me.PC3x1)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel185)
        Me.UltraGroupBox20.Controls.Add(Me.PC1x6)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel187)
        Me.UltraGroupBox20.Controls.Add(Me.PC1x5)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel186)
        Me.UltraGroupBox20.Controls.Add(Me.PC1x4)
        Me.UltraGroupBox20.Controls.Add(Me.PC1z2)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel184)
        Me.UltraGroupBox20.Controls.Add(Me.PC1x2)
        Me.UltraGroupBox20.Controls.Add(Me.PC1x1)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel183)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel191)
        Me.UltraGroupBox20.Controls.Add(Me.PC2z1)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel192)
        Me.UltraGroupBox20.Controls.Add(Me.PC1z1)
        Me.UltraGroupBox20.Controls.Add(Me.PC1x3)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel193)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel194)
        Me.UltraGroupBox20.Controls.Add(Me.PC2x4)
        Me.UltraGroupBox20.Controls.Add(Me.PC2x3)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel196)
        Me.UltraGroupBox20.Controls.Add(Me.PC2x2)
        Me.UltraGroupBox20.Controls.Add(Me.UltraLabel197)
        Me.UltraGroupBox20.Controls.Add(Me.PC2x1)
        Me.UltraGroupBox20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance72.FontData.BoldAsString = "True"
        Appearance72.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox20.HeaderAppearance = Appearance72
        Me.UltraGroupBox20.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox20.Name = "UltraGroupBox20"
        Me.UltraGroupBox20.Size = New System.Drawing.Size(665, 400)
        Me.UltraGroupBox20.TabIndex = 78
        Me.UltraGroupBox20.Text = "Schnittstelle Partner-Cloud"
        Me.UltraGroupBox20.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'PC2x5
        '
        Me.PC2x5.AutoSize = False
        Me.PC2x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC2x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC2x5.Location = New System.Drawing.Point(527, 367)
        Me.PC2x5.MaxLength = 50
        Me.PC2x5.Name = "PC2x5"
        Me.PC2x5.Size = New System.Drawing.Size(123, 20)
        Me.PC2x5.TabIndex = 125
        '
        'UltraLabel190
        '
        Appearance73.TextVAlignAsString = "Middle"
        Me.UltraLabel190.Appearance = Appearance73
        Me.UltraLabel190.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel190.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel190.Location = New System.Drawing.Point(9, 344)
        Me.UltraLabel190.Name = "UltraLabel190"
        Me.UltraLabel190.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel190.TabIndex = 124
        Me.UltraLabel190.Text = "Email - Betreff"
        '
        'PC2x6
        '
        Me.PC2x6.AutoSize = False
        Me.PC2x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC2x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC2x6.Location = New System.Drawing.Point(350, 344)
        Me.PC2x6.MaxLength = 100
        Me.PC2x6.Name = "PC2x6"
        Me.PC2x6.Size = New System.Drawing.Size(300, 20)
        Me.PC2x6.TabIndex = 18
        '
        'UltraLabel182
        '
        Appearance74.TextVAlignAsString = "Middle"
        Me.UltraLabel182.Appearance = Appearance74
        Me.UltraLabel182.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel182.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel182.Location = New System.Drawing.Point(9, 321)
        Me.UltraLabel182.Name = "UltraLabel182"
        Me.UltraLabel182.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel182.TabIndex = 122
        Me.UltraLabel182.Text = "Email - Adresse Absender"
        '
        'PC3x6
        '
        Me.PC3x6.AutoSize = False
        Me.PC3x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC3x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC3x6.Location = New System.Drawing.Point(350, 321)
        Me.PC3x6.MaxLength = 100
        Me.PC3x6.Name = "PC3x6"
        Me.PC3x6.Size = New System.Drawing.Size(300, 20)
        Me.PC3x6.TabIndex = 17
        '
        'PC3x5
        '
        Me.PC3x5.AutoSize = False
        Me.PC3x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC3x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC3x5.Location = New System.Drawing.Point(527, 298)
        Me.PC3x5.MaxLength = 50
        Me.PC3x5.Name = "PC3x5"
        Me.PC3x5.Size = New System.Drawing.Size(123, 20)
        Me.PC3x5.TabIndex = 16
        '
        'UltraLabel189
        '
        Appearance75.TextVAlignAsString = "Middle"
        Me.UltraLabel189.Appearance = Appearance75
        Me.UltraLabel189.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel189.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel189.Location = New System.Drawing.Point(9, 298)
        Me.UltraLabel189.Name = "UltraLabel189"
        Me.UltraLabel189.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel189.TabIndex = 120
        Me.UltraLabel189.Text = "Benutzername / Kennwort"
        '
        'PC3x4
        '
        Me.PC3x4.AutoSize = False
        Me.PC3x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC3x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC3x4.Location = New System.Drawing.Point(350, 298)
        Me.PC3x4.MaxLength = 50
        Me.PC3x4.Name = "PC3x4"
        Me.PC3x4.Size = New System.Drawing.Size(171, 20)
        Me.PC3x4.TabIndex = 15
        '
        'PC3x3
        '
        Me.PC3x3.AutoSize = False
        Me.PC3x3.DisplayMember = ""
        Me.PC3x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC3x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem24.DataValue = "J"
        ValueListItem24.DisplayText = "Ja"
        ValueListItem25.DataValue = "N"
        ValueListItem25.DisplayText = "Nein"
        Me.PC3x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem24, ValueListItem25})
        Me.PC3x3.LimitToList = True
        Me.PC3x3.Location = New System.Drawing.Point(587, 275)
        Me.PC3x3.MaxLength = 3
        Me.PC3x3.Name = "PC3x3"
        Me.PC3x3.Size = New System.Drawing.Size(63, 20)
        Me.PC3x3.TabIndex = 14
        Me.PC3x3.ValueMember = "Ausgabe"
        '
        'PC3x2
        '
        Me.PC3x2.AutoSize = False
        Me.PC3x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC3x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC3x2.Location = New System.Drawing.Point(527, 275)
        Me.PC3x2.MaxLength = 50
        Me.PC3x2.Name = "PC3x2"
        Me.PC3x2.Size = New System.Drawing.Size(52, 20)
        Me.PC3x2.TabIndex = 13
        '
        'UltraLabel188
        '
        Appearance76.TextVAlignAsString = "Middle"
        Me.UltraLabel188.Appearance = Appearance76
        Me.UltraLabel188.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel188.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel188.Location = New System.Drawing.Point(9, 275)
        Me.UltraLabel188.Name = "UltraLabel188"
        Me.UltraLabel188.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel188.TabIndex = 116
        Me.UltraLabel188.Text = "SMTP-Server / Port / SSL für Email-Benachrichtigung"
        '
        'PC3x1
        '
        Me.PC3x1.AutoSize = False
        Me.PC3x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC3x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC3x1.Location = New System.Drawing.Point(350, 275)
        Me.PC3x1.MaxLength = 50
        Me.PC3x1.Name = "PC3x1"
        Me.PC3x1.Size = New System.Drawing.Size(171, 20)
        Me.PC3x1.TabIndex = 12
        '
        'UltraLabel185
        '
        Appearance77.TextVAlignAsString = "Middle"
        Me.UltraLabel185.Appearance = Appearance77
        Me.UltraLabel185.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel185.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel185.Location = New System.Drawing.Point(9, 367)
        Me.UltraLabel185.Name = "UltraLabel185"
        Me.UltraLabel185.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel185.TabIndex = 114
        Me.UltraLabel185.Text = "Email - Textvorlage (HTML) / Logo (JPG, PNG)"
        '
        'PC1x6
        '
        Me.PC1x6.AutoSize = False
        Me.PC1x6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC1x6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC1x6.Location = New System.Drawing.Point(350, 367)
        Me.PC1x6.MaxLength = 100
        Me.PC1x6.Name = "PC1x6"
        Me.PC1x6.Size = New System.Drawing.Size(171, 20)
        Me.PC1x6.TabIndex = 19
        '
        'UltraLabel187
        '
        Appearance78.TextVAlignAsString = "Middle"
        Me.UltraLabel187.Appearance = Appearance78
        Me.UltraLabel187.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel187.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel187.Location = New System.Drawing.Point(9, 150)
        Me.UltraLabel187.Name = "UltraLabel187"
        Me.UltraLabel187.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel187.TabIndex = 112
        Me.UltraLabel187.Text = "URL für QR-Code"
        '
        'PC1x5
        '
        Me.PC1x5.AutoSize = False
        Me.PC1x5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC1x5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC1x5.Location = New System.Drawing.Point(350, 150)
        Me.PC1x5.MaxLength = 50
        Me.PC1x5.Name = "PC1x5"
        Me.PC1x5.Size = New System.Drawing.Size(300, 20)
        Me.PC1x5.TabIndex = 6
        '
        'UltraLabel186
        '
        Appearance79.TextVAlignAsString = "Middle"
        Me.UltraLabel186.Appearance = Appearance79
        Me.UltraLabel186.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel186.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel186.Location = New System.Drawing.Point(9, 76)
        Me.UltraLabel186.Name = "UltraLabel186"
        Me.UltraLabel186.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel186.TabIndex = 110
        Me.UltraLabel186.Text = "Server-Verzeichnis für Cloud (OneDrive, ...)"
        '
        'PC1x4
        '
        Me.PC1x4.AutoSize = False
        Me.PC1x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC1x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC1x4.Location = New System.Drawing.Point(350, 76)
        Me.PC1x4.MaxLength = 100
        Me.PC1x4.Name = "PC1x4"
        Me.PC1x4.Size = New System.Drawing.Size(300, 20)
        Me.PC1x4.TabIndex = 2
        '
        'PC1z2
        '
        Me.PC1z2.AutoSize = False
        Me.PC1z2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC1z2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC1z2.Location = New System.Drawing.Point(426, 104)
        Me.PC1z2.MaxLength = 50
        Me.PC1z2.Name = "PC1z2"
        Me.PC1z2.Size = New System.Drawing.Size(65, 20)
        Me.PC1z2.TabIndex = 4
        '
        'UltraLabel184
        '
        Appearance80.TextVAlignAsString = "Middle"
        Me.UltraLabel184.Appearance = Appearance80
        Me.UltraLabel184.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel184.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel184.Location = New System.Drawing.Point(9, 53)
        Me.UltraLabel184.Name = "UltraLabel184"
        Me.UltraLabel184.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel184.TabIndex = 107
        Me.UltraLabel184.Text = "Von Pelvetor Monitor überwachtes Verzeichnis"
        '
        'PC1x2
        '
        Me.PC1x2.AutoSize = False
        Me.PC1x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC1x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC1x2.Location = New System.Drawing.Point(350, 53)
        Me.PC1x2.MaxLength = 100
        Me.PC1x2.Name = "PC1x2"
        Me.PC1x2.Size = New System.Drawing.Size(300, 20)
        Me.PC1x2.TabIndex = 1
        '
        'PC1x1
        '
        Me.PC1x1.AutoSize = False
        Me.PC1x1.DisplayMember = ""
        Me.PC1x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC1x1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.PC1x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem26.DataValue = "0"
        ValueListItem26.DisplayText = "nicht aktiv"
        ValueListItem27.DataValue = "1"
        ValueListItem27.DisplayText = "nur Dokumente"
        ValueListItem28.DataValue = "2"
        ValueListItem28.DisplayText = "Dokumente und QR-Codes"
        Me.PC1x1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem26, ValueListItem27, ValueListItem28})
        Me.PC1x1.LimitToList = True
        Me.PC1x1.Location = New System.Drawing.Point(350, 25)
        Me.PC1x1.MaxLength = 3
        Me.PC1x1.Name = "PC1x1"
        Me.PC1x1.Size = New System.Drawing.Size(180, 20)
        Me.PC1x1.TabIndex = 0
        Me.PC1x1.ValueMember = "Ausgabe"
        '
        'UltraLabel183
        '
        Appearance81.TextVAlignAsString = "Middle"
        Me.UltraLabel183.Appearance = Appearance81
        Me.UltraLabel183.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel183.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel183.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel183.Name = "UltraLabel183"
        Me.UltraLabel183.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel183.TabIndex = 105
        Me.UltraLabel183.Text = "Schnittstelle"
        '
        'UltraLabel191
        '
        Appearance82.TextVAlignAsString = "Middle"
        Me.UltraLabel191.Appearance = Appearance82
        Me.UltraLabel191.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel191.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel191.Location = New System.Drawing.Point(9, 127)
        Me.UltraLabel191.Name = "UltraLabel191"
        Me.UltraLabel191.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel191.TabIndex = 94
        Me.UltraLabel191.Text = "QR-Code Grösse in Pixel"
        '
        'PC2z1
        '
        Me.PC2z1.AutoSize = False
        Me.PC2z1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC2z1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC2z1.Location = New System.Drawing.Point(350, 127)
        Me.PC2z1.MaxLength = 50
        Me.PC2z1.Name = "PC2z1"
        Me.PC2z1.Size = New System.Drawing.Size(65, 20)
        Me.PC2z1.TabIndex = 5
        '
        'UltraLabel192
        '
        Appearance83.TextVAlignAsString = "Middle"
        Me.UltraLabel192.Appearance = Appearance83
        Me.UltraLabel192.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel192.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel192.Location = New System.Drawing.Point(9, 104)
        Me.UltraLabel192.Name = "UltraLabel192"
        Me.UltraLabel192.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel192.TabIndex = 90
        Me.UltraLabel192.Text = "QR-Code Positionierung: Abstand rechts / unten"
        '
        'PC1z1
        '
        Me.PC1z1.AutoSize = False
        Me.PC1z1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC1z1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC1z1.Location = New System.Drawing.Point(350, 104)
        Me.PC1z1.MaxLength = 50
        Me.PC1z1.Name = "PC1z1"
        Me.PC1z1.Size = New System.Drawing.Size(65, 20)
        Me.PC1z1.TabIndex = 3
        '
        'PC1x3
        '
        Me.PC1x3.AutoSize = False
        Me.PC1x3.DisplayMember = ""
        Me.PC1x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC1x3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.PC1x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem29.DataValue = "A"
        ValueListItem29.DisplayText = "aktiv"
        ValueListItem30.DataValue = "P"
        ValueListItem30.DisplayText = "passiv"
        Me.PC1x3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem29, ValueListItem30})
        Me.PC1x3.LimitToList = True
        Me.PC1x3.Location = New System.Drawing.Point(350, 247)
        Me.PC1x3.MaxLength = 3
        Me.PC1x3.Name = "PC1x3"
        Me.PC1x3.Size = New System.Drawing.Size(141, 20)
        Me.PC1x3.TabIndex = 11
        Me.PC1x3.ValueMember = "Ausgabe"
        '
        'UltraLabel193
        '
        Appearance84.TextVAlignAsString = "Middle"
        Me.UltraLabel193.Appearance = Appearance84
        Me.UltraLabel193.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel193.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel193.Location = New System.Drawing.Point(9, 247)
        Me.UltraLabel193.Name = "UltraLabel193"
        Me.UltraLabel193.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel193.TabIndex = 82
        Me.UltraLabel193.Text = "FTP-Modus"
        '
        'UltraLabel194
        '
        Appearance85.TextVAlignAsString = "Middle"
        Me.UltraLabel194.Appearance = Appearance85
        Me.UltraLabel194.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel194.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel194.Location = New System.Drawing.Point(9, 224)
        Me.UltraLabel194.Name = "UltraLabel194"
        Me.UltraLabel194.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel194.TabIndex = 13
        Me.UltraLabel194.Text = "Stammverzeichnis für HTML-Feedback-Dateien "
        '
        'PC2x4
        '
        Me.PC2x4.AutoSize = False
        Me.PC2x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC2x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC2x4.Location = New System.Drawing.Point(350, 224)
        Me.PC2x4.MaxLength = 50
        Me.PC2x4.Name = "PC2x4"
        Me.PC2x4.Size = New System.Drawing.Size(300, 20)
        Me.PC2x4.TabIndex = 10
        '
        'PC2x3
        '
        Me.PC2x3.AutoSize = False
        Me.PC2x3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC2x3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC2x3.Location = New System.Drawing.Point(527, 201)
        Me.PC2x3.MaxLength = 50
        Me.PC2x3.Name = "PC2x3"
        Me.PC2x3.Size = New System.Drawing.Size(123, 20)
        Me.PC2x3.TabIndex = 9
        '
        'UltraLabel196
        '
        Appearance86.TextVAlignAsString = "Middle"
        Me.UltraLabel196.Appearance = Appearance86
        Me.UltraLabel196.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel196.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel196.Location = New System.Drawing.Point(9, 201)
        Me.UltraLabel196.Name = "UltraLabel196"
        Me.UltraLabel196.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel196.TabIndex = 9
        Me.UltraLabel196.Text = "Benutzername / Kennwort für FTP-Upload"
        '
        'PC2x2
        '
        Me.PC2x2.AutoSize = False
        Me.PC2x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC2x2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC2x2.Location = New System.Drawing.Point(350, 201)
        Me.PC2x2.MaxLength = 50
        Me.PC2x2.Name = "PC2x2"
        Me.PC2x2.Size = New System.Drawing.Size(171, 20)
        Me.PC2x2.TabIndex = 8
        '
        'UltraLabel197
        '
        Appearance87.TextVAlignAsString = "Middle"
        Me.UltraLabel197.Appearance = Appearance87
        Me.UltraLabel197.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel197.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel197.Location = New System.Drawing.Point(9, 178)
        Me.UltraLabel197.Name = "UltraLabel197"
        Me.UltraLabel197.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel197.TabIndex = 7
        Me.UltraLabel197.Text = "Name oder IP-Adresse Webserver"
        '
        'PC2x1
        '
        Me.PC2x1.AutoSize = False
        Me.PC2x1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.PC2x1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PC2x1.Location = New System.Drawing.Point(350, 178)
        Me.PC2x1.MaxLength = 50
        Me.PC2x1.Name = "PC2x1"
        Me.PC2x1.Size = New System.Drawing.Size(300, 20)
        Me.PC2x1.TabIndex = 7
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.UltraGroupBox21)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(713, 428)
        '
        'UltraGroupBox21
        '
        Appearance88.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox21.Appearance = Appearance88
        Me.UltraGroupBox21.Controls.Add(Me.UltraLabel104)
        Me.UltraGroupBox21.Controls.Add(Me.ELBx2)
        Me.UltraGroupBox21.Controls.Add(Me.UltraLabel103)
        Me.UltraGroupBox21.Controls.Add(Me.ELBx1)
        Me.UltraGroupBox21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance89.FontData.BoldAsString = "True"
        Appearance89.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox21.HeaderAppearance = Appearance89
        Me.UltraGroupBox21.Location = New System.Drawing.Point(20, 20)
        Me.UltraGroupBox21.Name = "UltraGroupBox21"
        Me.UltraGroupBox21.Size = New System.Drawing.Size(665, 85)
        Me.UltraGroupBox21.TabIndex = 78
        Me.UltraGroupBox21.Text = "Schnittstelle Electronic-Banking"
        Me.UltraGroupBox21.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'UltraLabel104
        '
        Appearance90.TextVAlignAsString = "Middle"
        Me.UltraLabel104.Appearance = Appearance90
        Me.UltraLabel104.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel104.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel104.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel104.Name = "UltraLabel104"
        Me.UltraLabel104.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel104.TabIndex = 15
        Me.UltraLabel104.Text = "Ausgabeformat"
        '
        'ELBx2
        '
        Me.ELBx2.AutoSize = False
        Me.ELBx2.DisplayMember = ""
        Me.ELBx2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ELBx2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.ELBx2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem31.DataValue = "C"
        ValueListItem31.DisplayText = "CSV"
        ValueListItem32.DataValue = "X"
        ValueListItem32.DisplayText = "XML"
        Me.ELBx2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem31, ValueListItem32})
        Me.ELBx2.LimitToList = True
        Me.ELBx2.Location = New System.Drawing.Point(350, 51)
        Me.ELBx2.MaxLength = 3
        Me.ELBx2.Name = "ELBx2"
        Me.ELBx2.Size = New System.Drawing.Size(82, 20)
        Me.ELBx2.TabIndex = 14
        Me.ELBx2.ValueMember = "Ausgabe"
        '
        'UltraLabel103
        '
        Appearance91.TextVAlignAsString = "Middle"
        Me.UltraLabel103.Appearance = Appearance91
        Me.UltraLabel103.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel103.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel103.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel103.Name = "UltraLabel103"
        Me.UltraLabel103.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel103.TabIndex = 13
        Me.UltraLabel103.Text = "Zielverzeichnis für Schnittstellendatei"
        '
        'ELBx1
        '
        Me.ELBx1.AutoSize = False
        EditorButton5.Text = ".."
        EditorButton5.Width = 16
        Me.ELBx1.ButtonsRight.Add(EditorButton5)
        Me.ELBx1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ELBx1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ELBx1.Location = New System.Drawing.Point(350, 25)
        Me.ELBx1.MaxLength = 100
        Me.ELBx1.Name = "ELBx1"
        Me.ELBx1.Size = New System.Drawing.Size(300, 20)
        Me.ELBx1.TabIndex = 4
        '
        'UltraTabPageControl15
        '
        Me.UltraTabPageControl15.Controls.Add(Me.UltraGroupBox23)
        Me.UltraTabPageControl15.Controls.Add(Me.UltraGroupBox19)
        Me.UltraTabPageControl15.Location = New System.Drawing.Point(1, 39)
        Me.UltraTabPageControl15.Name = "UltraTabPageControl15"
        Me.UltraTabPageControl15.Size = New System.Drawing.Size(713, 428)
        '
        'UltraGroupBox23
        '
        Appearance92.BackColor = System.Drawing.Color.Transparent
        Me.UltraGroupBox23.Appearance = Appearance92
        Me.UltraGroupBox23.Controls.Add(Me.FB2x2)
        Me.UltraGroupBox23.Controls.Add(Me.UltraLabel120)
        Me.UltraGroupBox23.Controls.Add(Me.UltraLabel116)
        Me.UltraGroupBox23.Controls.Add(Me.UltraLabel118)
        Me.UltraGroupBox23.Controls.Add(Me.FB2x4)
        Me.UltraGroupBox23.Controls.Add(Me.FB2x3)
        Me.UltraGroupBox23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance93.FontData.BoldAsString = "True"
        Appearance93.ForeColor = System.Drawing.Color.Black
        Me.UltraGroupBox23.HeaderAppearance = Appearance93
        Me.UltraGroupBox23.Location = New System.Drawing.Point(20, 230)
        Me.UltraGroupBox23.Name = "UltraGroupBox23"
        Me.UltraGroupBox23.Size = New System.Drawing.Size(665, 114)
        Me.UltraGroupBox23.TabIndex = 3
        Me.UltraGroupBox23.Text = "BMD"
        Me.UltraGroupBox23.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'FB2x2
        '
        Me.FB2x2.AutoSize = False
        Me.FB2x2.DisplayMember = ""
        Me.FB2x2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.FB2x2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem34.DataValue = "J"
        ValueListItem34.DisplayText = "Ja"
        ValueListItem36.DataValue = "N"
        ValueListItem36.DisplayText = "Nein"
        Me.FB2x2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem34, ValueListItem36})
        Me.FB2x2.LimitToList = True
        Me.FB2x2.Location = New System.Drawing.Point(350, 51)
        Me.FB2x2.MaxLength = 3
        Me.FB2x2.Name = "FB2x2"
        Me.FB2x2.Size = New System.Drawing.Size(66, 20)
        Me.FB2x2.TabIndex = 210
        Me.FB2x2.ValueMember = "Ausgabe"
        '
        'UltraLabel120
        '
        Appearance94.TextVAlignAsString = "Middle"
        Me.UltraLabel120.Appearance = Appearance94
        Me.UltraLabel120.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel120.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel120.Location = New System.Drawing.Point(9, 51)
        Me.UltraLabel120.Name = "UltraLabel120"
        Me.UltraLabel120.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel120.TabIndex = 83
        Me.UltraLabel120.Text = "Personenkonten "
        '
        'UltraLabel116
        '
        Appearance95.TextVAlignAsString = "Middle"
        Me.UltraLabel116.Appearance = Appearance95
        Me.UltraLabel116.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel116.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel116.Location = New System.Drawing.Point(9, 25)
        Me.UltraLabel116.Name = "UltraLabel116"
        Me.UltraLabel116.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel116.TabIndex = 92
        Me.UltraLabel116.Text = "Importverzeichnis Rechnungen"
        '
        'UltraLabel118
        '
        Appearance96.TextVAlignAsString = "Middle"
        Me.UltraLabel118.Appearance = Appearance96
        Me.UltraLabel118.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel118.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel118.Location = New System.Drawing.Point(9, 77)
        Me.UltraLabel118.Name = "UltraLabel118"
        Me.UltraLabel118.Size = New System.Drawing.Size(335, 20)
        Me.UltraLabel118.TabIndex = 13
        Me.UltraLabel118.Text = "Importverzeichnis Personenkonten"
        '
        'FB2x4
        '
        Me.FB2x4.AutoSize = False
        EditorButton6.Text = ".."
        EditorButton6.Width = 16
        Me.FB2x4.ButtonsRight.Add(EditorButton6)
        Me.FB2x4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.FB2x4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FB2x4.Location = New System.Drawing.Point(350, 25)
        Me.FB2x4.MaxLength = 100
        Me.FB2x4.Name = "FB2x4"
        Me.FB2x4.Size = New System.Drawing.Size(299, 20)
        Me.FB2x4.TabIndex = 200
        '
        'FB2x3
        '
        Me.FB2x3.AutoSize = False

    End Sub

End Class
