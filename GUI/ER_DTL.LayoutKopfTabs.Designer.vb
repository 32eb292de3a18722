Imports System.Windows.Forms
Imports System.Drawing.Text
Imports System.Drawing
Imports QRCoder
Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Er_DTL))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lblERverrechnbetr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERverrechnbetr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERverrechnbetr.Location = New System.Drawing.Point(4, 334)
        Me.lblERverrechnbetr.Name = "lblERverrechnbetr"
        Me.lblERverrechnbetr.Size = New System.Drawing.Size(160, 20)
        Me.lblERverrechnbetr.TabIndex = 27
        Me.lblERverrechnbetr.Text = "Abzugsbetrag Weiterverrechnung"
        '
        'txtERverrechnbetr
        '
        Me.txtERverrechnbetr.AutoSize = False
        Me.txtERverrechnbetr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERverrechnbetr.Location = New System.Drawing.Point(189, 334)
        Me.txtERverrechnbetr.MaskInput = "nnnnnnnn.nn"
        Me.txtERverrechnbetr.Name = "txtERverrechnbetr"
        Me.txtERverrechnbetr.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtERverrechnbetr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERverrechnbetr.Size = New System.Drawing.Size(85, 20)
        Me.txtERverrechnbetr.TabIndex = 22
        Me.txtERverrechnbetr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblERverrechnwv
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblERverrechnwv.Appearance = Appearance1
        Me.lblERverrechnwv.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERverrechnwv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERverrechnwv.Location = New System.Drawing.Point(4, 362)
        Me.lblERverrechnwv.Name = "lblERverrechnwv"
        Me.lblERverrechnwv.Size = New System.Drawing.Size(160, 20)
        Me.lblERverrechnwv.TabIndex = 23
        Me.lblERverrechnwv.Text = "Werkvertragsnummer Weiterverrechnung"
        '
        'txtERverrechnwv
        '
        Me.txtERverrechnwv.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtERverrechnwv.ButtonsRight.Add(EditorButton1)
        Me.txtERverrechnwv.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERverrechnwv.Location = New System.Drawing.Point(189, 362)
        Me.txtERverrechnwv.MaskInput = "nnnnnn"
        Me.txtERverrechnwv.Name = "txtERverrechnwv"
        Me.txtERverrechnwv.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERverrechnwv.Size = New System.Drawing.Size(66, 20)
        Me.txtERverrechnwv.TabIndex = 24
        Me.txtERverrechnwv.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblERfbDatum2
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblERfbDatum2.Appearance = Appearance2
        Me.lblERfbDatum2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERfbDatum2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERfbDatum2.Location = New System.Drawing.Point(11, 277)
        Me.lblERfbDatum2.Name = "lblERfbDatum2"
        Me.lblERfbDatum2.Size = New System.Drawing.Size(160, 20)
        Me.lblERfbDatum2.TabIndex = 18
        Me.lblERfbDatum2.Text = "Datum zu prüfen bis"
        '
        'lblERskontotage2
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblERskontotage2.Appearance = Appearance3
        Me.lblERskontotage2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERskontotage2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERskontotage2.Location = New System.Drawing.Point(11, 192)
        Me.lblERskontotage2.Name = "lblERskontotage2"
        Me.lblERskontotage2.Size = New System.Drawing.Size(160, 20)
        Me.lblERskontotage2.TabIndex = 16
        Me.lblERskontotage2.Text = "Skontotage-2"
        '
        'txtERskontotage2
        '
        Me.txtERskontotage2.AutoSize = False
        Me.txtERskontotage2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERskontotage2.Location = New System.Drawing.Point(187, 192)
        Me.txtERskontotage2.MaskInput = "nnn"
        Me.txtERskontotage2.Name = "txtERskontotage2"
        Me.txtERskontotage2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERskontotage2.Size = New System.Drawing.Size(31, 20)
        Me.txtERskontotage2.TabIndex = 17
        Me.txtERskontotage2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblERskonto2
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblERskonto2.Appearance = Appearance4
        Me.lblERskonto2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERskonto2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERskonto2.Location = New System.Drawing.Point(11, 220)
        Me.lblERskonto2.Name = "lblERskonto2"
        Me.lblERskonto2.Size = New System.Drawing.Size(160, 20)
        Me.lblERskonto2.TabIndex = 14
        Me.lblERskonto2.Text = "Skonto%-2"
        '
        'txtERskonto2
        '
        Me.txtERskonto2.AutoSize = False
        Me.txtERskonto2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtERskonto2.Location = New System.Drawing.Point(187, 220)
        Me.txtERskonto2.MaskInput = "nnn.nn"
        Me.txtERskonto2.Name = "txtERskonto2"
        Me.txtERskonto2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtERskonto2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERskonto2.Size = New System.Drawing.Size(50, 20)
        Me.txtERskonto2.TabIndex = 15
        Me.txtERskonto2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblERaeda
        '
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblERaeda.Appearance = Appearance5
        Me.lblERaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERaeda.Location = New System.Drawing.Point(239, 676)
        Me.lblERaeda.Name = "lblERaeda"
        Me.lblERaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblERaeda.TabIndex = 131
        Me.lblERaeda.Text = "am"
        '
        'lblERaeuser
        '
        Appearance6.ForeColor = System.Drawing.Color.Gray
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblERaeuser.Appearance = Appearance6
        Me.lblERaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERaeuser.Location = New System.Drawing.Point(21, 676)
        Me.lblERaeuser.Name = "lblERaeuser"
        Me.lblERaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblERaeuser.TabIndex = 130
        Me.lblERaeuser.Text = "geändert von"
        '
        'lblERerda
        '
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblERerda.Appearance = Appearance7
        Me.lblERerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERerda.Location = New System.Drawing.Point(239, 662)
        Me.lblERerda.Name = "lblERerda"
        Me.lblERerda.Size = New System.Drawing.Size(24, 16)
        Me.lblERerda.TabIndex = 128
        Me.lblERerda.Text = "am"
        '
        'lblEReruser
        '
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblEReruser.Appearance = Appearance8
        Me.lblEReruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEReruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEReruser.Location = New System.Drawing.Point(21, 662)
        Me.lblEReruser.Name = "lblEReruser"
        Me.lblEReruser.Size = New System.Drawing.Size(72, 16)
        Me.lblEReruser.TabIndex = 1000
        Me.lblEReruser.Text = "erstellt von"
        '
        'txtERaeda
        '
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.TextVAlignAsString = "Middle"
        Me.txtERaeda.Appearance = Appearance9
        Me.txtERaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtERaeda.Location = New System.Drawing.Point(267, 676)
        Me.txtERaeda.Name = "txtERaeda"
        Me.txtERaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtERaeda.TabIndex = 133
        Me.txtERaeda.Text = "01.01.0001 00:00:00"
        '
        'txtERaeuser
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.txtERaeuser.Appearance = Appearance10
        Me.txtERaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtERaeuser.Location = New System.Drawing.Point(101, 676)
        Me.txtERaeuser.Name = "txtERaeuser"
        Me.txtERaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtERaeuser.TabIndex = 132
        Me.txtERaeuser.Text = "Benutzer"
        '
        'txtERerda
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextVAlignAsString = "Middle"
        Me.txtERerda.Appearance = Appearance11
        Me.txtERerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtERerda.Location = New System.Drawing.Point(267, 662)
        Me.txtERerda.Name = "txtERerda"
        Me.txtERerda.Size = New System.Drawing.Size(128, 16)
        Me.txtERerda.TabIndex = 129
        Me.txtERerda.Text = "01.01.0001 00:00:00"
        '
        'txtEReruser
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.txtEReruser.Appearance = Appearance12
        Me.txtEReruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEReruser.Location = New System.Drawing.Point(101, 662)
        Me.txtEReruser.Name = "txtEReruser"
        Me.txtEReruser.Size = New System.Drawing.Size(128, 16)
        Me.txtEReruser.TabIndex = 128
        Me.txtEReruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance13.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance13
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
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
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance14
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
        Appearance15.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance15.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance15
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.grpBottom.Controls.Add(Me.lblCHKweitere)
        Me.grpBottom.Controls.Add(Me.CHKweitere)
        Me.grpBottom.Controls.Add(Me.cmdZFdoc)
        Me.grpBottom.Controls.Add(Me.cmdERdoc)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Controls.Add(Me.cmdOKSE)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 694)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'lblCHKweitere
        '
        Appearance16.TextHAlignAsString = "Right"
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblCHKweitere.Appearance = Appearance16
        Me.lblCHKweitere.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCHKweitere.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHKweitere.Location = New System.Drawing.Point(262, 10)
        Me.lblCHKweitere.Name = "lblCHKweitere"
        Me.lblCHKweitere.Size = New System.Drawing.Size(166, 20)
        Me.lblCHKweitere.TabIndex = 159
        Me.lblCHKweitere.Text = "Weitere Rechnung erfassen"
        '
        'CHKweitere
        '
        Me.CHKweitere.BackColor = System.Drawing.Color.Transparent
        Me.CHKweitere.BackColorInternal = System.Drawing.Color.Transparent
        Me.CHKweitere.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CHKweitere.Location = New System.Drawing.Point(443, 10)
        Me.CHKweitere.Name = "CHKweitere"
        Me.CHKweitere.Size = New System.Drawing.Size(29, 20)
        Me.CHKweitere.TabIndex = 158
        Me.CHKweitere.TabStop = False
        '
        'cmdZFdoc
        '
        Me.cmdZFdoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.Image = CType(resources.GetObject("Appearance128.Image"), Object)
        Me.cmdZFdoc.Appearance = Appearance17
        Me.cmdZFdoc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdZFdoc.ContextMenu = Me.context_cmdZF
        Me.cmdZFdoc.Location = New System.Drawing.Point(146, 8)
        Me.cmdZFdoc.Name = "cmdZFdoc"
        Me.cmdZFdoc.Size = New System.Drawing.Size(110, 24)
        Me.cmdZFdoc.TabIndex = 103
        Me.cmdZFdoc.TabStop = False
        Me.cmdZFdoc.Tag = ""
        Me.cmdZFdoc.Text = "Freigabebeleg"
        Me.cmdZFdoc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'context_cmdZF
        '
        Me.context_cmdZF.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdZFdoc_print, Me.cmdZFdoc_ersetzen, Me.MenuItem3, Me.cmdZFdoc_löschen})
        '
        'cmdZFdoc_print
        '
        Me.cmdZFdoc_print.Index = 0
        Me.cmdZFdoc_print.Text = "Freigabe vorläufig"
        '
        'cmdZFdoc_ersetzen
        '
        Me.cmdZFdoc_ersetzen.Index = 1
        Me.cmdZFdoc_ersetzen.Text = "Freigabe neu erstellen"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "-"
        '
        'cmdZFdoc_löschen
        '
        Me.cmdZFdoc_löschen.Index = 3
        Me.cmdZFdoc_löschen.Text = "Freigabe löschen"
        '
        'cmdERdoc
        '
        Me.cmdERdoc.AllowDrop = True
        Me.cmdERdoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.Image = CType(resources.GetObject("Appearance129.Image"), Object)
        Me.cmdERdoc.Appearance = Appearance18
        Me.cmdERdoc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdERdoc.ContextMenu = Me.context_cmdER
        Me.cmdERdoc.Location = New System.Drawing.Point(23, 8)
        Me.cmdERdoc.Name = "cmdERdoc"
        Me.cmdERdoc.Size = New System.Drawing.Size(110, 24)
        Me.cmdERdoc.TabIndex = 102
        Me.cmdERdoc.TabStop = False
        Me.cmdERdoc.Tag = ""
        Me.cmdERdoc.Text = "Originalbeleg"
        Me.cmdERdoc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.Image = CType(resources.GetObject("Appearance130.Image"), Object)
        Me.cmdExit.Appearance = Appearance19
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.Image = CType(resources.GetObject("Appearance131.Image"), Object)
        Me.cmdOK.Appearance = Appearance20
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOKSE
        '
        Me.cmdOKSE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.Image = CType(resources.GetObject("Appearance132.Image"), Object)
        Me.cmdOKSE.Appearance = Appearance21
        Me.cmdOKSE.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdOKSE.Location = New System.Drawing.Point(496, 8)
        Me.cmdOKSE.Name = "cmdOKSE"
        Me.cmdOKSE.Size = New System.Drawing.Size(96, 24)
        Me.cmdOKSE.TabIndex = 100
        Me.cmdOKSE.Text = "Speichern"
        Me.cmdOKSE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance22.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance22.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Appearance23.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance23.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance23.BorderColor = System.Drawing.Color.Transparent
        Appearance23.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance23
        Appearance24.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance24.BackColor2 = System.Drawing.SystemColors.Window
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance24.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance24.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance24
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance25.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance25
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 585)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.TabControl.TabIndex = 0
        UltraTab1.Key = "ER"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Eingangsrechnung"
        UltraTab2.Key = "ZF"
        UltraTab2.TabPage = Me.TabPage3
        UltraTab2.Text = "Zahlungsfreigabe"
        UltraTab3.Key = "NEW"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Neuanlage"
        UltraTab4.Key = "NEWS"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Schnellerfassung"
        UltraTab5.Key = "unsichtbar"
        UltraTab5.TabPage = Me.UltraTabPageControl1
        UltraTab5.Text = "unsichtbar"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 564)
        '
        'UltraToolTipManager1
        '
        Appearance26.FontData.Name = "Verdana"
        Me.UltraToolTipManager1.Appearance = Appearance26
        Me.UltraToolTipManager1.ContainingControl = Me
        Me.UltraToolTipManager1.DisplayStyle = Infragistics.Win.ToolTipDisplayStyle.Office2007
        Me.UltraToolTipManager1.ToolTipImage = Infragistics.Win.ToolTipImage.Info
        Me.UltraToolTipManager1.UseAppStyling = False
        '
        'Er_DTL
        '
        Me.AllowDrop = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblERaeda)
        Me.Controls.Add(Me.txtERaeda)
        Me.Controls.Add(Me.lblERaeuser)
        Me.Controls.Add(Me.txtERaeuser)
        Me.Controls.Add(Me.lblERerda)
        Me.Controls.Add(Me.txtERerda)
        Me.Controls.Add(Me.lblEReruser)
        Me.Controls.Add(Me.txtEReruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "Er_DTL"
        Me.Size = New System.Drawing.Size(735, 733)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtERfbDatum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERfbUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERfbDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERzahlziel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERprojektlfd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkERbezahlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERfaellig2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERverrechnBem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERfreivon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERfreidat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERbuchmon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEReindat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERgewerknr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERgewgruppe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERzahlbetrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERdatbezahlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERwvnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERposnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERrechnungsart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERerechnungsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERfaellig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Betrag1MwstSatz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Betrag1MwstSatz.ResumeLayout(False)
        CType(Me.txtERbrutto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERnetto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERustproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Betrag2MwstSatz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Betrag2MwstSatz.ResumeLayout(False)
        CType(Me.txtER2ust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtER2bru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtER2net, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtER1net, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtER1bru, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtER1ust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Betrag3MwstSatz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Betrag3MwstSatz.ResumeLayout(False)
        CType(Me.txtERnavs, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERnetto2VU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERbrutto2VU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERustprozVU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERfbUser2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        CType(Me.chkERdgnrchk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERzahlbetrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERdatbezahlt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.txtERskontobetrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkERrevCharge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERprfrist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERwcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERzahlziel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERustproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxEReavorlagennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERgewerknr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERgewgruppe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERskontotage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERskonto1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.txtERprojektnrSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERliefSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERgewerknrSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERgewgruppeSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERbaulosSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkERrevChargeSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERbemerkungSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERerechnungsnrSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERdatumSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.txtER2ustSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtER2bruSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtER2netSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtER1netSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtER1bruSE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtER1ustSE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.txtERskUst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERskBrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERskNetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERrlUst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERrlnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERhrBrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERrlBrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERrrBrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERgeprueft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERgeprueftam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERrevCharge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERust2VU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERbrutto7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERnetto7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERust7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERprfrist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxSkontobasis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERbrutto6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERnetto6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERust6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERstoreid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERgfnrpos2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERgfnummer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERbrutto5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERnetto5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERust5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERnetto4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERbrutto4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERust4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERstoreid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERgfnrpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEReavorlagennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERnetto3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERbrutto3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERust3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERust2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERrueckbehalt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERverrechnbetr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERverrechnwv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERskontotage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERskonto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.CHKweitere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
