Partial Public Class WVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WVERTRAG_DTL))
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        '
        'lblWVskontotage1
        '
        Appearance67.TextVAlignAsString = "Middle"
        Me.lblWVskontotage1.Appearance = Appearance67
        Me.lblWVskontotage1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVskontotage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVskontotage1.Location = New System.Drawing.Point(255, 332)
        Me.lblWVskontotage1.Name = "lblWVskontotage1"
        Me.lblWVskontotage1.Size = New System.Drawing.Size(33, 20)
        Me.lblWVskontotage1.TabIndex = 23
        Me.lblWVskontotage1.Text = "Tage"
        '
        'txtWVskontotage1
        '
        Me.txtWVskontotage1.AutoSize = False
        Me.txtWVskontotage1.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtWVskontotage1.Location = New System.Drawing.Point(221, 332)
        Me.txtWVskontotage1.MaskInput = "nnn"
        Me.txtWVskontotage1.MinValue = 0
        Me.txtWVskontotage1.Name = "txtWVskontotage1"
        Me.txtWVskontotage1.PromptChar = " "c
        Me.txtWVskontotage1.Size = New System.Drawing.Size(31, 20)
        Me.txtWVskontotage1.TabIndex = 25
        Me.txtWVskontotage1.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'lblWVskonto1
        '
        Appearance68.TextVAlignAsString = "Middle"
        Me.lblWVskonto1.Appearance = Appearance68
        Me.lblWVskonto1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVskonto1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVskonto1.Location = New System.Drawing.Point(344, 332)
        Me.lblWVskonto1.Name = "lblWVskonto1"
        Me.lblWVskonto1.Size = New System.Drawing.Size(21, 20)
        Me.lblWVskonto1.TabIndex = 22
        Me.lblWVskonto1.Text = "%"
        '
        'txtWVskonto1
        '
        Me.txtWVskonto1.AutoSize = False
        Me.txtWVskonto1.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtWVskonto1.Location = New System.Drawing.Point(295, 332)
        Me.txtWVskonto1.MaskInput = "nn.nn"
        Me.txtWVskonto1.Name = "txtWVskonto1"
        Me.txtWVskonto1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtWVskonto1.PromptChar = " "c
        Me.txtWVskonto1.Size = New System.Drawing.Size(45, 20)
        Me.txtWVskonto1.TabIndex = 26
        Me.txtWVskonto1.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'lblWVskontotage2
        '
        Appearance69.TextVAlignAsString = "Middle"
        Me.lblWVskontotage2.Appearance = Appearance69
        Me.lblWVskontotage2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVskontotage2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVskontotage2.Location = New System.Drawing.Point(142, 56)
        Me.lblWVskontotage2.Name = "lblWVskontotage2"
        Me.lblWVskontotage2.Size = New System.Drawing.Size(35, 20)
        Me.lblWVskontotage2.TabIndex = 19
        Me.lblWVskontotage2.Text = "Tage"
        Me.lblWVskontotage2.Visible = False
        '
        'txtWVskontotage2
        '
        Me.txtWVskontotage2.AutoSize = False
        Me.txtWVskontotage2.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtWVskontotage2.Location = New System.Drawing.Point(108, 56)
        Me.txtWVskontotage2.MaskInput = "nnn"
        Me.txtWVskontotage2.Name = "txtWVskontotage2"
        Me.txtWVskontotage2.PromptChar = " "c
        Me.txtWVskontotage2.Size = New System.Drawing.Size(31, 20)
        Me.txtWVskontotage2.TabIndex = 20
        Me.txtWVskontotage2.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtWVskontotage2.Visible = False
        '
        'lblWVskonto2
        '
        Appearance70.TextVAlignAsString = "Middle"
        Me.lblWVskonto2.Appearance = Appearance70
        Me.lblWVskonto2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVskonto2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVskonto2.Location = New System.Drawing.Point(226, 56)
        Me.lblWVskonto2.Name = "lblWVskonto2"
        Me.lblWVskonto2.Size = New System.Drawing.Size(22, 20)
        Me.lblWVskonto2.TabIndex = 18
        Me.lblWVskonto2.Text = "%"
        Me.lblWVskonto2.Visible = False
        '
        'txtWVskonto2
        '
        Me.txtWVskonto2.AutoSize = False
        Me.txtWVskonto2.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtWVskonto2.Location = New System.Drawing.Point(182, 56)
        Me.txtWVskonto2.MaskInput = "nn.nn"
        Me.txtWVskonto2.Name = "txtWVskonto2"
        Me.txtWVskonto2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtWVskonto2.PromptChar = " "c
        Me.txtWVskonto2.Size = New System.Drawing.Size(40, 20)
        Me.txtWVskonto2.TabIndex = 21
        Me.txtWVskonto2.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtWVskonto2.Visible = False
        '
        'lblWVvertragsdat
        '
        Appearance71.TextVAlignAsString = "Middle"
        Me.lblWVvertragsdat.Appearance = Appearance71
        Me.lblWVvertragsdat.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVvertragsdat.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVvertragsdat.Location = New System.Drawing.Point(220, 147)
        Me.lblWVvertragsdat.Name = "lblWVvertragsdat"
        Me.lblWVvertragsdat.Size = New System.Drawing.Size(160, 20)
        Me.lblWVvertragsdat.TabIndex = 9
        Me.lblWVvertragsdat.Text = "Vertragsdatum"
        Me.lblWVvertragsdat.Visible = False
        '
        'lblWVgfnummer
        '
        Appearance72.TextVAlignAsString = "Middle"
        Me.lblWVgfnummer.Appearance = Appearance72
        Me.lblWVgfnummer.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVgfnummer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVgfnummer.Location = New System.Drawing.Point(202, 183)
        Me.lblWVgfnummer.Name = "lblWVgfnummer"
        Me.lblWVgfnummer.Size = New System.Drawing.Size(160, 20)
        Me.lblWVgfnummer.TabIndex = 10
        Me.lblWVgfnummer.Text = "Geschäftsfallnummer"
        Me.lblWVgfnummer.Visible = False
        '
        'txtWVgfnummer
        '
        Me.txtWVgfnummer.AutoSize = False
        Me.txtWVgfnummer.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtWVgfnummer.Location = New System.Drawing.Point(369, 179)
        Me.txtWVgfnummer.MaskInput = "nnnnnnn"
        Me.txtWVgfnummer.Name = "txtWVgfnummer"
        Me.txtWVgfnummer.PromptChar = " "c
        Me.txtWVgfnummer.Size = New System.Drawing.Size(52, 20)
        Me.txtWVgfnummer.TabIndex = 3
        Me.txtWVgfnummer.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtWVgfnummer.Visible = False
        '
        'lblWVgfnrpos
        '
        Appearance73.TextVAlignAsString = "Middle"
        Me.lblWVgfnrpos.Appearance = Appearance73
        Me.lblWVgfnrpos.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVgfnrpos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVgfnrpos.Location = New System.Drawing.Point(200, 205)
        Me.lblWVgfnrpos.Name = "lblWVgfnrpos"
        Me.lblWVgfnrpos.Size = New System.Drawing.Size(160, 20)
        Me.lblWVgfnrpos.TabIndex = 2
        Me.lblWVgfnrpos.Text = "Geschäftsfall-Position"
        Me.lblWVgfnrpos.Visible = False
        '
        'txtWVgfnrpos
        '
        Me.txtWVgfnrpos.AutoSize = False
        Me.txtWVgfnrpos.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtWVgfnrpos.Location = New System.Drawing.Point(371, 205)
        Me.txtWVgfnrpos.MaskInput = "nnn"
        Me.txtWVgfnrpos.Name = "txtWVgfnrpos"
        Me.txtWVgfnrpos.PromptChar = " "c
        Me.txtWVgfnrpos.Size = New System.Drawing.Size(31, 20)
        Me.txtWVgfnrpos.TabIndex = 4
        Me.txtWVgfnrpos.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtWVgfnrpos.Visible = False
        '
        'lblWVloek
        '
        Appearance74.TextVAlignAsString = "Middle"
        Me.lblWVloek.Appearance = Appearance74
        Me.lblWVloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVloek.Location = New System.Drawing.Point(443, 233)
        Me.lblWVloek.Name = "lblWVloek"
        Me.lblWVloek.Size = New System.Drawing.Size(160, 20)
        Me.lblWVloek.TabIndex = 6
        Me.lblWVloek.Text = "Löschkennzeichen"
        Me.lblWVloek.Visible = False
        '
        'txtWVloek
        '
        Me.txtWVloek.AutoSize = False
        Me.txtWVloek.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtWVloek.Location = New System.Drawing.Point(623, 235)
        Me.txtWVloek.MaxLength = 1
        Me.txtWVloek.Name = "txtWVloek"
        Me.txtWVloek.Size = New System.Drawing.Size(18, 20)
        Me.txtWVloek.TabIndex = 5
        Me.txtWVloek.Visible = False
        '
        'lblWVaeda
        '
        Appearance75.ForeColor = System.Drawing.Color.Gray
        Appearance75.TextVAlignAsString = "Middle"
        Me.lblWVaeda.Appearance = Appearance75
        Me.lblWVaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVaeda.Location = New System.Drawing.Point(239, 676)
        Me.lblWVaeda.Name = "lblWVaeda"
        Me.lblWVaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblWVaeda.TabIndex = 131
        Me.lblWVaeda.Text = "am"
        '
        'lblWVaeuser
        '
        Appearance76.ForeColor = System.Drawing.Color.Gray
        Appearance76.TextVAlignAsString = "Middle"
        Me.lblWVaeuser.Appearance = Appearance76
        Me.lblWVaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVaeuser.Location = New System.Drawing.Point(21, 676)
        Me.lblWVaeuser.Name = "lblWVaeuser"
        Me.lblWVaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblWVaeuser.TabIndex = 130
        Me.lblWVaeuser.Text = "geändert von"
        '
        'lblWVerda
        '
        Appearance77.ForeColor = System.Drawing.Color.Gray
        Appearance77.TextVAlignAsString = "Middle"
        Me.lblWVerda.Appearance = Appearance77
        Me.lblWVerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVerda.Location = New System.Drawing.Point(239, 662)
        Me.lblWVerda.Name = "lblWVerda"
        Me.lblWVerda.Size = New System.Drawing.Size(24, 16)
        Me.lblWVerda.TabIndex = 128
        Me.lblWVerda.Text = "am"
        '
        'lblWVeruser
        '
        Appearance78.ForeColor = System.Drawing.Color.Gray
        Appearance78.TextVAlignAsString = "Middle"
        Me.lblWVeruser.Appearance = Appearance78
        Me.lblWVeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVeruser.Location = New System.Drawing.Point(21, 662)
        Me.lblWVeruser.Name = "lblWVeruser"
        Me.lblWVeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblWVeruser.TabIndex = 1000
        Me.lblWVeruser.Text = "erstellt von"
        '
        'txtWVaeda
        '
        Appearance79.ForeColor = System.Drawing.Color.Gray
        Appearance79.TextVAlignAsString = "Middle"
        Me.txtWVaeda.Appearance = Appearance79
        Me.txtWVaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWVaeda.Location = New System.Drawing.Point(267, 676)
        Me.txtWVaeda.Name = "txtWVaeda"
        Me.txtWVaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtWVaeda.TabIndex = 133
        Me.txtWVaeda.Text = "01.01.0001 00:00:00"
        '
        'txtWVaeuser
        '
        Appearance80.ForeColor = System.Drawing.Color.Gray
        Appearance80.TextVAlignAsString = "Middle"
        Me.txtWVaeuser.Appearance = Appearance80
        Me.txtWVaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWVaeuser.Location = New System.Drawing.Point(101, 676)
        Me.txtWVaeuser.Name = "txtWVaeuser"
        Me.txtWVaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtWVaeuser.TabIndex = 132
        Me.txtWVaeuser.Text = "Benutzer"
        '
        'txtWVerda
        '
        Appearance81.ForeColor = System.Drawing.Color.Gray
        Appearance81.TextVAlignAsString = "Middle"
        Me.txtWVerda.Appearance = Appearance81
        Me.txtWVerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWVerda.Location = New System.Drawing.Point(267, 662)
        Me.txtWVerda.Name = "txtWVerda"
        Me.txtWVerda.Size = New System.Drawing.Size(128, 16)
        Me.txtWVerda.TabIndex = 129
        Me.txtWVerda.Text = "01.01.0001 00:00:00"
        '
        'txtWVeruser
        '
        Appearance82.ForeColor = System.Drawing.Color.Gray
        Appearance82.TextVAlignAsString = "Middle"
        Me.txtWVeruser.Appearance = Appearance82
        Me.txtWVeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWVeruser.Location = New System.Drawing.Point(101, 662)
        Me.txtWVeruser.Name = "txtWVeruser"
        Me.txtWVeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtWVeruser.TabIndex = 128
        Me.txtWVeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance83.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance83.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance83.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance83
        Me.grpHeader.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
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
        Appearance84.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance84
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
        Appearance85.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance85.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance85.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance85
        Me.grpBottom.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpBottom.Controls.Add(Me.cmdNachtragEdit)
        Me.grpBottom.Controls.Add(Me.cmdVertragEdit)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 694)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdNachtragEdit
        '
        Me.cmdNachtragEdit.AllowDrop = True
        Me.cmdNachtragEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance86.Image = resources.GetObject("Appearance86.Image")
        Me.cmdNachtragEdit.Appearance = Appearance86
        Me.cmdNachtragEdit.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdNachtragEdit.ContextMenu = Me.context_cmdNachtragEdit
        Me.cmdNachtragEdit.Location = New System.Drawing.Point(142, 9)
        Me.cmdNachtragEdit.Name = "cmdNachtragEdit"
        Me.cmdNachtragEdit.Size = New System.Drawing.Size(105, 24)
        Me.cmdNachtragEdit.TabIndex = 103
        Me.cmdNachtragEdit.TabStop = False
        Me.cmdNachtragEdit.Text = "Nachträge"
        Me.cmdNachtragEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'context_cmdNachtragEdit
        '
        Me.context_cmdNachtragEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdNachtragNeu, Me.cmdNachtragUpdate, Me.MenuItem1, Me.cmdNachtragLoad, Me.MenuItem6, Me.cmdNachtragDelete})
        '
        'cmdNachtragNeu
        '
        Me.cmdNachtragNeu.Index = 0
        Me.cmdNachtragNeu.Text = "Nachtrag neu erstellen"
        '
        'cmdNachtragUpdate
        '
        Me.cmdNachtragUpdate.Index = 1
        Me.cmdNachtragUpdate.Text = "Nachtrag aktualisieren"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "-"
        '
        'cmdNachtragLoad
        '
        Me.cmdNachtragLoad.Index = 3
        Me.cmdNachtragLoad.Text = "vorhandenes Dokument laden ..."
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 4
        Me.MenuItem6.Text = "-"
        '
        'cmdNachtragDelete
        '
        Me.cmdNachtragDelete.Index = 5
        Me.cmdNachtragDelete.Text = "Dokument löschen"
        '
        'cmdVertragEdit
        '
        Me.cmdVertragEdit.AllowDrop = True
        Me.cmdVertragEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance87.Image = resources.GetObject("Appearance87.Image")
        Me.cmdVertragEdit.Appearance = Appearance87
        Me.cmdVertragEdit.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdVertragEdit.ContextMenu = Me.context_cmdVertragEdit
        Me.cmdVertragEdit.Location = New System.Drawing.Point(23, 8)
        Me.cmdVertragEdit.Name = "cmdVertragEdit"
        Me.cmdVertragEdit.Size = New System.Drawing.Size(105, 24)
        Me.cmdVertragEdit.TabIndex = 102
        Me.cmdVertragEdit.TabStop = False
        Me.cmdVertragEdit.Text = "Werkvertrag"
        Me.cmdVertragEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'context_cmdVertragEdit
        '
        Me.context_cmdVertragEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdVertragNeu, Me.cmdVertragUpdate, Me.MenuItem5, Me.cmdVertragLoad, Me.MenuItem2, Me.cmdVertragDelete})
        '
        'cmdVertragNeu
        '
        Me.cmdVertragNeu.Index = 0
        Me.cmdVertragNeu.Text = "Vertrag neu erstellen"
        '
        'cmdVertragUpdate
        '
        Me.cmdVertragUpdate.Index = 1
        Me.cmdVertragUpdate.Text = "Vertrag aktualisieren"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 2
        Me.MenuItem5.Text = "-"
        '
        'cmdVertragLoad
        '
        Me.cmdVertragLoad.Index = 3
        Me.cmdVertragLoad.Text = "vorhandenes Dokument laden ..."
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 4
        Me.MenuItem2.Text = "-"
        '
        'cmdVertragDelete
        '
        Me.cmdVertragDelete.Index = 5
        Me.cmdVertragDelete.Text = "Dokument löschen"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance88.Image = resources.GetObject("Appearance88.Image")
        Me.cmdExit.Appearance = Appearance88
        Me.cmdExit.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance89.Image = resources.GetObject("Appearance89.Image")
        Me.cmdOK.Appearance = Appearance89
        Me.cmdOK.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'TabControl
        '
        Appearance90.BackColor = System.Drawing.SystemColors.Window
        Appearance90.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance90.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance90.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance90
        Appearance91.BackColor = System.Drawing.SystemColors.Window
        Appearance91.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance91.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance91.BorderColor = System.Drawing.Color.Transparent
        Appearance91.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance91
        Appearance92.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance92.BackColor2 = System.Drawing.SystemColors.Window
        Appearance92.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance92.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance92.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance92
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance93.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance93
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 585)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "WV1"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Werkvertrag"
        UltraTab2.Key = "WV2"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Werkvertrag-2"
        UltraTab3.Key = "WV3"
        UltraTab3.TabPage = Me.UltraTabPageControl5
        UltraTab3.Text = "Werkvertrag-3"
        UltraTab4.Key = "unsichtbar"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "unsichtbar"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = CType(1, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 564)
        '
        'WVERTRAG_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblWVaeda)
        Me.Controls.Add(Me.txtWVaeda)
        Me.Controls.Add(Me.lblWVaeuser)
        Me.Controls.Add(Me.txtWVaeuser)
        Me.Controls.Add(Me.lblWVerda)
        Me.Controls.Add(Me.txtWVerda)
        Me.Controls.Add(Me.lblWVeruser)
        Me.Controls.Add(Me.txtWVeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "WVERTRAG_DTL"
        Me.Size = New System.Drawing.Size(735, 733)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.chkWVrevCharge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVwcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWVdgnrchk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkWVstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        CType(Me.TxtGEWks_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGEWvs_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGEWks_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGEWvs_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVgewerknr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVeavorlagenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVgewgruppe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVwvnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVvs_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVustproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVvs_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVreermittlung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVnt_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVnt_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVarbeitenCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVarbeiten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.txtWVhaftrldat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVmemo2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkWVintern, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVeinbehalte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVvertragsdat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVmemo1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVhaftrlbez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVhaftrl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVzahlzielTR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVBadnrbank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVBbetrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVBdatausgestellt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVBdatablauf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVbauleiter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVfertigstellung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVarbbeginn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVsrfrist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVtrfrist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVvergabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVangebotnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVangebotdat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVabnahmedatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVgarantie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVzahlziel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVBadnrbankP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.txtWVre_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVre_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVBdatrueckgabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVgfnummer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVgfnrpos2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGEWpr_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGEWpr_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVskontotage1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVskonto1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVskontotage2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVskonto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVgfnrpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtWVloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
