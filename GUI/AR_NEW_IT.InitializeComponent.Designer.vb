Partial Class AR_NEW_IT
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ausw")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pos")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bezeichnung")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nettobetrag")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mwst-%")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mwst")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bruttobetrag")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rechnungsnr.")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zahlungstermin")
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
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_NEW_IT))
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblKVKbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.lblARKmwstproz2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKmwstproz2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblARKmwstproz = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKmwstproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblARKbelegnummer2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKbelegnummer2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.txtARKfaellig = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtKVKbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtXXXbankverbindung = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtXXXfaelligkeit = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtARKbelegnummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblXXXabruftyp = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtXXXabruftyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblARKprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblARKdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblARKvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtXXXbeilagen = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblXXXbeilagen = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxProforma = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxLeistungszeitraum = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblFUERbenutzer = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxFUERbenutzer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtCopies = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblCopies = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtDrucker = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblDrucker = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblARKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtARKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Progress = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtARKmwstproz2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKmwstproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKbelegnummer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKfaellig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXbankverbindung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXfaelligkeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKbelegnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXabruftyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtARKvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtARKprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtARKdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtXXXbeilagen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxProforma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxLeistungszeitraum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxFUERbenutzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDrucker, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.lblKVKbezeichnung)
        Me.TabPage1.Controls.Add(Me.lblARKmwstproz2)
        Me.TabPage1.Controls.Add(Me.txtARKmwstproz2)
        Me.TabPage1.Controls.Add(Me.lblARKmwstproz)
        Me.TabPage1.Controls.Add(Me.txtARKmwstproz)
        Me.TabPage1.Controls.Add(Me.lblARKbelegnummer2)
        Me.TabPage1.Controls.Add(Me.txtARKbelegnummer2)
        Me.TabPage1.Controls.Add(Me.UltraGrid1)
        Me.TabPage1.Controls.Add(Me.txtARKfaellig)
        Me.TabPage1.Controls.Add(Me.txtKVKbezeichnung)
        Me.TabPage1.Controls.Add(Me.UltraLabel4)
        Me.TabPage1.Controls.Add(Me.txtXXXbankverbindung)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.txtXXXfaelligkeit)
        Me.TabPage1.Controls.Add(Me.txtARKbelegnummer)
        Me.TabPage1.Controls.Add(Me.LblXXXabruftyp)
        Me.TabPage1.Controls.Add(Me.TxtXXXabruftyp)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtSUBE1)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.TxtARKvertragsnr)
        Me.TabPage1.Controls.Add(Me.LblARKprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtARKprojektnr)
        Me.TabPage1.Controls.Add(Me.LblARKdatum)
        Me.TabPage1.Controls.Add(Me.TxtARKdatum)
        Me.TabPage1.Controls.Add(Me.LblARKvertragsnr)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 464)
        '
        'lblKVKbezeichnung
        '
        Me.lblKVKbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKbezeichnung.Location = New System.Drawing.Point(9, 352)
        Me.lblKVKbezeichnung.Name = "lblKVKbezeichnung"
        Me.lblKVKbezeichnung.Size = New System.Drawing.Size(160, 40)
        Me.lblKVKbezeichnung.TabIndex = 141
        Me.lblKVKbezeichnung.Text = "Hinweis RE-Druck"
        '
        'lblARKmwstproz2
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblARKmwstproz2.Appearance = Appearance1
        Me.lblARKmwstproz2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKmwstproz2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKmwstproz2.Location = New System.Drawing.Point(516, 126)
        Me.lblARKmwstproz2.Name = "lblARKmwstproz2"
        Me.lblARKmwstproz2.Size = New System.Drawing.Size(57, 20)
        Me.lblARKmwstproz2.TabIndex = 51
        Me.lblARKmwstproz2.Text = "MwSt-%"
        Me.lblARKmwstproz2.Visible = False
        '
        'txtARKmwstproz2
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Me.txtARKmwstproz2.Appearance = Appearance2
        Me.txtARKmwstproz2.AutoSize = False
        Me.txtARKmwstproz2.BackColor = System.Drawing.Color.White
        Me.txtARKmwstproz2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtARKmwstproz2.Location = New System.Drawing.Point(589, 126)
        Me.txtARKmwstproz2.MaskInput = "nn.nn"
        Me.txtARKmwstproz2.Name = "txtARKmwstproz2"
        Me.txtARKmwstproz2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKmwstproz2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKmwstproz2.Size = New System.Drawing.Size(43, 20)
        Me.txtARKmwstproz2.TabIndex = 7
        Me.txtARKmwstproz2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtARKmwstproz2.Visible = False
        '
        'lblARKmwstproz
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblARKmwstproz.Appearance = Appearance3
        Me.lblARKmwstproz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKmwstproz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKmwstproz.Location = New System.Drawing.Point(516, 100)
        Me.lblARKmwstproz.Name = "lblARKmwstproz"
        Me.lblARKmwstproz.Size = New System.Drawing.Size(57, 20)
        Me.lblARKmwstproz.TabIndex = 49
        Me.lblARKmwstproz.Text = "MwSt-%"
        Me.lblARKmwstproz.Visible = False
        '
        'txtARKmwstproz
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Me.txtARKmwstproz.Appearance = Appearance4
        Me.txtARKmwstproz.AutoSize = False
        Me.txtARKmwstproz.BackColor = System.Drawing.Color.White
        Me.txtARKmwstproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtARKmwstproz.Location = New System.Drawing.Point(589, 100)
        Me.txtARKmwstproz.MaskInput = "nn.nn"
        Me.txtARKmwstproz.Name = "txtARKmwstproz"
        Me.txtARKmwstproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKmwstproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKmwstproz.Size = New System.Drawing.Size(43, 20)
        Me.txtARKmwstproz.TabIndex = 5
        Me.txtARKmwstproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtARKmwstproz.Visible = False
        '
        'lblARKbelegnummer2
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblARKbelegnummer2.Appearance = Appearance5
        Me.lblARKbelegnummer2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKbelegnummer2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKbelegnummer2.Location = New System.Drawing.Point(9, 126)
        Me.lblARKbelegnummer2.Name = "lblARKbelegnummer2"
        Me.lblARKbelegnummer2.Size = New System.Drawing.Size(160, 20)
        Me.lblARKbelegnummer2.TabIndex = 47
        Me.lblARKbelegnummer2.Text = "Belegnummer-2"
        Me.lblARKbelegnummer2.Visible = False
        '
        'txtARKbelegnummer2
        '
        Me.txtARKbelegnummer2.AutoSize = False
        Me.txtARKbelegnummer2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtARKbelegnummer2.Location = New System.Drawing.Point(375, 126)
        Me.txtARKbelegnummer2.MaxLength = 20
        Me.txtARKbelegnummer2.Name = "txtARKbelegnummer2"
        Me.txtARKbelegnummer2.Size = New System.Drawing.Size(120, 20)
        Me.txtARKbelegnummer2.TabIndex = 6
        Me.txtARKbelegnummer2.Visible = False
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance6
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 42
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Hidden = True
        UltraGridColumn2.Width = 32
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 318
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance7.TextHAlignAsString = "Right"
        UltraGridColumn4.CellAppearance = Appearance7
        UltraGridColumn4.Format = "##,###,##0.00"
        Appearance8.TextHAlignAsString = "Right"
        UltraGridColumn4.Header.Appearance = Appearance8
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance9.TextHAlignAsString = "Center"
        UltraGridColumn5.CellAppearance = Appearance9
        UltraGridColumn5.Format = "##0.0"
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.Width = 60
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance10.TextHAlignAsString = "Right"
        UltraGridColumn6.CellAppearance = Appearance10
        UltraGridColumn6.Format = "##,###,##0.00"
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance11.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance11
        UltraGridColumn7.Format = "##,###,##0.00"
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance12.TextHAlignAsString = "Right"
        UltraGridColumn8.CellAppearance = Appearance12
        Appearance13.TextHAlignAsString = "Right"
        UltraGridColumn8.Header.Appearance = Appearance13
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn9.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9})
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.BackColor2 = System.Drawing.Color.White
        UltraGridBand1.Override.CardAreaAppearance = Appearance14
        UltraGridBand1.SummaryFooterCaption = ""
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance16
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.GroupByBox.Hidden = True
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackColor2 = System.Drawing.SystemColors.Control
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance17
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Highlight
        Appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.BackColor2 = System.Drawing.Color.White
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance21
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.Highlight
        Appearance23.BackColor2 = System.Drawing.SystemColors.Window
        Appearance23.FontData.Name = "Verdana"
        Appearance23.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Appearance25.FontData.Name = "Verdana"
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance25
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorHeaderStyle = Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle.SeparateElement
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.SelectedCellAppearance = Appearance26
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        Me.UltraGrid1.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance27.BorderColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance28
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(176, 156)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(525, 190)
        Me.UltraGrid1.TabIndex = 45
        '
        'txtARKfaellig
        '
        Me.txtARKfaellig.AutoSize = False
        Me.txtARKfaellig.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtARKfaellig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtARKfaellig.FormatString = ""
        Me.txtARKfaellig.Location = New System.Drawing.Point(375, 409)
        Me.txtARKfaellig.MaskInput = "{date}"
        Me.txtARKfaellig.Name = "txtARKfaellig"
        Me.txtARKfaellig.Size = New System.Drawing.Size(95, 20)
        Me.txtARKfaellig.TabIndex = 10
        Me.txtARKfaellig.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtARKfaellig.TabStop = False
        Me.txtARKfaellig.Value = Nothing
        '
        'txtKVKbezeichnung
        '
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance29.BackColorDisabled = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.ForeColor = System.Drawing.Color.Red
        Me.txtKVKbezeichnung.Appearance = Appearance29
        Me.txtKVKbezeichnung.AutoSize = False
        Me.txtKVKbezeichnung.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.txtKVKbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKVKbezeichnung.Location = New System.Drawing.Point(176, 352)
        Me.txtKVKbezeichnung.Multiline = True
        Me.txtKVKbezeichnung.Name = "txtKVKbezeichnung"
        Me.txtKVKbezeichnung.ReadOnly = True
        Me.txtKVKbezeichnung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKVKbezeichnung.ShowOverflowIndicator = True
        Me.txtKVKbezeichnung.Size = New System.Drawing.Size(525, 51)
        Me.txtKVKbezeichnung.TabIndex = 41
        Me.txtKVKbezeichnung.TabStop = False
        '
        'UltraLabel4
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance30
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 435)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel4.TabIndex = 40
        Me.UltraLabel4.Text = "Bankverbindung"
        '
        'txtXXXbankverbindung
        '
        Appearance31.BackColor = System.Drawing.Color.White
        Me.txtXXXbankverbindung.Appearance = Appearance31
        Me.txtXXXbankverbindung.AutoSize = False
        Me.txtXXXbankverbindung.BackColor = System.Drawing.Color.White
        Me.txtXXXbankverbindung.DisplayMember = "CodeText"
        Me.txtXXXbankverbindung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtXXXbankverbindung.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtXXXbankverbindung.LimitToList = True
        Me.txtXXXbankverbindung.Location = New System.Drawing.Point(176, 435)
        Me.txtXXXbankverbindung.MaxLength = 3
        Me.txtXXXbankverbindung.Name = "txtXXXbankverbindung"
        Me.txtXXXbankverbindung.Size = New System.Drawing.Size(150, 20)
        Me.txtXXXbankverbindung.TabIndex = 11
        Me.txtXXXbankverbindung.ValueMember = "Code"
        '
        'UltraLabel3
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance32
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 409)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 38
        Me.UltraLabel3.Text = "Fälligkeit"
        '
        'txtXXXfaelligkeit
        '
        Appearance33.BackColor = System.Drawing.Color.White
        Me.txtXXXfaelligkeit.Appearance = Appearance33
        Me.txtXXXfaelligkeit.AutoSize = False
        Me.txtXXXfaelligkeit.BackColor = System.Drawing.Color.White
        Me.txtXXXfaelligkeit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.txtXXXfaelligkeit.DisplayMember = "CodeText"
        Me.txtXXXfaelligkeit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtXXXfaelligkeit.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtXXXfaelligkeit.LimitToList = True
        Me.txtXXXfaelligkeit.Location = New System.Drawing.Point(176, 409)
        Me.txtXXXfaelligkeit.MaxLength = 3
        Me.txtXXXfaelligkeit.Name = "txtXXXfaelligkeit"
        Me.txtXXXfaelligkeit.Size = New System.Drawing.Size(150, 20)
        Me.txtXXXfaelligkeit.TabIndex = 9
        Me.txtXXXfaelligkeit.ValueMember = "Code"
        '
        'txtARKbelegnummer
        '
        Me.txtARKbelegnummer.AutoSize = False
        Me.txtARKbelegnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtARKbelegnummer.Location = New System.Drawing.Point(375, 100)
        Me.txtARKbelegnummer.MaxLength = 20
        Me.txtARKbelegnummer.Name = "txtARKbelegnummer"
        Me.txtARKbelegnummer.Size = New System.Drawing.Size(120, 20)
        Me.txtARKbelegnummer.TabIndex = 4
        '
        'LblXXXabruftyp
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.LblXXXabruftyp.Appearance = Appearance34
        Me.LblXXXabruftyp.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblXXXabruftyp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXXXabruftyp.Location = New System.Drawing.Point(9, 100)
        Me.LblXXXabruftyp.Name = "LblXXXabruftyp"
        Me.LblXXXabruftyp.Size = New System.Drawing.Size(160, 20)
        Me.LblXXXabruftyp.TabIndex = 33
        Me.LblXXXabruftyp.Text = "Belegart / Belegnummer"
        '
        'TxtXXXabruftyp
        '
        Appearance35.BackColor = System.Drawing.Color.White
        Me.TxtXXXabruftyp.Appearance = Appearance35
        Me.TxtXXXabruftyp.AutoSize = False
        Me.TxtXXXabruftyp.BackColor = System.Drawing.Color.White
        Me.TxtXXXabruftyp.DisplayMember = "CodeText"
        Me.TxtXXXabruftyp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtXXXabruftyp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtXXXabruftyp.LimitToList = True
        Me.TxtXXXabruftyp.Location = New System.Drawing.Point(176, 100)
        Me.TxtXXXabruftyp.MaxLength = 3
        Me.TxtXXXabruftyp.Name = "TxtXXXabruftyp"
        Me.TxtXXXabruftyp.Size = New System.Drawing.Size(190, 20)
        Me.TxtXXXabruftyp.TabIndex = 3
        Me.TxtXXXabruftyp.ValueMember = "Code"
        '
        'UltraLabel1
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance36
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 156)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 31
        Me.UltraLabel1.Text = "Positionen"
        '
        'txtSUBE1
        '
        Me.txtSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE1.Location = New System.Drawing.Point(343, 44)
        Me.txtSUBE1.Name = "txtSUBE1"
        Me.txtSUBE1.Size = New System.Drawing.Size(360, 40)
        Me.txtSUBE1.TabIndex = 25
        '
        'txtPJNAME
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance37
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(343, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 24
        Me.txtPJNAME.UseMnemonic = False
        '
        'TxtARKvertragsnr
        '
        Me.TxtARKvertragsnr.AutoSize = False
        Me.TxtARKvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtARKvertragsnr.Location = New System.Drawing.Point(176, 44)
        Me.TxtARKvertragsnr.MaskInput = "nnnnnn"
        Me.TxtARKvertragsnr.Name = "TxtARKvertragsnr"
        Me.TxtARKvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtARKvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtARKvertragsnr.TabIndex = 1
        Me.TxtARKvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblARKprojektnr
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.LblARKprojektnr.Appearance = Appearance38
        Me.LblARKprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.LblARKprojektnr.Name = "LblARKprojektnr"
        Me.LblARKprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblARKprojektnr.TabIndex = 1
        Me.LblARKprojektnr.Text = "Projekt"
        '
        'TxtARKprojektnr
        '
        Me.TxtARKprojektnr.AutoSize = False
        Me.TxtARKprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtARKprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtARKprojektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtARKprojektnr.Name = "TxtARKprojektnr"
        Me.TxtARKprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtARKprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.TxtARKprojektnr.TabIndex = 0
        Me.TxtARKprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblARKdatum
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.LblARKdatum.Appearance = Appearance39
        Me.LblARKdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKdatum.Location = New System.Drawing.Point(9, 72)
        Me.LblARKdatum.Name = "LblARKdatum"
        Me.LblARKdatum.Size = New System.Drawing.Size(160, 20)
        Me.LblARKdatum.TabIndex = 1
        Me.LblARKdatum.Text = "Rechnungsdatum"
        '
        'TxtARKdatum
        '
        Me.TxtARKdatum.AutoSize = False
        Me.TxtARKdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtARKdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtARKdatum.FormatString = ""
        Me.TxtARKdatum.Location = New System.Drawing.Point(176, 72)
        Me.TxtARKdatum.MaskInput = "{date}"
        Me.TxtARKdatum.Name = "TxtARKdatum"
        Me.TxtARKdatum.Size = New System.Drawing.Size(95, 20)
        Me.TxtARKdatum.TabIndex = 2
        Me.TxtARKdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtARKdatum.Value = Nothing
        '
        'LblARKvertragsnr
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.LblARKvertragsnr.Appearance = Appearance40
        Me.LblARKvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKvertragsnr.Location = New System.Drawing.Point(9, 44)
        Me.LblARKvertragsnr.Name = "LblARKvertragsnr"
        Me.LblARKvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.LblARKvertragsnr.TabIndex = 1
        Me.LblARKvertragsnr.Text = "Vertragsnummer"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.txtXXXbeilagen)
        Me.UltraTabPageControl1.Controls.Add(Me.lblXXXbeilagen)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxProforma)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxLeistungszeitraum)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.lblFUERbenutzer)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxFUERbenutzer)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtCopies)
        Me.UltraTabPageControl1.Controls.Add(Me.LblCopies)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtDrucker)
        Me.UltraTabPageControl1.Controls.Add(Me.LblDrucker)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 464)
        '
        'txtXXXbeilagen
        '
        Me.txtXXXbeilagen.AcceptsReturn = True
        Me.txtXXXbeilagen.AcceptsTab = True
        Me.txtXXXbeilagen.AlwaysInEditMode = True
        Me.txtXXXbeilagen.AutoSize = False
        Me.txtXXXbeilagen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtXXXbeilagen.Location = New System.Drawing.Point(175, 72)
        Me.txtXXXbeilagen.Multiline = True
        Me.txtXXXbeilagen.Name = "txtXXXbeilagen"
        Me.txtXXXbeilagen.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtXXXbeilagen.ShowOverflowIndicator = True
        Me.txtXXXbeilagen.Size = New System.Drawing.Size(504, 45)
        Me.txtXXXbeilagen.TabIndex = 153
        '
        'lblXXXbeilagen
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblXXXbeilagen.Appearance = Appearance41
        Me.lblXXXbeilagen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblXXXbeilagen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXXXbeilagen.Location = New System.Drawing.Point(9, 72)
        Me.lblXXXbeilagen.Name = "lblXXXbeilagen"
        Me.lblXXXbeilagen.Size = New System.Drawing.Size(160, 20)
        Me.lblXXXbeilagen.TabIndex = 154
        Me.lblXXXbeilagen.Text = "Rechnungs-Endtext"
        '
        'xxxProforma
        '
        Me.xxxProforma.AutoSize = False
        Me.xxxProforma.DisplayMember = ""
        Me.xxxProforma.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.xxxProforma.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.xxxProforma.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "N"
        ValueListItem1.DisplayText = " "
        ValueListItem2.DataValue = "J"
        ValueListItem2.DisplayText = "Ja"
        Me.xxxProforma.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.xxxProforma.LimitToList = True
        Me.xxxProforma.Location = New System.Drawing.Point(175, 203)
        Me.xxxProforma.MaxLength = 3
        Me.xxxProforma.Name = "xxxProforma"
        Me.xxxProforma.Size = New System.Drawing.Size(66, 20)
        Me.xxxProforma.TabIndex = 152
        Me.xxxProforma.ValueMember = "Ausgabe"
        '
        'UltraLabel6
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance42
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 203)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 80
        Me.UltraLabel6.Text = "Proforma-Rechnung"
        '
        'UltraLabel5
        '
        Appearance43.TextHAlignAsString = "Right"
        Appearance43.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance43
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(247, 175)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(259, 20)
        Me.UltraLabel5.TabIndex = 79
        Me.UltraLabel5.Text = "leer = kein Druck, 0 = nur Original drucken" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'xxxLeistungszeitraum
        '
        Me.xxxLeistungszeitraum.AutoSize = False
        Me.xxxLeistungszeitraum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.xxxLeistungszeitraum.Location = New System.Drawing.Point(176, 44)
        Me.xxxLeistungszeitraum.MaxLength = 100
        Me.xxxLeistungszeitraum.Name = "xxxLeistungszeitraum"
        Me.xxxLeistungszeitraum.Size = New System.Drawing.Size(330, 20)
        Me.xxxLeistungszeitraum.TabIndex = 2
        '
        'UltraLabel2
        '
        Appearance44.TextHAlignAsString = "Left"
        Appearance44.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance44
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 44)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 78
        Me.UltraLabel2.Text = "Leistungszeitraum"
        '
        'lblFUERbenutzer
        '
        Appearance45.TextHAlignAsString = "Left"
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblFUERbenutzer.Appearance = Appearance45
        Me.lblFUERbenutzer.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblFUERbenutzer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFUERbenutzer.Location = New System.Drawing.Point(9, 16)
        Me.lblFUERbenutzer.Name = "lblFUERbenutzer"
        Me.lblFUERbenutzer.Size = New System.Drawing.Size(160, 20)
        Me.lblFUERbenutzer.TabIndex = 77
        Me.lblFUERbenutzer.Text = "im Namen von "
        '
        'xxxFUERbenutzer
        '
        Me.xxxFUERbenutzer.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.xxxFUERbenutzer.ButtonsRight.Add(EditorButton1)
        Me.xxxFUERbenutzer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.xxxFUERbenutzer.Location = New System.Drawing.Point(176, 16)
        Me.xxxFUERbenutzer.MaxLength = 25
        Me.xxxFUERbenutzer.Name = "xxxFUERbenutzer"
        Me.xxxFUERbenutzer.Size = New System.Drawing.Size(150, 20)
        Me.xxxFUERbenutzer.TabIndex = 1
        Me.xxxFUERbenutzer.TabStop = False
        '
        'TxtCopies
        '
        Me.TxtCopies.AutoSize = False
        Me.TxtCopies.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtCopies.Location = New System.Drawing.Point(176, 175)
        Me.TxtCopies.MaskInput = "nn"
        Me.TxtCopies.Name = "TxtCopies"
        Me.TxtCopies.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCopies.Size = New System.Drawing.Size(25, 20)
        Me.TxtCopies.TabIndex = 4
        Me.TxtCopies.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblCopies
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.LblCopies.Appearance = Appearance46
        Me.LblCopies.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCopies.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCopies.Location = New System.Drawing.Point(9, 175)
        Me.LblCopies.Name = "LblCopies"
        Me.LblCopies.Size = New System.Drawing.Size(160, 20)
        Me.LblCopies.TabIndex = 36
        Me.LblCopies.Text = "Anzahl Duplikate"
        '
        'TxtDrucker
        '
        Me.TxtDrucker.AutoSize = False
        Me.TxtDrucker.DisplayMember = "Printername"
        Me.TxtDrucker.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtDrucker.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtDrucker.LimitToList = True
        Me.TxtDrucker.Location = New System.Drawing.Point(176, 147)
        Me.TxtDrucker.MaxLength = 3
        Me.TxtDrucker.Name = "TxtDrucker"
        Me.TxtDrucker.Size = New System.Drawing.Size(330, 20)
        Me.TxtDrucker.TabIndex = 3
        Me.TxtDrucker.ValueMember = "Printername"
        '
        'LblDrucker
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.LblDrucker.Appearance = Appearance47
        Me.LblDrucker.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDrucker.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDrucker.Location = New System.Drawing.Point(9, 147)
        Me.LblDrucker.Name = "LblDrucker"
        Me.LblDrucker.Size = New System.Drawing.Size(160, 20)
        Me.LblDrucker.TabIndex = 34
        Me.LblDrucker.Text = "Drucker"
        '
        'LblARKaeda
        '
        Appearance48.ForeColor = System.Drawing.Color.Gray
        Appearance48.TextVAlignAsString = "Middle"
        Me.LblARKaeda.Appearance = Appearance48
        Me.LblARKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKaeda.Location = New System.Drawing.Point(239, 575)
        Me.LblARKaeda.Name = "LblARKaeda"
        Me.LblARKaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblARKaeda.TabIndex = 131
        Me.LblARKaeda.Text = "am"
        Me.LblARKaeda.Visible = False
        '
        'LblARKaeuser
        '
        Appearance49.ForeColor = System.Drawing.Color.Gray
        Appearance49.TextVAlignAsString = "Middle"
        Me.LblARKaeuser.Appearance = Appearance49
        Me.LblARKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKaeuser.Location = New System.Drawing.Point(20, 575)
        Me.LblARKaeuser.Name = "LblARKaeuser"
        Me.LblARKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblARKaeuser.TabIndex = 130
        Me.LblARKaeuser.Text = "geändert von"
        Me.LblARKaeuser.Visible = False
        '
        'LblARKerda
        '
        Appearance50.ForeColor = System.Drawing.Color.Gray
        Appearance50.TextVAlignAsString = "Middle"
        Me.LblARKerda.Appearance = Appearance50
        Me.LblARKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKerda.Location = New System.Drawing.Point(239, 561)
        Me.LblARKerda.Name = "LblARKerda"
        Me.LblARKerda.Size = New System.Drawing.Size(24, 16)
        Me.LblARKerda.TabIndex = 128
        Me.LblARKerda.Text = "am"
        Me.LblARKerda.Visible = False
        '
        'LblARKeruser
        '
        Appearance51.ForeColor = System.Drawing.Color.Gray
        Appearance51.TextVAlignAsString = "Middle"
        Me.LblARKeruser.Appearance = Appearance51
        Me.LblARKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblARKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblARKeruser.Location = New System.Drawing.Point(20, 561)
        Me.LblARKeruser.Name = "LblARKeruser"
        Me.LblARKeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblARKeruser.TabIndex = 1000
        Me.LblARKeruser.Text = "erstellt von"
        Me.LblARKeruser.Visible = False
        '
        'txtARKaeda
        '
        Appearance52.ForeColor = System.Drawing.Color.Gray
        Appearance52.TextVAlignAsString = "Middle"
        Me.txtARKaeda.Appearance = Appearance52
        Me.txtARKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKaeda.Location = New System.Drawing.Point(266, 575)
        Me.txtARKaeda.Name = "txtARKaeda"
        Me.txtARKaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtARKaeda.TabIndex = 133
        Me.txtARKaeda.Text = "01.01.0001 00:00:00"
        Me.txtARKaeda.Visible = False
        '
        'TxtARKaeuser
        '
        Appearance53.ForeColor = System.Drawing.Color.Gray
        Appearance53.TextVAlignAsString = "Middle"
        Me.TxtARKaeuser.Appearance = Appearance53
        Me.TxtARKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtARKaeuser.Location = New System.Drawing.Point(100, 575)
        Me.TxtARKaeuser.Name = "TxtARKaeuser"
        Me.TxtARKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtARKaeuser.TabIndex = 132
        Me.TxtARKaeuser.Text = "Benutzer"
        Me.TxtARKaeuser.Visible = False
        '
        'TxtARKerda
        '
        Appearance54.ForeColor = System.Drawing.Color.Gray
        Appearance54.TextVAlignAsString = "Middle"
        Me.TxtARKerda.Appearance = Appearance54
        Me.TxtARKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtARKerda.Location = New System.Drawing.Point(266, 561)
        Me.TxtARKerda.Name = "TxtARKerda"
        Me.TxtARKerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtARKerda.TabIndex = 129
        Me.TxtARKerda.Text = "01.01.0001 00:00:00"
        Me.TxtARKerda.Visible = False
        '
        'TxtARKeruser
        '
        Appearance55.ForeColor = System.Drawing.Color.Gray
        Appearance55.TextVAlignAsString = "Middle"
        Me.TxtARKeruser.Appearance = Appearance55
        Me.TxtARKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtARKeruser.Location = New System.Drawing.Point(100, 561)
        Me.TxtARKeruser.Name = "TxtARKeruser"
        Me.TxtARKeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtARKeruser.TabIndex = 128
        Me.TxtARKeruser.Text = "Benutzer"
        Me.TxtARKeruser.Visible = False
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance56.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance56.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance56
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
        Appearance57.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance57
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
        Appearance58.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance58.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance58
        Me.grpBottom.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpBottom.Controls.Add(Me.Progress)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 594)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'Progress
        '
        Appearance59.FontData.Name = "Verdana"
        Me.Progress.Appearance = Appearance59
        Me.Progress.Location = New System.Drawing.Point(10, 8)
        Me.Progress.Name = "Progress"
        Me.Progress.Size = New System.Drawing.Size(468, 23)
        Me.Progress.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        Me.Progress.TabIndex = 102
        Me.Progress.Text = "[Formatted]"
        Me.Progress.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Progress.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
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
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance60.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance60.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance60
        Appearance61.BackColor = System.Drawing.SystemColors.Window
        Appearance61.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance61.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance61.BorderColor = System.Drawing.Color.Transparent
        Appearance61.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance61
        Appearance62.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance62.BackColor2 = System.Drawing.SystemColors.Window
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance62.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance62.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance62
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance63.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance63
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 485)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab6.Key = "MAIN"
        UltraTab6.TabPage = Me.TabPage1
        UltraTab6.Text = "Rechnungsabruf"
        UltraTab8.Key = "PRT"
        UltraTab8.TabPage = Me.UltraTabPageControl1
        UltraTab8.Text = "Druckeinstellungen"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab8})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 464)
        '
        'AR_NEW_IT
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblARKaeda)
        Me.Controls.Add(Me.txtARKaeda)
        Me.Controls.Add(Me.LblARKaeuser)
        Me.Controls.Add(Me.TxtARKaeuser)
        Me.Controls.Add(Me.LblARKerda)
        Me.Controls.Add(Me.TxtARKerda)
        Me.Controls.Add(Me.LblARKeruser)
        Me.Controls.Add(Me.TxtARKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "AR_NEW_IT"
        Me.Size = New System.Drawing.Size(735, 633)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtARKmwstproz2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKmwstproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKbelegnummer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKfaellig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXbankverbindung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXfaelligkeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKbelegnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXabruftyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtARKvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtARKprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtARKdatum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.txtXXXbeilagen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxProforma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxLeistungszeitraum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxFUERbenutzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtCopies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDrucker, System.ComponentModel.ISupportInitialize).EndInit()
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
