Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Button As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()

        Me.UltraLabel32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel32.Location = New System.Drawing.Point(289, 3)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(50, 20)
        Me.UltraLabel32.TabIndex = 1
        Me.UltraLabel32.Text = "USt-%"
        '
        'txtER1bruSE
        '
        Me.txtER1bruSE.AutoSize = False
        Me.txtER1bruSE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtER1bruSE.Location = New System.Drawing.Point(479, 3)
        Me.txtER1bruSE.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtER1bruSE.Name = "txtER1bruSE"
        Me.txtER1bruSE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtER1bruSE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtER1bruSE.Size = New System.Drawing.Size(95, 20)
        Me.txtER1bruSE.TabIndex = 3
        Me.txtER1bruSE.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtER1ustSE
        '
        Me.txtER1ustSE.AutoSize = False
        Me.txtER1ustSE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtER1ustSE.Location = New System.Drawing.Point(344, 3)
        Me.txtER1ustSE.MaskInput = "nnn.nn"
        Me.txtER1ustSE.Name = "txtER1ustSE"
        Me.txtER1ustSE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtER1ustSE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtER1ustSE.Size = New System.Drawing.Size(45, 20)
        Me.txtER1ustSE.TabIndex = 9
        Me.txtER1ustSE.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraLabel33
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.UltraLabel33.Appearance = Appearance33
        Me.UltraLabel33.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel33.Location = New System.Drawing.Point(415, 3)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.Size = New System.Drawing.Size(44, 20)
        Me.UltraLabel33.TabIndex = 1
        Me.UltraLabel33.Text = "Brutto"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.txtERskUst)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERskBrutto)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERskNetto)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERrlUst)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERrlnetto)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERhrBrutto)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERrlBrutto)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERrrBrutto)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERgeprueft)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERgeprueftam)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERrevCharge)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERust2VU)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERbrutto7)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERnetto7)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERust7)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERprfrist)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxSkontobasis)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERbrutto6)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERnetto6)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERust6)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERstoreid2)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERgfnrpos2)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERgfnummer2)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERbrutto5)
        Me.UltraTabPageControl1.Controls.Add(Me.lblERbrutto5)
        Me.UltraTabPageControl1.Controls.Add(Me.lblERnetto5)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERnetto5)
        Me.UltraTabPageControl1.Controls.Add(Me.lblERust5)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERust5)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERnetto4)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERbrutto4)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERust4)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERstoreid)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERgfnrpos)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERgfnummer)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl1.Controls.Add(Me.txtEReavorlagennr)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERnetto3)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERbrutto3)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERust3)
        Me.UltraTabPageControl1.Controls.Add(Me.lblERust)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERust)
        Me.UltraTabPageControl1.Controls.Add(Me.lblERust2)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERust2)
        Me.UltraTabPageControl1.Controls.Add(Me.lblERloek)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERloek)
        Me.UltraTabPageControl1.Controls.Add(Me.lblERrueckbehalt)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERrueckbehalt)
        Me.UltraTabPageControl1.Controls.Add(Me.lblERverrechnbetr)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERverrechnbetr)
        Me.UltraTabPageControl1.Controls.Add(Me.lblERverrechnwv)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERverrechnwv)
        Me.UltraTabPageControl1.Controls.Add(Me.lblERfbDatum2)
        Me.UltraTabPageControl1.Controls.Add(Me.lblERskontotage2)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERskontotage2)
        Me.UltraTabPageControl1.Controls.Add(Me.lblERskonto2)
        Me.UltraTabPageControl1.Controls.Add(Me.txtERskonto2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 564)
        '
        'txtERskUst
        '
        Me.txtERskUst.AutoSize = False
        Me.txtERskUst.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERskUst.Location = New System.Drawing.Point(229, 103)
        Me.txtERskUst.MaskInput = "nnnnnnnn.nn"
        Me.txtERskUst.Name = "txtERskUst"
        Me.txtERskUst.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERskUst.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERskUst.Size = New System.Drawing.Size(85, 20)
        Me.txtERskUst.TabIndex = 82
        Me.txtERskUst.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERskBrutto
        '
        Me.txtERskBrutto.AutoSize = False
        Me.txtERskBrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERskBrutto.Location = New System.Drawing.Point(134, 103)
        Me.txtERskBrutto.MaskInput = "nnnnnnnn.nn"
        Me.txtERskBrutto.Name = "txtERskBrutto"
        Me.txtERskBrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERskBrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERskBrutto.Size = New System.Drawing.Size(85, 20)
        Me.txtERskBrutto.TabIndex = 81
        Me.txtERskBrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERskNetto
        '
        Me.txtERskNetto.AutoSize = False
        Me.txtERskNetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERskNetto.Location = New System.Drawing.Point(38, 103)
        Me.txtERskNetto.MaskInput = "nnnnnnnn.nn"
        Me.txtERskNetto.Name = "txtERskNetto"
        Me.txtERskNetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERskNetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERskNetto.Size = New System.Drawing.Size(85, 20)
        Me.txtERskNetto.TabIndex = 80
        Me.txtERskNetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERrlUst
        '
        Me.txtERrlUst.AutoSize = False
        Me.txtERrlUst.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERrlUst.Location = New System.Drawing.Point(231, 51)
        Me.txtERrlUst.MaskInput = "nnnnnnnn.nn"
        Me.txtERrlUst.Name = "txtERrlUst"
        Me.txtERrlUst.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERrlUst.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERrlUst.Size = New System.Drawing.Size(85, 20)
        Me.txtERrlUst.TabIndex = 79
        Me.txtERrlUst.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERrlnetto
        '
        Me.txtERrlnetto.AutoSize = False
        Me.txtERrlnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERrlnetto.Location = New System.Drawing.Point(136, 51)
        Me.txtERrlnetto.MaskInput = "nnnnnnnn.nn"
        Me.txtERrlnetto.Name = "txtERrlnetto"
        Me.txtERrlnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERrlnetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERrlnetto.Size = New System.Drawing.Size(85, 20)
        Me.txtERrlnetto.TabIndex = 78
        Me.txtERrlnetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERhrBrutto
        '
        Me.txtERhrBrutto.AutoSize = False
        Me.txtERhrBrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERhrBrutto.Location = New System.Drawing.Point(40, 77)
        Me.txtERhrBrutto.MaskInput = "nnnnnnnn.nn"
        Me.txtERhrBrutto.Name = "txtERhrBrutto"
        Me.txtERhrBrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERhrBrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERhrBrutto.Size = New System.Drawing.Size(85, 20)
        Me.txtERhrBrutto.TabIndex = 77
        Me.txtERhrBrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERrlBrutto
        '
        Me.txtERrlBrutto.AutoSize = False
        Me.txtERrlBrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERrlBrutto.Location = New System.Drawing.Point(40, 51)
        Me.txtERrlBrutto.MaskInput = "nnnnnnnn.nn"
        Me.txtERrlBrutto.Name = "txtERrlBrutto"
        Me.txtERrlBrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERrlBrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERrlBrutto.Size = New System.Drawing.Size(85, 20)
        Me.txtERrlBrutto.TabIndex = 76
        Me.txtERrlBrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERrrBrutto
        '
        Me.txtERrrBrutto.AutoSize = False
        Me.txtERrrBrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERrrBrutto.Location = New System.Drawing.Point(40, 25)
        Me.txtERrrBrutto.MaskInput = "nnnnnnnn.nn"
        Me.txtERrrBrutto.Name = "txtERrrBrutto"
        Me.txtERrrBrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERrrBrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERrrBrutto.Size = New System.Drawing.Size(85, 20)
        Me.txtERrrBrutto.TabIndex = 75
        Me.txtERrrBrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERgeprueft
        '
        Me.txtERgeprueft.AutoSize = False
        Button.Text = ".."
        Button.Width = 14
        Me.txtERgeprueft.ButtonsRight.Add(Button)
        Me.txtERgeprueft.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERgeprueft.Location = New System.Drawing.Point(297, 334)
        Me.txtERgeprueft.MaxLength = 25
        Me.txtERgeprueft.Name = "txtERgeprueft"
        Me.txtERgeprueft.Size = New System.Drawing.Size(180, 20)
        Me.txtERgeprueft.TabIndex = 74
        Me.txtERgeprueft.Visible = False
        '
        'txtERgeprueftam
        '
        Me.txtERgeprueftam.AutoSize = False
        Me.txtERgeprueftam.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtERgeprueftam.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERgeprueftam.Location = New System.Drawing.Point(382, 310)
        Me.txtERgeprueftam.MaskInput = "{date}"
        Me.txtERgeprueftam.Name = "txtERgeprueftam"
        Me.txtERgeprueftam.Size = New System.Drawing.Size(95, 20)
        Me.txtERgeprueftam.TabIndex = 73
        Me.txtERgeprueftam.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtERgeprueftam.Value = Nothing
        Me.txtERgeprueftam.Visible = False
        '
        'txtERrevCharge
        '
        Me.txtERrevCharge.AutoSize = False
        Me.txtERrevCharge.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERrevCharge.Location = New System.Drawing.Point(665, 25)
        Me.txtERrevCharge.MaxLength = 1
        Me.txtERrevCharge.Name = "txtERrevCharge"
        Me.txtERrevCharge.Size = New System.Drawing.Size(18, 20)
        Me.txtERrevCharge.TabIndex = 72
        '
        'txtERust2VU
        '
        Me.txtERust2VU.AutoSize = False
        Me.txtERust2VU.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERust2VU.Location = New System.Drawing.Point(314, 272)
        Me.txtERust2VU.MaskInput = "nnnnnnnn.nn"
        Me.txtERust2VU.Name = "txtERust2VU"
        Me.txtERust2VU.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERust2VU.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERust2VU.Size = New System.Drawing.Size(85, 20)
        Me.txtERust2VU.TabIndex = 71
        Me.txtERust2VU.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERbrutto7
        '
        Me.txtERbrutto7.AutoSize = False
        Me.txtERbrutto7.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERbrutto7.Location = New System.Drawing.Point(412, 474)
        Me.txtERbrutto7.MaskInput = "nnnnnnnn.nn"
        Me.txtERbrutto7.Name = "txtERbrutto7"
        Me.txtERbrutto7.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERbrutto7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERbrutto7.Size = New System.Drawing.Size(85, 20)
        Me.txtERbrutto7.TabIndex = 70
        Me.txtERbrutto7.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERnetto7
        '
        Me.txtERnetto7.AutoSize = False
        Me.txtERnetto7.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERnetto7.Location = New System.Drawing.Point(410, 417)
        Me.txtERnetto7.MaskInput = "nnnnnnnn.nn"
        Me.txtERnetto7.Name = "txtERnetto7"
        Me.txtERnetto7.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERnetto7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERnetto7.Size = New System.Drawing.Size(85, 20)
        Me.txtERnetto7.TabIndex = 69
        Me.txtERnetto7.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERust7
        '
        Me.txtERust7.AutoSize = False
        Me.txtERust7.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERust7.Location = New System.Drawing.Point(410, 445)
        Me.txtERust7.MaskInput = "nnnnnnnn.nn"
        Me.txtERust7.Name = "txtERust7"
        Me.txtERust7.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERust7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERust7.Size = New System.Drawing.Size(85, 20)
        Me.txtERust7.TabIndex = 68
        Me.txtERust7.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERprfrist
        '
        Me.txtERprfrist.AutoSize = False
        Me.txtERprfrist.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERprfrist.Location = New System.Drawing.Point(519, 383)
        Me.txtERprfrist.MaskInput = "nnn"
        Me.txtERprfrist.Name = "txtERprfrist"
        Me.txtERprfrist.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERprfrist.Size = New System.Drawing.Size(31, 20)
        Me.txtERprfrist.TabIndex = 67
        Me.txtERprfrist.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'xxxSkontobasis
        '
        Me.xxxSkontobasis.AutoSize = False
        Me.xxxSkontobasis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.xxxSkontobasis.Location = New System.Drawing.Point(561, 169)
        Me.xxxSkontobasis.MaxLength = 1
        Me.xxxSkontobasis.Name = "xxxSkontobasis"
        Me.xxxSkontobasis.Size = New System.Drawing.Size(18, 20)
        Me.xxxSkontobasis.TabIndex = 66
        '
        'txtERbrutto6
        '
        Me.txtERbrutto6.AutoSize = False
        Me.txtERbrutto6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERbrutto6.Location = New System.Drawing.Point(316, 475)
        Me.txtERbrutto6.MaskInput = "nnnnnnnn.nn"
        Me.txtERbrutto6.Name = "txtERbrutto6"
        Me.txtERbrutto6.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERbrutto6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERbrutto6.Size = New System.Drawing.Size(85, 20)
        Me.txtERbrutto6.TabIndex = 64
        Me.txtERbrutto6.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERnetto6
        '
        Me.txtERnetto6.AutoSize = False
        Me.txtERnetto6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERnetto6.Location = New System.Drawing.Point(314, 418)
        Me.txtERnetto6.MaskInput = "nnnnnnnn.nn"
        Me.txtERnetto6.Name = "txtERnetto6"
        Me.txtERnetto6.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERnetto6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERnetto6.Size = New System.Drawing.Size(85, 20)
        Me.txtERnetto6.TabIndex = 63
        Me.txtERnetto6.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERust6
        '
        Me.txtERust6.AutoSize = False
        Me.txtERust6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERust6.Location = New System.Drawing.Point(314, 446)
        Me.txtERust6.MaskInput = "nnnnnnnn.nn"
        Me.txtERust6.Name = "txtERust6"
        Me.txtERust6.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERust6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERust6.Size = New System.Drawing.Size(85, 20)
        Me.txtERust6.TabIndex = 62
        Me.txtERust6.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERstoreid2
        '
        Me.txtERstoreid2.AutoSize = False
        Me.txtERstoreid2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERstoreid2.Location = New System.Drawing.Point(411, 255)
        Me.txtERstoreid2.MaskInput = "nnnnnnn"
        Me.txtERstoreid2.Name = "txtERstoreid2"
        Me.txtERstoreid2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERstoreid2.Size = New System.Drawing.Size(66, 20)
        Me.txtERstoreid2.TabIndex = 60
        Me.txtERstoreid2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERgfnrpos2
        '
        Me.txtERgfnrpos2.AutoSize = False
        Me.txtERgfnrpos2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERgfnrpos2.Location = New System.Drawing.Point(411, 227)
        Me.txtERgfnrpos2.MaskInput = "nnnnnn"
        Me.txtERgfnrpos2.Name = "txtERgfnrpos2"
        Me.txtERgfnrpos2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERgfnrpos2.Size = New System.Drawing.Size(66, 20)
        Me.txtERgfnrpos2.TabIndex = 59
        Me.txtERgfnrpos2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERgfnummer2
        '
        Me.txtERgfnummer2.AutoSize = False
        Me.txtERgfnummer2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERgfnummer2.Location = New System.Drawing.Point(413, 196)
        Me.txtERgfnummer2.MaskInput = "nnnnnnn"
        Me.txtERgfnummer2.Name = "txtERgfnummer2"
        Me.txtERgfnummer2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERgfnummer2.Size = New System.Drawing.Size(66, 20)
        Me.txtERgfnummer2.TabIndex = 58
        Me.txtERgfnummer2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERbrutto5
        '
        Me.txtERbrutto5.AutoSize = False
        Me.txtERbrutto5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERbrutto5.Location = New System.Drawing.Point(225, 472)
        Me.txtERbrutto5.MaskInput = "nnnnnnnn.nn"
        Me.txtERbrutto5.Name = "txtERbrutto5"
        Me.txtERbrutto5.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERbrutto5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERbrutto5.Size = New System.Drawing.Size(85, 20)
        Me.txtERbrutto5.TabIndex = 57
        Me.txtERbrutto5.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblERbrutto5
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblERbrutto5.Appearance = Appearance45
        Me.lblERbrutto5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERbrutto5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERbrutto5.Location = New System.Drawing.Point(38, 476)
        Me.lblERbrutto5.Name = "lblERbrutto5"
        Me.lblERbrutto5.Size = New System.Drawing.Size(160, 20)
        Me.lblERbrutto5.TabIndex = 56
        Me.lblERbrutto5.Text = "Brutto Re-Summe ohne Abzug"
        '
        'lblERnetto5
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblERnetto5.Appearance = Appearance46
        Me.lblERnetto5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERnetto5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERnetto5.Location = New System.Drawing.Point(38, 415)
        Me.lblERnetto5.Name = "lblERnetto5"
        Me.lblERnetto5.Size = New System.Drawing.Size(160, 20)
        Me.lblERnetto5.TabIndex = 54
        Me.lblERnetto5.Text = "Netto Re-Summe ohne Abzug"
        '
        'txtERnetto5
        '
        Me.txtERnetto5.AutoSize = False
        Me.txtERnetto5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERnetto5.Location = New System.Drawing.Point(223, 415)
        Me.txtERnetto5.MaskInput = "nnnnnnnn.nn"
        Me.txtERnetto5.Name = "txtERnetto5"
        Me.txtERnetto5.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERnetto5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERnetto5.Size = New System.Drawing.Size(85, 20)
        Me.txtERnetto5.TabIndex = 55
        Me.txtERnetto5.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblERust5
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblERust5.Appearance = Appearance51
        Me.lblERust5.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERust5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERust5.Location = New System.Drawing.Point(38, 443)
        Me.lblERust5.Name = "lblERust5"
        Me.lblERust5.Size = New System.Drawing.Size(160, 20)
        Me.lblERust5.TabIndex = 52
        Me.lblERust5.Text = "Ust Re-Summe ohne Abzug"
        '
        'txtERust5
        '
        Me.txtERust5.AutoSize = False
        Me.txtERust5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERust5.Location = New System.Drawing.Point(223, 443)
        Me.txtERust5.MaskInput = "nnnnnnnn.nn"
        Me.txtERust5.Name = "txtERust5"
        Me.txtERust5.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERust5.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERust5.Size = New System.Drawing.Size(85, 20)
        Me.txtERust5.TabIndex = 53
        Me.txtERust5.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERnetto4
        '
        Me.txtERnetto4.AutoSize = False
        Me.txtERnetto4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERnetto4.Location = New System.Drawing.Point(598, 250)
        Me.txtERnetto4.MaskInput = "nnnnnnnn.nn"
        Me.txtERnetto4.Name = "txtERnetto4"
        Me.txtERnetto4.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERnetto4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERnetto4.Size = New System.Drawing.Size(85, 20)
        Me.txtERnetto4.TabIndex = 51
        Me.txtERnetto4.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERbrutto4
        '
        Me.txtERbrutto4.AutoSize = False
        Me.txtERbrutto4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERbrutto4.Location = New System.Drawing.Point(598, 300)
        Me.txtERbrutto4.MaskInput = "nnnnnnnn.nn"
        Me.txtERbrutto4.Name = "txtERbrutto4"
        Me.txtERbrutto4.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERbrutto4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERbrutto4.Size = New System.Drawing.Size(85, 20)
        Me.txtERbrutto4.TabIndex = 50
        Me.txtERbrutto4.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERust4
        '
        Me.txtERust4.AutoSize = False
        Me.txtERust4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERust4.Location = New System.Drawing.Point(598, 275)
        Me.txtERust4.MaskInput = "nnnnnnnn.nn"
        Me.txtERust4.Name = "txtERust4"
        Me.txtERust4.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERust4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERust4.Size = New System.Drawing.Size(85, 20)
        Me.txtERust4.TabIndex = 49
        Me.txtERust4.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERstoreid
        '
        Me.txtERstoreid.AutoSize = False
        Me.txtERstoreid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERstoreid.Location = New System.Drawing.Point(331, 254)
        Me.txtERstoreid.MaskInput = "nnnnnnn"
        Me.txtERstoreid.Name = "txtERstoreid"
        Me.txtERstoreid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERstoreid.Size = New System.Drawing.Size(66, 20)
        Me.txtERstoreid.TabIndex = 48
        Me.txtERstoreid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERgfnrpos
        '
        Me.txtERgfnrpos.AutoSize = False
        Me.txtERgfnrpos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERgfnrpos.Location = New System.Drawing.Point(331, 226)
        Me.txtERgfnrpos.MaskInput = "nnnnnn"
        Me.txtERgfnrpos.Name = "txtERgfnrpos"
        Me.txtERgfnrpos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERgfnrpos.Size = New System.Drawing.Size(66, 20)
        Me.txtERgfnrpos.TabIndex = 47
        Me.txtERgfnrpos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERgfnummer
        '
        Me.txtERgfnummer.AutoSize = False
        Me.txtERgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERgfnummer.Location = New System.Drawing.Point(333, 195)
        Me.txtERgfnummer.MaskInput = "nnnnnnn"
        Me.txtERgfnummer.Name = "txtERgfnummer"
        Me.txtERgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERgfnummer.Size = New System.Drawing.Size(66, 20)
        Me.txtERgfnummer.TabIndex = 46
        Me.txtERgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraLabel6
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance54
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(16, 157)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 42
        Me.UltraLabel6.Text = "Vorlage Einbehalte/Abzüge"
        '
        'txtEReavorlagennr
        '
        Me.txtEReavorlagennr.AutoSize = False
        Me.txtEReavorlagennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtEReavorlagennr.Location = New System.Drawing.Point(189, 157)
        Me.txtEReavorlagennr.MaxLength = 20
        Me.txtEReavorlagennr.Name = "txtEReavorlagennr"
        Me.txtEReavorlagennr.Size = New System.Drawing.Size(110, 20)
        Me.txtEReavorlagennr.TabIndex = 41
        '
        'txtERnetto3
        '
        Me.txtERnetto3.AutoSize = False
        Me.txtERnetto3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERnetto3.Location = New System.Drawing.Point(506, 248)
        Me.txtERnetto3.MaskInput = "nnnnnnnn.nn"
        Me.txtERnetto3.Name = "txtERnetto3"
        Me.txtERnetto3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERnetto3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERnetto3.Size = New System.Drawing.Size(85, 20)
        Me.txtERnetto3.TabIndex = 40
        Me.txtERnetto3.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERbrutto3
        '
        Me.txtERbrutto3.AutoSize = False
        Me.txtERbrutto3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERbrutto3.Location = New System.Drawing.Point(506, 298)
        Me.txtERbrutto3.MaskInput = "nnnnnnnn.nn"
        Me.txtERbrutto3.Name = "txtERbrutto3"
        Me.txtERbrutto3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERbrutto3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERbrutto3.Size = New System.Drawing.Size(85, 20)
        Me.txtERbrutto3.TabIndex = 39
        Me.txtERbrutto3.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtERust3
        '
        Me.txtERust3.AutoSize = False
        Me.txtERust3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERust3.Location = New System.Drawing.Point(506, 273)
        Me.txtERust3.MaskInput = "nnnnnnnn.nn"
        Me.txtERust3.Name = "txtERust3"
        Me.txtERust3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERust3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERust3.Size = New System.Drawing.Size(85, 20)
        Me.txtERust3.TabIndex = 38
        Me.txtERust3.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblERust
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblERust.Appearance = Appearance32
        Me.lblERust.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERust.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERust.Location = New System.Drawing.Point(313, 103)
        Me.lblERust.Name = "lblERust"
        Me.lblERust.Size = New System.Drawing.Size(160, 20)
        Me.lblERust.TabIndex = 33
        Me.lblERust.Text = "USt"
        '
        'txtERust
        '
        Me.txtERust.AutoSize = False
        Me.txtERust.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERust.Location = New System.Drawing.Point(489, 103)
        Me.txtERust.MaskInput = "nnnnnnnn.nn"
        Me.txtERust.Name = "txtERust"
        Me.txtERust.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERust.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERust.Size = New System.Drawing.Size(85, 20)
        Me.txtERust.TabIndex = 32
        Me.txtERust.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblERust2
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblERust2.Appearance = Appearance34
        Me.lblERust2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERust2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERust2.Location = New System.Drawing.Point(317, 72)
        Me.lblERust2.Name = "lblERust2"
        Me.lblERust2.Size = New System.Drawing.Size(160, 20)
        Me.lblERust2.TabIndex = 31
        Me.lblERust2.Text = "USt geprüft"
        '
        'txtERust2
        '
        Me.txtERust2.AutoSize = False
        Me.txtERust2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERust2.Location = New System.Drawing.Point(483, 72)
        Me.txtERust2.MaskInput = "nnnnnnnn.nn"
        Me.txtERust2.Name = "txtERust2"
        Me.txtERust2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERust2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERust2.Size = New System.Drawing.Size(85, 20)
        Me.txtERust2.TabIndex = 30
        Me.txtERust2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblERloek
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.lblERloek.Appearance = Appearance50
        Me.lblERloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERloek.Location = New System.Drawing.Point(322, 25)
        Me.lblERloek.Name = "lblERloek"
        Me.lblERloek.Size = New System.Drawing.Size(160, 20)
        Me.lblERloek.TabIndex = 29
        Me.lblERloek.Text = "Löschkennzeichen"
        '
        'txtERloek
        '
        Me.txtERloek.AutoSize = False
        Me.txtERloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERloek.Location = New System.Drawing.Point(507, 25)
        Me.txtERloek.MaxLength = 1
        Me.txtERloek.Name = "txtERloek"
        Me.txtERloek.Size = New System.Drawing.Size(18, 20)
        Me.txtERloek.TabIndex = 28
        '
        'lblERrueckbehalt
        '
        Appearance55.TextVAlignAsString = "Middle"
        Me.lblERrueckbehalt.Appearance = Appearance55
        Me.lblERrueckbehalt.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERrueckbehalt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERrueckbehalt.Location = New System.Drawing.Point(4, 306)
        Me.lblERrueckbehalt.Name = "lblERrueckbehalt"
        Me.lblERrueckbehalt.Size = New System.Drawing.Size(160, 20)
        Me.lblERrueckbehalt.TabIndex = 25
        Me.lblERrueckbehalt.Text = "Mängelrückbehalt"
        '
        'txtERrueckbehalt
        '
        Me.txtERrueckbehalt.AutoSize = False
        Me.txtERrueckbehalt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERrueckbehalt.Location = New System.Drawing.Point(189, 306)
        Me.txtERrueckbehalt.MaskInput = "nnnnnnnn.nn"
        Me.txtERrueckbehalt.Name = "txtERrueckbehalt"
        Me.txtERrueckbehalt.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERrueckbehalt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERrueckbehalt.Size = New System.Drawing.Size(85, 20)
        Me.txtERrueckbehalt.TabIndex = 26
        Me.txtERrueckbehalt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblERverrechnbetr
        '
        Appearance56.TextVAlignAsString = "Middle"
        Me.lblERverrechnbetr.Appearance = Appearance56
    End Sub

End Class
