Partial Public Class Er_DTL
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'LblWVzahlziel
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.LblWVzahlziel.Appearance = Appearance37
        Me.LblWVzahlziel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVzahlziel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVzahlziel.Location = New System.Drawing.Point(9, 296)
        Me.LblWVzahlziel.Name = "LblWVzahlziel"
        Me.LblWVzahlziel.Size = New System.Drawing.Size(160, 20)
        Me.LblWVzahlziel.TabIndex = 106
        Me.LblWVzahlziel.Text = "Zahlungsziel netto"
        '
        'xxxERzahlziel
        '
        Me.xxxERzahlziel.AutoSize = False
        Me.xxxERzahlziel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.xxxERzahlziel.Location = New System.Drawing.Point(176, 296)
        Me.xxxERzahlziel.MaskInput = "nnn"
        Me.xxxERzahlziel.Name = "xxxERzahlziel"
        Me.xxxERzahlziel.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxERzahlziel.Size = New System.Drawing.Size(31, 20)
        Me.xxxERzahlziel.TabIndex = 12
        Me.xxxERzahlziel.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'xxxERustproz
        '
        Me.xxxERustproz.AutoSize = False
        Me.xxxERustproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.xxxERustproz.Location = New System.Drawing.Point(176, 212)
        Me.xxxERustproz.MaskInput = "nn.nn"
        Me.xxxERustproz.Name = "xxxERustproz"
        Me.xxxERustproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.xxxERustproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxERustproz.Size = New System.Drawing.Size(45, 20)
        Me.xxxERustproz.TabIndex = 7
        Me.xxxERustproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel4
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance38
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 212)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel4.TabIndex = 104
        Me.UltraLabel4.Text = "Ust-%"
        '
        'xxxPJNAME
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.xxxPJNAME.Appearance = Appearance39
        Me.xxxPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxPJNAME.Location = New System.Drawing.Point(289, 16)
        Me.xxxPJNAME.Name = "xxxPJNAME"
        Me.xxxPJNAME.Size = New System.Drawing.Size(407, 20)
        Me.xxxPJNAME.TabIndex = 103
        '
        'xxxSUBE1
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.xxxSUBE1.Appearance = Appearance40
        Me.xxxSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxSUBE1.Location = New System.Drawing.Point(333, 128)
        Me.xxxSUBE1.Name = "xxxSUBE1"
        Me.xxxSUBE1.Size = New System.Drawing.Size(360, 20)
        Me.xxxSUBE1.TabIndex = 49
        '
        'UltraLabel5
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance41
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 128)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel5.TabIndex = 48
        Me.UltraLabel5.Text = "Unternehmer"
        '
        'xxxERadnr
        '
        Me.xxxERadnr.AutoSize = False
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.xxxERadnr.ButtonsRight.Add(EditorButton4)
        Me.xxxERadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.xxxERadnr.Location = New System.Drawing.Point(176, 128)
        Me.xxxERadnr.MaskInput = "nnnnnn"
        Me.xxxERadnr.Name = "xxxERadnr"
        Me.xxxERadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxERadnr.Size = New System.Drawing.Size(66, 20)
        Me.xxxERadnr.TabIndex = 4
        Me.xxxERadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'xxxEReavorlagennr
        '
        Me.xxxEReavorlagennr.AutoSize = False
        Me.xxxEReavorlagennr.DisplayMember = "Bezeichnung"
        Me.xxxEReavorlagennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.xxxEReavorlagennr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.xxxEReavorlagennr.LimitToList = True
        Me.xxxEReavorlagennr.Location = New System.Drawing.Point(176, 156)
        Me.xxxEReavorlagennr.MaxDropDownItems = 10
        Me.xxxEReavorlagennr.MaxLength = 3
        Me.xxxEReavorlagennr.Name = "xxxEReavorlagennr"
        Me.xxxEReavorlagennr.Size = New System.Drawing.Size(250, 20)
        Me.xxxEReavorlagennr.TabIndex = 5
        Me.xxxEReavorlagennr.ValueMember = "Vorlage"
        '
        'xxxERgewerknr
        '
        Me.xxxERgewerknr.AutoSize = False
        Me.xxxERgewerknr.DisplayMember = "Bezeichnung"
        Me.xxxERgewerknr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.xxxERgewerknr.Location = New System.Drawing.Point(176, 100)
        Me.xxxERgewerknr.MaxDropDownItems = 25
        Me.xxxERgewerknr.MaxLength = 3
        Me.xxxERgewerknr.Name = "xxxERgewerknr"
        Me.xxxERgewerknr.Size = New System.Drawing.Size(250, 20)
        Me.xxxERgewerknr.TabIndex = 3
        Me.xxxERgewerknr.ValueMember = "Gewerk"
        '
        'xxxERgewgruppe
        '
        Me.xxxERgewgruppe.AutoSize = False
        Me.xxxERgewgruppe.DisplayMember = "CodeText"
        Me.xxxERgewgruppe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.xxxERgewgruppe.LimitToList = True
        Me.xxxERgewgruppe.Location = New System.Drawing.Point(176, 72)
        Me.xxxERgewgruppe.MaxDropDownItems = 15
        Me.xxxERgewgruppe.MaxLength = 3
        Me.xxxERgewgruppe.Name = "xxxERgewgruppe"
        Me.xxxERgewgruppe.Size = New System.Drawing.Size(250, 20)
        Me.xxxERgewgruppe.TabIndex = 2
        Me.xxxERgewgruppe.ValueMember = "Code"
        '
        'xxxERbaulos
        '
        Me.xxxERbaulos.AutoSize = False
        Me.xxxERbaulos.DisplayMember = "Bezeichnung"
        Me.xxxERbaulos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.xxxERbaulos.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.xxxERbaulos.Location = New System.Drawing.Point(176, 44)
        Me.xxxERbaulos.MaxLength = 3
        Me.xxxERbaulos.Name = "xxxERbaulos"
        Me.xxxERbaulos.Size = New System.Drawing.Size(250, 20)
        Me.xxxERbaulos.TabIndex = 1
        Me.xxxERbaulos.ValueMember = "Baulos"
        '
        'LblWVskonto1
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.LblWVskonto1.Appearance = Appearance42
        Me.LblWVskonto1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVskonto1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVskonto1.Location = New System.Drawing.Point(225, 212)
        Me.LblWVskonto1.Name = "LblWVskonto1"
        Me.LblWVskonto1.Size = New System.Drawing.Size(17, 20)
        Me.LblWVskonto1.TabIndex = 42
        Me.LblWVskonto1.Text = "%"
        '
        'lblERskontotage1
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblERskontotage1.Appearance = Appearance43
        Me.lblERskontotage1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERskontotage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERskontotage1.Location = New System.Drawing.Point(9, 268)
        Me.lblERskontotage1.Name = "lblERskontotage1"
        Me.lblERskontotage1.Size = New System.Drawing.Size(160, 20)
        Me.lblERskontotage1.TabIndex = 40
        Me.lblERskontotage1.Text = "Skonto / -basis"
        '
        'txtERskontotage1
        '
        Me.txtERskontotage1.AutoSize = False
        Me.txtERskontotage1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtERskontotage1.Location = New System.Drawing.Point(176, 268)
        Me.txtERskontotage1.MaskInput = "nnn"
        Me.txtERskontotage1.Name = "txtERskontotage1"
        Me.txtERskontotage1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERskontotage1.Size = New System.Drawing.Size(31, 20)
        Me.txtERskontotage1.TabIndex = 9
        Me.txtERskontotage1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblERskonto1
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblERskonto1.Appearance = Appearance44
        Me.lblERskonto1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERskonto1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERskonto1.Location = New System.Drawing.Point(210, 268)
        Me.lblERskonto1.Name = "lblERskonto1"
        Me.lblERskonto1.Size = New System.Drawing.Size(35, 20)
        Me.lblERskonto1.TabIndex = 38
        Me.lblERskonto1.Text = "Tage"
        '
        'txtERskonto1
        '
        Me.txtERskonto1.AutoSize = False
        Me.txtERskonto1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtERskonto1.Location = New System.Drawing.Point(250, 268)
        Me.txtERskonto1.MaskInput = "nn.nn"
        Me.txtERskonto1.Name = "txtERskonto1"
        Me.txtERskonto1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtERskonto1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERskonto1.Size = New System.Drawing.Size(45, 20)
        Me.txtERskonto1.TabIndex = 10
        Me.txtERskonto1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblEReavorlagennr
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblEReavorlagennr.Appearance = Appearance45
        Me.lblEReavorlagennr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEReavorlagennr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEReavorlagennr.Location = New System.Drawing.Point(9, 156)
        Me.lblEReavorlagennr.Name = "lblEReavorlagennr"
        Me.lblEReavorlagennr.Size = New System.Drawing.Size(160, 20)
        Me.lblEReavorlagennr.TabIndex = 21
        Me.lblEReavorlagennr.Text = "Vorlage Einbehalte/Abzüge"
        '
        'lblERprojektnr
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblERprojektnr.Appearance = Appearance46
        Me.lblERprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.lblERprojektnr.Name = "lblERprojektnr"
        Me.lblERprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblERprojektnr.TabIndex = 16
        Me.lblERprojektnr.Text = "Projektnummer"
        '
        'txtERprojektnr
        '
        Me.txtERprojektnr.AutoSize = False
        Me.txtERprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtERprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.txtERprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtERprojektnr.Name = "txtERprojektnr"
        Me.txtERprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERprojektnr.Size = New System.Drawing.Size(90, 20)
        Me.txtERprojektnr.TabIndex = 0
        Me.txtERprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblERbaulos
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblERbaulos.Appearance = Appearance47
        Me.lblERbaulos.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERbaulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERbaulos.Location = New System.Drawing.Point(9, 44)
        Me.lblERbaulos.Name = "lblERbaulos"
        Me.lblERbaulos.Size = New System.Drawing.Size(160, 20)
        Me.lblERbaulos.TabIndex = 17
        Me.lblERbaulos.Text = "Baulos"
        '
        'lblERgewgruppe
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.lblERgewgruppe.Appearance = Appearance48
        Me.lblERgewgruppe.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERgewgruppe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERgewgruppe.Location = New System.Drawing.Point(9, 72)
        Me.lblERgewgruppe.Name = "lblERgewgruppe"
        Me.lblERgewgruppe.Size = New System.Drawing.Size(160, 20)
        Me.lblERgewgruppe.TabIndex = 18
        Me.lblERgewgruppe.Text = "Gewerkgruppe"
        '
        'lblERgewerknr
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.lblERgewerknr.Appearance = Appearance49
        Me.lblERgewerknr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERgewerknr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERgewerknr.Location = New System.Drawing.Point(9, 100)
        Me.lblERgewerknr.Name = "lblERgewerknr"
        Me.lblERgewerknr.Size = New System.Drawing.Size(160, 20)
        Me.lblERgewerknr.TabIndex = 12
        Me.lblERgewerknr.Text = "Gewerknr."
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.txtERprojektnrSE)
        Me.UltraTabPageControl4.Controls.Add(Me.xxxPJNAMESE)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel38)
        Me.UltraTabPageControl4.Controls.Add(Me.txtERliefSE)
        Me.UltraTabPageControl4.Controls.Add(Me.xxxWcode1SE)
        Me.UltraTabPageControl4.Controls.Add(Me.cmdGEWshowSE)
        Me.UltraTabPageControl4.Controls.Add(Me.xxxWcode2SE)
        Me.UltraTabPageControl4.Controls.Add(Me.txtERgewerknrSE)
        Me.UltraTabPageControl4.Controls.Add(Me.txtERgewgruppeSE)
        Me.UltraTabPageControl4.Controls.Add(Me.txtERbaulosSE)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel34)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel35)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel37)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel36)
        Me.UltraTabPageControl4.Controls.Add(Me.chkERrevChargeSE)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel27)
        Me.UltraTabPageControl4.Controls.Add(Me.txtERbemerkungSE)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel26)
        Me.UltraTabPageControl4.Controls.Add(Me.txtERerechnungsnrSE)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel25)
        Me.UltraTabPageControl4.Controls.Add(Me.txtERdatumSE)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel24)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(713, 564)
        '
        'txtERprojektnrSE
        '
        Me.txtERprojektnrSE.AutoSize = False
        Me.txtERprojektnrSE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtERprojektnrSE.Location = New System.Drawing.Point(176, 16)
        Me.txtERprojektnrSE.MaskInput = "nnnnnnnnnn"
        Me.txtERprojektnrSE.Name = "txtERprojektnrSE"
        Me.txtERprojektnrSE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERprojektnrSE.Size = New System.Drawing.Size(90, 20)
        Me.txtERprojektnrSE.TabIndex = 1
        Me.txtERprojektnrSE.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtERprojektnrSE.TabStop = False
        '
        'xxxPJNAMESE
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.xxxPJNAMESE.Appearance = Appearance50
        Me.xxxPJNAMESE.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxPJNAMESE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxPJNAMESE.Location = New System.Drawing.Point(289, 16)
        Me.xxxPJNAMESE.Name = "xxxPJNAMESE"
        Me.xxxPJNAMESE.Size = New System.Drawing.Size(416, 20)
        Me.xxxPJNAMESE.TabIndex = 151
        '
        'UltraLabel38
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.UltraLabel38.Appearance = Appearance51
        Me.UltraLabel38.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel38.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel38.Name = "UltraLabel38"
        Me.UltraLabel38.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel38.TabIndex = 150
        Me.UltraLabel38.Text = "Projekt"
        '
        'txtERliefSE
        '
        Me.txtERliefSE.AutoSize = False
        Me.txtERliefSE.ContextMenu = Me.context_ERLIEF
        Me.txtERliefSE.DisplayMember = "SUBE"
        Me.txtERliefSE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtERliefSE.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtERliefSE.LimitToList = True
        Me.txtERliefSE.Location = New System.Drawing.Point(176, 169)
        Me.txtERliefSE.MaxDropDownItems = 25
        Me.txtERliefSE.MaxLength = 3
        Me.txtERliefSE.Name = "txtERliefSE"
        Me.txtERliefSE.Size = New System.Drawing.Size(327, 20)
        Me.txtERliefSE.TabIndex = 7
        Me.txtERliefSE.ValueMember = "ADNR"
        '
        'xxxWcode1SE
        '
        Appearance52.TextHAlignAsString = "Center"
        Appearance52.TextVAlignAsString = "Middle"
        Me.xxxWcode1SE.Appearance = Appearance52
        Me.xxxWcode1SE.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxWcode1SE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxWcode1SE.Location = New System.Drawing.Point(137, 210)
        Me.xxxWcode1SE.Name = "xxxWcode1SE"
        Me.xxxWcode1SE.Size = New System.Drawing.Size(32, 20)
        Me.xxxWcode1SE.TabIndex = 139
        '
        'cmdGEWshowSE
        '
        Me.cmdGEWshowSE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGEWshowSE.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdGEWshowSE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGEWshowSE.Location = New System.Drawing.Point(105, 78)
        Me.cmdGEWshowSE.Name = "cmdGEWshowSE"
        Me.cmdGEWshowSE.Size = New System.Drawing.Size(63, 20)
        Me.cmdGEWshowSE.TabIndex = 149
        Me.cmdGEWshowSE.TabStop = False
        Me.cmdGEWshowSE.Text = "anzeigen"
        Me.cmdGEWshowSE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'xxxWcode2SE
        '
        Appearance53.TextHAlignAsString = "Center"
        Appearance53.TextVAlignAsString = "Middle"
        Me.xxxWcode2SE.Appearance = Appearance53
        Me.xxxWcode2SE.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxWcode2SE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxWcode2SE.Location = New System.Drawing.Point(137, 234)
        Me.xxxWcode2SE.Name = "xxxWcode2SE"
        Me.xxxWcode2SE.Size = New System.Drawing.Size(32, 20)
        Me.xxxWcode2SE.TabIndex = 140
        '
        'txtERgewerknrSE
        '
        Me.txtERgewerknrSE.AutoSize = False
        Me.txtERgewerknrSE.DisplayMember = "Bezeichnung"
        Me.txtERgewerknrSE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtERgewerknrSE.Location = New System.Drawing.Point(176, 79)
        Me.txtERgewerknrSE.MaxLength = 3
        Me.txtERgewerknrSE.Name = "txtERgewerknrSE"
        Me.txtERgewerknrSE.Size = New System.Drawing.Size(327, 20)
        Me.txtERgewerknrSE.TabIndex = 4
        Me.txtERgewerknrSE.TabStop = False
        Me.txtERgewerknrSE.ValueMember = "Gewerk"
        '
        'txtERgewgruppeSE
        '
        Me.txtERgewgruppeSE.AutoSize = False
        Me.txtERgewgruppeSE.DisplayMember = "CodeText"
        Me.txtERgewgruppeSE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtERgewgruppeSE.LimitToList = True
        Me.txtERgewgruppeSE.Location = New System.Drawing.Point(176, 60)
        Me.txtERgewgruppeSE.MaxLength = 3
        Me.txtERgewgruppeSE.Name = "txtERgewgruppeSE"
        Me.txtERgewgruppeSE.Size = New System.Drawing.Size(327, 20)
        Me.txtERgewgruppeSE.TabIndex = 3
        Me.txtERgewgruppeSE.TabStop = False
        Me.txtERgewgruppeSE.ValueMember = "Code"
        '
        'txtERbaulosSE
        '
        Me.txtERbaulosSE.AutoSize = False
        Me.txtERbaulosSE.DisplayMember = "Bezeichnung"
        Me.txtERbaulosSE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtERbaulosSE.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtERbaulosSE.Location = New System.Drawing.Point(176, 41)
        Me.txtERbaulosSE.MaxLength = 3
        Me.txtERbaulosSE.Name = "txtERbaulosSE"
        Me.txtERbaulosSE.Size = New System.Drawing.Size(327, 20)
        Me.txtERbaulosSE.TabIndex = 2
        Me.txtERbaulosSE.TabStop = False
        Me.txtERbaulosSE.ValueMember = "Baulos"
        '
        'UltraLabel34
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.UltraLabel34.Appearance = Appearance54
        Me.UltraLabel34.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel34.Location = New System.Drawing.Point(9, 41)
        Me.UltraLabel34.Name = "UltraLabel34"
        Me.UltraLabel34.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel34.TabIndex = 147
        Me.UltraLabel34.Text = "Baulos"
        '
        'UltraLabel35
        '
        Appearance55.TextVAlignAsString = "Middle"
        Me.UltraLabel35.Appearance = Appearance55
        Me.UltraLabel35.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel35.Location = New System.Drawing.Point(9, 60)
        Me.UltraLabel35.Name = "UltraLabel35"
        Me.UltraLabel35.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel35.TabIndex = 148
        Me.UltraLabel35.Text = "Gewerkgruppe"
        '
        'UltraLabel37
        '
        Appearance56.TextVAlignAsString = "Middle"
        Me.UltraLabel37.Appearance = Appearance56
        Me.UltraLabel37.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel37.Location = New System.Drawing.Point(9, 79)
        Me.UltraLabel37.Name = "UltraLabel37"
        Me.UltraLabel37.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel37.TabIndex = 146
        Me.UltraLabel37.Text = "Gewerknr."
        '
        'UltraLabel36
        '
        Appearance57.TextVAlignAsString = "Middle"
        Me.UltraLabel36.Appearance = Appearance57
        Me.UltraLabel36.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel36.Location = New System.Drawing.Point(9, 391)
        Me.UltraLabel36.Name = "UltraLabel36"
        Me.UltraLabel36.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel36.TabIndex = 142
        Me.UltraLabel36.Text = "ReverseCharge-Verfahren"
        Me.UltraLabel36.Visible = False
        '
        'chkERrevChargeSE
        '
        Me.chkERrevChargeSE.BackColor = System.Drawing.Color.Transparent
        Me.chkERrevChargeSE.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkERrevChargeSE.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.chkERrevChargeSE.Location = New System.Drawing.Point(176, 391)
        Me.chkERrevChargeSE.Name = "chkERrevChargeSE"
        Me.chkERrevChargeSE.Size = New System.Drawing.Size(29, 20)
        Me.chkERrevChargeSE.TabIndex = 10
        Me.chkERrevChargeSE.Visible = False
        '
        'UltraLabel27
        '
        Appearance58.TextVAlignAsString = "Middle"
        Me.UltraLabel27.Appearance = Appearance58
        Me.UltraLabel27.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel27.Location = New System.Drawing.Point(9, 269)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel27.TabIndex = 31
        Me.UltraLabel27.Text = "Bemerkungen"
        '
        'txtERbemerkungSE
        '
        Me.txtERbemerkungSE.AcceptsReturn = True
        Me.txtERbemerkungSE.AlwaysInEditMode = True
        Me.txtERbemerkungSE.AutoSize = False
        Me.txtERbemerkungSE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtERbemerkungSE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtERbemerkungSE.Location = New System.Drawing.Point(176, 269)
        Me.txtERbemerkungSE.Multiline = True
        Me.txtERbemerkungSE.Name = "txtERbemerkungSE"
        Me.txtERbemerkungSE.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtERbemerkungSE.ShowOverflowIndicator = True
        Me.txtERbemerkungSE.Size = New System.Drawing.Size(529, 50)
        Me.txtERbemerkungSE.TabIndex = 9
        '
        'UltraLabel26
        '
        Appearance59.TextVAlignAsString = "Middle"
        Me.UltraLabel26.Appearance = Appearance59
        Me.UltraLabel26.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel26.Location = New System.Drawing.Point(9, 143)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Size = New System.Drawing.Size(115, 20)
        Me.UltraLabel26.TabIndex = 13
        Me.UltraLabel26.Text = "Rechnungsnummer"
        '
        'txtERerechnungsnrSE
        '
        Me.txtERerechnungsnrSE.AutoSize = False
        Me.txtERerechnungsnrSE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtERerechnungsnrSE.Location = New System.Drawing.Point(176, 143)
        Me.txtERerechnungsnrSE.MaxLength = 20
        Me.txtERerechnungsnrSE.Name = "txtERerechnungsnrSE"
        Me.txtERerechnungsnrSE.Size = New System.Drawing.Size(95, 20)
        Me.txtERerechnungsnrSE.TabIndex = 6
        '
        'UltraLabel25
        '
        Appearance60.TextVAlignAsString = "Middle"
        Me.UltraLabel25.Appearance = Appearance60
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel25.Location = New System.Drawing.Point(9, 117)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel25.TabIndex = 11
        Me.UltraLabel25.Text = "Rechnungsdatum"
        '
        'txtERdatumSE
        '
        Me.txtERdatumSE.AutoSize = False
        Me.txtERdatumSE.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtERdatumSE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtERdatumSE.Location = New System.Drawing.Point(176, 117)
        Me.txtERdatumSE.MaskInput = "{date}"
        Me.txtERdatumSE.Name = "txtERdatumSE"
        Me.txtERdatumSE.Size = New System.Drawing.Size(95, 20)
        Me.txtERdatumSE.TabIndex = 5
        Me.txtERdatumSE.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtERdatumSE.Value = Nothing
        '
        'UltraLabel24
        '
        Appearance61.TextVAlignAsString = "Middle"
        Me.UltraLabel24.Appearance = Appearance61
        Me.UltraLabel24.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel24.Location = New System.Drawing.Point(9, 169)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel24.TabIndex = 10
        Me.UltraLabel24.Text = "Unternehmer"
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2007Ribbon
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel28)
        Me.UltraGroupBox1.Controls.Add(Me.txtER2ustSE)
        Me.UltraGroupBox1.Controls.Add(Me.txtER2bruSE)
        Me.UltraGroupBox1.Controls.Add(Me.txtER2netSE)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel29)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel30)
        Me.UltraGroupBox1.Controls.Add(Me.txtER1netSE)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel31)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel32)
        Me.UltraGroupBox1.Controls.Add(Me.txtER1bruSE)
        Me.UltraGroupBox1.Controls.Add(Me.txtER1ustSE)
        Me.UltraGroupBox1.Controls.Add(Me.UltraLabel33)
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGroupBox1.Location = New System.Drawing.Point(9, 207)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(575, 50)
        Me.UltraGroupBox1.TabIndex = 8
        '
        'UltraLabel28
        '
        Appearance62.TextVAlignAsString = "Middle"
        Me.UltraLabel28.Appearance = Appearance62
        Me.UltraLabel28.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel28.Location = New System.Drawing.Point(289, 27)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(50, 20)
        Me.UltraLabel28.TabIndex = 13
        Me.UltraLabel28.Text = "USt-%"
        '
        'txtER2ustSE
        '
        Me.txtER2ustSE.AutoSize = False
        Me.txtER2ustSE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtER2ustSE.Location = New System.Drawing.Point(344, 27)
        Me.txtER2ustSE.MaskInput = "nnn.nn"
        Me.txtER2ustSE.Name = "txtER2ustSE"
        Me.txtER2ustSE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtER2ustSE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtER2ustSE.Size = New System.Drawing.Size(45, 20)
        Me.txtER2ustSE.TabIndex = 11
        Me.txtER2ustSE.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtER2bruSE
        '
        Me.txtER2bruSE.AutoSize = False
        Me.txtER2bruSE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtER2bruSE.Location = New System.Drawing.Point(479, 27)
        Me.txtER2bruSE.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtER2bruSE.Name = "txtER2bruSE"
        Me.txtER2bruSE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtER2bruSE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtER2bruSE.Size = New System.Drawing.Size(95, 20)
        Me.txtER2bruSE.TabIndex = 6
        Me.txtER2bruSE.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtER2netSE
        '
        Me.txtER2netSE.AutoSize = False
        Me.txtER2netSE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtER2netSE.Location = New System.Drawing.Point(167, 27)
        Me.txtER2netSE.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtER2netSE.Name = "txtER2netSE"
        Me.txtER2netSE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtER2netSE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtER2netSE.Size = New System.Drawing.Size(95, 20)
        Me.txtER2netSE.TabIndex = 10
        Me.txtER2netSE.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel29
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.UltraLabel29.Appearance = Appearance63
        Me.UltraLabel29.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel29.Location = New System.Drawing.Point(415, 27)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(44, 20)
        Me.UltraLabel29.TabIndex = 1
        Me.UltraLabel29.Text = "Brutto"
        '
        'UltraLabel30
        '
        Appearance64.TextVAlignAsString = "Middle"
        Me.UltraLabel30.Appearance = Appearance64
        Me.UltraLabel30.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel30.Location = New System.Drawing.Point(0, 3)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.Size = New System.Drawing.Size(108, 20)
        Me.UltraLabel30.TabIndex = 1
        Me.UltraLabel30.Text = "Nettobetrag-1"
        '
        'txtER1netSE
        '
        Me.txtER1netSE.AutoSize = False
        Me.txtER1netSE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtER1netSE.Location = New System.Drawing.Point(167, 3)
        Me.txtER1netSE.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtER1netSE.Name = "txtER1netSE"
        Me.txtER1netSE.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtER1netSE.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtER1netSE.Size = New System.Drawing.Size(95, 20)
        Me.txtER1netSE.TabIndex = 8
        Me.txtER1netSE.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel31
        '
        Appearance65.TextVAlignAsString = "Middle"
        Me.UltraLabel31.Appearance = Appearance65
        Me.UltraLabel31.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel31.Location = New System.Drawing.Point(0, 27)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Size = New System.Drawing.Size(120, 20)
        Me.UltraLabel31.TabIndex = 1
        Me.UltraLabel31.Text = "Nettobetrag-2"
        '
        'UltraLabel32
        '
        Appearance66.TextVAlignAsString = "Middle"
        Me.UltraLabel32.Appearance = Appearance66
        Me.UltraLabel32.BackColorInternal = System.Drawing.Color.Transparent
    End Sub

End Class
