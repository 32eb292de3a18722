Partial Class KVERTRAG_SWK_DTL
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KVERTRAG_SWK_DTL))
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtKSKkzth = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKSKkzth = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKSKstoreid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKSKgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKSKgfnrpos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKSKbeschreibung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKSKdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKSKswnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKSKmwstproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKSKvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKSKvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKSKprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKSKprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKSKeinheitennr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKSKeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblKSKnetto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKSKnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKSKmwst = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKSKmwst = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKSKbrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKSKbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKSKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKSKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKSKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKSKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKSKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKSKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKSKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKSKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdSonderwunschEdit = New Infragistics.Win.Misc.UltraButton()
        Me.context_cmdSonderwunschEdit = New System.Windows.Forms.ContextMenu()
        Me.cmdSonderwunschUpdate = New System.Windows.Forms.MenuItem()
        Me.cmdSonderwunschNeu = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.cmdSonderwunschDelete = New System.Windows.Forms.MenuItem()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtKSKkzth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKSKstoreid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKSKgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKSKgfnrpos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKSKbeschreibung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKSKdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKSKswnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKSKmwstproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKSKvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKSKprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKSKeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKSKnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKSKmwst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKSKbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtKSKkzth)
        Me.TabPage1.Controls.Add(Me.lblKSKkzth)
        Me.TabPage1.Controls.Add(Me.txtKSKstoreid)
        Me.TabPage1.Controls.Add(Me.txtKSKgfnummer)
        Me.TabPage1.Controls.Add(Me.txtKSKgfnrpos)
        Me.TabPage1.Controls.Add(Me.txtKSKbeschreibung)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.lblKVKdatum)
        Me.TabPage1.Controls.Add(Me.txtKSKdatum)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.txtKSKswnr)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtKSKmwstproz)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.lblKSKvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtKSKvertragsnr)
        Me.TabPage1.Controls.Add(Me.lblKSKprojektnr)
        Me.TabPage1.Controls.Add(Me.txtKSKprojektnr)
        Me.TabPage1.Controls.Add(Me.lblKSKeinheitennr)
        Me.TabPage1.Controls.Add(Me.txtKSKeinheitennr)
        Me.TabPage1.Controls.Add(Me.lblKSKnetto)
        Me.TabPage1.Controls.Add(Me.txtKSKnetto)
        Me.TabPage1.Controls.Add(Me.lblKSKmwst)
        Me.TabPage1.Controls.Add(Me.txtKSKmwst)
        Me.TabPage1.Controls.Add(Me.lblKSKbrutto)
        Me.TabPage1.Controls.Add(Me.txtKSKbrutto)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtKSKkzth
        '
        Me.txtKSKkzth.AutoSize = False
        Me.txtKSKkzth.DisplayMember = ""
        Me.txtKSKkzth.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKSKkzth.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKSKkzth.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = ""
        ValueListItem1.DisplayText = " "
        ValueListItem2.DataValue = "J"
        ValueListItem2.DisplayText = "Ja"
        Me.txtKSKkzth.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.txtKSKkzth.Location = New System.Drawing.Point(176, 309)
        Me.txtKSKkzth.MaxLength = 3
        Me.txtKSKkzth.Name = "txtKSKkzth"
        Me.txtKSKkzth.Size = New System.Drawing.Size(66, 20)
        Me.txtKSKkzth.TabIndex = 224
        Me.txtKSKkzth.ValueMember = "Ausgabe"
        '
        'lblKSKkzth
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblKSKkzth.Appearance = Appearance1
        Me.lblKSKkzth.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKSKkzth.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKSKkzth.Location = New System.Drawing.Point(9, 309)
        Me.lblKSKkzth.Name = "lblKSKkzth"
        Me.lblKSKkzth.Size = New System.Drawing.Size(160, 20)
        Me.lblKSKkzth.TabIndex = 225
        Me.lblKSKkzth.Text = "Betrag bereits hinterlegt"
        Me.lblKSKkzth.TextRenderingMode = Infragistics.Win.TextRenderingMode.GDIPlus
        '
        'txtKSKstoreid
        '
        Me.txtKSKstoreid.AutoSize = False
        Me.txtKSKstoreid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKSKstoreid.Location = New System.Drawing.Point(546, 374)
        Me.txtKSKstoreid.MaskInput = "nnnnnnn"
        Me.txtKSKstoreid.Name = "txtKSKstoreid"
        Me.txtKSKstoreid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKSKstoreid.Size = New System.Drawing.Size(52, 20)
        Me.txtKSKstoreid.TabIndex = 141
        Me.txtKSKstoreid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKSKstoreid.Visible = False
        '
        'txtKSKgfnummer
        '
        Me.txtKSKgfnummer.AutoSize = False
        Me.txtKSKgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKSKgfnummer.Location = New System.Drawing.Point(604, 374)
        Me.txtKSKgfnummer.MaskInput = "nnnnnnn"
        Me.txtKSKgfnummer.Name = "txtKSKgfnummer"
        Me.txtKSKgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKSKgfnummer.Size = New System.Drawing.Size(52, 20)
        Me.txtKSKgfnummer.TabIndex = 139
        Me.txtKSKgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKSKgfnummer.Visible = False
        '
        'txtKSKgfnrpos
        '
        Me.txtKSKgfnrpos.AutoSize = False
        Me.txtKSKgfnrpos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKSKgfnrpos.Location = New System.Drawing.Point(662, 374)
        Me.txtKSKgfnrpos.MaskInput = "nnn"
        Me.txtKSKgfnrpos.Name = "txtKSKgfnrpos"
        Me.txtKSKgfnrpos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKSKgfnrpos.Size = New System.Drawing.Size(31, 20)
        Me.txtKSKgfnrpos.TabIndex = 140
        Me.txtKSKgfnrpos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKSKgfnrpos.Visible = False
        '
        'txtKSKbeschreibung
        '
        Me.txtKSKbeschreibung.AcceptsReturn = True
        Appearance2.BackColor = System.Drawing.Color.White
        Me.txtKSKbeschreibung.Appearance = Appearance2
        Me.txtKSKbeschreibung.AutoSize = False
        Me.txtKSKbeschreibung.BackColor = System.Drawing.Color.White
        Me.txtKSKbeschreibung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKSKbeschreibung.Location = New System.Drawing.Point(176, 156)
        Me.txtKSKbeschreibung.MaxLength = 512
        Me.txtKSKbeschreibung.Multiline = True
        Me.txtKSKbeschreibung.Name = "txtKSKbeschreibung"
        Me.txtKSKbeschreibung.Size = New System.Drawing.Size(517, 40)
        Me.txtKSKbeschreibung.TabIndex = 5
        '
        'UltraLabel3
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 156)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 138
        Me.UltraLabel3.Text = "Beschreibung"
        '
        'lblKVKdatum
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblKVKdatum.Appearance = Appearance4
        Me.lblKVKdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKdatum.Location = New System.Drawing.Point(9, 128)
        Me.lblKVKdatum.Name = "lblKVKdatum"
        Me.lblKVKdatum.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKdatum.TabIndex = 103
        Me.lblKVKdatum.Text = "Datum Unterschrift"
        '
        'txtKSKdatum
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Me.txtKSKdatum.Appearance = Appearance5
        Me.txtKSKdatum.AutoSize = False
        Me.txtKSKdatum.BackColor = System.Drawing.Color.White
        Me.txtKSKdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKSKdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKSKdatum.Location = New System.Drawing.Point(176, 128)
        Me.txtKSKdatum.MaskInput = "{date}"
        Me.txtKSKdatum.Name = "txtKSKdatum"
        Me.txtKSKdatum.Size = New System.Drawing.Size(95, 20)
        Me.txtKSKdatum.TabIndex = 4
        Me.txtKSKdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtKSKdatum.Value = Nothing
        '
        'UltraLabel2
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance6
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 72)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 102
        Me.UltraLabel2.Text = "Sonderwunsch"
        '
        'txtKSKswnr
        '
        Me.txtKSKswnr.AutoSize = False
        Me.txtKSKswnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKSKswnr.Location = New System.Drawing.Point(176, 72)
        Me.txtKSKswnr.MaskInput = "nnnnnn"
        Me.txtKSKswnr.Name = "txtKSKswnr"
        Me.txtKSKswnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKSKswnr.Size = New System.Drawing.Size(52, 20)
        Me.txtKSKswnr.TabIndex = 2
        Me.txtKSKswnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraLabel1
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance8
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(148, 232)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(20, 20)
        Me.UltraLabel1.TabIndex = 101
        Me.UltraLabel1.Text = "%"
        '
        'txtKSKmwstproz
        '
        Me.txtKSKmwstproz.AutoSize = False
        Me.txtKSKmwstproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKSKmwstproz.Location = New System.Drawing.Point(103, 232)
        Me.txtKSKmwstproz.MaskInput = "nn.nn"
        Me.txtKSKmwstproz.Name = "txtKSKmwstproz"
        Me.txtKSKmwstproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKSKmwstproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKSKmwstproz.Size = New System.Drawing.Size(43, 20)
        Me.txtKSKmwstproz.TabIndex = 7
        Me.txtKSKmwstproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtPJNAME
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance9
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(343, 44)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 24
        '
        'lblKSKvertragsnr
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblKSKvertragsnr.Appearance = Appearance10
        Me.lblKSKvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKSKvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKSKvertragsnr.Location = New System.Drawing.Point(9, 16)
        Me.lblKSKvertragsnr.Name = "lblKSKvertragsnr"
        Me.lblKSKvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblKSKvertragsnr.TabIndex = 1
        Me.lblKSKvertragsnr.Text = "Vertragsnummer"
        '
        'txtKSKvertragsnr
        '
        Me.txtKSKvertragsnr.AutoSize = False
        Me.txtKSKvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKSKvertragsnr.Location = New System.Drawing.Point(176, 16)
        Me.txtKSKvertragsnr.MaskInput = "nnnnnn"
        Me.txtKSKvertragsnr.Name = "txtKSKvertragsnr"
        Me.txtKSKvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKSKvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtKSKvertragsnr.TabIndex = 0
        Me.txtKSKvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblKSKprojektnr
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblKSKprojektnr.Appearance = Appearance11
        Me.lblKSKprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKSKprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKSKprojektnr.Location = New System.Drawing.Point(9, 44)
        Me.lblKSKprojektnr.Name = "lblKSKprojektnr"
        Me.lblKSKprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblKSKprojektnr.TabIndex = 1
        Me.lblKSKprojektnr.Text = "Projekt"
        '
        'txtKSKprojektnr
        '
        Me.txtKSKprojektnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtKSKprojektnr.ButtonsRight.Add(EditorButton1)
        Me.txtKSKprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKSKprojektnr.Location = New System.Drawing.Point(176, 44)
        Me.txtKSKprojektnr.MaskInput = "nnnnnn"
        Me.txtKSKprojektnr.Name = "txtKSKprojektnr"
        Me.txtKSKprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKSKprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.txtKSKprojektnr.TabIndex = 1
        Me.txtKSKprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblKSKeinheitennr
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblKSKeinheitennr.Appearance = Appearance12
        Me.lblKSKeinheitennr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKSKeinheitennr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKSKeinheitennr.Location = New System.Drawing.Point(9, 100)
        Me.lblKSKeinheitennr.Name = "lblKSKeinheitennr"
        Me.lblKSKeinheitennr.Size = New System.Drawing.Size(160, 20)
        Me.lblKSKeinheitennr.TabIndex = 1
        Me.lblKSKeinheitennr.Text = "Einheitennummer"
        '
        'txtKSKeinheitennr
        '
        Me.txtKSKeinheitennr.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtKSKeinheitennr.ButtonsRight.Add(EditorButton2)
        Me.txtKSKeinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKSKeinheitennr.Location = New System.Drawing.Point(176, 100)
        Me.txtKSKeinheitennr.MaxLength = 5
        Me.txtKSKeinheitennr.Name = "txtKSKeinheitennr"
        Me.txtKSKeinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.txtKSKeinheitennr.TabIndex = 3
        '
        'lblKSKnetto
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblKSKnetto.Appearance = Appearance13
        Me.lblKSKnetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKSKnetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKSKnetto.Location = New System.Drawing.Point(9, 204)
        Me.lblKSKnetto.Name = "lblKSKnetto"
        Me.lblKSKnetto.Size = New System.Drawing.Size(160, 20)
        Me.lblKSKnetto.TabIndex = 1
        Me.lblKSKnetto.Text = "Nettobetrag"
        '
        'txtKSKnetto
        '
        Me.txtKSKnetto.AutoSize = False
        Me.txtKSKnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKSKnetto.Location = New System.Drawing.Point(176, 204)
        Me.txtKSKnetto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtKSKnetto.Name = "txtKSKnetto"
        Me.txtKSKnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKSKnetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKSKnetto.Size = New System.Drawing.Size(95, 20)
        Me.txtKSKnetto.TabIndex = 6
        Me.txtKSKnetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblKSKmwst
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblKSKmwst.Appearance = Appearance14
        Me.lblKSKmwst.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKSKmwst.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKSKmwst.Location = New System.Drawing.Point(9, 232)
        Me.lblKSKmwst.Name = "lblKSKmwst"
        Me.lblKSKmwst.Size = New System.Drawing.Size(76, 20)
        Me.lblKSKmwst.TabIndex = 1
        Me.lblKSKmwst.Text = "MwSt"
        '
        'txtKSKmwst
        '
        Me.txtKSKmwst.AutoSize = False
        Me.txtKSKmwst.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKSKmwst.Location = New System.Drawing.Point(176, 232)
        Me.txtKSKmwst.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtKSKmwst.Name = "txtKSKmwst"
        Me.txtKSKmwst.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKSKmwst.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKSKmwst.Size = New System.Drawing.Size(95, 20)
        Me.txtKSKmwst.TabIndex = 8
        Me.txtKSKmwst.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblKSKbrutto
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblKSKbrutto.Appearance = Appearance15
        Me.lblKSKbrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKSKbrutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKSKbrutto.Location = New System.Drawing.Point(9, 260)
        Me.lblKSKbrutto.Name = "lblKSKbrutto"
        Me.lblKSKbrutto.Size = New System.Drawing.Size(160, 20)
        Me.lblKSKbrutto.TabIndex = 1
        Me.lblKSKbrutto.Text = "Bruttobetrag"
        '
        'txtKSKbrutto
        '
        Me.txtKSKbrutto.AutoSize = False
        Me.txtKSKbrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKSKbrutto.Location = New System.Drawing.Point(176, 260)
        Me.txtKSKbrutto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtKSKbrutto.Name = "txtKSKbrutto"
        Me.txtKSKbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKSKbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKSKbrutto.Size = New System.Drawing.Size(95, 20)
        Me.txtKSKbrutto.TabIndex = 9
        Me.txtKSKbrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblKSKaeda
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblKSKaeda.Appearance = Appearance16
        Me.lblKSKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKSKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKSKaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblKSKaeda.Name = "lblKSKaeda"
        Me.lblKSKaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblKSKaeda.TabIndex = 131
        Me.lblKSKaeda.Text = "am"
        '
        'lblKSKaeuser
        '
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblKSKaeuser.Appearance = Appearance17
        Me.lblKSKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKSKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKSKaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblKSKaeuser.Name = "lblKSKaeuser"
        Me.lblKSKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblKSKaeuser.TabIndex = 130
        Me.lblKSKaeuser.Text = "geändert von"
        '
        'lblKSKerda
        '
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblKSKerda.Appearance = Appearance18
        Me.lblKSKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKSKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKSKerda.Location = New System.Drawing.Point(240, 512)
        Me.lblKSKerda.Name = "lblKSKerda"
        Me.lblKSKerda.Size = New System.Drawing.Size(24, 16)
        Me.lblKSKerda.TabIndex = 128
        Me.lblKSKerda.Text = "am"
        '
        'lblKSKeruser
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblKSKeruser.Appearance = Appearance19
        Me.lblKSKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKSKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKSKeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblKSKeruser.Name = "lblKSKeruser"
        Me.lblKSKeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblKSKeruser.TabIndex = 1000
        Me.lblKSKeruser.Text = "erstellt von"
        '
        'txtKSKaeda
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.txtKSKaeda.Appearance = Appearance20
        Me.txtKSKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKSKaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtKSKaeda.Name = "txtKSKaeda"
        Me.txtKSKaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtKSKaeda.TabIndex = 133
        Me.txtKSKaeda.Text = "01.01.0001 00:00:00"
        '
        'txtKSKaeuser
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.txtKSKaeuser.Appearance = Appearance21
        Me.txtKSKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKSKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtKSKaeuser.Name = "txtKSKaeuser"
        Me.txtKSKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtKSKaeuser.TabIndex = 132
        Me.txtKSKaeuser.Text = "Benutzer"
        '
        'txtKSKerda
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.txtKSKerda.Appearance = Appearance22
        Me.txtKSKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKSKerda.Location = New System.Drawing.Point(267, 512)
        Me.txtKSKerda.Name = "txtKSKerda"
        Me.txtKSKerda.Size = New System.Drawing.Size(128, 16)
        Me.txtKSKerda.TabIndex = 129
        Me.txtKSKerda.Text = "01.01.0001 00:00:00"
        '
        'txtKSKeruser
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.txtKSKeruser.Appearance = Appearance23
        Me.txtKSKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKSKeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtKSKeruser.Name = "txtKSKeruser"
        Me.txtKSKeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtKSKeruser.TabIndex = 128
        Me.txtKSKeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance24.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance24
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RaisedFlat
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
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance25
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
        Appearance26.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance26.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance26
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RaisedFlat
        Me.grpBottom.Controls.Add(Me.cmdSonderwunschEdit)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdSonderwunschEdit
        '
        Me.cmdSonderwunschEdit.AllowDrop = True
        Me.cmdSonderwunschEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.Image = resources.GetObject("Appearance26.Image")
        Me.cmdSonderwunschEdit.Appearance = Appearance27
        Me.cmdSonderwunschEdit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdSonderwunschEdit.ContextMenu = Me.context_cmdSonderwunschEdit
        Me.cmdSonderwunschEdit.Location = New System.Drawing.Point(23, 8)
        Me.cmdSonderwunschEdit.Name = "cmdSonderwunschEdit"
        Me.cmdSonderwunschEdit.Size = New System.Drawing.Size(101, 24)
        Me.cmdSonderwunschEdit.TabIndex = 104
        Me.cmdSonderwunschEdit.Text = "Dokument"
        Me.cmdSonderwunschEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'context_cmdSonderwunschEdit
        '
        Me.context_cmdSonderwunschEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdSonderwunschUpdate, Me.cmdSonderwunschNeu, Me.MenuItem1, Me.cmdSonderwunschDelete})
        '
        'cmdSonderwunschUpdate
        '
        Me.cmdSonderwunschUpdate.Index = 0
        Me.cmdSonderwunschUpdate.Text = "Dokument aktualisieren"
        '
        'cmdSonderwunschNeu
        '
        Me.cmdSonderwunschNeu.Index = 1
        Me.cmdSonderwunschNeu.Text = "Dokument neu erstellen"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "-"
        '
        'cmdSonderwunschDelete
        '
        Me.cmdSonderwunschDelete.Index = 3
        Me.cmdSonderwunschDelete.Text = "Dokument löschen"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.Image = resources.GetObject("Appearance27.Image")
        Me.cmdExit.Appearance = Appearance28
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.Image = resources.GetObject("Appearance28.Image")
        Me.cmdOK.Appearance = Appearance29
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance30.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance30.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance31.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance31.BorderColor = System.Drawing.Color.Transparent
        Appearance31.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance31
        Appearance32.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance32.BackColor2 = System.Drawing.SystemColors.Window
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance32.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance32.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance32
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance33.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance33
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.ButtonAndColoredUnderline
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Sonderwunsch"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'KVERTRAG_SWK_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblKSKaeda)
        Me.Controls.Add(Me.txtKSKaeda)
        Me.Controls.Add(Me.lblKSKaeuser)
        Me.Controls.Add(Me.txtKSKaeuser)
        Me.Controls.Add(Me.lblKSKerda)
        Me.Controls.Add(Me.txtKSKerda)
        Me.Controls.Add(Me.lblKSKeruser)
        Me.Controls.Add(Me.txtKSKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "KVERTRAG_SWK_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtKSKkzth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKSKstoreid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKSKgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKSKgfnrpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKSKbeschreibung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKSKdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKSKswnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKSKmwstproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKSKvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKSKprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKSKeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKSKnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKSKmwst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKSKbrutto, System.ComponentModel.ISupportInitialize).EndInit()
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
