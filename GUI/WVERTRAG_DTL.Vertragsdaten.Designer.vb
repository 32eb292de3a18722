Partial Public Class WVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

#Region "Vom Windows Form Designer generierter Code "

    'ACHTUNG: Die folgende Prozedur "InitializeComponentPart2" ist für 
    'den Windows Form-Designer erforderlich. Verwenden Sie zum Ändern
    'es nicht den Code-Editor; die Verwendung des Code-Editor kann die
    'Form verändern.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim editorButton8 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim editorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim valueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim valueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'txtWVgewgruppe
        '
        Me.txtWVgewgruppe.TabIndex = 3
        Me.txtWVgewgruppe.ValueMember = "Code"
        '
        'txtWVbaulos
        '
        Me.txtWVbaulos.AutoSize = False
        Me.txtWVbaulos.DisplayMember = "Bezeichnung"
        Me.txtWVbaulos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVbaulos.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtWVbaulos.Location = New System.Drawing.Point(176, 68)
        Me.txtWVbaulos.MaxLength = 3
        Me.txtWVbaulos.Name = "txtWVbaulos"
        Me.txtWVbaulos.Size = New System.Drawing.Size(200, 20)
        Me.txtWVbaulos.TabIndex = 2
        Me.txtWVbaulos.ValueMember = "Baulos"
        '
        'txtPJNAME
        '
        appearance2.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = appearance2
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(333, 42)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 28
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtSUBE
        '
        appearance8.TextVAlignAsString = "Middle"
        Me.txtSUBE.Appearance = appearance8
        Me.txtSUBE.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE.Location = New System.Drawing.Point(333, 195)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE.TabIndex = 27
        Me.txtSUBE.UseMnemonic = False
        '
        'lblWVwvnr
        '
        appearance9.TextVAlignAsString = "Middle"
        Me.lblWVwvnr.Appearance = appearance9
        Me.lblWVwvnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVwvnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVwvnr.Location = New System.Drawing.Point(9, 16)
        Me.lblWVwvnr.Name = "lblWVwvnr"
        Me.lblWVwvnr.Size = New System.Drawing.Size(160, 20)
        Me.lblWVwvnr.TabIndex = 1
        Me.lblWVwvnr.Text = "Werkvertrag"
        '
        'txtWVwvnr
        '
        Me.txtWVwvnr.AutoSize = False
        Me.txtWVwvnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVwvnr.Location = New System.Drawing.Point(176, 16)
        Me.txtWVwvnr.MaskInput = "nnnnnn"
        Me.txtWVwvnr.Name = "txtWVwvnr"
        Me.txtWVwvnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWVwvnr.Size = New System.Drawing.Size(52, 20)
        Me.txtWVwvnr.TabIndex = 0
        Me.txtWVwvnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblWVprojektnr
        '
        appearance10.TextVAlignAsString = "Middle"
        Me.lblWVprojektnr.Appearance = appearance10
        Me.lblWVprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVprojektnr.Location = New System.Drawing.Point(9, 42)
        Me.lblWVprojektnr.Name = "lblWVprojektnr"
        Me.lblWVprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblWVprojektnr.TabIndex = 1
        Me.lblWVprojektnr.Text = "Projektnummer"
        '
        'txtWVprojektnr
        '
        Me.txtWVprojektnr.AutoSize = False
        editorButton8.Text = ".."
        editorButton8.Width = 14
        Me.txtWVprojektnr.ButtonsRight.Add(editorButton8)
        Me.txtWVprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVprojektnr.Location = New System.Drawing.Point(176, 42)
        Me.txtWVprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtWVprojektnr.Name = "txtWVprojektnr"
        Me.txtWVprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWVprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.txtWVprojektnr.TabIndex = 1
        Me.txtWVprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblWVbaulos
        '
        appearance3.TextVAlignAsString = "Middle"
        Me.lblWVbaulos.Appearance = appearance3
        Me.lblWVbaulos.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVbaulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVbaulos.Location = New System.Drawing.Point(9, 68)
        Me.lblWVbaulos.Name = "lblWVbaulos"
        Me.lblWVbaulos.Size = New System.Drawing.Size(160, 20)
        Me.lblWVbaulos.TabIndex = 1
        Me.lblWVbaulos.Text = "Baulos"
        '
        'lblWVgewgruppe
        '
        appearance4.TextVAlignAsString = "Middle"
        Me.lblWVgewgruppe.Appearance = appearance4
        Me.lblWVgewgruppe.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVgewgruppe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVgewgruppe.Location = New System.Drawing.Point(9, 88)
        Me.lblWVgewgruppe.Name = "lblWVgewgruppe"
        Me.lblWVgewgruppe.Size = New System.Drawing.Size(160, 20)
        Me.lblWVgewgruppe.TabIndex = 1
        Me.lblWVgewgruppe.Text = "Gewerkgruppe"
        '
        'lblWVgewerknr
        '
        appearance5.TextVAlignAsString = "Middle"
        Me.lblWVgewerknr.Appearance = appearance5
        Me.lblWVgewerknr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVgewerknr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVgewerknr.Location = New System.Drawing.Point(9, 108)
        Me.lblWVgewerknr.Name = "lblWVgewerknr"
        Me.lblWVgewerknr.Size = New System.Drawing.Size(160, 20)
        Me.lblWVgewerknr.TabIndex = 1
        Me.lblWVgewerknr.Text = "Gewerknr."
        '
        'lblWVadnr
        '
        appearance1.TextVAlignAsString = "Middle"
        Me.lblWVadnr.Appearance = appearance1
        Me.lblWVadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVadnr.Location = New System.Drawing.Point(9, 195)
        Me.lblWVadnr.Name = "lblWVadnr"
        Me.lblWVadnr.Size = New System.Drawing.Size(160, 20)
        Me.lblWVadnr.TabIndex = 1
        Me.lblWVadnr.Text = "Unternehmer"
        '
        'txtWVadnr
        '
        Me.txtWVadnr.AutoSize = False
        editorButton1.Text = ".."
        editorButton1.Width = 14
        Me.txtWVadnr.ButtonsRight.Add(editorButton1)
        Me.txtWVadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVadnr.Location = New System.Drawing.Point(176, 195)
        Me.txtWVadnr.MaskInput = "nnnnnn"
        Me.txtWVadnr.Name = "txtWVadnr"
        Me.txtWVadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWVadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtWVadnr.TabIndex = 9
        Me.txtWVadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblWVvs_netto
        '
        appearance12.TextVAlignAsString = "Middle"
        Me.lblWVvs_netto.Appearance = appearance12
        Me.lblWVvs_netto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVvs_netto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVvs_netto.Location = New System.Drawing.Point(9, 250)
        Me.lblWVvs_netto.Name = "lblWVvs_netto"
        Me.lblWVvs_netto.Size = New System.Drawing.Size(160, 20)
        Me.lblWVvs_netto.TabIndex = 1
        Me.lblWVvs_netto.Text = "Vergabe Netto"
        '
        'txtWVvs_netto
        '
        Me.txtWVvs_netto.AutoSize = False
        Me.txtWVvs_netto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVvs_netto.Location = New System.Drawing.Point(176, 250)
        Me.txtWVvs_netto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtWVvs_netto.Name = "txtWVvs_netto"
        Me.txtWVvs_netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWVvs_netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWVvs_netto.Size = New System.Drawing.Size(100, 20)
        Me.txtWVvs_netto.TabIndex = 11
        Me.txtWVvs_netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblWVustproz
        '
        appearance13.TextVAlignAsString = "Middle"
        Me.lblWVustproz.Appearance = appearance13
        Me.lblWVustproz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVustproz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVustproz.Location = New System.Drawing.Point(287, 250)
        Me.lblWVustproz.Name = "lblWVustproz"
        Me.lblWVustproz.Size = New System.Drawing.Size(44, 20)
        Me.lblWVustproz.TabIndex = 1
        Me.lblWVustproz.Text = "USt-%"
        '
        'txtWVustproz
        '
        Me.txtWVustproz.AutoSize = False
        Me.txtWVustproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVustproz.Location = New System.Drawing.Point(331, 250)
        Me.txtWVustproz.MaskInput = "nn.nn"
        Me.txtWVustproz.Name = "txtWVustproz"
        Me.txtWVustproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWVustproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWVustproz.Size = New System.Drawing.Size(45, 20)
        Me.txtWVustproz.TabIndex = 12
        Me.txtWVustproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblWVvs_brutto
        '
        appearance14.TextVAlignAsString = "Middle"
        Me.lblWVvs_brutto.Appearance = appearance14
        Me.lblWVvs_brutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVvs_brutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVvs_brutto.Location = New System.Drawing.Point(403, 250)
        Me.lblWVvs_brutto.Name = "lblWVvs_brutto"
        Me.lblWVvs_brutto.Size = New System.Drawing.Size(43, 20)
        Me.lblWVvs_brutto.TabIndex = 1
        Me.lblWVvs_brutto.Text = "Brutto"
        '
        'txtWVvs_brutto
        '
        Me.txtWVvs_brutto.AutoSize = False
        Me.txtWVvs_brutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVvs_brutto.Location = New System.Drawing.Point(451, 250)
        Me.txtWVvs_brutto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtWVvs_brutto.Name = "txtWVvs_brutto"
        Me.txtWVvs_brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWVvs_brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWVvs_brutto.Size = New System.Drawing.Size(100, 20)
        Me.txtWVvs_brutto.TabIndex = 13
        Me.txtWVvs_brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblWVreermittlung
        '
        appearance15.TextVAlignAsString = "Middle"
        Me.lblWVreermittlung.Appearance = appearance15
        Me.lblWVreermittlung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVreermittlung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVreermittlung.Location = New System.Drawing.Point(9, 306)
        Me.lblWVreermittlung.Name = "lblWVreermittlung"
        Me.lblWVreermittlung.Size = New System.Drawing.Size(160, 20)
        Me.lblWVreermittlung.TabIndex = 1
        Me.lblWVreermittlung.Text = "Rechnungsermittlung"
        '
        'txtWVreermittlung
        '
        Me.txtWVreermittlung.AutoSize = False
        Me.txtWVreermittlung.DisplayMember = "CodeText"
        Me.txtWVreermittlung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVreermittlung.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtWVreermittlung.LimitToList = True
        Me.txtWVreermittlung.Location = New System.Drawing.Point(176, 306)
        Me.txtWVreermittlung.MaxLength = 3
        Me.txtWVreermittlung.Name = "txtWVreermittlung"
        Me.txtWVreermittlung.Size = New System.Drawing.Size(200, 20)
        Me.txtWVreermittlung.TabIndex = 16
        Me.txtWVreermittlung.ValueMember = "Code"
        '
        'lblWVeavorlagenr
        '
        appearance16.TextVAlignAsString = "Middle"
        Me.lblWVeavorlagenr.Appearance = appearance16
        Me.lblWVeavorlagenr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVeavorlagenr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVeavorlagenr.Location = New System.Drawing.Point(9, 334)
        Me.lblWVeavorlagenr.Name = "lblWVeavorlagenr"
        Me.lblWVeavorlagenr.Size = New System.Drawing.Size(160, 20)
        Me.lblWVeavorlagenr.TabIndex = 1
        Me.lblWVeavorlagenr.Text = "Vorlage Einbehalte/Abzüge"
        '
        'lblWVnt_netto
        '
        appearance17.TextVAlignAsString = "Middle"
        Me.lblWVnt_netto.Appearance = appearance17
        Me.lblWVnt_netto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVnt_netto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVnt_netto.Location = New System.Drawing.Point(9, 279)
        Me.lblWVnt_netto.Name = "lblWVnt_netto"
        Me.lblWVnt_netto.Size = New System.Drawing.Size(160, 20)
        Me.lblWVnt_netto.TabIndex = 1
        Me.lblWVnt_netto.Text = "Nachträge Netto"
        '
        'txtWVnt_netto
        '
        Me.txtWVnt_netto.AutoSize = False
        Me.txtWVnt_netto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVnt_netto.Location = New System.Drawing.Point(176, 278)
        Me.txtWVnt_netto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtWVnt_netto.Name = "txtWVnt_netto"
        Me.txtWVnt_netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWVnt_netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWVnt_netto.Size = New System.Drawing.Size(100, 20)
        Me.txtWVnt_netto.TabIndex = 14
        Me.txtWVnt_netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblWVnt_brutto
        '
        appearance18.TextVAlignAsString = "Middle"
        Me.lblWVnt_brutto.Appearance = appearance18
        Me.lblWVnt_brutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVnt_brutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVnt_brutto.Location = New System.Drawing.Point(403, 278)
        Me.lblWVnt_brutto.Name = "lblWVnt_brutto"
        Me.lblWVnt_brutto.Size = New System.Drawing.Size(45, 20)
        Me.lblWVnt_brutto.TabIndex = 1
        Me.lblWVnt_brutto.Text = "Brutto"
        '
        'txtWVnt_brutto
        '
        Me.txtWVnt_brutto.AutoSize = False
        Me.txtWVnt_brutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVnt_brutto.Location = New System.Drawing.Point(451, 278)
        Me.txtWVnt_brutto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtWVnt_brutto.Name = "txtWVnt_brutto"
        Me.txtWVnt_brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWVnt_brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWVnt_brutto.Size = New System.Drawing.Size(100, 20)
        Me.txtWVnt_brutto.TabIndex = 15
        Me.txtWVnt_brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtWVarbeitenCode
        '
        Me.txtWVarbeitenCode.AutoSize = False
        Me.txtWVarbeitenCode.ContextMenu = Me.context_Code
        Me.txtWVarbeitenCode.DisplayMember = "CodeText"
        Me.txtWVarbeitenCode.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVarbeitenCode.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtWVarbeitenCode.LimitToList = True
        Me.txtWVarbeitenCode.Location = New System.Drawing.Point(176, 223)
        Me.txtWVarbeitenCode.MaxDropDownItems = 30
        Me.txtWVarbeitenCode.MaxLength = 100
        Me.txtWVarbeitenCode.Name = "txtWVarbeitenCode"
        Me.txtWVarbeitenCode.Size = New System.Drawing.Size(376, 20)
        Me.txtWVarbeitenCode.TabIndex = 10
        Me.txtWVarbeitenCode.ValueMember = "Code"
        '
        'context_Code
        '
        Me.context_Code.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmd_CODE})
        '
        'cmd_CODE
        '
        Me.cmd_CODE.Index = 0
        Me.cmd_CODE.Text = "Auswahlliste verwalten"
        Me.cmd_CODE.Visible = False
        '
        'txtWVarbeiten
        '
        Me.txtWVarbeiten.AutoSize = False
        Me.txtWVarbeiten.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVarbeiten.Location = New System.Drawing.Point(176, 223)
        Me.txtWVarbeiten.MaxLength = 100
        Me.txtWVarbeiten.Name = "txtWVarbeiten"
        Me.txtWVarbeiten.ShowOverflowIndicator = True
        Me.txtWVarbeiten.Size = New System.Drawing.Size(376, 20)
        Me.txtWVarbeiten.TabIndex = 12
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel24)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVhaftrldat)
        Me.UltraTabPageControl1.Controls.Add(Me.cmdBGshow)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel23)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVmemo2)
        Me.UltraTabPageControl1.Controls.Add(Me.chkWVintern)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel15)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel21)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVeinbehalte)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel20)
        Me.UltraTabPageControl1.Controls.Add(Me.lblWVvertragsnr)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVvertragsdat)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVvertragsnr)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel18)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVmemo1)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVhaftrlbez)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel14)
        Me.UltraTabPageControl1.Controls.Add(Me.lblWVhaftrl)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVhaftrl)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVzahlzielTR)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl1.Controls.Add(Me.cmdADshowBank)
        Me.UltraTabPageControl1.Controls.Add(Me.txtSUBEbank)
        Me.UltraTabPageControl1.Controls.Add(Me.LblKVBadnrbank)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVBadnrbank)
        Me.UltraTabPageControl1.Controls.Add(Me.LblKVBbetrag)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVBbetrag)
        Me.UltraTabPageControl1.Controls.Add(Me.LblKVBdatausgestellt)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVBdatausgestellt)
        Me.UltraTabPageControl1.Controls.Add(Me.LblKVBdatablauf)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVBdatablauf)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl1.Controls.Add(Me.txtSUBE2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel16)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVbauleiter)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel12)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVfertigstellung)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVarbbeginn)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVsrfrist)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVtrfrist)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVvergabe)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl1.Controls.Add(Me.lblWVangebotnr)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVangebotnr)
        Me.UltraTabPageControl1.Controls.Add(Me.lblWVangebotdat)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVangebotdat)
        Me.UltraTabPageControl1.Controls.Add(Me.lblWVabnahmedatum)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVabnahmedatum)
        Me.UltraTabPageControl1.Controls.Add(Me.lblWVgarantie)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVgarantie)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVbemerkung)
        Me.UltraTabPageControl1.Controls.Add(Me.lblWVzahlziel)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVzahlziel)
        Me.UltraTabPageControl1.Controls.Add(Me.lblKVBadnrbankP)
        Me.UltraTabPageControl1.Controls.Add(Me.cmdADshowbankP)
        Me.UltraTabPageControl1.Controls.Add(Me.txtWVBadnrbankP)
        Me.UltraTabPageControl1.Controls.Add(Me.txtSUBEbankP)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 564)
        '
        'UltraLabel24
        '
        appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel24.Appearance = appearance19
        Me.UltraLabel24.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel24.Location = New System.Drawing.Point(9, 232)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel24.TabIndex = 181
        Me.UltraLabel24.Text = "Haftbrief bis"
        '
        'txtWVhaftrldat
        '
        Me.txtWVhaftrldat.AutoSize = False
        Me.txtWVhaftrldat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVhaftrldat.Location = New System.Drawing.Point(176, 232)
        Me.txtWVhaftrldat.MaskInput = "{date}"
        Me.txtWVhaftrldat.Name = "txtWVhaftrldat"
        Me.txtWVhaftrldat.Size = New System.Drawing.Size(95, 20)
        Me.txtWVhaftrldat.TabIndex = 13
        Me.txtWVhaftrldat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtWVhaftrldat.Value = Nothing
        '
        'cmdBGshow
        '
        Me.cmdBGshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBGshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.cmdBGshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBGshow.Location = New System.Drawing.Point(106, 292)
        Me.cmdBGshow.Name = "cmdBGshow"
        Me.cmdBGshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdBGshow.TabIndex = 179
        Me.cmdBGshow.TabStop = False
        Me.cmdBGshow.Text = "anzeigen"
        Me.cmdBGshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel23
        '
        appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel23.Appearance = appearance20
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel23.Location = New System.Drawing.Point(9, 474)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel23.TabIndex = 178
        Me.UltraLabel23.Text = "Plan-/Beilagen"
        '
        'txtWVmemo2
        '
        Me.txtWVmemo2.AcceptsReturn = True
        Me.txtWVmemo2.AcceptsTab = True
        Me.txtWVmemo2.AlwaysInEditMode = True
        Me.txtWVmemo2.AutoSize = False
        Me.txtWVmemo2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVmemo2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWVmemo2.Location = New System.Drawing.Point(176, 474)
        Me.txtWVmemo2.Multiline = True
        Me.txtWVmemo2.Name = "txtWVmemo2"
        Me.txtWVmemo2.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWVmemo2.ShowOverflowIndicator = True
        Me.txtWVmemo2.Size = New System.Drawing.Size(500, 30)
        Me.txtWVmemo2.TabIndex = 19
        '
        'chkWVintern
        '
        Me.chkWVintern.BackColor = System.Drawing.Color.Transparent
        Me.chkWVintern.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWVintern.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.chkWVintern.Location = New System.Drawing.Point(658, 16)
        Me.chkWVintern.Name = "chkWVintern"
        Me.chkWVintern.Size = New System.Drawing.Size(29, 20)
        Me.chkWVintern.TabIndex = 176
        Me.chkWVintern.TabStop = False
        '
        'UltraLabel15
        '
        appearance21.TextHAlignAsString = "Left"
        appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = appearance21
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(481, 16)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(171, 20)
        Me.UltraLabel15.TabIndex = 175
        Me.UltraLabel15.Text = "Verbundenes Unternehmen?"
        '
        'UltraLabel21
        '
        appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = appearance22
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(9, 439)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel21.TabIndex = 174
        Me.UltraLabel21.Text = "Sonstige Einbehalte SR"
        '
        'txtWVeinbehalte
        '
        Me.txtWVeinbehalte.AutoSize = False
        Me.txtWVeinbehalte.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVeinbehalte.Location = New System.Drawing.Point(176, 439)
        Me.txtWVeinbehalte.MaskInput = "n,nnn,nnn.nn"
        Me.txtWVeinbehalte.Name = "txtWVeinbehalte"
        Me.txtWVeinbehalte.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWVeinbehalte.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWVeinbehalte.Size = New System.Drawing.Size(95, 20)
        Me.txtWVeinbehalte.TabIndex = 18
        Me.txtWVeinbehalte.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel20
        '
        appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = appearance23
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(294, 16)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(32, 20)
        Me.UltraLabel20.TabIndex = 172
        Me.UltraLabel20.Text = "vom"
        '
        'lblWVvertragsnr
        '
        appearance24.TextVAlignAsString = "Middle"
        Me.lblWVvertragsnr.Appearance = appearance24
        Me.lblWVvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVvertragsnr.Location = New System.Drawing.Point(9, 16)
        Me.lblWVvertragsnr.Name = "lblWVvertragsnr"
        Me.lblWVvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblWVvertragsnr.TabIndex = 171
        Me.lblWVvertragsnr.Text = "Werkvertragsnummer"
        '
        'txtWVvertragsdat
        '
        Me.txtWVvertragsdat.AutoSize = False
        Me.txtWVvertragsdat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVvertragsdat.Location = New System.Drawing.Point(333, 16)
        Me.txtWVvertragsdat.MaskInput = "{date}"
        Me.txtWVvertragsdat.Name = "txtWVvertragsdat"
        Me.txtWVvertragsdat.Size = New System.Drawing.Size(95, 20)
        Me.txtWVvertragsdat.TabIndex = 1
        Me.txtWVvertragsdat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtWVvertragsdat.Value = Nothing
        '
        'txtWVvertragsnr
        '
        Me.txtWVvertragsnr.AutoSize = False
        Me.txtWVvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVvertragsnr.Location = New System.Drawing.Point(176, 16)
        Me.txtWVvertragsnr.MaxLength = 20
        Me.txtWVvertragsnr.Name = "txtWVvertragsnr"
        Me.txtWVvertragsnr.Size = New System.Drawing.Size(110, 20)
        Me.txtWVvertragsnr.TabIndex = 0
        '
        'UltraLabel18
        '
        appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = appearance25
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel18.Location = New System.Drawing.Point(9, 208)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel18.TabIndex = 168
        Me.UltraLabel18.Text = "Versicherung"
        '
        'txtWVmemo1
        '
        Me.txtWVmemo1.AcceptsReturn = True
        Me.txtWVmemo1.AcceptsTab = True
        Me.txtWVmemo1.AlwaysInEditMode = True
        Me.txtWVmemo1.AutoSize = False
        Me.txtWVmemo1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVmemo1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWVmemo1.Location = New System.Drawing.Point(176, 208)
        Me.txtWVmemo1.Multiline = True
        Me.txtWVmemo1.Name = "txtWVmemo1"
        Me.txtWVmemo1.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWVmemo1.ShowOverflowIndicator = True
        Me.txtWVmemo1.Size = New System.Drawing.Size(500, 20)
        Me.txtWVmemo1.TabIndex = 12
        '
        'txtWVhaftrlbez
        '
        Me.txtWVhaftrlbez.AutoSize = False
        Me.txtWVhaftrlbez.DisplayMember = ""
        Me.txtWVhaftrlbez.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVhaftrlbez.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtWVhaftrlbez.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        valueListItem1.DataValue = "J"
        valueListItem1.DisplayText = "Ja"
        valueListItem2.DataValue = "N"
        valueListItem2.DisplayText = "Nein"
        Me.txtWVhaftrlbez.Items.AddRange(New Infragistics.Win.ValueListItem() {valueListItem1, valueListItem2})
        Me.txtWVhaftrlbez.Location = New System.Drawing.Point(419, 415)
        Me.txtWVhaftrlbez.MaxLength = 3
        Me.txtWVhaftrlbez.Name = "txtWVhaftrlbez"
        Me.txtWVhaftrlbez.Size = New System.Drawing.Size(66, 20)
        Me.txtWVhaftrlbez.TabIndex = 17
        Me.txtWVhaftrlbez.ValueMember = "Ausgabe"
        '
        'UltraLabel14
        '
        appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = appearance6
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel14.Location = New System.Drawing.Point(301, 415)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(127, 20)
        Me.UltraLabel14.TabIndex = 166
        Me.UltraLabel14.Text = "bereits ausbezahlt"
        '
        'lblWVhaftrl
        '
        appearance7.TextVAlignAsString = "Middle"
        Me.lblWVhaftrl.Appearance = appearance7
        Me.lblWVhaftrl.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVhaftrl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVhaftrl.Location = New System.Drawing.Point(9, 415)
        Me.lblWVhaftrl.Name = "lblWVhaftrl"
        Me.lblWVhaftrl.Size = New System.Drawing.Size(160, 20)
        Me.lblWVhaftrl.TabIndex = 165
        Me.lblWVhaftrl.Text = "Einbehaltener Haftrücklass "
        '
        'txtWVhaftrl
        '
        Me.txtWVhaftrl.AutoSize = False
        Me.txtWVhaftrl.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVhaftrl.Location = New System.Drawing.Point(176, 415)
        Me.txtWVhaftrl.MaskInput = "n,nnn,nnn.nn"
        Me.txtWVhaftrl.Name = "txtWVhaftrl"
        Me.txtWVhaftrl.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtWVhaftrl.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWVhaftrl.Size = New System.Drawing.Size(95, 20)
        Me.txtWVhaftrl.TabIndex = 16
        Me.txtWVhaftrl.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtWVzahlzielTR
        '
        Me.txtWVzahlzielTR.AutoSize = False
        Me.txtWVzahlzielTR.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtWVzahlzielTR.Location = New System.Drawing.Point(176, 136)
        Me.txtWVzahlzielTR.MaskInput = "nnn"
        Me.txtWVzahlzielTR.MinValue = 0
        Me.txtWVzahlzielTR.Name = "txtWVzahlzielTR"
        Me.txtWVzahlzielTR.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtWVzahlzielTR.Size = New System.Drawing.Size(31, 20)
        Me.txtWVzahlzielTR.TabIndex = 8
        Me.txtWVzahlzielTR.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel13
        '
        appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = appearance11
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(123, 136)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(46, 20)
        Me.UltraLabel13.TabIndex = 163
        Me.UltraLabel13.Text = "TR/SR"
        '
        'UltraLabel10
        '
        appearance26.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = appearance26
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

#End Region

End Class
