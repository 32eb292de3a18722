Partial Public Class MAENGEL_DTLa
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim EditorButton7 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton8 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance228 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton9 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MAENGEL_DTLa))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab41 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab39 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab40 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab38 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.txtMNGformblatt.Location = New System.Drawing.Point(323, 272)
        Me.txtMNGformblatt.MaskInput = "nnnnnnn"
        Me.txtMNGformblatt.Name = "txtMNGformblatt"
        Me.txtMNGformblatt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGformblatt.Size = New System.Drawing.Size(66, 20)
        Me.txtMNGformblatt.TabIndex = 171
        Me.txtMNGformblatt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.[Next]
        Appearance96.TextVAlignAsString = "Middle"
        Me.LblMNGwvnr.Appearance = Appearance96
        Me.LblMNGwvnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGwvnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGwvnr.Location = New System.Drawing.Point(18, 331)
        Me.LblMNGwvnr.Name = "LblMNGwvnr"
        Me.LblMNGwvnr.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGwvnr.TabIndex = 169
        Me.LblMNGwvnr.Text = "Werkvertrag"
        Me.LblMNGwvnr.Visible = False
        Me.TxtMNGwvnr.AutoSize = False
        EditorButton5.Text = ".."
        EditorButton5.Width = 14
        Me.TxtMNGwvnr.ButtonsRight.Add(EditorButton5)
        Me.TxtMNGwvnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGwvnr.Location = New System.Drawing.Point(185, 331)
        Me.TxtMNGwvnr.MaskInput = "nnnnnn"
        Me.TxtMNGwvnr.Name = "TxtMNGwvnr"
        Me.TxtMNGwvnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGwvnr.Size = New System.Drawing.Size(66, 20)
        Me.TxtMNGwvnr.TabIndex = 170
        Me.TxtMNGwvnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.[Next]
        Me.TxtMNGwvnr.Visible = False
        Appearance104.TextVAlignAsString = "Middle"
        Me.lblMNGweitere.Appearance = Appearance104
        Me.lblMNGweitere.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGweitere.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGweitere.Location = New System.Drawing.Point(19, 46)
        Me.lblMNGweitere.Name = "lblMNGweitere"
        Me.lblMNGweitere.Size = New System.Drawing.Size(160, 20)
        Me.lblMNGweitere.TabIndex = 168
        Me.lblMNGweitere.Text = "Unternehmer (weitere)"
        Me.txtMNGweitere.AutoSize = False
        Me.txtMNGweitere.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGweitere.Location = New System.Drawing.Point(187, 46)
        Me.txtMNGweitere.MaxLength = 200
        Me.txtMNGweitere.Multiline = True
        Me.txtMNGweitere.Name = "txtMNGweitere"
        Me.txtMNGweitere.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMNGweitere.ShowOverflowIndicator = True
        Me.txtMNGweitere.Size = New System.Drawing.Size(500, 20)
        Me.txtMNGweitere.TabIndex = 165
        Appearance105.TextVAlignAsString = "Middle"
        Me.txtLIEF.Appearance = Appearance105
        Me.txtLIEF.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtLIEF.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLIEF.Location = New System.Drawing.Point(327, 18)
        Me.txtLIEF.Name = "txtLIEF"
        Me.txtLIEF.Size = New System.Drawing.Size(360, 20)
        Me.txtLIEF.TabIndex = 166
        Me.RTFbeschreibung.Location = New System.Drawing.Point(439, 85)
        Me.RTFbeschreibung.Name = "RTFbeschreibung"
        Me.RTFbeschreibung.Size = New System.Drawing.Size(194, 45)
        Me.RTFbeschreibung.TabIndex = 34
        Me.RTFbeschreibung.Text = "RichTextBox1"
        Me.txtMNGmailto.AutoSize = False
        EditorButton6.Text = ".."
        EditorButton6.Width = 14
        Me.txtMNGmailto.ButtonsRight.Add(EditorButton6)
        Me.txtMNGmailto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGmailto.Location = New System.Drawing.Point(61, 245)
        Me.txtMNGmailto.MaxLength = 100
        Me.txtMNGmailto.Name = "txtMNGmailto"
        Me.txtMNGmailto.Size = New System.Drawing.Size(500, 20)
        Me.txtMNGmailto.TabIndex = 33
        Me.txtMNGgfnrpos.AutoSize = False
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.txtMNGgfnrpos.ButtonsRight.Add(EditorButton4)
        Me.txtMNGgfnrpos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGgfnrpos.Location = New System.Drawing.Point(405, 198)
        Me.txtMNGgfnrpos.MaskInput = "nnnnnn"
        Me.txtMNGgfnrpos.Name = "txtMNGgfnrpos"
        Me.txtMNGgfnrpos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGgfnrpos.Size = New System.Drawing.Size(66, 20)
        Me.txtMNGgfnrpos.TabIndex = 16
        Me.txtMNGgfnrpos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.[Next]
        Me.txtMNGgfnummer.AutoSize = False
        EditorButton7.Text = ".."
        EditorButton7.Width = 14
        Me.txtMNGgfnummer.ButtonsRight.Add(EditorButton7)
        Me.txtMNGgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGgfnummer.Location = New System.Drawing.Point(323, 197)
        Me.txtMNGgfnummer.MaskInput = "nnnnnnn"
        Me.txtMNGgfnummer.Name = "txtMNGgfnummer"
        Me.txtMNGgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGgfnummer.Size = New System.Drawing.Size(66, 20)
        Me.txtMNGgfnummer.TabIndex = 15
        Me.txtMNGgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.[Next]
        Appearance97.TextVAlignAsString = "Middle"
        Me.LblMNGloek.Appearance = Appearance97
        Me.LblMNGloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGloek.Location = New System.Drawing.Point(23, 147)
        Me.LblMNGloek.Name = "LblMNGloek"
        Me.LblMNGloek.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGloek.TabIndex = 9
        Me.LblMNGloek.Text = "Löschkennzeichen"
        Me.TxtMNGloek.AutoSize = False
        Me.TxtMNGloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGloek.Location = New System.Drawing.Point(199, 147)
        Me.TxtMNGloek.MaxLength = 1
        Me.TxtMNGloek.Name = "TxtMNGloek"
        Me.TxtMNGloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtMNGloek.TabIndex = 8
        Appearance87.TextVAlignAsString = "Middle"
        Me.LblMNGadnrEH.Appearance = Appearance87
        Me.LblMNGadnrEH.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGadnrEH.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGadnrEH.Location = New System.Drawing.Point(32, 87)
        Me.LblMNGadnrEH.Name = "LblMNGadnrEH"
        Me.LblMNGadnrEH.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGadnrEH.TabIndex = 6
        Me.LblMNGadnrEH.Text = "Adressnummer Einheit"
        Me.TxtMNGadnrEH.AutoSize = False
        EditorButton8.Text = ".."
        EditorButton8.Width = 14
        Me.TxtMNGadnrEH.ButtonsRight.Add(EditorButton8)
        Me.TxtMNGadnrEH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGadnrEH.Location = New System.Drawing.Point(199, 87)
        Me.TxtMNGadnrEH.MaskInput = "nnnnnn"
        Me.TxtMNGadnrEH.Name = "TxtMNGadnrEH"
        Me.TxtMNGadnrEH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGadnrEH.Size = New System.Drawing.Size(66, 20)
        Me.TxtMNGadnrEH.TabIndex = 7
        Me.TxtMNGadnrEH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.[Next]
        Appearance228.TextVAlignAsString = "Middle"
        Me.LblMNGadnr2EH.Appearance = Appearance228
        Me.LblMNGadnr2EH.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGadnr2EH.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGadnr2EH.Location = New System.Drawing.Point(32, 115)
        Me.LblMNGadnr2EH.Name = "LblMNGadnr2EH"
        Me.LblMNGadnr2EH.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGadnr2EH.TabIndex = 4
        Me.LblMNGadnr2EH.Text = "Adressnummer Einheit 2"
        Me.TxtMNGadnr2EH.AutoSize = False
        EditorButton9.Text = ".."
        EditorButton9.Width = 14
        Me.TxtMNGadnr2EH.ButtonsRight.Add(EditorButton9)
        Me.TxtMNGadnr2EH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGadnr2EH.Location = New System.Drawing.Point(199, 115)
        Me.TxtMNGadnr2EH.MaskInput = "nnnnnn"
        Me.TxtMNGadnr2EH.Name = "TxtMNGadnr2EH"
        Me.TxtMNGadnr2EH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGadnr2EH.Size = New System.Drawing.Size(66, 20)
        Me.TxtMNGadnr2EH.TabIndex = 5
        Me.TxtMNGadnr2EH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.[Next]
        Appearance90.ForeColor = System.Drawing.Color.Gray
        Appearance90.TextVAlignAsString = "Middle"
        Me.LblMNGaeda.Appearance = Appearance90
        Me.LblMNGaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGaeda.Location = New System.Drawing.Point(240, 676)
        Me.LblMNGaeda.Name = "LblMNGaeda"
        Me.LblMNGaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblMNGaeda.TabIndex = 131
        Me.LblMNGaeda.Text = "am"
        Appearance91.ForeColor = System.Drawing.Color.Gray
        Appearance91.TextVAlignAsString = "Middle"
        Me.lblMNGaeuser.Appearance = Appearance91
        Me.lblMNGaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGaeuser.Location = New System.Drawing.Point(21, 676)
        Me.lblMNGaeuser.Name = "lblMNGaeuser"
        Me.lblMNGaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblMNGaeuser.TabIndex = 130
        Me.lblMNGaeuser.Text = "geändert von"
        Appearance115.ForeColor = System.Drawing.Color.Gray
        Appearance115.TextVAlignAsString = "Middle"
        Me.LblMNGerda.Appearance = Appearance115
        Me.LblMNGerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGerda.Location = New System.Drawing.Point(240, 662)
        Me.LblMNGerda.Name = "LblMNGerda"
        Me.LblMNGerda.Size = New System.Drawing.Size(24, 16)
        Me.LblMNGerda.TabIndex = 128
        Me.LblMNGerda.Text = "am"
        Appearance114.ForeColor = System.Drawing.Color.Gray
        Appearance114.TextVAlignAsString = "Middle"
        Me.LblMNGeruser.Appearance = Appearance114
        Me.LblMNGeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGeruser.Location = New System.Drawing.Point(21, 662)
        Me.LblMNGeruser.Name = "LblMNGeruser"
        Me.LblMNGeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblMNGeruser.TabIndex = 1000
        Me.LblMNGeruser.Text = "erstellt von"
        Appearance108.ForeColor = System.Drawing.Color.Gray
        Appearance108.TextVAlignAsString = "Middle"
        Me.TxtMNGaeda.Appearance = Appearance108
        Me.TxtMNGaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMNGaeda.Location = New System.Drawing.Point(267, 676)
        Me.TxtMNGaeda.Name = "TxtMNGaeda"
        Me.TxtMNGaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtMNGaeda.TabIndex = 133
        Me.TxtMNGaeda.Text = "01.01.0001 00:00:00"
        Appearance103.ForeColor = System.Drawing.Color.Gray
        Appearance103.TextVAlignAsString = "Middle"
        Me.TxtMNGaeuser.Appearance = Appearance103
        Me.TxtMNGaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMNGaeuser.Location = New System.Drawing.Point(101, 676)
        Me.TxtMNGaeuser.Name = "TxtMNGaeuser"
        Me.TxtMNGaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtMNGaeuser.TabIndex = 132
        Me.TxtMNGaeuser.Text = "Benutzer"
        Appearance111.ForeColor = System.Drawing.Color.Gray
        Appearance111.TextVAlignAsString = "Middle"
        Me.TxtMNGerda.Appearance = Appearance111
        Me.TxtMNGerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMNGerda.Location = New System.Drawing.Point(267, 662)
        Me.TxtMNGerda.Name = "TxtMNGerda"
        Me.TxtMNGerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtMNGerda.TabIndex = 129
        Me.TxtMNGerda.Text = "01.01.0001 00:00:00"
        Appearance110.ForeColor = System.Drawing.Color.Gray
        Appearance110.TextVAlignAsString = "Middle"
        Me.TxtMNGeruser.Appearance = Appearance110
        Me.TxtMNGeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMNGeruser.Location = New System.Drawing.Point(101, 662)
        Me.TxtMNGeruser.Name = "TxtMNGeruser"
        Me.TxtMNGeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtMNGeruser.TabIndex = 128
        Me.TxtMNGeruser.Text = "Benutzer"
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance112.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance112.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.grpHeader.Appearance = Appearance112
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(735, 64)
        Me.grpHeader.TabIndex = 1
        Me.picHeader.BackColor = System.Drawing.Color.Transparent
        Me.picHeader.Image = CType(resources.GetObject("picHeader.Image"), System.Drawing.Image)
        Me.picHeader.Location = New System.Drawing.Point(16, 8)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(48, 48)
        Me.picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHeader.TabIndex = 115
        Me.picHeader.TabStop = False
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance7
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(536, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "lblHeader"
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance1.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.grpBottom.Appearance = Appearance1
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Me.grpBottom.Controls.Add(Me.cmdFormblatt)
        Me.grpBottom.Controls.Add(Me.lblCHKweitere)
        Me.grpBottom.Controls.Add(Me.CHKweitere)
        Me.grpBottom.Controls.Add(Me.cmdWVcreate)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 694)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        Me.cmdFormblatt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance96.Image"), Object)
        Me.cmdFormblatt.Appearance = Appearance2
        Me.cmdFormblatt.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Me.cmdFormblatt.ContextMenu = Me.context_cmdFormblatt
        Me.cmdFormblatt.Location = New System.Drawing.Point(156, 8)
        Me.cmdFormblatt.Name = "cmdFormblatt"
        Me.cmdFormblatt.Size = New System.Drawing.Size(98, 24)
        Me.cmdFormblatt.TabIndex = 1
        Me.cmdFormblatt.Text = "Formblatt"
        Me.cmdFormblatt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdFormblatt.Visible = False
        Me.context_cmdFormblatt.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdFormblatt_ersetzen, Me.MenuItem1, Me.cmdFormblatt_delete})
        Me.cmdFormblatt_ersetzen.Index = 0
        Me.cmdFormblatt_ersetzen.Text = "Formblatt neu zuordnen"
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        Me.cmdFormblatt_delete.Index = 2
        Me.cmdFormblatt_delete.Text = "Formblatt löschen"
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblCHKweitere.Appearance = Appearance3
        Me.lblCHKweitere.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCHKweitere.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHKweitere.Location = New System.Drawing.Point(260, 10)
        Me.lblCHKweitere.Name = "lblCHKweitere"
        Me.lblCHKweitere.Size = New System.Drawing.Size(166, 20)
        Me.lblCHKweitere.TabIndex = 157
        Me.lblCHKweitere.Text = "Weiteren Mangel eingeben"
        Me.CHKweitere.BackColor = System.Drawing.Color.Transparent
        Me.CHKweitere.BackColorInternal = System.Drawing.Color.Transparent
        Me.CHKweitere.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Me.CHKweitere.Location = New System.Drawing.Point(441, 10)
        Me.CHKweitere.Name = "CHKweitere"
        Me.CHKweitere.Size = New System.Drawing.Size(29, 20)
        Me.CHKweitere.TabIndex = 2
        Me.CHKweitere.TabStop = False
        Me.cmdWVcreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.Image = CType(resources.GetObject("Appearance98.Image"), Object)
        Me.cmdWVcreate.Appearance = Appearance4
        Me.cmdWVcreate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Me.cmdWVcreate.Location = New System.Drawing.Point(23, 8)
        Me.cmdWVcreate.Name = "cmdWVcreate"
        Me.cmdWVcreate.Size = New System.Drawing.Size(120, 24)
        Me.cmdWVcreate.TabIndex = 0
        Me.cmdWVcreate.Text = "Wiedervorlage"
        Me.cmdWVcreate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.Image = CType(resources.GetObject("Appearance99.Image"), Object)
        Me.cmdExit.Appearance = Appearance5
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.Image = CType(resources.GetObject("Appearance100.Image"), Object)
        Me.cmdOK.Appearance = Appearance6
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2013Button
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance9.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance9
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance13.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Appearance13.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance13
        Appearance10.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance10.BackColor2 = System.Drawing.SystemColors.Window
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance10.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance10
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl6)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance8.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance8
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 585)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.ExcelDefault
        Me.TabControl.TabIndex = 1
        UltraTab41.Key = "Mangel"
        UltraTab41.TabPage = Me.TabPage1
        UltraTab41.Text = "Mangel"
        UltraTab39.Key = "Bearbeitung"
        UltraTab39.TabPage = Me.UltraTabPageControl5
        UltraTab39.Text = "Bearbeitung"
        UltraTab1.Key = "Geschäftsfälle"
        UltraTab1.TabPage = Me.UltraTabPageControl6
        UltraTab1.Text = "Geschäftsfälle"
        UltraTab40.Key = "Anlagen"
        UltraTab40.TabPage = Me.UltraTabPageControl1
        UltraTab40.Text = "Anlagen"
        UltraTab38.Key = "Versicherung"
        UltraTab38.TabPage = Me.UltraTabPageControl4
        UltraTab38.Text = "Versicherung"
        UltraTab2.Key = "Verrechnung"
        UltraTab2.TabPage = Me.UltraTabPageControl3
        UltraTab2.Text = "Verrechnung"
        UltraTab3.Key = "unsichtbar"
        UltraTab3.TabPage = Me.TabPage2
        UltraTab3.Text = "unsichtbar"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab41, UltraTab39, UltraTab1, UltraTab40, UltraTab38, UltraTab2, UltraTab3})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 564)
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblMNGaeda)
        Me.Controls.Add(Me.TxtMNGaeda)
        Me.Controls.Add(Me.lblMNGaeuser)
        Me.Controls.Add(Me.TxtMNGaeuser)
        Me.Controls.Add(Me.LblMNGerda)
        Me.Controls.Add(Me.TxtMNGerda)
        Me.Controls.Add(Me.LblMNGeruser)
        Me.Controls.Add(Me.TxtMNGeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "MAENGEL_DTLa"
        Me.Size = New System.Drawing.Size(735, 733)
        CType(Me.TxtMNGadnrWV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.chkMNGvsfall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMNGbesicht, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGgeschoss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGlage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGraum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGarchiviert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Unternehmer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMNGgutachten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGschaden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGzustbereich, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGadnrERL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMNGerledigt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGzustaendig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGgemeldet_von, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGmangelart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGbeschreibung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGgemeldet_am, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CHKmsgzustaendig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGgewerk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGarbeiten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.txtMNGkurztext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfd6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfu6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfa7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfd7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfu7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfd1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.xxxErstfähig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxVStabzf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGvstext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGvserstam, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGvserst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGvssbh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGversnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGvsfreivon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGvsfreidat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGvszust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGvsdat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxSchadenBrutto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.txtMNGabrechnung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.txtMNGvsabger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGvsan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGweiterv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfaellig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGabnahme_von, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGabnahmedatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGweiterl_an, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGweiterl_am, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGfestgest_am, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGfestgest_von, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMNGkdbrief, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGformblatt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGwvnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGweitere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGmailto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGgfnrpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGadnrEH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGadnr2EH, System.ComponentModel.ISupportInitialize).EndInit()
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
