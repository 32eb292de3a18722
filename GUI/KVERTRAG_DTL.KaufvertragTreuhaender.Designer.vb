Partial Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    'Beachten Sie: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()

        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton13 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton14 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance178 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.txtKVKpar40ra.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKpar40ra.Value = Nothing
        Appearance150.TextVAlignAsString = "Middle"
        Me.lblKVKunterschrift.Appearance = Appearance150
        Me.lblKVKunterschrift.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKunterschrift.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKunterschrift.Location = New System.Drawing.Point(9, 194)
        Me.lblKVKunterschrift.Name = "lblKVKunterschrift"
        Me.lblKVKunterschrift.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKunterschrift.TabIndex = 133
        Me.lblKVKunterschrift.Text = "Datum Unterschrift"
        Me.txtKVKunterschrift.AutoSize = False
        Me.txtKVKunterschrift.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKunterschrift.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKunterschrift.Location = New System.Drawing.Point(176, 194)
        Me.txtKVKunterschrift.MaskInput = "{date}"
        Me.txtKVKunterschrift.Name = "txtKVKunterschrift"
        Me.txtKVKunterschrift.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKunterschrift.TabIndex = 6
        Me.txtKVKunterschrift.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKunterschrift.Value = Nothing
        Me.cmdADshow2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdADshow2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow2.Location = New System.Drawing.Point(111, 69)
        Me.cmdADshow2.Name = "cmdADshow2"
        Me.cmdADshow2.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow2.TabIndex = 131
        Me.cmdADshow2.TabStop = False
        Me.cmdADshow2.Text = "anzeigen"
        Me.cmdADshow2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(111, 44)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 130
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance152.TextVAlignAsString = "Middle"
        Me.lblKVKuebergabe.Appearance = Appearance152
        Me.lblKVKuebergabe.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKuebergabe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKuebergabe.Location = New System.Drawing.Point(9, 244)
        Me.lblKVKuebergabe.Name = "lblKVKuebergabe"
        Me.lblKVKuebergabe.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKuebergabe.TabIndex = 32
        Me.lblKVKuebergabe.Text = "Datum Übergabe"
        Me.txtKVKuebergabe.AutoSize = False
        Me.txtKVKuebergabe.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKuebergabe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKuebergabe.Location = New System.Drawing.Point(176, 244)
        Me.txtKVKuebergabe.MaskInput = "{date}"
        Me.txtKVKuebergabe.Name = "txtKVKuebergabe"
        Me.txtKVKuebergabe.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKuebergabe.TabIndex = 8
        Me.txtKVKuebergabe.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKuebergabe.Value = Nothing
        Appearance153.TextVAlignAsString = "Middle"
        Me.lblKVKgrundbuch.Appearance = Appearance153
        Me.lblKVKgrundbuch.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKgrundbuch.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKgrundbuch.Location = New System.Drawing.Point(9, 219)
        Me.lblKVKgrundbuch.Name = "lblKVKgrundbuch"
        Me.lblKVKgrundbuch.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKgrundbuch.TabIndex = 30
        Me.lblKVKgrundbuch.Text = "Eintragung Grundbuch"
        Me.txtKVKgrundbuch.AutoSize = False
        Me.txtKVKgrundbuch.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKgrundbuch.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKgrundbuch.Location = New System.Drawing.Point(176, 219)
        Me.txtKVKgrundbuch.MaskInput = "{date}"
        Me.txtKVKgrundbuch.Name = "txtKVKgrundbuch"
        Me.txtKVKgrundbuch.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKgrundbuch.TabIndex = 7
        Me.txtKVKgrundbuch.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKgrundbuch.Value = Nothing
        Appearance154.TextVAlignAsString = "Middle"
        Me.txtSUBE2.Appearance = Appearance154
        Me.txtSUBE2.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE2.Location = New System.Drawing.Point(344, 69)
        Me.txtSUBE2.Name = "txtSUBE2"
        Me.txtSUBE2.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE2.TabIndex = 27
        Appearance155.TextVAlignAsString = "Middle"
        Me.txtSUBE1.Appearance = Appearance155
        Me.txtSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE1.Location = New System.Drawing.Point(344, 44)
        Me.txtSUBE1.Name = "txtSUBE1"
        Me.txtSUBE1.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE1.TabIndex = 26
        Appearance156.TextVAlignAsString = "Middle"
        Me.LblKVKvertragsnr.Appearance = Appearance156
        Me.LblKVKvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKvertragsnr.Location = New System.Drawing.Point(9, 16)
        Me.LblKVKvertragsnr.Name = "LblKVKvertragsnr"
        Me.LblKVKvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.LblKVKvertragsnr.TabIndex = 1
        Me.LblKVKvertragsnr.Text = "Vertragsnummer"
        Me.TxtKVKvertragsnr.AutoSize = False
        Me.TxtKVKvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKvertragsnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtKVKvertragsnr.MaskInput = "nnnnnn"
        Me.TxtKVKvertragsnr.Name = "TxtKVKvertragsnr"
        Me.TxtKVKvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVKvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtKVKvertragsnr.TabIndex = 1
        Me.TxtKVKvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance157.TextVAlignAsString = "Middle"
        Me.LblKVKadnr.Appearance = Appearance157
        Me.LblKVKadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKadnr.Location = New System.Drawing.Point(9, 44)
        Me.LblKVKadnr.Name = "LblKVKadnr"
        Me.LblKVKadnr.Size = New System.Drawing.Size(160, 20)
        Me.LblKVKadnr.TabIndex = 1
        Me.LblKVKadnr.Text = "Käufer-1"
        Me.TxtKVKadnr.AutoSize = False
        EditorButton13.Text = ".."
        EditorButton13.Width = 14
        Me.TxtKVKadnr.ButtonsRight.Add(EditorButton13)
        Me.TxtKVKadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKadnr.Location = New System.Drawing.Point(176, 44)
        Me.TxtKVKadnr.MaskInput = "nnnnnn"
        Me.TxtKVKadnr.Name = "TxtKVKadnr"
        Me.TxtKVKadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVKadnr.Size = New System.Drawing.Size(66, 20)
        Me.TxtKVKadnr.TabIndex = 0
        Me.TxtKVKadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance158.TextVAlignAsString = "Middle"
        Me.LblKVKadnr2.Appearance = Appearance158
        Me.LblKVKadnr2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKadnr2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKadnr2.Location = New System.Drawing.Point(9, 69)
        Me.LblKVKadnr2.Name = "LblKVKadnr2"
        Me.LblKVKadnr2.Size = New System.Drawing.Size(160, 20)
        Me.LblKVKadnr2.TabIndex = 1
        Me.LblKVKadnr2.Text = "Käufer-2"
        Me.TxtKVKadnr2.AutoSize = False
        EditorButton14.Text = ".."
        EditorButton14.Width = 14
        Me.TxtKVKadnr2.ButtonsRight.Add(EditorButton14)
        Me.TxtKVKadnr2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKadnr2.Location = New System.Drawing.Point(176, 69)
        Me.TxtKVKadnr2.MaskInput = "nnnnnn"
        Me.TxtKVKadnr2.Name = "TxtKVKadnr2"
        Me.TxtKVKadnr2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVKadnr2.Size = New System.Drawing.Size(66, 20)
        Me.TxtKVKadnr2.TabIndex = 1
        Me.TxtKVKadnr2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Appearance159.TextVAlignAsString = "Middle"
        Me.LblKVKdatum.Appearance = Appearance159
        Me.LblKVKdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKdatum.Location = New System.Drawing.Point(9, 119)
        Me.LblKVKdatum.Name = "LblKVKdatum"
        Me.LblKVKdatum.Size = New System.Drawing.Size(160, 20)
        Me.LblKVKdatum.TabIndex = 1
        Me.LblKVKdatum.Text = "Datum"
        Me.TxtKVKdatum.AutoSize = False
        Me.TxtKVKdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtKVKdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKdatum.Location = New System.Drawing.Point(176, 119)
        Me.TxtKVKdatum.MaskInput = "{date}"
        Me.TxtKVKdatum.Name = "TxtKVKdatum"
        Me.TxtKVKdatum.Size = New System.Drawing.Size(90, 20)
        Me.TxtKVKdatum.TabIndex = 3
        Me.TxtKVKdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtKVKdatum.Value = Nothing
        Me.TxtKVKzpname.AutoSize = False
        Me.TxtKVKzpname.DisplayMember = "Bezeichnung"
        Me.TxtKVKzpname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKzpname.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.TxtKVKzpname.Location = New System.Drawing.Point(505, 16)
        Me.TxtKVKzpname.MaxLength = 20
        Me.TxtKVKzpname.Name = "TxtKVKzpname"
        Me.TxtKVKzpname.Size = New System.Drawing.Size(171, 20)
        Me.TxtKVKzpname.TabIndex = 8
        Me.TxtKVKzpname.TabStop = False
        Me.TxtKVKzpname.ValueMember = "Zahlplan"
        Me.TxtKVKsteuertyp.AutoSize = False
        Me.TxtKVKsteuertyp.DisplayMember = "CodeText"
        Me.TxtKVKsteuertyp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKsteuertyp.LimitToList = True
        Me.TxtKVKsteuertyp.Location = New System.Drawing.Point(344, 16)
        Me.TxtKVKsteuertyp.MaxLength = 3
        Me.TxtKVKsteuertyp.Name = "TxtKVKsteuertyp"
        Me.TxtKVKsteuertyp.Size = New System.Drawing.Size(155, 20)
        Me.TxtKVKsteuertyp.TabIndex = 3
        Me.TxtKVKsteuertyp.TabStop = False
        Me.TxtKVKsteuertyp.ValueMember = "Code"
        Appearance161.TextVAlignAsString = "Middle"
        Me.LblKVKmwstproz.Appearance = Appearance161
        Me.LblKVKmwstproz.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKmwstproz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKmwstproz.Location = New System.Drawing.Point(467, 269)
        Me.LblKVKmwstproz.Name = "LblKVKmwstproz"
        Me.LblKVKmwstproz.Size = New System.Drawing.Size(160, 20)
        Me.LblKVKmwstproz.TabIndex = 1
        Me.LblKVKmwstproz.Text = "MwSt-%"
        Me.LblKVKmwstproz.Visible = False
        Me.TxtKVKmwstproz.AutoSize = False
        Me.TxtKVKmwstproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKmwstproz.Location = New System.Drawing.Point(633, 269)
        Me.TxtKVKmwstproz.MaskInput = "nn.nn"
        Me.TxtKVKmwstproz.Name = "TxtKVKmwstproz"
        Me.TxtKVKmwstproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtKVKmwstproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVKmwstproz.Size = New System.Drawing.Size(43, 20)
        Me.TxtKVKmwstproz.TabIndex = 4
        Me.TxtKVKmwstproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtKVKmwstproz.Visible = False
        Appearance162.BackColor = System.Drawing.Color.White
        Me.txtKVKgueterstand.Appearance = Appearance162
        Me.txtKVKgueterstand.AutoSize = False
        Me.txtKVKgueterstand.BackColor = System.Drawing.Color.White
        Me.txtKVKgueterstand.DisplayMember = "CodeText"
        Me.txtKVKgueterstand.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKgueterstand.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKgueterstand.LimitToList = True
        Me.txtKVKgueterstand.Location = New System.Drawing.Point(505, 144)
        Me.txtKVKgueterstand.MaxDropDownItems = 20
        Me.txtKVKgueterstand.MaxLength = 20
        Me.txtKVKgueterstand.Name = "txtKVKgueterstand"
        Me.txtKVKgueterstand.Size = New System.Drawing.Size(171, 20)
        Me.txtKVKgueterstand.TabIndex = 10
        Me.txtKVKgueterstand.ValueMember = "Code"
        Me.txtKVKgueterstand.Visible = False
        Appearance163.TextVAlignAsString = "Middle"
        Me.lblKVKgueterstand.Appearance = Appearance163
        Me.lblKVKgueterstand.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKgueterstand.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKgueterstand.Location = New System.Drawing.Point(344, 144)
        Me.lblKVKgueterstand.Name = "lblKVKgueterstand"
        Me.lblKVKgueterstand.Size = New System.Drawing.Size(72, 20)
        Me.lblKVKgueterstand.TabIndex = 157
        Me.lblKVKgueterstand.Text = "Güterstand"
        Me.lblKVKgueterstand.Visible = False
        Me.TxtKVKvertragsart.AutoSize = False
        Me.TxtKVKvertragsart.DisplayMember = "CodeText"
        Me.TxtKVKvertragsart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtKVKvertragsart.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.TxtKVKvertragsart.LimitToList = True
        Me.TxtKVKvertragsart.Location = New System.Drawing.Point(344, 16)
        Me.TxtKVKvertragsart.MaxLength = 3
        Me.TxtKVKvertragsart.Name = "TxtKVKvertragsart"
        Me.TxtKVKvertragsart.Size = New System.Drawing.Size(89, 20)
        Me.TxtKVKvertragsart.TabIndex = 2
        Me.TxtKVKvertragsart.ValueMember = "Code"
        Me.TxtKVKvertragsart.Visible = False
        Appearance164.TextVAlignAsString = "Middle"
        Me.lblKVKgarantie.Appearance = Appearance164
        Me.lblKVKgarantie.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKgarantie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKgarantie.Location = New System.Drawing.Point(344, 144)
        Me.lblKVKgarantie.Name = "lblKVKgarantie"
        Me.lblKVKgarantie.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKgarantie.TabIndex = 152
        Me.lblKVKgarantie.Text = "10% Garantie §9(4) BTVG"
        Appearance165.TextVAlignAsString = "Middle"
        Me.lblKVKchkbefr.Appearance = Appearance165
        Me.lblKVKchkbefr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKchkbefr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKchkbefr.Location = New System.Drawing.Point(9, 169)
        Me.lblKVKchkbefr.Name = "lblKVKchkbefr"
        Me.lblKVKchkbefr.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKchkbefr.TabIndex = 217
        Me.lblKVKchkbefr.Text = "Gebührenbefreiung"
        Me.txtKVKchkbefr.AutoSize = False
        Me.txtKVKchkbefr.DisplayMember = ""
        Me.txtKVKchkbefr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKchkbefr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKchkbefr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "N"
        ValueListItem1.DisplayText = "Nein"
        ValueListItem2.DataValue = "J"
        ValueListItem2.DisplayText = "Ja"
        Me.txtKVKchkbefr.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.txtKVKchkbefr.LimitToList = True
        Me.txtKVKchkbefr.Location = New System.Drawing.Point(176, 169)
        Me.txtKVKchkbefr.MaxLength = 3
        Me.txtKVKchkbefr.Name = "txtKVKchkbefr"
        Me.txtKVKchkbefr.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKchkbefr.TabIndex = 216
        Me.txtKVKchkbefr.ValueMember = "Ausgabe"
        Appearance166.TextVAlignAsString = "Middle"
        Me.lbl1zinsen.Appearance = Appearance166
        Me.lbl1zinsen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl1zinsen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1zinsen.Location = New System.Drawing.Point(9, 169)
        Me.lbl1zinsen.Name = "lbl1zinsen"
        Me.lbl1zinsen.Size = New System.Drawing.Size(160, 20)
        Me.lbl1zinsen.TabIndex = 144
        Me.lbl1zinsen.Text = "Vorschusszinsen"
        Me.lbl1zinsen.Visible = False
        Me.TabPageTH.Controls.Add(Me.txtKVKTHtbzahl)
        Me.TabPageTH.Controls.Add(Me.UltraLabel24)
        Me.TabPageTH.Controls.Add(Me.lblKVKTHeigenmittelRE)
        Me.TabPageTH.Controls.Add(Me.lblKVKTHeigenmittel)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHeigenmittel)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHsonder)
        Me.TabPageTH.Controls.Add(Me.UltraLabel35)
        Me.TabPageTH.Controls.Add(Me.UltraLabel34)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHdatgrundbantrag)
        Me.TabPageTH.Controls.Add(Me.UltraLabel33)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHdatfinonline)
        Me.TabPageTH.Controls.Add(Me.UltraLabel32)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHausldatbewill)
        Me.TabPageTH.Controls.Add(Me.UltraLabel31)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHausldatantrag)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHauslgv)
        Me.TabPageTH.Controls.Add(Me.UltraLabel30)
        Me.TabPageTH.Controls.Add(Me.UltraLabel29)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHdateinsw)
        Me.TabPageTH.Controls.Add(Me.UltraLabel28)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHdateingrest)
        Me.TabPageTH.Controls.Add(Me.UltraLabel22)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHpfandurkunde)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHvollmacht)
        Me.TabPageTH.Controls.Add(Me.UltraLabel17)
        Me.TabPageTH.Controls.Add(Me.UltraLabel27)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHdatvertrag)
        Me.TabPageTH.Controls.Add(Me.UltraLabel26)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHdatanbot)
        Me.TabPageTH.Controls.Add(Me.UltraLabel25)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHdatentwurf)
        Me.TabPageTH.Controls.Add(Me.UltraLabel23)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHaktenzahl)
        Me.TabPageTH.Controls.Add(Me.UltraLabel21)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHdattreuhand)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHtreuhand)
        Me.TabPageTH.Controls.Add(Me.UltraLabel20)
        Me.TabPageTH.Controls.Add(Me.UltraLabel19)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHdatgrundbzusage)
        Me.TabPageTH.Controls.Add(Me.UltraLabel18)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHdatRAK)
        Me.TabPageTH.Controls.Add(Me.txtKVKTHfinanzierung)
        Me.TabPageTH.Controls.Add(Me.UltraLabel16)
        Me.TabPageTH.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageTH.Name = "TabPageTH"
        Me.TabPageTH.Size = New System.Drawing.Size(713, 414)
        Appearance167.BackColor = System.Drawing.Color.White
        Me.txtKVKTHtbzahl.Appearance = Appearance167
        Me.txtKVKTHtbzahl.AutoSize = False
        Me.txtKVKTHtbzahl.BackColor = System.Drawing.Color.White
        Me.txtKVKTHtbzahl.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHtbzahl.Location = New System.Drawing.Point(552, 326)
        Me.txtKVKTHtbzahl.MaxLength = 20
        Me.txtKVKTHtbzahl.Name = "txtKVKTHtbzahl"
        Me.txtKVKTHtbzahl.Size = New System.Drawing.Size(124, 20)
        Me.txtKVKTHtbzahl.TabIndex = 18
        Me.txtKVKTHtbzahl.TabStop = False
        Appearance168.TextVAlignAsString = "Middle"
        Me.UltraLabel24.Appearance = Appearance168
        Me.UltraLabel24.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel24.Location = New System.Drawing.Point(515, 326)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(31, 20)
        Me.UltraLabel24.TabIndex = 264
        Me.UltraLabel24.Text = "TZ"
        Appearance169.TextHAlignAsString = "Right"
        Appearance169.TextVAlignAsString = "Middle"
        Me.lblKVKTHeigenmittelRE.Appearance = Appearance169
        Me.lblKVKTHeigenmittelRE.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKTHeigenmittelRE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKTHeigenmittelRE.Location = New System.Drawing.Point(288, 40)
        Me.lblKVKTHeigenmittelRE.Name = "lblKVKTHeigenmittelRE"
        Me.lblKVKTHeigenmittelRE.Size = New System.Drawing.Size(99, 20)
        Me.lblKVKTHeigenmittelRE.TabIndex = 263
        Me.lblKVKTHeigenmittelRE.Text = "0,00"
        Me.lblKVKTHeigenmittelRE.Visible = False
        Appearance170.TextVAlignAsString = "Middle"
        Me.lblKVKTHeigenmittel.Appearance = Appearance170
        Me.lblKVKTHeigenmittel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKTHeigenmittel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKTHeigenmittel.Location = New System.Drawing.Point(9, 40)
        Me.lblKVKTHeigenmittel.Name = "lblKVKTHeigenmittel"
        Me.lblKVKTHeigenmittel.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKTHeigenmittel.TabIndex = 262
        Me.lblKVKTHeigenmittel.Text = "Eigenmittel"
        Me.txtKVKTHeigenmittel.AutoSize = False
        Me.txtKVKTHeigenmittel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHeigenmittel.Location = New System.Drawing.Point(176, 40)
        Me.txtKVKTHeigenmittel.MaskInput = "n,nnn,nnn.nn"
        Me.txtKVKTHeigenmittel.Name = "txtKVKTHeigenmittel"
        Me.txtKVKTHeigenmittel.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVKTHeigenmittel.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKTHeigenmittel.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKTHeigenmittel.TabIndex = 1
        Me.txtKVKTHeigenmittel.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtKVKTHsonder.AcceptsReturn = True
        Me.txtKVKTHsonder.AcceptsTab = True
        Me.txtKVKTHsonder.AlwaysInEditMode = True
        Me.txtKVKTHsonder.AutoSize = False
        Me.txtKVKTHsonder.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHsonder.Location = New System.Drawing.Point(176, 357)
        Me.txtKVKTHsonder.Multiline = True
        Me.txtKVKTHsonder.Name = "txtKVKTHsonder"
        Me.txtKVKTHsonder.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKVKTHsonder.ShowOverflowIndicator = True
        Me.txtKVKTHsonder.Size = New System.Drawing.Size(500, 47)
        Me.txtKVKTHsonder.TabIndex = 19
        Appearance171.TextVAlignAsString = "Middle"
        Me.UltraLabel35.Appearance = Appearance171
        Me.UltraLabel35.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel35.Location = New System.Drawing.Point(8, 357)
        Me.UltraLabel35.Name = "UltraLabel35"
        Me.UltraLabel35.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel35.TabIndex = 260
        Me.UltraLabel35.Text = "Sondervereinbarung"
        Appearance172.TextVAlignAsString = "Middle"
        Me.UltraLabel34.Appearance = Appearance172
        Me.UltraLabel34.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel34.Location = New System.Drawing.Point(8, 328)
        Me.UltraLabel34.Name = "UltraLabel34"
        Me.UltraLabel34.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel34.TabIndex = 256
        Me.UltraLabel34.Text = "Grundbuch Antrag"
        Me.txtKVKTHdatgrundbantrag.AutoSize = False
        Me.txtKVKTHdatgrundbantrag.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKTHdatgrundbantrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHdatgrundbantrag.Location = New System.Drawing.Point(176, 328)
        Me.txtKVKTHdatgrundbantrag.MaskInput = "{date}"
        Me.txtKVKTHdatgrundbantrag.Name = "txtKVKTHdatgrundbantrag"
        Me.txtKVKTHdatgrundbantrag.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKTHdatgrundbantrag.TabIndex = 16
        Me.txtKVKTHdatgrundbantrag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKTHdatgrundbantrag.Value = Nothing
        Appearance173.TextVAlignAsString = "Middle"
        Me.UltraLabel33.Appearance = Appearance173
        Me.UltraLabel33.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel33.Location = New System.Drawing.Point(8, 304)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel33.TabIndex = 254
        Me.UltraLabel33.Text = "GrESt - FinanzOnline"
        Me.txtKVKTHdatfinonline.AutoSize = False
        Me.txtKVKTHdatfinonline.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKTHdatfinonline.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHdatfinonline.Location = New System.Drawing.Point(176, 304)
        Me.txtKVKTHdatfinonline.MaskInput = "{date}"
        Me.txtKVKTHdatfinonline.Name = "txtKVKTHdatfinonline"
        Me.txtKVKTHdatfinonline.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKTHdatfinonline.TabIndex = 15
        Me.txtKVKTHdatfinonline.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKTHdatfinonline.Value = Nothing
        Appearance174.TextVAlignAsString = "Middle"
        Me.UltraLabel32.Appearance = Appearance174
        Me.UltraLabel32.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel32.Location = New System.Drawing.Point(515, 280)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(65, 20)
        Me.UltraLabel32.TabIndex = 252
        Me.UltraLabel32.Text = "bewilligt"
        Me.txtKVKTHausldatbewill.AutoSize = False
        Me.txtKVKTHausldatbewill.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKTHausldatbewill.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHausldatbewill.Location = New System.Drawing.Point(586, 280)
        Me.txtKVKTHausldatbewill.MaskInput = "{date}"
        Me.txtKVKTHausldatbewill.Name = "txtKVKTHausldatbewill"
        Me.txtKVKTHausldatbewill.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKTHausldatbewill.TabIndex = 14
        Me.txtKVKTHausldatbewill.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKTHausldatbewill.Value = Nothing
        Appearance175.TextVAlignAsString = "Middle"
        Me.UltraLabel31.Appearance = Appearance175
        Me.UltraLabel31.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel31.Location = New System.Drawing.Point(288, 280)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Size = New System.Drawing.Size(65, 20)
        Me.UltraLabel31.TabIndex = 250
        Me.UltraLabel31.Text = "beantragt"
        Me.txtKVKTHausldatantrag.AutoSize = False
        Me.txtKVKTHausldatantrag.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKTHausldatantrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHausldatantrag.Location = New System.Drawing.Point(405, 280)
        Me.txtKVKTHausldatantrag.MaskInput = "{date}"
        Me.txtKVKTHausldatantrag.Name = "txtKVKTHausldatantrag"
        Me.txtKVKTHausldatantrag.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKTHausldatantrag.TabIndex = 13
        Me.txtKVKTHausldatantrag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKTHausldatantrag.Value = Nothing
        Me.txtKVKTHauslgv.AutoSize = False
        Me.txtKVKTHauslgv.DisplayMember = ""
        Me.txtKVKTHauslgv.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHauslgv.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKTHauslgv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem3.DataValue = ""
        ValueListItem3.DisplayText = " "
        ValueListItem4.DataValue = "J"
        ValueListItem4.DisplayText = "Ja"
        ValueListItem5.DataValue = "N"
        ValueListItem5.DisplayText = "Nein"
        Me.txtKVKTHauslgv.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4, ValueListItem5})
        Me.txtKVKTHauslgv.Location = New System.Drawing.Point(176, 280)
        Me.txtKVKTHauslgv.MaxLength = 3
        Me.txtKVKTHauslgv.Name = "txtKVKTHauslgv"
        Me.txtKVKTHauslgv.Size = New System.Drawing.Size(66, 20)
        Me.txtKVKTHauslgv.TabIndex = 12
        Me.txtKVKTHauslgv.ValueMember = "Ausgabe"
        Appearance176.TextVAlignAsString = "Middle"
        Me.UltraLabel30.Appearance = Appearance176
        Me.UltraLabel30.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel30.Location = New System.Drawing.Point(9, 280)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel30.TabIndex = 247
        Me.UltraLabel30.Text = "Ausländergrundverkehr"
        Appearance177.TextVAlignAsString = "Middle"
        Me.UltraLabel29.Appearance = Appearance177
        Me.UltraLabel29.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel29.Location = New System.Drawing.Point(288, 256)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(111, 20)
        Me.UltraLabel29.TabIndex = 246
        Me.UltraLabel29.Text = "f. Sonderwünsche"
        Me.txtKVKTHdateinsw.AutoSize = False
        Me.txtKVKTHdateinsw.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKTHdateinsw.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKTHdateinsw.Location = New System.Drawing.Point(405, 256)
        Me.txtKVKTHdateinsw.MaskInput = "{date}"
        Me.txtKVKTHdateinsw.Name = "txtKVKTHdateinsw"
        Me.txtKVKTHdateinsw.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKTHdateinsw.TabIndex = 11
        Me.txtKVKTHdateinsw.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKTHdateinsw.Value = Nothing
        Appearance178.TextVAlignAsString = "Middle"
        Me.UltraLabel28.Appearance = Appearance178
        Me.UltraLabel28.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel28.Location = New System.Drawing.Point(9, 256)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(160, 20)

    End Sub
End Class
