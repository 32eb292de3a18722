<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class GFALL_DTLinfina
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GFALL_DTLinfina))
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPreis = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPvkSOLbrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.txtKontakt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADsube = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGFbemerkung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtGFeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGFeinheitennr = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtADNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtGFkategorie = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKategorie = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFgfvorlagenr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblGFgfvorlagenr = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGFbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGFdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblGFgfnummer = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtGFAjournal = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtGFAstoreid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtGFApgm = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtGFAvorlage = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtGFAart = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtGFlink = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtGFstatus = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtGFsortierung = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblGFsortierung = New Infragistics.Win.Misc.UltraLabel()
        Me.ExportGrid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.TxtXXXbenutzer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGFwvdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFwvdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblGFloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGFaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGFaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGFerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGFeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGFeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdWVcreate = New Infragistics.Win.Misc.UltraButton()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE = New System.Windows.Forms.MenuItem()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkADdsgvo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.Dokument_Anhänge = New GUI.Dokument_Anhänge()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtPreis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKontakt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtADNR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFkategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFgfvorlagenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFAjournal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFAstoreid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFApgm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFAvorlage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFAart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFlink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFsortierung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXbenutzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFwvdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        CType(Me.chkADdsgvo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkADdsgvo)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.txtPreis)
        Me.TabPage1.Controls.Add(Me.lblTOPvkSOLbrutto)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.txtKontakt)
        Me.TabPage1.Controls.Add(Me.lblADsube)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.TxtGFprojektnr)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.LblGFbemerkung)
        Me.TabPage1.Controls.Add(Me.TxtGFbemerkung)
        Me.TabPage1.Controls.Add(Me.TxtGFeinheitennr)
        Me.TabPage1.Controls.Add(Me.LblGFeinheitennr)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 464)
        '
        'UltraLabel2
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(277, 225)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(29, 20)
        Me.UltraLabel2.TabIndex = 110
        Me.UltraLabel2.Text = "EUR"
        '
        'txtPreis
        '
        Me.txtPreis.AutoSize = False
        Me.txtPreis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtPreis.Location = New System.Drawing.Point(176, 225)
        Me.txtPreis.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtPreis.Name = "txtPreis"
        Me.txtPreis.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtPreis.PromptChar = " "c
        Me.txtPreis.Size = New System.Drawing.Size(95, 20)
        Me.txtPreis.TabIndex = 1
        Me.txtPreis.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblTOPvkSOLbrutto
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblTOPvkSOLbrutto.Appearance = Appearance2
        Me.lblTOPvkSOLbrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPvkSOLbrutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPvkSOLbrutto.Location = New System.Drawing.Point(9, 225)
        Me.lblTOPvkSOLbrutto.Name = "lblTOPvkSOLbrutto"
        Me.lblTOPvkSOLbrutto.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPvkSOLbrutto.TabIndex = 109
        Me.lblTOPvkSOLbrutto.Text = "VK-Preis Portal"
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(103, 79)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 107
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "ändern"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtKontakt
        '
        Me.txtKontakt.AcceptsReturn = True
        Me.txtKontakt.AcceptsTab = True
        Me.txtKontakt.AlwaysInEditMode = True
        Me.txtKontakt.AutoSize = False
        Me.txtKontakt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtKontakt.Location = New System.Drawing.Point(176, 79)
        Me.txtKontakt.Multiline = True
        Me.txtKontakt.Name = "txtKontakt"
        Me.txtKontakt.ShowOverflowIndicator = True
        Me.txtKontakt.Size = New System.Drawing.Size(500, 105)
        Me.txtKontakt.TabIndex = 2
        Me.txtKontakt.TabStop = False
        Me.txtKontakt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblADsube
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblADsube.Appearance = Appearance3
        Me.lblADsube.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADsube.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADsube.Location = New System.Drawing.Point(9, 79)
        Me.lblADsube.Name = "lblADsube"
        Me.lblADsube.Size = New System.Drawing.Size(160, 20)
        Me.lblADsube.TabIndex = 84
        Me.lblADsube.Text = "Kontakt"
        '
        'txtPJNAME
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance4
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(315, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 30
        Me.txtPJNAME.UseMnemonic = False
        '
        'TxtGFprojektnr
        '
        Me.TxtGFprojektnr.AutoSize = False
        Me.TxtGFprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGFprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtGFprojektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtGFprojektnr.Name = "TxtGFprojektnr"
        Me.TxtGFprojektnr.Nullable = True
        Me.TxtGFprojektnr.NullText = "0"
        Me.TxtGFprojektnr.PromptChar = " "c
        Me.TxtGFprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.TxtGFprojektnr.TabIndex = 0
        Me.TxtGFprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtGFprojektnr.TabStop = False
        '
        'UltraLabel1
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance5
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 11
        Me.UltraLabel1.Text = "Projekt"
        '
        'LblGFbemerkung
        '
        Me.LblGFbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFbemerkung.Location = New System.Drawing.Point(9, 259)
        Me.LblGFbemerkung.Name = "LblGFbemerkung"
        Me.LblGFbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.LblGFbemerkung.TabIndex = 1
        Me.LblGFbemerkung.Text = "Anmerkungen"
        '
        'TxtGFbemerkung
        '
        Me.TxtGFbemerkung.AcceptsReturn = True
        Me.TxtGFbemerkung.AcceptsTab = True
        Me.TxtGFbemerkung.AlwaysInEditMode = True
        Me.TxtGFbemerkung.AutoSize = False
        Me.TxtGFbemerkung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGFbemerkung.Location = New System.Drawing.Point(176, 259)
        Me.TxtGFbemerkung.Multiline = True
        Me.TxtGFbemerkung.Name = "TxtGFbemerkung"
        Me.TxtGFbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtGFbemerkung.ShowOverflowIndicator = True
        Me.TxtGFbemerkung.Size = New System.Drawing.Size(500, 151)
        Me.TxtGFbemerkung.TabIndex = 0
        '
        'TxtGFeinheitennr
        '
        Me.TxtGFeinheitennr.AutoSize = False
        Me.TxtGFeinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGFeinheitennr.Location = New System.Drawing.Point(176, 42)
        Me.TxtGFeinheitennr.MaxLength = 10
        Me.TxtGFeinheitennr.Name = "TxtGFeinheitennr"
        Me.TxtGFeinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.TxtGFeinheitennr.TabIndex = 1
        Me.TxtGFeinheitennr.TabStop = False
        '
        'LblGFeinheitennr
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblGFeinheitennr.Appearance = Appearance6
        Me.LblGFeinheitennr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFeinheitennr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFeinheitennr.Location = New System.Drawing.Point(9, 42)
        Me.LblGFeinheitennr.Name = "LblGFeinheitennr"
        Me.LblGFeinheitennr.Size = New System.Drawing.Size(160, 20)
        Me.LblGFeinheitennr.TabIndex = 81
        Me.LblGFeinheitennr.Text = "Einheitennummer"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Dokument_Anhänge)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 464)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.txtADNR)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGFkategorie)
        Me.UltraTabPageControl1.Controls.Add(Me.lblKategorie)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtGFgfvorlagenr)
        Me.UltraTabPageControl1.Controls.Add(Me.LblGFgfvorlagenr)
        Me.UltraTabPageControl1.Controls.Add(Me.LblGFbezeichnung)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtGFbezeichnung)
        Me.UltraTabPageControl1.Controls.Add(Me.LblGFdatum)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtGFdatum)
        Me.UltraTabPageControl1.Controls.Add(Me.LblGFgfnummer)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtGFgfnummer)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGFAjournal)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGFAstoreid)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGFApgm)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGFAvorlage)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGFAart)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGFlink)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGFstatus)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtGFsortierung)
        Me.UltraTabPageControl1.Controls.Add(Me.LblGFsortierung)
        Me.UltraTabPageControl1.Controls.Add(Me.ExportGrid)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtXXXbenutzer)
        Me.UltraTabPageControl1.Controls.Add(Me.LblGFwvdatum)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtGFwvdatum)
        Me.UltraTabPageControl1.Controls.Add(Me.LblGFloek)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtGFloek)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 464)
        '
        'txtADNR
        '
        Me.txtADNR.AutoSize = False
        Me.txtADNR.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtADNR.Location = New System.Drawing.Point(111, 190)
        Me.txtADNR.MaskInput = "nnnnnnn"
        Me.txtADNR.Name = "txtADNR"
        Me.txtADNR.PromptChar = " "c
        Me.txtADNR.Size = New System.Drawing.Size(66, 20)
        Me.txtADNR.TabIndex = 86
        Me.txtADNR.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGFkategorie
        '
        Me.txtGFkategorie.AutoSize = False
        Me.txtGFkategorie.DisplayMember = "CodeText"
        Me.txtGFkategorie.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGFkategorie.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtGFkategorie.LimitToList = True
        Me.txtGFkategorie.Location = New System.Drawing.Point(202, 421)
        Me.txtGFkategorie.MaxDropDownItems = 30
        Me.txtGFkategorie.MaxLength = 3
        Me.txtGFkategorie.Name = "txtGFkategorie"
        Me.txtGFkategorie.Size = New System.Drawing.Size(320, 20)
        Me.txtGFkategorie.TabIndex = 84
        Me.txtGFkategorie.ValueMember = "Code"
        Me.txtGFkategorie.Visible = False
        '
        'lblKategorie
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblKategorie.Appearance = Appearance7
        Me.lblKategorie.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKategorie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKategorie.Location = New System.Drawing.Point(35, 421)
        Me.lblKategorie.Name = "lblKategorie"
        Me.lblKategorie.Size = New System.Drawing.Size(160, 20)
        Me.lblKategorie.TabIndex = 85
        Me.lblKategorie.Text = "Kategorie / Klasse"
        Me.lblKategorie.Visible = False
        '
        'TxtGFgfvorlagenr
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Me.TxtGFgfvorlagenr.Appearance = Appearance8
        Me.TxtGFgfvorlagenr.AutoSize = False
        Me.TxtGFgfvorlagenr.BackColor = System.Drawing.Color.White
        Me.TxtGFgfvorlagenr.DisplayMember = "Bezeichnung"
        Me.TxtGFgfvorlagenr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGFgfvorlagenr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.TxtGFgfvorlagenr.Location = New System.Drawing.Point(202, 324)
        Me.TxtGFgfvorlagenr.MaxDropDownItems = 30
        Me.TxtGFgfvorlagenr.Name = "TxtGFgfvorlagenr"
        Me.TxtGFgfvorlagenr.Size = New System.Drawing.Size(320, 20)
        Me.TxtGFgfvorlagenr.TabIndex = 34
        Me.TxtGFgfvorlagenr.ValueMember = "Vorlage"
        '
        'LblGFgfvorlagenr
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblGFgfvorlagenr.Appearance = Appearance9
        Me.LblGFgfvorlagenr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFgfvorlagenr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFgfvorlagenr.Location = New System.Drawing.Point(35, 324)
        Me.LblGFgfvorlagenr.Name = "LblGFgfvorlagenr"
        Me.LblGFgfvorlagenr.Size = New System.Drawing.Size(160, 20)
        Me.LblGFgfvorlagenr.TabIndex = 31
        Me.LblGFgfvorlagenr.Text = "Vorlage"
        '
        'LblGFbezeichnung
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblGFbezeichnung.Appearance = Appearance10
        Me.LblGFbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFbezeichnung.Location = New System.Drawing.Point(35, 355)
        Me.LblGFbezeichnung.Name = "LblGFbezeichnung"
        Me.LblGFbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.LblGFbezeichnung.TabIndex = 32
        Me.LblGFbezeichnung.Text = "Bezeichnung"
        '
        'TxtGFbezeichnung
        '
        Me.TxtGFbezeichnung.AutoSize = False
        Me.TxtGFbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGFbezeichnung.Location = New System.Drawing.Point(202, 355)
        Me.TxtGFbezeichnung.MaxLength = 100
        Me.TxtGFbezeichnung.Name = "TxtGFbezeichnung"
        Me.TxtGFbezeichnung.Size = New System.Drawing.Size(500, 20)
        Me.TxtGFbezeichnung.TabIndex = 35
        '
        'LblGFdatum
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblGFdatum.Appearance = Appearance11
        Me.LblGFdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFdatum.Location = New System.Drawing.Point(35, 386)
        Me.LblGFdatum.Name = "LblGFdatum"
        Me.LblGFdatum.Size = New System.Drawing.Size(160, 20)
        Me.LblGFdatum.TabIndex = 33
        Me.LblGFdatum.Text = "Datum"
        '
        'TxtGFdatum
        '
        Me.TxtGFdatum.AutoSize = False
        Me.TxtGFdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtGFdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGFdatum.Location = New System.Drawing.Point(202, 386)
        Me.TxtGFdatum.MaskInput = "{date}"
        Me.TxtGFdatum.Name = "TxtGFdatum"
        Me.TxtGFdatum.Size = New System.Drawing.Size(95, 20)
        Me.TxtGFdatum.TabIndex = 36
        Me.TxtGFdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtGFdatum.Value = Nothing
        '
        'LblGFgfnummer
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblGFgfnummer.Appearance = Appearance12
        Me.LblGFgfnummer.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFgfnummer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFgfnummer.Location = New System.Drawing.Point(84, 136)
        Me.LblGFgfnummer.Name = "LblGFgfnummer"
        Me.LblGFgfnummer.Size = New System.Drawing.Size(160, 20)
        Me.LblGFgfnummer.TabIndex = 29
        Me.LblGFgfnummer.Text = "Geschäftsfall"
        '
        'TxtGFgfnummer
        '
        Me.TxtGFgfnummer.AutoSize = False
        Me.TxtGFgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGFgfnummer.Location = New System.Drawing.Point(251, 136)
        Me.TxtGFgfnummer.MaskInput = "nnnnnnn"
        Me.TxtGFgfnummer.Name = "TxtGFgfnummer"
        Me.TxtGFgfnummer.PromptChar = " "c
        Me.TxtGFgfnummer.Size = New System.Drawing.Size(66, 20)
        Me.TxtGFgfnummer.TabIndex = 30
        Me.TxtGFgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGFAjournal
        '
        Me.txtGFAjournal.AutoSize = False
        Me.txtGFAjournal.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGFAjournal.Location = New System.Drawing.Point(598, 134)
        Me.txtGFAjournal.MaskInput = "nnnnnnn"
        Me.txtGFAjournal.Name = "txtGFAjournal"
        Me.txtGFAjournal.PromptChar = " "c
        Me.txtGFAjournal.Size = New System.Drawing.Size(66, 20)
        Me.txtGFAjournal.TabIndex = 28
        Me.txtGFAjournal.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGFAstoreid
        '
        Me.txtGFAstoreid.AutoSize = False
        Me.txtGFAstoreid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGFAstoreid.Location = New System.Drawing.Point(598, 108)
        Me.txtGFAstoreid.MaskInput = "nnnnnnn"
        Me.txtGFAstoreid.Name = "txtGFAstoreid"
        Me.txtGFAstoreid.PromptChar = " "c
        Me.txtGFAstoreid.Size = New System.Drawing.Size(66, 20)
        Me.txtGFAstoreid.TabIndex = 27
        Me.txtGFAstoreid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGFApgm
        '
        Me.txtGFApgm.AutoSize = False
        Me.txtGFApgm.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGFApgm.Location = New System.Drawing.Point(598, 83)
        Me.txtGFApgm.MaxLength = 1
        Me.txtGFApgm.Name = "txtGFApgm"
        Me.txtGFApgm.Size = New System.Drawing.Size(98, 20)
        Me.txtGFApgm.TabIndex = 26
        Me.txtGFApgm.Visible = False
        '
        'txtGFAvorlage
        '
        Me.txtGFAvorlage.AutoSize = False
        Me.txtGFAvorlage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGFAvorlage.Location = New System.Drawing.Point(598, 57)
        Me.txtGFAvorlage.MaxLength = 1
        Me.txtGFAvorlage.Name = "txtGFAvorlage"
        Me.txtGFAvorlage.Size = New System.Drawing.Size(98, 20)
        Me.txtGFAvorlage.TabIndex = 25
        Me.txtGFAvorlage.Visible = False
        '
        'txtGFAart
        '
        Me.txtGFAart.AutoSize = False
        Me.txtGFAart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGFAart.Location = New System.Drawing.Point(598, 31)
        Me.txtGFAart.MaxLength = 1
        Me.txtGFAart.Name = "txtGFAart"
        Me.txtGFAart.Size = New System.Drawing.Size(98, 20)
        Me.txtGFAart.TabIndex = 24
        Me.txtGFAart.Visible = False
        '
        'txtGFlink
        '
        Me.txtGFlink.AutoSize = False
        Me.txtGFlink.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGFlink.Location = New System.Drawing.Point(455, 94)
        Me.txtGFlink.MaxLength = 1
        Me.txtGFlink.Name = "txtGFlink"
        Me.txtGFlink.Size = New System.Drawing.Size(98, 20)
        Me.txtGFlink.TabIndex = 23
        Me.txtGFlink.Visible = False
        '
        'txtGFstatus
        '
        Me.txtGFstatus.AutoSize = False
        Me.txtGFstatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGFstatus.Location = New System.Drawing.Point(455, 128)
        Me.txtGFstatus.MaxLength = 1
        Me.txtGFstatus.Name = "txtGFstatus"
        Me.txtGFstatus.Size = New System.Drawing.Size(98, 20)
        Me.txtGFstatus.TabIndex = 22
        Me.txtGFstatus.Visible = False
        '
        'TxtGFsortierung
        '
        Me.TxtGFsortierung.AutoSize = False
        Me.TxtGFsortierung.DisplayMember = "CodeText"
        Me.TxtGFsortierung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGFsortierung.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.TxtGFsortierung.LimitToList = True
        Me.TxtGFsortierung.Location = New System.Drawing.Point(310, 298)
        Me.TxtGFsortierung.MaxLength = 3
        Me.TxtGFsortierung.Name = "TxtGFsortierung"
        Me.TxtGFsortierung.Size = New System.Drawing.Size(320, 20)
        Me.TxtGFsortierung.TabIndex = 21
        Me.TxtGFsortierung.ValueMember = "Code"
        '
        'LblGFsortierung
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblGFsortierung.Appearance = Appearance13
        Me.LblGFsortierung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFsortierung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFsortierung.Location = New System.Drawing.Point(143, 298)
        Me.LblGFsortierung.Name = "LblGFsortierung"
        Me.LblGFsortierung.Size = New System.Drawing.Size(160, 20)
        Me.LblGFsortierung.TabIndex = 20
        Me.LblGFsortierung.Text = "Sortierung"
        '
        'ExportGrid
        '
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ExportGrid.DisplayLayout.Appearance = Appearance14
        Me.ExportGrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ExportGrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance15.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.ExportGrid.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ExportGrid.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance16
        Me.ExportGrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ExportGrid.DisplayLayout.GroupByBox.Hidden = True
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance17.BackColor2 = System.Drawing.SystemColors.Control
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ExportGrid.DisplayLayout.GroupByBox.PromptAppearance = Appearance17
        Me.ExportGrid.DisplayLayout.MaxColScrollRegions = 1
        Me.ExportGrid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Me.ExportGrid.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Highlight
        Appearance19.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ExportGrid.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.ExportGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ExportGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ExportGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.ExportGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ExportGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ExportGrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.ExportGrid.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ExportGrid.DisplayLayout.Override.CellAppearance = Appearance21
        Me.ExportGrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ExportGrid.DisplayLayout.Override.CellPadding = 0
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.ExportGrid.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.Highlight
        Appearance23.BackColor2 = System.Drawing.SystemColors.Window
        Appearance23.FontData.Name = "Verdana"
        Appearance23.TextHAlignAsString = "Left"
        Me.ExportGrid.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.ExportGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ExportGrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ExportGrid.DisplayLayout.Override.HotTrackRowAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Appearance25.FontData.Name = "Verdana"
        Me.ExportGrid.DisplayLayout.Override.RowAppearance = Appearance25
        Me.ExportGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.Highlight
        Me.ExportGrid.DisplayLayout.Override.SelectedCellAppearance = Appearance26
        Me.ExportGrid.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ExportGrid.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ExportGrid.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ExportGrid.DisplayLayout.Override.TemplateAddRowAppearance = Appearance27
        Me.ExportGrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ExportGrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ExportGrid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ExportGrid.Location = New System.Drawing.Point(84, 59)
        Me.ExportGrid.Name = "ExportGrid"
        Me.ExportGrid.Size = New System.Drawing.Size(239, 55)
        Me.ExportGrid.TabIndex = 19
        Me.ExportGrid.Text = "Pseudo für Export in Excel"
        '
        'TxtXXXbenutzer
        '
        Me.TxtXXXbenutzer.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.TxtXXXbenutzer.ButtonsRight.Add(EditorButton1)
        Me.TxtXXXbenutzer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtXXXbenutzer.Location = New System.Drawing.Point(420, 272)
        Me.TxtXXXbenutzer.MaxLength = 25
        Me.TxtXXXbenutzer.Name = "TxtXXXbenutzer"
        Me.TxtXXXbenutzer.Size = New System.Drawing.Size(150, 20)
        Me.TxtXXXbenutzer.TabIndex = 18
        '
        'LblGFwvdatum
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.LblGFwvdatum.Appearance = Appearance28
        Me.LblGFwvdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFwvdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFwvdatum.Location = New System.Drawing.Point(143, 272)
        Me.LblGFwvdatum.Name = "LblGFwvdatum"
        Me.LblGFwvdatum.Size = New System.Drawing.Size(160, 20)
        Me.LblGFwvdatum.TabIndex = 16
        Me.LblGFwvdatum.Text = "Wiedervorlage / Benutzer"
        '
        'TxtGFwvdatum
        '
        Me.TxtGFwvdatum.AutoSize = False
        Me.TxtGFwvdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtGFwvdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGFwvdatum.Location = New System.Drawing.Point(310, 272)
        Me.TxtGFwvdatum.MaskInput = "{date}"
        Me.TxtGFwvdatum.Name = "TxtGFwvdatum"
        Me.TxtGFwvdatum.Size = New System.Drawing.Size(95, 20)
        Me.TxtGFwvdatum.TabIndex = 17
        Me.TxtGFwvdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtGFwvdatum.Value = Nothing
        '
        'LblGFloek
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.LblGFloek.Appearance = Appearance29
        Me.LblGFloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFloek.Location = New System.Drawing.Point(240, 223)
        Me.LblGFloek.Name = "LblGFloek"
        Me.LblGFloek.Size = New System.Drawing.Size(160, 20)
        Me.LblGFloek.TabIndex = 10
        Me.LblGFloek.Text = "Löschkennzeichen"
        Me.LblGFloek.Visible = False
        '
        'TxtGFloek
        '
        Me.TxtGFloek.AutoSize = False
        Me.TxtGFloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGFloek.Location = New System.Drawing.Point(407, 223)
        Me.TxtGFloek.MaxLength = 1
        Me.TxtGFloek.Name = "TxtGFloek"
        Me.TxtGFloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtGFloek.TabIndex = 11
        Me.TxtGFloek.Visible = False
        '
        'LblGFaeda
        '
        Appearance30.ForeColor = System.Drawing.Color.Gray
        Appearance30.TextVAlignAsString = "Middle"
        Me.LblGFaeda.Appearance = Appearance30
        Me.LblGFaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFaeda.Location = New System.Drawing.Point(239, 576)
        Me.LblGFaeda.Name = "LblGFaeda"
        Me.LblGFaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblGFaeda.TabIndex = 131
        Me.LblGFaeda.Text = "am"
        '
        'LblGFaeuser
        '
        Appearance31.ForeColor = System.Drawing.Color.Gray
        Appearance31.TextVAlignAsString = "Middle"
        Me.LblGFaeuser.Appearance = Appearance31
        Me.LblGFaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFaeuser.Location = New System.Drawing.Point(21, 576)
        Me.LblGFaeuser.Name = "LblGFaeuser"
        Me.LblGFaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblGFaeuser.TabIndex = 130
        Me.LblGFaeuser.Text = "geändert von"
        '
        'LblGFerda
        '
        Appearance32.ForeColor = System.Drawing.Color.Gray
        Appearance32.TextVAlignAsString = "Middle"
        Me.LblGFerda.Appearance = Appearance32
        Me.LblGFerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFerda.Location = New System.Drawing.Point(239, 562)
        Me.LblGFerda.Name = "LblGFerda"
        Me.LblGFerda.Size = New System.Drawing.Size(24, 16)
        Me.LblGFerda.TabIndex = 128
        Me.LblGFerda.Text = "am"
        '
        'lblGFeruser
        '
        Appearance33.ForeColor = System.Drawing.Color.Gray
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblGFeruser.Appearance = Appearance33
        Me.lblGFeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGFeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGFeruser.Location = New System.Drawing.Point(21, 562)
        Me.lblGFeruser.Name = "lblGFeruser"
        Me.lblGFeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblGFeruser.TabIndex = 1000
        Me.lblGFeruser.Text = "erstellt von"
        '
        'TxtGFaeda
        '
        Appearance34.ForeColor = System.Drawing.Color.Gray
        Appearance34.TextVAlignAsString = "Middle"
        Me.TxtGFaeda.Appearance = Appearance34
        Me.TxtGFaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGFaeda.Location = New System.Drawing.Point(267, 576)
        Me.TxtGFaeda.Name = "TxtGFaeda"
        Me.TxtGFaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGFaeda.TabIndex = 133
        '
        'TxtGFaeuser
        '
        Appearance35.ForeColor = System.Drawing.Color.Gray
        Appearance35.TextVAlignAsString = "Middle"
        Me.TxtGFaeuser.Appearance = Appearance35
        Me.TxtGFaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGFaeuser.Location = New System.Drawing.Point(101, 576)
        Me.TxtGFaeuser.Name = "TxtGFaeuser"
        Me.TxtGFaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtGFaeuser.TabIndex = 132
        '
        'TxtGFerda
        '
        Appearance36.ForeColor = System.Drawing.Color.Gray
        Appearance36.TextVAlignAsString = "Middle"
        Me.TxtGFerda.Appearance = Appearance36
        Me.TxtGFerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGFerda.Location = New System.Drawing.Point(267, 562)
        Me.TxtGFerda.Name = "TxtGFerda"
        Me.TxtGFerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGFerda.TabIndex = 129
        '
        'txtGFeruser
        '
        Appearance37.ForeColor = System.Drawing.Color.Gray
        Appearance37.TextVAlignAsString = "Middle"
        Me.txtGFeruser.Appearance = Appearance37
        Me.txtGFeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGFeruser.Location = New System.Drawing.Point(101, 562)
        Me.txtGFeruser.Name = "txtGFeruser"
        Me.txtGFeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtGFeruser.TabIndex = 128
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance38.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance38.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpHeader.Appearance = Appearance38
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded4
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
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance39
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(536, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Lead-Meldung INFINA"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance40.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance40.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpBottom.Appearance = Appearance40
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded4
        Me.grpBottom.Controls.Add(Me.cmdWVcreate)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 594)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdWVcreate
        '
        Me.cmdWVcreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance42.Image = resources.GetObject("Appearance42.Image")
        Me.cmdWVcreate.Appearance = Appearance42
        Me.cmdWVcreate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdWVcreate.Location = New System.Drawing.Point(23, 8)
        Me.cmdWVcreate.Name = "cmdWVcreate"
        Me.cmdWVcreate.Size = New System.Drawing.Size(120, 24)
        Me.cmdWVcreate.TabIndex = 99
        Me.cmdWVcreate.TabStop = False
        Me.cmdWVcreate.Text = "Wiedervorlage"
        Me.cmdWVcreate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdWVcreate.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance43.Image = resources.GetObject("Appearance43.Image")
        Me.cmdExit.Appearance = Appearance43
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
        Appearance44.Image = resources.GetObject("Appearance44.Image")
        Me.cmdOK.Appearance = Appearance44
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdOK.Location = New System.Drawing.Point(473, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(119, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Daten senden"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Appearance45.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance45.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance45.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance46.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance46.BorderColor = System.Drawing.Color.Transparent
        Appearance46.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance46
        Appearance47.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance47.BackColor2 = System.Drawing.SystemColors.Window
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance47.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance47.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance47
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance48.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance48
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 485)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.StateButtons
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "GF"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Lead"
        UltraTab2.Key = "Anlagen"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Anlagen"
        UltraTab2.Visible = False
        UltraTab3.Key = "unsichtbar"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "unsichtbar"
        UltraTab3.Visible = False
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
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
        'UltraLabel3
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance49
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 194)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 111
        Me.UltraLabel3.Text = "DSGVO-Info erhalten"
        '
        'chkADdsgvo
        '
        Me.chkADdsgvo.BackColor = System.Drawing.Color.Transparent
        Me.chkADdsgvo.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkADdsgvo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.chkADdsgvo.Location = New System.Drawing.Point(176, 194)
        Me.chkADdsgvo.Name = "chkADdsgvo"
        Me.chkADdsgvo.Size = New System.Drawing.Size(29, 20)
        Me.chkADdsgvo.TabIndex = 143
        Me.chkADdsgvo.TabStop = False
        '
        'Dokument_Anhänge
        '
        Me.Dokument_Anhänge.AllowDrop = True
        Me.Dokument_Anhänge.AutoScroll = True
        Me.Dokument_Anhänge.BackColor = System.Drawing.Color.White
        Me.Dokument_Anhänge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dokument_Anhänge.Location = New System.Drawing.Point(9, 16)
        Me.Dokument_Anhänge.Name = "Dokument_Anhänge"
        Me.Dokument_Anhänge.Size = New System.Drawing.Size(695, 437)
        Me.Dokument_Anhänge.TabIndex = 0
        '
        'GFALL_DTLinfina
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblGFaeda)
        Me.Controls.Add(Me.TxtGFaeda)
        Me.Controls.Add(Me.LblGFaeuser)
        Me.Controls.Add(Me.TxtGFaeuser)
        Me.Controls.Add(Me.LblGFerda)
        Me.Controls.Add(Me.TxtGFerda)
        Me.Controls.Add(Me.lblGFeruser)
        Me.Controls.Add(Me.txtGFeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "GFALL_DTLinfina"
        Me.Size = New System.Drawing.Size(735, 633)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtPreis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKontakt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.txtADNR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFkategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFgfvorlagenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFAjournal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFAstoreid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFApgm, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFAvorlage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFAart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFlink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFsortierung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXbenutzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFwvdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        CType(Me.chkADdsgvo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraGridExcelExporter1 As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtGFstatus As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtGFlink As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtGFAjournal As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGFAstoreid As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtGFApgm As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtGFAvorlage As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtGFAart As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGFbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGFaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGFaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGFerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGFeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGFeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LblGFloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtXXXbenutzer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGFwvdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFwvdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents cmdWVcreate As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ExportGrid As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents TxtGFeinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGFeinheitennr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFsortierung As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblGFsortierung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Dokument_Anhänge As GUI.Dokument_Anhänge
    Friend WithEvents context_Code As System.Windows.Forms.ContextMenu
    Friend WithEvents cmd_CODE As System.Windows.Forms.MenuItem
    Friend WithEvents lblADsube As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKontakt As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtGFkategorie As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblKategorie As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFgfvorlagenr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblGFgfvorlagenr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGFbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGFdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblGFgfnummer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFgfnummer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPreis As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblTOPvkSOLbrutto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtADNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkADdsgvo As Infragistics.Win.UltraWinEditors.UltraCheckEditor
End Class
