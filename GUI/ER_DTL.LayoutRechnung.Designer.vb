Partial Class Er_DTL
    Inherits System.Windows.Forms.UserControl

      <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim EditorButton140 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance329 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance330 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance331 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance332 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance333 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance334 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance335 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance336 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance337 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance338 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance339 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance340 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance341 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance342 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton139 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance343 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance344 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance345 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance346 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance347 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance348 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance349 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance350 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance351 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance352 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance353 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance354 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        EditorButton140.Text = ".."
        EditorButton140.Width = 14
        Me.txtERfreivon.ButtonsRight.Add(EditorButton140)
        Me.txtERfreivon.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERfreivon.Location = New System.Drawing.Point(176, 392)
        Me.txtERfreivon.MaxLength = 25
        Me.txtERfreivon.Name = "txtERfreivon"
        Me.txtERfreivon.Size = New System.Drawing.Size(223, 20)
        Me.txtERfreivon.TabIndex = 10
        '
        'txtERfreidat
        '
        Me.txtERfreidat.AutoSize = False
        Me.txtERfreidat.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtERfreidat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERfreidat.Location = New System.Drawing.Point(424, 392)
        Me.txtERfreidat.MaskInput = "{date}"
        Me.txtERfreidat.Name = "txtERfreidat"
        Me.txtERfreidat.Size = New System.Drawing.Size(95, 20)
        Me.txtERfreidat.TabIndex = 11
        Me.txtERfreidat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtERfreidat.Value = Nothing
        '
        'lblERfreivon
        '
        Appearance329.TextVAlignAsString = "Middle"
        Me.lblERfreivon.Appearance = Appearance329
        Me.lblERfreivon.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERfreivon.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERfreivon.Location = New System.Drawing.Point(9, 392)
        Me.lblERfreivon.Name = "lblERfreivon"
        Me.lblERfreivon.Size = New System.Drawing.Size(160, 20)
        Me.lblERfreivon.TabIndex = 131
        Me.lblERfreivon.Text = "Freigabebeleg von / am"
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003
        Me.cmdADshow.ContextMenu = Me.context_cmdADshow
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(105, 103)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 130
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'context_cmdADshow
        '
        Me.context_cmdADshow.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdADshow_replace})
        '
        'cmdADshow_replace
        '
        Me.cmdADshow_replace.Index = 0
        Me.cmdADshow_replace.Text = "Lieferant ändern"
        '
        'UltraLabel12
        '
        Appearance330.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance330
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(340, 151)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(109, 20)
        Me.UltraLabel12.TabIndex = 113
        Me.UltraLabel12.Text = "Buchungsmonat"
        '
        'txtERbuchmon
        '
        Me.txtERbuchmon.AutoSize = False
        Me.txtERbuchmon.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtERbuchmon.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERbuchmon.Location = New System.Drawing.Point(466, 151)
        Me.txtERbuchmon.MaskInput = "yyyy.mm"
        Me.txtERbuchmon.Name = "txtERbuchmon"
        Me.txtERbuchmon.Size = New System.Drawing.Size(75, 20)
        Me.txtERbuchmon.TabIndex = 4
        Me.txtERbuchmon.Value = Nothing
        '
        'UltraLabel11
        '
        Appearance331.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance331
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(9, 151)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel11.TabIndex = 111
        Me.UltraLabel11.Text = "Eingangsdatum"
        '
        'txtEReindat
        '
        Me.txtEReindat.AutoSize = False
        Me.txtEReindat.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtEReindat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtEReindat.Location = New System.Drawing.Point(176, 151)
        Me.txtEReindat.MaskInput = "{date}"
        Me.txtEReindat.Name = "txtEReindat"
        Me.txtEReindat.Size = New System.Drawing.Size(95, 20)
        Me.txtEReindat.TabIndex = 3
        Me.txtEReindat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtEReindat.Value = Nothing
        '
        'UltraLabel10
        '
        Appearance332.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance332
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(9, 199)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(160, 32)
        Me.UltraLabel10.TabIndex = 109
        Me.UltraLabel10.Text = "Einbehalte / Abzüge ..." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Leistungskorrektur"
        '
        'Er_einbehalte_LST_EREwvnr2
        '
        Me.Er_einbehalte_LST_EREwvnr2.AutoScroll = True
        Me.Er_einbehalte_LST_EREwvnr2.BackColor = System.Drawing.Color.White
        Me.Er_einbehalte_LST_EREwvnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Er_einbehalte_LST_EREwvnr2.Location = New System.Drawing.Point(176, 199)
        Me.Er_einbehalte_LST_EREwvnr2.Name = "Er_einbehalte_LST_EREwvnr2"
        Me.Er_einbehalte_LST_EREwvnr2.Size = New System.Drawing.Size(529, 126)
        Me.Er_einbehalte_LST_EREwvnr2.TabIndex = 8
        Me.Er_einbehalte_LST_EREwvnr2.TabStop = False
        '
        'UltraLabel2
        '
        Appearance333.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance333
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(255, 16)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(67, 20)
        Me.UltraLabel2.TabIndex = 107
        Me.UltraLabel2.Text = "Rechnung"
        '
        'cmdWVshow
        '
        Me.cmdWVshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdWVshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003
        Me.cmdWVshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWVshow.Location = New System.Drawing.Point(105, 16)
        Me.cmdWVshow.Name = "cmdWVshow"
        Me.cmdWVshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdWVshow.TabIndex = 106
        Me.cmdWVshow.TabStop = False
        Me.cmdWVshow.Text = "anzeigen"
        Me.cmdWVshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdGEWshow
        '
        Me.cmdGEWshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGEWshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003
        Me.cmdGEWshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGEWshow.Location = New System.Drawing.Point(105, 78)
        Me.cmdGEWshow.Name = "cmdGEWshow"
        Me.cmdGEWshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdGEWshow.TabIndex = 105
        Me.cmdGEWshow.TabStop = False
        Me.cmdGEWshow.Text = "anzeigen"
        Me.cmdGEWshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtRechnungsermittlung
        '
        Appearance334.TextVAlignAsString = "Middle"
        Me.txtRechnungsermittlung.Appearance = Appearance334
        Me.txtRechnungsermittlung.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtRechnungsermittlung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRechnungsermittlung.Location = New System.Drawing.Point(340, 175)
        Me.txtRechnungsermittlung.Name = "txtRechnungsermittlung"
        Me.txtRechnungsermittlung.Size = New System.Drawing.Size(162, 20)
        Me.txtRechnungsermittlung.TabIndex = 36
        Me.txtRechnungsermittlung.Text = "(aufbauende Rechnung)"
        '
        'txtBankgarantie
        '
        Appearance335.TextVAlignAsString = "Middle"
        Me.txtBankgarantie.Appearance = Appearance335
        Me.txtBankgarantie.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtBankgarantie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankgarantie.Location = New System.Drawing.Point(565, 16)
        Me.txtBankgarantie.Name = "txtBankgarantie"
        Me.txtBankgarantie.Size = New System.Drawing.Size(79, 20)
        Me.txtBankgarantie.TabIndex = 35
        Me.txtBankgarantie.Text = "status ?"
        '
        'lblBankgarantie
        '
        Appearance336.TextVAlignAsString = "Middle"
        Me.lblBankgarantie.Appearance = Appearance336
        Me.lblBankgarantie.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBankgarantie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBankgarantie.Location = New System.Drawing.Point(473, 16)
        Me.lblBankgarantie.Name = "lblBankgarantie"
        Me.lblBankgarantie.Size = New System.Drawing.Size(86, 20)
        Me.lblBankgarantie.TabIndex = 34
        Me.lblBankgarantie.Text = "Bankgarantie:"
        '
        'txtERgewerknr
        '
        Me.txtERgewerknr.AutoSize = False
        Me.txtERgewerknr.DisplayMember = "Bezeichnung"
        Me.txtERgewerknr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERgewerknr.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.txtERgewerknr.Location = New System.Drawing.Point(176, 79)
        Me.txtERgewerknr.MaxLength = 3
        Me.txtERgewerknr.Name = "txtERgewerknr"
        Me.txtERgewerknr.Size = New System.Drawing.Size(250, 20)
        Me.txtERgewerknr.TabIndex = 30
        Me.txtERgewerknr.TabStop = False
        Me.txtERgewerknr.ValueMember = "Gewerk"
        '
        'txtERgewgruppe
        '
        Me.txtERgewgruppe.AutoSize = False
        Me.txtERgewgruppe.DisplayMember = "CodeText"
        Me.txtERgewgruppe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERgewgruppe.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.txtERgewgruppe.LimitToList = True
        Me.txtERgewgruppe.Location = New System.Drawing.Point(176, 60)
        Me.txtERgewgruppe.MaxLength = 3
        Me.txtERgewgruppe.Name = "txtERgewgruppe"
        Me.txtERgewgruppe.Size = New System.Drawing.Size(250, 20)
        Me.txtERgewgruppe.TabIndex = 29
        Me.txtERgewgruppe.TabStop = False
        Me.txtERgewgruppe.ValueMember = "Code"
        '
        'txtERbaulos
        '
        Me.txtERbaulos.AutoSize = False
        Me.txtERbaulos.DisplayMember = "Bezeichnung"
        Me.txtERbaulos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERbaulos.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.txtERbaulos.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtERbaulos.Location = New System.Drawing.Point(176, 41)
        Me.txtERbaulos.MaxLength = 3
        Me.txtERbaulos.Name = "txtERbaulos"
        Me.txtERbaulos.Size = New System.Drawing.Size(250, 20)
        Me.txtERbaulos.TabIndex = 28
        Me.txtERbaulos.TabStop = False
        Me.txtERbaulos.ValueMember = "Baulos"
        '
        'UltraLabel7
        '
        Appearance337.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance337
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(9, 41)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel7.TabIndex = 32
        Me.UltraLabel7.Text = "Baulos"
        '
        'UltraLabel8
        '
        Appearance338.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance338
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(9, 60)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel8.TabIndex = 33
        Me.UltraLabel8.Text = "Gewerkgruppe"
        '
        'UltraLabel9
        '
        Appearance339.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance339
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(9, 79)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel9.TabIndex = 31
        Me.UltraLabel9.Text = "Gewerknr."
        '
        'txtSUBE1
        '
        Appearance340.TextVAlignAsString = "Middle"
        Me.txtSUBE1.Appearance = Appearance340
        Me.txtSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE1.Location = New System.Drawing.Point(257, 103)
        Me.txtSUBE1.Name = "txtSUBE1"
        Me.txtSUBE1.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE1.TabIndex = 27
        '
        'lblERdatbezahlt
        '
        Appearance341.TextVAlignAsString = "Middle"
        Me.lblERdatbezahlt.Appearance = Appearance341
        Me.lblERdatbezahlt.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERdatbezahlt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERdatbezahlt.Location = New System.Drawing.Point(9, 491)
        Me.lblERdatbezahlt.Name = "lblERdatbezahlt"
        Me.lblERdatbezahlt.Size = New System.Drawing.Size(159, 20)
        Me.lblERdatbezahlt.TabIndex = 11
        Me.lblERdatbezahlt.Text = "Freigabe Zahlung für"
        '
        'xxxERzahlbetrag
        '
        Me.xxxERzahlbetrag.AutoSize = False
        Me.xxxERzahlbetrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.xxxERzahlbetrag.Location = New System.Drawing.Point(298, 491)
        Me.xxxERzahlbetrag.MaskInput = "-nn,nnn,nnn.nn"
        Me.xxxERzahlbetrag.Name = "xxxERzahlbetrag"
        Me.xxxERzahlbetrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.xxxERzahlbetrag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxERzahlbetrag.Size = New System.Drawing.Size(95, 20)
        Me.xxxERzahlbetrag.TabIndex = 21
        Me.xxxERzahlbetrag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'xxxERdatbezahlt
        '
        Me.xxxERdatbezahlt.AutoSize = False
        Me.xxxERdatbezahlt.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.xxxERdatbezahlt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.xxxERdatbezahlt.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.xxxERdatbezahlt.Location = New System.Drawing.Point(176, 491)
        Me.xxxERdatbezahlt.MaskInput = "{date}"
        Me.xxxERdatbezahlt.Name = "xxxERdatbezahlt"
        Me.xxxERdatbezahlt.Size = New System.Drawing.Size(81, 20)
        Me.xxxERdatbezahlt.TabIndex = 20
        Me.xxxERdatbezahlt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.xxxERdatbezahlt.Value = Nothing
        '
        'lblERadnr
        '
        Appearance342.TextVAlignAsString = "Middle"
        Me.lblERadnr.Appearance = Appearance342
        Me.lblERadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERadnr.Location = New System.Drawing.Point(9, 103)
        Me.lblERadnr.Name = "lblERadnr"
        Me.lblERadnr.Size = New System.Drawing.Size(160, 20)
        Me.lblERadnr.TabIndex = 8
        Me.lblERadnr.Text = "Unternehmer"
        '
        'txtERadnr
        '
        Me.txtERadnr.AutoSize = False
        EditorButton139.Text = ".."
        EditorButton139.Width = 14
        Me.txtERadnr.ButtonsRight.Add(EditorButton139)
        Me.txtERadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtERadnr.Location = New System.Drawing.Point(176, 103)
        Me.txtERadnr.MaskInput = "nnnnnn"
        Me.txtERadnr.Name = "txtERadnr"
        Me.txtERadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtERadnr.TabIndex = 1
        Me.txtERadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtERadnr.TabStop = False
        '
        'lblERwvnr
        '
        Appearance343.TextVAlignAsString = "Middle"
        Me.lblERwvnr.Appearance = Appearance343
        Me.lblERwvnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERwvnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERwvnr.Location = New System.Drawing.Point(9, 16)
        Me.lblERwvnr.Name = "lblERwvnr"
        Me.lblERwvnr.Size = New System.Drawing.Size(160, 20)
        Me.lblERwvnr.TabIndex = 1
        Me.lblERwvnr.Text = "Werkvertrag"
        '
        'txtERwvnr
        '
        Me.txtERwvnr.AutoSize = False
        Me.txtERwvnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERwvnr.Location = New System.Drawing.Point(176, 16)
        Me.txtERwvnr.MaskInput = "nnnnnn"
        Me.txtERwvnr.Name = "txtERwvnr"
        Me.txtERwvnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERwvnr.Size = New System.Drawing.Size(52, 20)
        Me.txtERwvnr.TabIndex = 1
        Me.txtERwvnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtERwvnr.TabStop = False
        '
        'txtERposnr
        '
        Me.txtERposnr.AutoSize = False
        Me.txtERposnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERposnr.Location = New System.Drawing.Point(324, 16)
        Me.txtERposnr.MaskInput = "nnnnnn"
        Me.txtERposnr.Name = "txtERposnr"
        Me.txtERposnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERposnr.Size = New System.Drawing.Size(52, 20)
        Me.txtERposnr.TabIndex = 2
        Me.txtERposnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtERposnr.TabStop = False
        '
        'lblERrechnungsart
        '
        Appearance344.TextVAlignAsString = "Middle"
        Me.lblERrechnungsart.Appearance = Appearance344
        Me.lblERrechnungsart.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERrechnungsart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERrechnungsart.Location = New System.Drawing.Point(9, 175)
        Me.lblERrechnungsart.Name = "lblERrechnungsart"
        Me.lblERrechnungsart.Size = New System.Drawing.Size(160, 20)
        Me.lblERrechnungsart.TabIndex = 1
        Me.lblERrechnungsart.Text = "Rechnungsart"
        '
        'txtERrechnungsart
        '
        Me.txtERrechnungsart.AutoSize = False
        Me.txtERrechnungsart.DisplayMember = "CodeText"
        Me.txtERrechnungsart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERrechnungsart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtERrechnungsart.LimitToList = True
        Me.txtERrechnungsart.Location = New System.Drawing.Point(176, 175)
        Me.txtERrechnungsart.MaxLength = 3
        Me.txtERrechnungsart.Name = "txtERrechnungsart"
        Me.txtERrechnungsart.Size = New System.Drawing.Size(150, 20)
        Me.txtERrechnungsart.TabIndex = 5
        Me.txtERrechnungsart.ValueMember = "Code"
        '
        'lblERerechnungsnr
        '
        Appearance345.TextVAlignAsString = "Middle"
        Me.lblERerechnungsnr.Appearance = Appearance345
        Me.lblERerechnungsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERerechnungsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERerechnungsnr.Location = New System.Drawing.Point(340, 127)
        Me.lblERerechnungsnr.Name = "lblERerechnungsnr"
        Me.lblERerechnungsnr.Size = New System.Drawing.Size(115, 20)
        Me.lblERerechnungsnr.TabIndex = 1
        Me.lblERerechnungsnr.Text = "Rechnungsnummer"
        '
        'txtERerechnungsnr
        '
        Me.txtERerechnungsnr.AutoSize = False
        Me.txtERerechnungsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERerechnungsnr.Location = New System.Drawing.Point(466, 127)
        Me.txtERerechnungsnr.MaxLength = 25
        Me.txtERerechnungsnr.Name = "txtERerechnungsnr"
        Me.txtERerechnungsnr.Size = New System.Drawing.Size(110, 20)
        Me.txtERerechnungsnr.TabIndex = 1
        '
        'lblERdatum
        '
        Appearance346.TextVAlignAsString = "Middle"
        Me.lblERdatum.Appearance = Appearance346
        Me.lblERdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERdatum.Location = New System.Drawing.Point(9, 127)
        Me.lblERdatum.Name = "lblERdatum"
        Me.lblERdatum.Size = New System.Drawing.Size(160, 20)
        Me.lblERdatum.TabIndex = 1
        Me.lblERdatum.Text = "Rechnungsdatum"
        '
        'txtERdatum
        '
        Me.txtERdatum.AutoSize = False
        Me.txtERdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtERdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERdatum.Location = New System.Drawing.Point(176, 127)
        Me.txtERdatum.MaskInput = "{date}"
        Me.txtERdatum.Name = "txtERdatum"
        Me.txtERdatum.Size = New System.Drawing.Size(95, 20)
        Me.txtERdatum.TabIndex = 0
        Me.txtERdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtERdatum.Value = Nothing
        '
        'lblERfaellig
        '
        Appearance347.TextVAlignAsString = "Middle"
        Me.lblERfaellig.Appearance = Appearance347
        Me.lblERfaellig.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERfaellig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERfaellig.Location = New System.Drawing.Point(9, 467)
        Me.lblERfaellig.Name = "lblERfaellig"
        Me.lblERfaellig.Size = New System.Drawing.Size(160, 20)
        Me.lblERfaellig.TabIndex = 1
        Me.lblERfaellig.Text = "Fällig Skonto / Netto"
        '
        'txtERfaellig
        '
        Me.txtERfaellig.AutoSize = False
        Me.txtERfaellig.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtERfaellig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERfaellig.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.txtERfaellig.Location = New System.Drawing.Point(298, 467)
        Me.txtERfaellig.MaskInput = "{date}"
        Me.txtERfaellig.Name = "txtERfaellig"
        Me.txtERfaellig.Size = New System.Drawing.Size(81, 20)
        Me.txtERfaellig.TabIndex = 18
        Me.txtERfaellig.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtERfaellig.Value = Nothing
        '
        'lblERfbuser2
        '
        Appearance348.TextVAlignAsString = "Middle"
        Me.lblERfbuser2.Appearance = Appearance348
        Me.lblERfbuser2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERfbuser2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERfbuser2.Location = New System.Drawing.Point(9, 416)
        Me.lblERfbuser2.Name = "lblERfbuser2"
        Me.lblERfbuser2.Size = New System.Drawing.Size(160, 20)
        Me.lblERfbuser2.TabIndex = 1
        Me.lblERfbuser2.Text = "Prüfung von / am"
        '
        'txtERbemerkung
        '
        Me.txtERbemerkung.AcceptsReturn = True
        Me.txtERbemerkung.AcceptsTab = True
        Me.txtERbemerkung.AlwaysInEditMode = True
        Me.txtERbemerkung.AutoSize = False
        Me.txtERbemerkung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtERbemerkung.Location = New System.Drawing.Point(176, 518)
        Me.txtERbemerkung.Multiline = True
        Me.txtERbemerkung.Name = "txtERbemerkung"
        Me.txtERbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtERbemerkung.ShowOverflowIndicator = True
        Me.txtERbemerkung.Size = New System.Drawing.Size(242, 40)
        Me.txtERbemerkung.TabIndex = 16
        '
        'Betrag1MwstSatz
        '
        Me.Betrag1MwstSatz.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularInset
        Me.Betrag1MwstSatz.Controls.Add(Me.txtERbrutto2)
        Me.Betrag1MwstSatz.Controls.Add(Me.txtERnetto2)
        Me.Betrag1MwstSatz.Controls.Add(Me.lblERbrutto2)
        Me.Betrag1MwstSatz.Controls.Add(Me.lblERnetto)
        Me.Betrag1MwstSatz.Controls.Add(Me.lblERnetto2)
        Me.Betrag1MwstSatz.Controls.Add(Me.lblERustproz)
        Me.Betrag1MwstSatz.Controls.Add(Me.txtERbrutto)
        Me.Betrag1MwstSatz.Controls.Add(Me.txtERustproz)
        Me.Betrag1MwstSatz.Controls.Add(Me.lblERbrutto)
        Me.Betrag1MwstSatz.Controls.Add(Me.txtERnetto)
        Me.Betrag1MwstSatz.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Betrag1MwstSatz.Location = New System.Drawing.Point(9, 334)
        Me.Betrag1MwstSatz.Name = "Betrag1MwstSatz"
        Me.Betrag1MwstSatz.Size = New System.Drawing.Size(576, 50)
        Me.Betrag1MwstSatz.TabIndex = 6
        '
        'txtERbrutto2
        '
        Me.txtERbrutto2.AutoSize = False
        Me.txtERbrutto2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERbrutto2.Location = New System.Drawing.Point(479, 27)
        Me.txtERbrutto2.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtERbrutto2.Name = "txtERbrutto2"
        Me.txtERbrutto2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtERbrutto2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERbrutto2.Size = New System.Drawing.Size(95, 20)
        Me.txtERbrutto2.TabIndex = 5
        Me.txtERbrutto2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtERbrutto2.TabStop = False
        '
        'txtERnetto2
        '
        Me.txtERnetto2.AutoSize = False
        Me.txtERnetto2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERnetto2.Location = New System.Drawing.Point(167, 27)
        Me.txtERnetto2.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtERnetto2.Name = "txtERnetto2"
        Me.txtERnetto2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtERnetto2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERnetto2.Size = New System.Drawing.Size(95, 20)
        Me.txtERnetto2.TabIndex = 9
        Me.txtERnetto2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblERbrutto2
        '
        Appearance349.TextVAlignAsString = "Middle"
        Me.lblERbrutto2.Appearance = Appearance349
        Me.lblERbrutto2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERbrutto2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERbrutto2.Location = New System.Drawing.Point(415, 27)
        Me.lblERbrutto2.Name = "lblERbrutto2"
        Me.lblERbrutto2.Size = New System.Drawing.Size(44, 20)
        Me.lblERbrutto2.TabIndex = 1
        Me.lblERbrutto2.Text = "Brutto"
        '
        'lblERnetto
        '
        Appearance350.TextVAlignAsString = "Middle"
        Me.lblERnetto.Appearance = Appearance350
        Me.lblERnetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERnetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERnetto.Location = New System.Drawing.Point(0, 3)
        Me.lblERnetto.Name = "lblERnetto"
        Me.lblERnetto.Size = New System.Drawing.Size(108, 20)
        Me.lblERnetto.TabIndex = 1
        Me.lblERnetto.Text = "Nettobetrag"
        '
        'lblERnetto2
        '
        Appearance351.TextVAlignAsString = "Middle"
        Me.lblERnetto2.Appearance = Appearance351
        Me.lblERnetto2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERnetto2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERnetto2.Location = New System.Drawing.Point(0, 27)
        Me.lblERnetto2.Name = "lblERnetto2"
        Me.lblERnetto2.Size = New System.Drawing.Size(120, 20)
        Me.lblERnetto2.TabIndex = 1
        Me.lblERnetto2.Text = "Nettobetrag geprüft"
        '
        'lblERustproz
        '
        Appearance352.TextVAlignAsString = "Middle"
        Me.lblERustproz.Appearance = Appearance352
        Me.lblERustproz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERustproz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERustproz.Location = New System.Drawing.Point(289, 3)
        Me.lblERustproz.Name = "lblERustproz"
        Me.lblERustproz.Size = New System.Drawing.Size(50, 20)
        Me.lblERustproz.TabIndex = 1
        Me.lblERustproz.Text = "USt-%"
        '
        'txtERbrutto
        '
        Me.txtERbrutto.AutoSize = False
        Me.txtERbrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERbrutto.Location = New System.Drawing.Point(479, 3)
        Me.txtERbrutto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtERbrutto.Name = "txtERbrutto"
        Me.txtERbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtERbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERbrutto.Size = New System.Drawing.Size(95, 20)
        Me.txtERbrutto.TabIndex = 3
        Me.txtERbrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtERbrutto.TabStop = False
        '
        'txtERustproz
        '
        Me.txtERustproz.AutoSize = False
        Me.txtERustproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERustproz.Location = New System.Drawing.Point(344, 3)
        Me.txtERustproz.MaskInput = "nnn.nn"
        Me.txtERustproz.Name = "txtERustproz"
        Me.txtERustproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtERustproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERustproz.Size = New System.Drawing.Size(45, 20)
        Me.txtERustproz.TabIndex = 8
        Me.txtERustproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtERustproz.TabStop = False
        '
        'lblERbrutto
        '
        Appearance353.TextVAlignAsString = "Middle"
        Me.lblERbrutto.Appearance = Appearance353
        Me.lblERbrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERbrutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERbrutto.Location = New System.Drawing.Point(415, 3)
        Me.lblERbrutto.Name = "lblERbrutto"
        Me.lblERbrutto.Size = New System.Drawing.Size(44, 20)
        Me.lblERbrutto.TabIndex = 1
        Me.lblERbrutto.Text = "Brutto"
        '
        'txtERnetto
        '
        Me.txtERnetto.AutoSize = False
        Me.txtERnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERnetto.Location = New System.Drawing.Point(167, 3)
        Me.txtERnetto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtERnetto.Name = "txtERnetto"
        Me.txtERnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtERnetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERnetto.Size = New System.Drawing.Size(95, 20)
        Me.txtERnetto.TabIndex = 7
        Me.txtERnetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'Betrag2MwstSatz
        '
        Me.Betrag2MwstSatz.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularInset
        Me.Betrag2MwstSatz.Controls.Add(Me.UltraLabel23)
        Me.Betrag2MwstSatz.Controls.Add(Me.txtER2ust)
        Me.Betrag2MwstSatz.Controls.Add(Me.txtER2bru)
        Me.Betrag2MwstSatz.Controls.Add(Me.txtER2net)
        Me.Betrag2MwstSatz.Controls.Add(Me.UltraLabel18)
        Me.Betrag2MwstSatz.Controls.Add(Me.UltraLabel19)
        Me.Betrag2MwstSatz.Controls.Add(Me.txtER1net)
        Me.Betrag2MwstSatz.Controls.Add(Me.UltraLabel20)
        Me.Betrag2MwstSatz.Controls.Add(Me.UltraLabel21)
        Me.Betrag2MwstSatz.Controls.Add(Me.txtER1bru)
        Me.Betrag2MwstSatz.Controls.Add(Me.txtER1ust)
        Me.Betrag2MwstSatz.Controls.Add(Me.UltraLabel22)
        Me.Betrag2MwstSatz.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Betrag2MwstSatz.Location = New System.Drawing.Point(9, 334)
        Me.Betrag2MwstSatz.Name = "Betrag2MwstSatz"
        Me.Betrag2MwstSatz.Size = New System.Drawing.Size(575, 50)
        Me.Betrag2MwstSatz.TabIndex = 9
        '
        'UltraLabel23
        '
        Appearance354.TextVAlignAsString = "Middle"
        Me.UltraLabel23.Appearance = Appearance354
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel23.Location = New System.Drawing.Point(289, 27)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(50, 20)
        Me.UltraLabel23.TabIndex = 13
        Me.UltraLabel23.Text = "USt-%"
        '
        'txtER2ust
        '
        Me.txtER2ust.AutoSize = False
        Me.txtER2ust.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtER2ust.Location = New System.Drawing.Point(344, 27)
        Me.txtER2ust.MaskInput = "nnn.nn"
        Me.txtER2ust.Name = "txtER2ust"
        Me.txtER2ust.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtER2ust.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtER2ust.Size = New System.Drawing.Size(45, 20)
        Me.txtER2ust.TabIndex = 5
        Me.txtER2ust.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtER2bru
        '
        Me.txtER2bru.AutoSize = False
        Me.txtER2bru.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtER2bru.Location = New System.Drawing.Point(479, 27)
        Me.txtER2bru.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtER2bru.Name = "txtER2bru"
        Me.txtER2bru.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtER2bru.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtER2bru.Size = New System.Drawing.Size(95, 20)
        Me.txtER2bru.TabIndex = 6
        Me.txtER2bru.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtER2bru.TabStop = False
    End Sub

End Class
