Partial Class GFALL_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GFALL_DTL))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("M")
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
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtGFvertraulich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtGFklasse = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblFUERbenutzer = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxFUERbenutzer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cmdPDFsend = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBEkv = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGFkategorie = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKategorie = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.Gfall_vtl_LST_GFVgfnummer2 = New GUI.Gfall_vtl_LST_GFVgfnummer()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFgfvorlagenr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmdExecute = New Infragistics.Win.Misc.UltraButton()
        Me.LblGFgfnummer = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGFgfvorlagenr = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGFbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGFbemerkung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGFdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.TxtGFeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtGFerposnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGFeinheitennr = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGFkvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGFerposnr = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGFwvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGFmangelId = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblGFmangelId = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGFmvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtGFkvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtGFwvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblGFmvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Dokument_Anhänge = New GUI.Dokument_Anhänge()
        Me.TabPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TabPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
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
        Me.cmdPrint = New Infragistics.Win.Misc.UltraButton()
        Me.cmdWVcreate = New Infragistics.Win.Misc.UltraButton()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE = New System.Windows.Forms.MenuItem()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtGFvertraulich, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFklasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxFUERbenutzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFkategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFgfvorlagenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFerposnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFmangelId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFmvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFkvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFwvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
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
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtGFvertraulich)
        Me.TabPage1.Controls.Add(Me.txtGFklasse)
        Me.TabPage1.Controls.Add(Me.UltraLabel4)
        Me.TabPage1.Controls.Add(Me.lblFUERbenutzer)
        Me.TabPage1.Controls.Add(Me.xxxFUERbenutzer)
        Me.TabPage1.Controls.Add(Me.cmdPDFsend)
        Me.TabPage1.Controls.Add(Me.txtSUBEkv)
        Me.TabPage1.Controls.Add(Me.txtGFkategorie)
        Me.TabPage1.Controls.Add(Me.lblKategorie)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.Gfall_vtl_LST_GFVgfnummer2)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.TxtGFprojektnr)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.TxtGFgfvorlagenr)
        Me.TabPage1.Controls.Add(Me.cmdExecute)
        Me.TabPage1.Controls.Add(Me.LblGFgfnummer)
        Me.TabPage1.Controls.Add(Me.TxtGFgfnummer)
        Me.TabPage1.Controls.Add(Me.LblGFgfvorlagenr)
        Me.TabPage1.Controls.Add(Me.LblGFbezeichnung)
        Me.TabPage1.Controls.Add(Me.TxtGFbezeichnung)
        Me.TabPage1.Controls.Add(Me.LblGFbemerkung)
        Me.TabPage1.Controls.Add(Me.TxtGFbemerkung)
        Me.TabPage1.Controls.Add(Me.LblGFdatum)
        Me.TabPage1.Controls.Add(Me.TxtGFdatum)
        Me.TabPage1.Controls.Add(Me.TxtGFeinheitennr)
        Me.TabPage1.Controls.Add(Me.txtGFerposnr)
        Me.TabPage1.Controls.Add(Me.LblGFeinheitennr)
        Me.TabPage1.Controls.Add(Me.LblGFkvertragsnr)
        Me.TabPage1.Controls.Add(Me.lblGFerposnr)
        Me.TabPage1.Controls.Add(Me.LblGFwvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtGFmangelId)
        Me.TabPage1.Controls.Add(Me.lblGFmangelId)
        Me.TabPage1.Controls.Add(Me.txtGFmvertragsnr)
        Me.TabPage1.Controls.Add(Me.TxtGFkvertragsnr)
        Me.TabPage1.Controls.Add(Me.TxtGFwvertragsnr)
        Me.TabPage1.Controls.Add(Me.lblGFmvertragsnr)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 564)
        '
        'txtGFvertraulich
        '
        Me.txtGFvertraulich.AutoSize = False
        Me.txtGFvertraulich.DisplayMember = "CodeText"
        Me.txtGFvertraulich.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtGFvertraulich.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtGFvertraulich.LimitToList = True
        Me.txtGFvertraulich.Location = New System.Drawing.Point(596, 16)
        Me.txtGFvertraulich.MaxLength = 3
        Me.txtGFvertraulich.Name = "txtGFvertraulich"
        Me.txtGFvertraulich.Size = New System.Drawing.Size(80, 20)
        Me.txtGFvertraulich.TabIndex = 201
        Me.txtGFvertraulich.TabStop = False
        Me.txtGFvertraulich.ValueMember = "Code"
        '
        'txtGFklasse
        '
        Me.txtGFklasse.AutoSize = False
        Me.txtGFklasse.DisplayMember = "CodeText"
        Me.txtGFklasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtGFklasse.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtGFklasse.LimitToList = True
        Me.txtGFklasse.Location = New System.Drawing.Point(520, 42)
        Me.txtGFklasse.MaxDropDownItems = 30
        Me.txtGFklasse.MaxLength = 3
        Me.txtGFklasse.Name = "txtGFklasse"
        Me.txtGFklasse.Size = New System.Drawing.Size(156, 20)
        Me.txtGFklasse.TabIndex = 200
        Me.txtGFklasse.TabStop = False
        Me.txtGFklasse.ValueMember = "Code"
        '
        'UltraLabel4
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance1
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(520, 16)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(75, 20)
        Me.UltraLabel4.TabIndex = 83
        Me.UltraLabel4.Text = "Vertraulich?"
        '
        'lblFUERbenutzer
        '
        Appearance2.TextHAlignAsString = "Left"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblFUERbenutzer.Appearance = Appearance2
        Me.lblFUERbenutzer.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblFUERbenutzer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFUERbenutzer.Location = New System.Drawing.Point(246, 16)
        Me.lblFUERbenutzer.Name = "lblFUERbenutzer"
        Me.lblFUERbenutzer.Size = New System.Drawing.Size(94, 20)
        Me.lblFUERbenutzer.TabIndex = 75
        Me.lblFUERbenutzer.Text = "im Namen von"
        '
        'xxxFUERbenutzer
        '
        Me.xxxFUERbenutzer.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.xxxFUERbenutzer.ButtonsRight.Add(EditorButton1)
        Me.xxxFUERbenutzer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.xxxFUERbenutzer.Location = New System.Drawing.Point(340, 16)
        Me.xxxFUERbenutzer.MaxLength = 25
        Me.xxxFUERbenutzer.Name = "xxxFUERbenutzer"
        Me.xxxFUERbenutzer.Size = New System.Drawing.Size(156, 20)
        Me.xxxFUERbenutzer.TabIndex = 74
        Me.xxxFUERbenutzer.TabStop = False
        '
        'cmdPDFsend
        '
        Me.cmdPDFsend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.cmdPDFsend.Appearance = Appearance3
        Me.cmdPDFsend.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdPDFsend.Location = New System.Drawing.Point(451, 532)
        Me.cmdPDFsend.Name = "cmdPDFsend"
        Me.cmdPDFsend.Size = New System.Drawing.Size(142, 24)
        Me.cmdPDFsend.TabIndex = 50
        Me.cmdPDFsend.Text = "als PDF versenden"
        Me.cmdPDFsend.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBEkv
        '
        Me.txtSUBEkv.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEkv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEkv.Location = New System.Drawing.Point(301, 288)
        Me.txtSUBEkv.Name = "txtSUBEkv"
        Me.txtSUBEkv.Size = New System.Drawing.Size(360, 30)
        Me.txtSUBEkv.TabIndex = 70
        Me.txtSUBEkv.UseMnemonic = False
        '
        'txtGFkategorie
        '
        Me.txtGFkategorie.AutoSize = False
        Me.txtGFkategorie.DisplayMember = "CodeText"
        Me.txtGFkategorie.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtGFkategorie.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtGFkategorie.LimitToList = True
        Me.txtGFkategorie.Location = New System.Drawing.Point(176, 42)
        Me.txtGFkategorie.MaxDropDownItems = 30
        Me.txtGFkategorie.MaxLength = 3
        Me.txtGFkategorie.Name = "txtGFkategorie"
        Me.txtGFkategorie.Size = New System.Drawing.Size(320, 20)
        Me.txtGFkategorie.TabIndex = 2
        Me.txtGFkategorie.ValueMember = "Code"
        '
        'lblKategorie
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblKategorie.Appearance = Appearance4
        Me.lblKategorie.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKategorie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKategorie.Location = New System.Drawing.Point(9, 42)
        Me.lblKategorie.Name = "lblKategorie"
        Me.lblKategorie.Size = New System.Drawing.Size(160, 20)
        Me.lblKategorie.TabIndex = 35
        Me.lblKategorie.Text = "Kategorie / Klasse"
        '
        'UltraLabel2
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance5
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 320)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 32
        Me.UltraLabel2.Text = "Verteiler"
        '
        'Gfall_vtl_LST_GFVgfnummer2
        '
        Me.Gfall_vtl_LST_GFVgfnummer2.AutoScroll = True
        Me.Gfall_vtl_LST_GFVgfnummer2.BackColor = System.Drawing.Color.White
        Me.Gfall_vtl_LST_GFVgfnummer2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_vtl_LST_GFVgfnummer2.Location = New System.Drawing.Point(9, 340)
        Me.Gfall_vtl_LST_GFVgfnummer2.Name = "Gfall_vtl_LST_GFVgfnummer2"
        Me.Gfall_vtl_LST_GFVgfnummer2.Size = New System.Drawing.Size(687, 185)
        Me.Gfall_vtl_LST_GFVgfnummer2.TabIndex = 11
        Me.Gfall_vtl_LST_GFVgfnummer2.TabStop = False
        '
        'txtPJNAME
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance6
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(301, 236)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 30
        Me.txtPJNAME.UseMnemonic = False
        '
        'TxtGFprojektnr
        '
        Me.TxtGFprojektnr.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.TxtGFprojektnr.ButtonsRight.Add(EditorButton2)
        Me.TxtGFprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtGFprojektnr.Location = New System.Drawing.Point(176, 236)
        Me.TxtGFprojektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtGFprojektnr.Name = "TxtGFprojektnr"
        Me.TxtGFprojektnr.Nullable = True
        Me.TxtGFprojektnr.NullText = "0"
        Me.TxtGFprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtGFprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.TxtGFprojektnr.TabIndex = 8
        Me.TxtGFprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraLabel1
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 236)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 11
        Me.UltraLabel1.Text = "Projekt"
        '
        'TxtGFgfvorlagenr
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Me.TxtGFgfvorlagenr.Appearance = Appearance8
        Me.TxtGFgfvorlagenr.AutoSize = False
        Me.TxtGFgfvorlagenr.BackColor = System.Drawing.Color.White
        Me.TxtGFgfvorlagenr.DisplayMember = "Bezeichnung"
        Me.TxtGFgfvorlagenr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtGFgfvorlagenr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.TxtGFgfvorlagenr.Location = New System.Drawing.Point(176, 68)
        Me.TxtGFgfvorlagenr.MaxDropDownItems = 30
        Me.TxtGFgfvorlagenr.Name = "TxtGFgfvorlagenr"
        Me.TxtGFgfvorlagenr.Size = New System.Drawing.Size(320, 20)
        Me.TxtGFgfvorlagenr.TabIndex = 4
        Me.TxtGFgfvorlagenr.ValueMember = "Vorlage"
        '
        'cmdExecute
        '
        Me.cmdExecute.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExecute.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdExecute.Location = New System.Drawing.Point(601, 532)
        Me.cmdExecute.Name = "cmdExecute"
        Me.cmdExecute.Size = New System.Drawing.Size(95, 24)
        Me.cmdExecute.TabIndex = 51
        Me.cmdExecute.Text = "Wiederholen"
        Me.cmdExecute.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblGFgfnummer
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblGFgfnummer.Appearance = Appearance9
        Me.LblGFgfnummer.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFgfnummer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFgfnummer.Location = New System.Drawing.Point(9, 16)
        Me.LblGFgfnummer.Name = "LblGFgfnummer"
        Me.LblGFgfnummer.Size = New System.Drawing.Size(160, 20)
        Me.LblGFgfnummer.TabIndex = 1
        Me.LblGFgfnummer.Text = "Geschäftsfall"
        '
        'TxtGFgfnummer
        '
        Me.TxtGFgfnummer.AutoSize = False
        Me.TxtGFgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtGFgfnummer.Location = New System.Drawing.Point(176, 16)
        Me.TxtGFgfnummer.MaskInput = "nnnnnnn"
        Me.TxtGFgfnummer.Name = "TxtGFgfnummer"
        Me.TxtGFgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtGFgfnummer.Size = New System.Drawing.Size(66, 20)
        Me.TxtGFgfnummer.TabIndex = 1
        Me.TxtGFgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblGFgfvorlagenr
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblGFgfvorlagenr.Appearance = Appearance10
        Me.LblGFgfvorlagenr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFgfvorlagenr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFgfvorlagenr.Location = New System.Drawing.Point(9, 68)
        Me.LblGFgfvorlagenr.Name = "LblGFgfvorlagenr"
        Me.LblGFgfvorlagenr.Size = New System.Drawing.Size(160, 20)
        Me.LblGFgfvorlagenr.TabIndex = 1
        Me.LblGFgfvorlagenr.Text = "Vorlage"
        '
        'LblGFbezeichnung
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblGFbezeichnung.Appearance = Appearance11
        Me.LblGFbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFbezeichnung.Location = New System.Drawing.Point(9, 94)
        Me.LblGFbezeichnung.Name = "LblGFbezeichnung"
        Me.LblGFbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.LblGFbezeichnung.TabIndex = 1
        Me.LblGFbezeichnung.Text = "Bezeichnung"
        '
        'TxtGFbezeichnung
        '
        Me.TxtGFbezeichnung.AutoSize = False
        Me.TxtGFbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtGFbezeichnung.Location = New System.Drawing.Point(176, 94)
        Me.TxtGFbezeichnung.MaxLength = 100
        Me.TxtGFbezeichnung.Name = "TxtGFbezeichnung"
        Me.TxtGFbezeichnung.Size = New System.Drawing.Size(500, 20)
        Me.TxtGFbezeichnung.TabIndex = 5
        '
        'LblGFbemerkung
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblGFbemerkung.Appearance = Appearance12
        Me.LblGFbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFbemerkung.Location = New System.Drawing.Point(9, 146)
        Me.LblGFbemerkung.Name = "LblGFbemerkung"
        Me.LblGFbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.LblGFbemerkung.TabIndex = 1
        Me.LblGFbemerkung.Text = "Bemerkungen"
        '
        'TxtGFbemerkung
        '
        Me.TxtGFbemerkung.AcceptsReturn = True
        Me.TxtGFbemerkung.AcceptsTab = True
        Me.TxtGFbemerkung.AlwaysInEditMode = True
        Me.TxtGFbemerkung.AutoSize = False
        Me.TxtGFbemerkung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtGFbemerkung.Location = New System.Drawing.Point(176, 146)
        Me.TxtGFbemerkung.Multiline = True
        Me.TxtGFbemerkung.Name = "TxtGFbemerkung"
        Me.TxtGFbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtGFbemerkung.ShowOverflowIndicator = True
        Me.TxtGFbemerkung.Size = New System.Drawing.Size(500, 80)
        Me.TxtGFbemerkung.TabIndex = 7
        '
        'LblGFdatum
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblGFdatum.Appearance = Appearance13
        Me.LblGFdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFdatum.Location = New System.Drawing.Point(9, 120)
        Me.LblGFdatum.Name = "LblGFdatum"
        Me.LblGFdatum.Size = New System.Drawing.Size(160, 20)
        Me.LblGFdatum.TabIndex = 1
        Me.LblGFdatum.Text = "Datum"
        '
        'TxtGFdatum
        '
        Me.TxtGFdatum.AutoSize = False
        Me.TxtGFdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtGFdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtGFdatum.Location = New System.Drawing.Point(176, 120)
        Me.TxtGFdatum.MaskInput = "{date}"
        Me.TxtGFdatum.Name = "TxtGFdatum"
        Me.TxtGFdatum.Size = New System.Drawing.Size(95, 20)
        Me.TxtGFdatum.TabIndex = 6
        Me.TxtGFdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtGFdatum.Value = Nothing
        '
        'TxtGFeinheitennr
        '
        Me.TxtGFeinheitennr.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.TxtGFeinheitennr.ButtonsRight.Add(EditorButton3)
        Me.TxtGFeinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtGFeinheitennr.Location = New System.Drawing.Point(176, 262)
        Me.TxtGFeinheitennr.MaxLength = 10
        Me.TxtGFeinheitennr.Name = "TxtGFeinheitennr"
        Me.TxtGFeinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.TxtGFeinheitennr.TabIndex = 9
        '
        'txtGFerposnr
        '
        Me.txtGFerposnr.AutoSize = False
        Me.txtGFerposnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtGFerposnr.Enabled = False
        Me.txtGFerposnr.Location = New System.Drawing.Point(230, 288)
        Me.txtGFerposnr.MaskInput = "nnnnnn"
        Me.txtGFerposnr.Name = "txtGFerposnr"
        Me.txtGFerposnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGFerposnr.Size = New System.Drawing.Size(52, 20)
        Me.txtGFerposnr.TabIndex = 78
        Me.txtGFerposnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtGFerposnr.TabStop = False
        Me.txtGFerposnr.Visible = False
        '
        'LblGFeinheitennr
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblGFeinheitennr.Appearance = Appearance14
        Me.LblGFeinheitennr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFeinheitennr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFeinheitennr.Location = New System.Drawing.Point(9, 262)
        Me.LblGFeinheitennr.Name = "LblGFeinheitennr"
        Me.LblGFeinheitennr.Size = New System.Drawing.Size(160, 20)
        Me.LblGFeinheitennr.TabIndex = 81
        Me.LblGFeinheitennr.Text = "Einheitennummer"
        '
        'LblGFkvertragsnr
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.LblGFkvertragsnr.Appearance = Appearance15
        Me.LblGFkvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFkvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFkvertragsnr.Location = New System.Drawing.Point(9, 288)
        Me.LblGFkvertragsnr.Name = "LblGFkvertragsnr"
        Me.LblGFkvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.LblGFkvertragsnr.TabIndex = 36
        Me.LblGFkvertragsnr.Text = "Kaufvertrag"
        Me.LblGFkvertragsnr.Visible = False
        '
        'lblGFerposnr
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblGFerposnr.Appearance = Appearance16
        Me.lblGFerposnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGFerposnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGFerposnr.Location = New System.Drawing.Point(9, 288)
        Me.lblGFerposnr.Name = "lblGFerposnr"
        Me.lblGFerposnr.Size = New System.Drawing.Size(160, 20)
        Me.lblGFerposnr.TabIndex = 79
        Me.lblGFerposnr.Text = "Eingangsrechnung"
        Me.lblGFerposnr.Visible = False
        '
        'LblGFwvertragsnr
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.LblGFwvertragsnr.Appearance = Appearance17
        Me.LblGFwvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFwvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFwvertragsnr.Location = New System.Drawing.Point(9, 288)
        Me.LblGFwvertragsnr.Name = "LblGFwvertragsnr"
        Me.LblGFwvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.LblGFwvertragsnr.TabIndex = 77
        Me.LblGFwvertragsnr.Text = "Werkvertrag"
        Me.LblGFwvertragsnr.Visible = False
        '
        'txtGFmangelId
        '
        Me.txtGFmangelId.AutoSize = False
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        EditorButton5.Key = "M"
        EditorButton5.Text = "M"
        EditorButton5.Visible = False
        EditorButton5.Width = 14
        Me.txtGFmangelId.ButtonsRight.Add(EditorButton4)
        Me.txtGFmangelId.ButtonsRight.Add(EditorButton5)
        Me.txtGFmangelId.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtGFmangelId.Location = New System.Drawing.Point(176, 288)
        Me.txtGFmangelId.MaskInput = "nnnnnn"
        Me.txtGFmangelId.Name = "txtGFmangelId"
        Me.txtGFmangelId.Nullable = True
        Me.txtGFmangelId.NullText = "0"
        Me.txtGFmangelId.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGFmangelId.Size = New System.Drawing.Size(66, 20)
        Me.txtGFmangelId.TabIndex = 10
        Me.txtGFmangelId.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblGFmangelId
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblGFmangelId.Appearance = Appearance18
        Me.lblGFmangelId.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGFmangelId.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGFmangelId.Location = New System.Drawing.Point(9, 288)
        Me.lblGFmangelId.Name = "lblGFmangelId"
        Me.lblGFmangelId.Size = New System.Drawing.Size(160, 20)
        Me.lblGFmangelId.TabIndex = 71
        Me.lblGFmangelId.Text = "Mangel-Id"
        '
        'txtGFmvertragsnr
        '
        Me.txtGFmvertragsnr.AutoSize = False
        Me.txtGFmvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtGFmvertragsnr.Enabled = False
        Me.txtGFmvertragsnr.Location = New System.Drawing.Point(176, 288)
        Me.txtGFmvertragsnr.MaskInput = "nnnnnn"
        Me.txtGFmvertragsnr.Name = "txtGFmvertragsnr"
        Me.txtGFmvertragsnr.Nullable = True
        Me.txtGFmvertragsnr.NullText = "0"
        Me.txtGFmvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGFmvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtGFmvertragsnr.TabIndex = 202
        Me.txtGFmvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtGFmvertragsnr.TabStop = False
        Me.txtGFmvertragsnr.Visible = False
        '
        'TxtGFkvertragsnr
        '
        Me.TxtGFkvertragsnr.AutoSize = False
        Me.TxtGFkvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtGFkvertragsnr.Enabled = False
        Me.TxtGFkvertragsnr.Location = New System.Drawing.Point(176, 288)
        Me.TxtGFkvertragsnr.MaskInput = "nnnnnn"
        Me.TxtGFkvertragsnr.Name = "TxtGFkvertragsnr"
        Me.TxtGFkvertragsnr.Nullable = True
        Me.TxtGFkvertragsnr.NullText = "0"
        Me.TxtGFkvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtGFkvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtGFkvertragsnr.TabIndex = 37
        Me.TxtGFkvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtGFkvertragsnr.TabStop = False
        Me.TxtGFkvertragsnr.Visible = False
        '
        'TxtGFwvertragsnr
        '
        Me.TxtGFwvertragsnr.AutoSize = False
        Me.TxtGFwvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtGFwvertragsnr.Enabled = False
        Me.TxtGFwvertragsnr.Location = New System.Drawing.Point(176, 288)
        Me.TxtGFwvertragsnr.MaskInput = "nnnnnn"
        Me.TxtGFwvertragsnr.Name = "TxtGFwvertragsnr"
        Me.TxtGFwvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtGFwvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtGFwvertragsnr.TabIndex = 76
        Me.TxtGFwvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtGFwvertragsnr.TabStop = False
        Me.TxtGFwvertragsnr.Visible = False
        '
        'lblGFmvertragsnr
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblGFmvertragsnr.Appearance = Appearance19
        Me.lblGFmvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGFmvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGFmvertragsnr.Location = New System.Drawing.Point(9, 288)
        Me.lblGFmvertragsnr.Name = "lblGFmvertragsnr"
        Me.lblGFmvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblGFmvertragsnr.TabIndex = 203
        Me.lblGFmvertragsnr.Text = "Mietvertrag"
        Me.lblGFmvertragsnr.Visible = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Dokument_Anhänge)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 564)
        '
        'Dokument_Anhänge
        '
        Me.Dokument_Anhänge.AllowDrop = True
        Me.Dokument_Anhänge.AutoScroll = True
        Me.Dokument_Anhänge.BackColor = System.Drawing.Color.White
        Me.Dokument_Anhänge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dokument_Anhänge.Location = New System.Drawing.Point(9, 16)
        Me.Dokument_Anhänge.Name = "Dokument_Anhänge"
        Me.Dokument_Anhänge.Size = New System.Drawing.Size(695, 537)
        Me.Dokument_Anhänge.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(713, 564)
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(713, 564)
        '
        'UltraTabPageControl1
        '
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
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 564)
        '
        'txtGFAjournal
        '
        Me.txtGFAjournal.AutoSize = False
        Me.txtGFAjournal.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtGFAjournal.Location = New System.Drawing.Point(598, 134)
        Me.txtGFAjournal.MaskInput = "nnnnnnn"
        Me.txtGFAjournal.Name = "txtGFAjournal"
        Me.txtGFAjournal.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGFAjournal.Size = New System.Drawing.Size(66, 20)
        Me.txtGFAjournal.TabIndex = 28
        Me.txtGFAjournal.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtGFAstoreid
        '
        Me.txtGFAstoreid.AutoSize = False
        Me.txtGFAstoreid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtGFAstoreid.Location = New System.Drawing.Point(598, 108)
        Me.txtGFAstoreid.MaskInput = "nnnnnnn"
        Me.txtGFAstoreid.Name = "txtGFAstoreid"
        Me.txtGFAstoreid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGFAstoreid.Size = New System.Drawing.Size(66, 20)
        Me.txtGFAstoreid.TabIndex = 27
        Me.txtGFAstoreid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtGFApgm
        '
        Me.txtGFApgm.AutoSize = False
        Me.txtGFApgm.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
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
        Me.txtGFAvorlage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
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
        Me.txtGFAart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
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
        Me.txtGFlink.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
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
        Me.txtGFstatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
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
        Me.TxtGFsortierung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtGFsortierung.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.TxtGFsortierung.LimitToList = True
        Me.TxtGFsortierung.Location = New System.Drawing.Point(262, 353)
        Me.TxtGFsortierung.MaxLength = 3
        Me.TxtGFsortierung.Name = "TxtGFsortierung"
        Me.TxtGFsortierung.Size = New System.Drawing.Size(320, 20)
        Me.TxtGFsortierung.TabIndex = 21
        Me.TxtGFsortierung.ValueMember = "Code"
        '
        'LblGFsortierung
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.LblGFsortierung.Appearance = Appearance20
        Me.LblGFsortierung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFsortierung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFsortierung.Location = New System.Drawing.Point(95, 353)
        Me.LblGFsortierung.Name = "LblGFsortierung"
        Me.LblGFsortierung.Size = New System.Drawing.Size(160, 20)
        Me.LblGFsortierung.TabIndex = 20
        Me.LblGFsortierung.Text = "Sortierung"
        '
        'ExportGrid
        '
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ExportGrid.DisplayLayout.Appearance = Appearance21
        Me.ExportGrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ExportGrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance22.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.ExportGrid.DisplayLayout.GroupByBox.Appearance = Appearance22
        Appearance23.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ExportGrid.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance23
        Me.ExportGrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ExportGrid.DisplayLayout.GroupByBox.Hidden = True
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance24.BackColor2 = System.Drawing.SystemColors.Control
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ExportGrid.DisplayLayout.GroupByBox.PromptAppearance = Appearance24
        Me.ExportGrid.DisplayLayout.MaxColScrollRegions = 1
        Me.ExportGrid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance25.BackColor = System.Drawing.SystemColors.Highlight
        Me.ExportGrid.DisplayLayout.Override.ActiveCellAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.Highlight
        Appearance26.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.ExportGrid.DisplayLayout.Override.ActiveRowAppearance = Appearance26
        Me.ExportGrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ExportGrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ExportGrid.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.ExportGrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ExportGrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ExportGrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Me.ExportGrid.DisplayLayout.Override.CardAreaAppearance = Appearance27
        Appearance28.BorderColor = System.Drawing.Color.Silver
        Appearance28.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ExportGrid.DisplayLayout.Override.CellAppearance = Appearance28
        Me.ExportGrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ExportGrid.DisplayLayout.Override.CellPadding = 0
        Appearance29.BackColor = System.Drawing.SystemColors.Control
        Appearance29.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance29.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance29.BorderColor = System.Drawing.SystemColors.Window
        Me.ExportGrid.DisplayLayout.Override.GroupByRowAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Highlight
        Appearance30.BackColor2 = System.Drawing.SystemColors.Window
        Appearance30.FontData.Name = "Verdana"
        Appearance30.TextHAlignAsString = "Left"
        Me.ExportGrid.DisplayLayout.Override.HeaderAppearance = Appearance30
        Me.ExportGrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ExportGrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance31.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ExportGrid.DisplayLayout.Override.HotTrackRowAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.SystemColors.Window
        Appearance32.BorderColor = System.Drawing.Color.Silver
        Appearance32.FontData.Name = "Verdana"
        Me.ExportGrid.DisplayLayout.Override.RowAppearance = Appearance32
        Me.ExportGrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance33.BackColor = System.Drawing.SystemColors.Highlight
        Me.ExportGrid.DisplayLayout.Override.SelectedCellAppearance = Appearance33
        Me.ExportGrid.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ExportGrid.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ExportGrid.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance34.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ExportGrid.DisplayLayout.Override.TemplateAddRowAppearance = Appearance34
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
        EditorButton6.Text = ".."
        EditorButton6.Width = 14
        Me.TxtXXXbenutzer.ButtonsRight.Add(EditorButton6)
        Me.TxtXXXbenutzer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtXXXbenutzer.Location = New System.Drawing.Point(420, 272)
        Me.TxtXXXbenutzer.MaxLength = 25
        Me.TxtXXXbenutzer.Name = "TxtXXXbenutzer"
        Me.TxtXXXbenutzer.Size = New System.Drawing.Size(150, 20)
        Me.TxtXXXbenutzer.TabIndex = 18
        '
        'LblGFwvdatum
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.LblGFwvdatum.Appearance = Appearance35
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
        Me.TxtGFwvdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtGFwvdatum.Location = New System.Drawing.Point(310, 272)
        Me.TxtGFwvdatum.MaskInput = "{date}"
        Me.TxtGFwvdatum.Name = "TxtGFwvdatum"
        Me.TxtGFwvdatum.Size = New System.Drawing.Size(95, 20)
        Me.TxtGFwvdatum.TabIndex = 17
        Me.TxtGFwvdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtGFwvdatum.Value = Nothing
        '
        'LblGFloek
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.LblGFloek.Appearance = Appearance36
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
        Me.TxtGFloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtGFloek.Location = New System.Drawing.Point(407, 223)
        Me.TxtGFloek.MaxLength = 1
        Me.TxtGFloek.Name = "TxtGFloek"
        Me.TxtGFloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtGFloek.TabIndex = 11
        Me.TxtGFloek.Visible = False
        '
        'LblGFaeda
        '
        Appearance37.ForeColor = System.Drawing.Color.Gray
        Appearance37.TextVAlignAsString = "Middle"
        Me.LblGFaeda.Appearance = Appearance37
        Me.LblGFaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFaeda.Location = New System.Drawing.Point(239, 676)
        Me.LblGFaeda.Name = "LblGFaeda"
        Me.LblGFaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblGFaeda.TabIndex = 131
        Me.LblGFaeda.Text = "am"
        '
        'LblGFaeuser
        '
        Appearance38.ForeColor = System.Drawing.Color.Gray
        Appearance38.TextVAlignAsString = "Middle"
        Me.LblGFaeuser.Appearance = Appearance38
        Me.LblGFaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFaeuser.Location = New System.Drawing.Point(21, 676)
        Me.LblGFaeuser.Name = "LblGFaeuser"
        Me.LblGFaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblGFaeuser.TabIndex = 130
        Me.LblGFaeuser.Text = "geändert von"
        '
        'LblGFerda
        '
        Appearance39.ForeColor = System.Drawing.Color.Gray
        Appearance39.TextVAlignAsString = "Middle"
        Me.LblGFerda.Appearance = Appearance39
        Me.LblGFerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFerda.Location = New System.Drawing.Point(239, 662)
        Me.LblGFerda.Name = "LblGFerda"
        Me.LblGFerda.Size = New System.Drawing.Size(24, 16)
        Me.LblGFerda.TabIndex = 128
        Me.LblGFerda.Text = "am"
        '
        'lblGFeruser
        '
        Appearance40.ForeColor = System.Drawing.Color.Gray
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblGFeruser.Appearance = Appearance40
        Me.lblGFeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGFeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGFeruser.Location = New System.Drawing.Point(21, 662)
        Me.lblGFeruser.Name = "lblGFeruser"
        Me.lblGFeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblGFeruser.TabIndex = 1000
        Me.lblGFeruser.Text = "erstellt von"
        '
        'TxtGFaeda
        '
        Appearance41.ForeColor = System.Drawing.Color.Gray
        Appearance41.TextVAlignAsString = "Middle"
        Me.TxtGFaeda.Appearance = Appearance41
        Me.TxtGFaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGFaeda.Location = New System.Drawing.Point(267, 676)
        Me.TxtGFaeda.Name = "TxtGFaeda"
        Me.TxtGFaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGFaeda.TabIndex = 133
        '
        'TxtGFaeuser
        '
        Appearance42.ForeColor = System.Drawing.Color.Gray
        Appearance42.TextVAlignAsString = "Middle"
        Me.TxtGFaeuser.Appearance = Appearance42
        Me.TxtGFaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGFaeuser.Location = New System.Drawing.Point(101, 676)
        Me.TxtGFaeuser.Name = "TxtGFaeuser"
        Me.TxtGFaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtGFaeuser.TabIndex = 132
        '
        'TxtGFerda
        '
        Appearance43.ForeColor = System.Drawing.Color.Gray
        Appearance43.TextVAlignAsString = "Middle"
        Me.TxtGFerda.Appearance = Appearance43
        Me.TxtGFerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGFerda.Location = New System.Drawing.Point(267, 662)
        Me.TxtGFerda.Name = "TxtGFerda"
        Me.TxtGFerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGFerda.TabIndex = 129
        '
        'txtGFeruser
        '
        Appearance44.ForeColor = System.Drawing.Color.Gray
        Appearance44.TextVAlignAsString = "Middle"
        Me.txtGFeruser.Appearance = Appearance44
        Me.txtGFeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGFeruser.Location = New System.Drawing.Point(101, 662)
        Me.txtGFeruser.Name = "txtGFeruser"
        Me.txtGFeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtGFeruser.TabIndex = 128
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance45.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance45.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpHeader.Appearance = Appearance45
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.XPThemed3D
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
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance46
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
        Appearance47.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance47.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpBottom.Appearance = Appearance47
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.XPThemed3D
        Me.grpBottom.Controls.Add(Me.cmdPrint)
        Me.grpBottom.Controls.Add(Me.cmdWVcreate)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 694)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance48.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        Me.cmdPrint.Appearance = Appearance48
        Me.cmdPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdPrint.Location = New System.Drawing.Point(155, 8)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(90, 24)
        Me.cmdPrint.TabIndex = 102
        Me.cmdPrint.TabStop = False
        Me.cmdPrint.Text = "Drucken"
        Me.cmdPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdPrint.Visible = False
        '
        'cmdWVcreate
        '
        Me.cmdWVcreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance49.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        Me.cmdWVcreate.Appearance = Appearance49
        Me.cmdWVcreate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdWVcreate.Location = New System.Drawing.Point(23, 8)
        Me.cmdWVcreate.Name = "cmdWVcreate"
        Me.cmdWVcreate.Size = New System.Drawing.Size(120, 24)
        Me.cmdWVcreate.TabIndex = 99
        Me.cmdWVcreate.TabStop = False
        Me.cmdWVcreate.Text = "Wiedervorlage"
        Me.cmdWVcreate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance50.Image = CType(resources.GetObject("Appearance50.Image"), Object)
        Me.cmdExit.Appearance = Appearance50
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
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
        Appearance51.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        Me.cmdOK.Appearance = Appearance51
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance52.BackColor = System.Drawing.SystemColors.Window
        Appearance52.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance52.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance52.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance52
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance53.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance53.BorderColor = System.Drawing.Color.Transparent
        Appearance53.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance53
        Appearance54.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance54.BackColor2 = System.Drawing.SystemColors.Window
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance54.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance54.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance54
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance55.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance55
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 585)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommandButtonArea
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "GF"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Geschäftsfall"
        UltraTab2.Key = "Anlagen"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Anlagen"
        UltraTab3.Key = "GFV"
        UltraTab3.TabPage = Me.TabPage2
        UltraTab3.Text = "Verteiler"
        UltraTab3.Visible = False
        UltraTab4.Key = "GFA"
        UltraTab4.TabPage = Me.TabPage3
        UltraTab4.Text = "Aktivitäten"
        UltraTab4.Visible = False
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
        'GFALL_DTL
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
        Me.Name = "GFALL_DTL"
        Me.Size = New System.Drawing.Size(735, 733)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtGFvertraulich, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFklasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxFUERbenutzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFkategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFgfvorlagenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFerposnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFmangelId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFmvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFkvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFwvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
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
        Me.ResumeLayout(False)

    End Sub

End Class
