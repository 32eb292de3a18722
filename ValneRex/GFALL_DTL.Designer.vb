<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GFALL_DTL
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GFALL_DTL))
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.xxxMVKmieter = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGFmvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblGFmvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGFeinheitennr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGFvertraulich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtGFklasse = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGFkategorie = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxMNGbeschreibung = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGFmangelId = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGFmangelId = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.CHKmaildelete = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGFgfnummer = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGFbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGFbemerkung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGFdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.TabPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Gfall_vtl_LST_GFVgfnummer2 = New Gfall_vtl_LST_GFVgfnummer()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblGFaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGFaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGFerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGFeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGFeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtXXXbenutzer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGFwvdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFwvdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.TxtGFsortierung = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblGFsortierung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFgfvorlagenr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblGFgfvorlagenr = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdWVcreate = New Infragistics.Win.Misc.UltraButton()
        Me.cmdReply = New Infragistics.Win.Misc.UltraButton()
        Me.cmdForward = New Infragistics.Win.Misc.UltraButton()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtGFmvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFvertraulich, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFklasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFkategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGFmangelId, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CHKmaildelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.TxtXXXbenutzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFwvdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFsortierung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFgfvorlagenr, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.xxxMVKmieter)
        Me.TabPage1.Controls.Add(Me.txtGFmvertragsnr)
        Me.TabPage1.Controls.Add(Me.lblGFmvertragsnr)
        Me.TabPage1.Controls.Add(Me.TxtGFeinheitennr)
        Me.TabPage1.Controls.Add(Me.LblGFeinheitennr)
        Me.TabPage1.Controls.Add(Me.txtGFvertraulich)
        Me.TabPage1.Controls.Add(Me.txtGFklasse)
        Me.TabPage1.Controls.Add(Me.UltraLabel4)
        Me.TabPage1.Controls.Add(Me.txtGFkategorie)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.xxxMNGbeschreibung)
        Me.TabPage1.Controls.Add(Me.lblGFmangelId)
        Me.TabPage1.Controls.Add(Me.txtGFmangelId)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.CHKmaildelete)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.TxtGFprojektnr)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.LblGFgfnummer)
        Me.TabPage1.Controls.Add(Me.TxtGFgfnummer)
        Me.TabPage1.Controls.Add(Me.LblGFbezeichnung)
        Me.TabPage1.Controls.Add(Me.TxtGFbezeichnung)
        Me.TabPage1.Controls.Add(Me.LblGFbemerkung)
        Me.TabPage1.Controls.Add(Me.TxtGFbemerkung)
        Me.TabPage1.Controls.Add(Me.LblGFdatum)
        Me.TabPage1.Controls.Add(Me.TxtGFdatum)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'xxxMVKmieter
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.xxxMVKmieter.Appearance = Appearance1
        Me.xxxMVKmieter.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxMVKmieter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxMVKmieter.Location = New System.Drawing.Point(286, 320)
        Me.xxxMVKmieter.Name = "xxxMVKmieter"
        Me.xxxMVKmieter.Size = New System.Drawing.Size(360, 44)
        Me.xxxMVKmieter.TabIndex = 206
        '
        'txtGFmvertragsnr
        '
        Me.txtGFmvertragsnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtGFmvertragsnr.ButtonsRight.Add(EditorButton1)
        Me.txtGFmvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtGFmvertragsnr.Location = New System.Drawing.Point(175, 320)
        Me.txtGFmvertragsnr.MaskInput = "nnnnnn"
        Me.txtGFmvertragsnr.Name = "txtGFmvertragsnr"
        Me.txtGFmvertragsnr.Nullable = True
        Me.txtGFmvertragsnr.NullText = "0"
        Me.txtGFmvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGFmvertragsnr.Size = New System.Drawing.Size(66, 20)
        Me.txtGFmvertragsnr.TabIndex = 10
        Me.txtGFmvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblGFmvertragsnr
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblGFmvertragsnr.Appearance = Appearance2
        Me.lblGFmvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGFmvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGFmvertragsnr.Location = New System.Drawing.Point(9, 320)
        Me.lblGFmvertragsnr.Name = "lblGFmvertragsnr"
        Me.lblGFmvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblGFmvertragsnr.TabIndex = 204
        Me.lblGFmvertragsnr.Text = "Mietvertrag"
        '
        'TxtGFeinheitennr
        '
        Me.TxtGFeinheitennr.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.TxtGFeinheitennr.ButtonsRight.Add(EditorButton2)
        Me.TxtGFeinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGFeinheitennr.Location = New System.Drawing.Point(175, 268)
        Me.TxtGFeinheitennr.MaxLength = 10
        Me.TxtGFeinheitennr.Name = "TxtGFeinheitennr"
        Me.TxtGFeinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.TxtGFeinheitennr.TabIndex = 8
        '
        'LblGFeinheitennr
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblGFeinheitennr.Appearance = Appearance3
        Me.LblGFeinheitennr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFeinheitennr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFeinheitennr.Location = New System.Drawing.Point(8, 268)
        Me.LblGFeinheitennr.Name = "LblGFeinheitennr"
        Me.LblGFeinheitennr.Size = New System.Drawing.Size(160, 20)
        Me.LblGFeinheitennr.TabIndex = 129
        Me.LblGFeinheitennr.Text = "Einheitennummer"
        '
        'txtGFvertraulich
        '
        Me.txtGFvertraulich.AutoSize = False
        Me.txtGFvertraulich.DisplayMember = "CodeText"
        Me.txtGFvertraulich.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtGFvertraulich.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGFvertraulich.LimitToList = True
        Me.txtGFvertraulich.Location = New System.Drawing.Point(596, 16)
        Me.txtGFvertraulich.MaxLength = 3
        Me.txtGFvertraulich.Name = "txtGFvertraulich"
        Me.txtGFvertraulich.Size = New System.Drawing.Size(80, 20)
        Me.txtGFvertraulich.TabIndex = 1
        Me.txtGFvertraulich.ValueMember = "Code"
        '
        'txtGFklasse
        '
        Me.txtGFklasse.AutoSize = False
        Me.txtGFklasse.DisplayMember = "CodeText"
        Me.txtGFklasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtGFklasse.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGFklasse.LimitToList = True
        Me.txtGFklasse.Location = New System.Drawing.Point(520, 44)
        Me.txtGFklasse.MaxDropDownItems = 30
        Me.txtGFklasse.MaxLength = 3
        Me.txtGFklasse.Name = "txtGFklasse"
        Me.txtGFklasse.Size = New System.Drawing.Size(156, 20)
        Me.txtGFklasse.TabIndex = 3
        Me.txtGFklasse.TabStop = False
        Me.txtGFklasse.ValueMember = "Code"
        '
        'UltraLabel4
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance4
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(520, 16)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(75, 20)
        Me.UltraLabel4.TabIndex = 126
        Me.UltraLabel4.Text = "Vertraulich?"
        '
        'txtGFkategorie
        '
        Me.txtGFkategorie.AutoSize = False
        Me.txtGFkategorie.DisplayMember = "CodeText"
        Me.txtGFkategorie.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtGFkategorie.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGFkategorie.LimitToList = True
        Me.txtGFkategorie.Location = New System.Drawing.Point(176, 44)
        Me.txtGFkategorie.MaxLength = 3
        Me.txtGFkategorie.Name = "txtGFkategorie"
        Me.txtGFkategorie.Size = New System.Drawing.Size(320, 20)
        Me.txtGFkategorie.TabIndex = 2
        Me.txtGFkategorie.TabStop = False
        Me.txtGFkategorie.ValueMember = "Code"
        Me.txtGFkategorie.Visible = False
        '
        'UltraLabel3
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance5
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 44)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 124
        Me.UltraLabel3.Text = "Kategorie / Klasse"
        Me.UltraLabel3.Visible = False
        '
        'xxxMNGbeschreibung
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.xxxMNGbeschreibung.Appearance = Appearance6
        Me.xxxMNGbeschreibung.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxMNGbeschreibung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxMNGbeschreibung.Location = New System.Drawing.Point(286, 298)
        Me.xxxMNGbeschreibung.Name = "xxxMNGbeschreibung"
        Me.xxxMNGbeschreibung.Size = New System.Drawing.Size(360, 20)
        Me.xxxMNGbeschreibung.TabIndex = 122
        '
        'lblGFmangelId
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblGFmangelId.Appearance = Appearance7
        Me.lblGFmangelId.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGFmangelId.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGFmangelId.Location = New System.Drawing.Point(9, 294)
        Me.lblGFmangelId.Name = "lblGFmangelId"
        Me.lblGFmangelId.Size = New System.Drawing.Size(160, 20)
        Me.lblGFmangelId.TabIndex = 121
        Me.lblGFmangelId.Text = "Mangel"
        '
        'txtGFmangelId
        '
        Me.txtGFmangelId.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtGFmangelId.ButtonsRight.Add(EditorButton3)
        Me.txtGFmangelId.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtGFmangelId.Location = New System.Drawing.Point(176, 294)
        Me.txtGFmangelId.MaskInput = "nnnnnn"
        Me.txtGFmangelId.Name = "txtGFmangelId"
        Me.txtGFmangelId.Nullable = True
        Me.txtGFmangelId.NullText = "0"
        Me.txtGFmangelId.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGFmangelId.Size = New System.Drawing.Size(66, 20)
        Me.txtGFmangelId.TabIndex = 9
        Me.txtGFmangelId.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel2
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance8
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 365)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 120
        Me.UltraLabel2.Text = "Mail aus Outlook löschen ?"
        '
        'CHKmaildelete
        '
        Me.CHKmaildelete.BackColor = System.Drawing.Color.Transparent
        Me.CHKmaildelete.BackColorInternal = System.Drawing.Color.Transparent
        Me.CHKmaildelete.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.CHKmaildelete.Location = New System.Drawing.Point(176, 365)
        Me.CHKmaildelete.Name = "CHKmaildelete"
        Me.CHKmaildelete.Size = New System.Drawing.Size(29, 20)
        Me.CHKmaildelete.TabIndex = 11
        '
        'txtPJNAME
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance9
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(286, 242)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 30
        Me.txtPJNAME.UseMnemonic = False
        '
        'TxtGFprojektnr
        '
        Me.TxtGFprojektnr.AutoSize = False
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.TxtGFprojektnr.ButtonsRight.Add(EditorButton4)
        Me.TxtGFprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGFprojektnr.Location = New System.Drawing.Point(176, 242)
        Me.TxtGFprojektnr.MaskInput = "nnnnnnnnnnn"
        Me.TxtGFprojektnr.Name = "TxtGFprojektnr"
        Me.TxtGFprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtGFprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.TxtGFprojektnr.TabIndex = 7
        Me.TxtGFprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel1
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance10
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 242)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 11
        Me.UltraLabel1.Text = "Projektnummer"
        '
        'LblGFgfnummer
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblGFgfnummer.Appearance = Appearance11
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
        Me.TxtGFgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGFgfnummer.Location = New System.Drawing.Point(176, 16)
        Me.TxtGFgfnummer.MaskInput = "nnnnnn"
        Me.TxtGFgfnummer.Name = "TxtGFgfnummer"
        Me.TxtGFgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtGFgfnummer.Size = New System.Drawing.Size(52, 20)
        Me.TxtGFgfnummer.TabIndex = 0
        Me.TxtGFgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblGFbezeichnung
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblGFbezeichnung.Appearance = Appearance12
        Me.LblGFbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFbezeichnung.Location = New System.Drawing.Point(9, 72)
        Me.LblGFbezeichnung.Name = "LblGFbezeichnung"
        Me.LblGFbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.LblGFbezeichnung.TabIndex = 1
        Me.LblGFbezeichnung.Text = "Bezeichnung"
        '
        'TxtGFbezeichnung
        '
        Me.TxtGFbezeichnung.AutoSize = False
        Me.TxtGFbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGFbezeichnung.Location = New System.Drawing.Point(176, 72)
        Me.TxtGFbezeichnung.MaxLength = 100
        Me.TxtGFbezeichnung.Name = "TxtGFbezeichnung"
        Me.TxtGFbezeichnung.Size = New System.Drawing.Size(500, 20)
        Me.TxtGFbezeichnung.TabIndex = 4
        '
        'LblGFbemerkung
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblGFbemerkung.Appearance = Appearance13
        Me.LblGFbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFbemerkung.Location = New System.Drawing.Point(9, 128)
        Me.LblGFbemerkung.Name = "LblGFbemerkung"
        Me.LblGFbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.LblGFbemerkung.TabIndex = 1
        Me.LblGFbemerkung.Text = "Bemerkungen"
        '
        'TxtGFbemerkung
        '
        Me.TxtGFbemerkung.AutoSize = False
        Me.TxtGFbemerkung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGFbemerkung.Location = New System.Drawing.Point(176, 128)
        Me.TxtGFbemerkung.Multiline = True
        Me.TxtGFbemerkung.Name = "TxtGFbemerkung"
        Me.TxtGFbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtGFbemerkung.ShowOverflowIndicator = True
        Me.TxtGFbemerkung.Size = New System.Drawing.Size(500, 100)
        Me.TxtGFbemerkung.TabIndex = 6
        '
        'LblGFdatum
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblGFdatum.Appearance = Appearance14
        Me.LblGFdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFdatum.Location = New System.Drawing.Point(9, 100)
        Me.LblGFdatum.Name = "LblGFdatum"
        Me.LblGFdatum.Size = New System.Drawing.Size(160, 20)
        Me.LblGFdatum.TabIndex = 1
        Me.LblGFdatum.Text = "Datum"
        '
        'TxtGFdatum
        '
        Me.TxtGFdatum.AutoSize = False
        Me.TxtGFdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGFdatum.Location = New System.Drawing.Point(176, 100)
        Me.TxtGFdatum.MaskInput = "{date}"
        Me.TxtGFdatum.Name = "TxtGFdatum"
        Me.TxtGFdatum.Size = New System.Drawing.Size(95, 20)
        Me.TxtGFdatum.TabIndex = 5
        Me.TxtGFdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtGFdatum.Value = Nothing
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Gfall_vtl_LST_GFVgfnummer2)
        Me.TabPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(713, 414)
        '
        'Gfall_vtl_LST_GFVgfnummer2
        '
        Me.Gfall_vtl_LST_GFVgfnummer2.AutoScroll = True
        Me.Gfall_vtl_LST_GFVgfnummer2.BackColor = System.Drawing.Color.White
        Me.Gfall_vtl_LST_GFVgfnummer2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_vtl_LST_GFVgfnummer2.Location = New System.Drawing.Point(9, 16)
        Me.Gfall_vtl_LST_GFVgfnummer2.Mailverteiler = Nothing
        Me.Gfall_vtl_LST_GFVgfnummer2.Name = "Gfall_vtl_LST_GFVgfnummer2"
        Me.Gfall_vtl_LST_GFVgfnummer2.Size = New System.Drawing.Size(695, 385)
        Me.Gfall_vtl_LST_GFVgfnummer2.TabIndex = 0
        Me.Gfall_vtl_LST_GFVgfnummer2.TabStop = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.LblGFaeda)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtGFaeda)
        Me.UltraTabPageControl2.Controls.Add(Me.LblGFaeuser)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtGFaeuser)
        Me.UltraTabPageControl2.Controls.Add(Me.LblGFerda)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtGFerda)
        Me.UltraTabPageControl2.Controls.Add(Me.lblGFeruser)
        Me.UltraTabPageControl2.Controls.Add(Me.txtGFeruser)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtXXXbenutzer)
        Me.UltraTabPageControl2.Controls.Add(Me.LblGFwvdatum)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtGFwvdatum)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtGFsortierung)
        Me.UltraTabPageControl2.Controls.Add(Me.LblGFsortierung)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtGFgfvorlagenr)
        Me.UltraTabPageControl2.Controls.Add(Me.LblGFgfvorlagenr)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 414)
        '
        'LblGFaeda
        '
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        Me.LblGFaeda.Appearance = Appearance15
        Me.LblGFaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFaeda.Location = New System.Drawing.Point(327, 346)
        Me.LblGFaeda.Name = "LblGFaeda"
        Me.LblGFaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblGFaeda.TabIndex = 1005
        Me.LblGFaeda.Text = "am"
        '
        'TxtGFaeda
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.TxtGFaeda.Appearance = Appearance16
        Me.TxtGFaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGFaeda.Location = New System.Drawing.Point(354, 346)
        Me.TxtGFaeda.Name = "TxtGFaeda"
        Me.TxtGFaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGFaeda.TabIndex = 1007
        '
        'LblGFaeuser
        '
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextVAlignAsString = "Middle"
        Me.LblGFaeuser.Appearance = Appearance17
        Me.LblGFaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFaeuser.Location = New System.Drawing.Point(108, 346)
        Me.LblGFaeuser.Name = "LblGFaeuser"
        Me.LblGFaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblGFaeuser.TabIndex = 1004
        Me.LblGFaeuser.Text = "geändert von"
        '
        'TxtGFaeuser
        '
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.TxtGFaeuser.Appearance = Appearance18
        Me.TxtGFaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGFaeuser.Location = New System.Drawing.Point(188, 346)
        Me.TxtGFaeuser.Name = "TxtGFaeuser"
        Me.TxtGFaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtGFaeuser.TabIndex = 1006
        '
        'LblGFerda
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.LblGFerda.Appearance = Appearance19
        Me.LblGFerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFerda.Location = New System.Drawing.Point(327, 332)
        Me.LblGFerda.Name = "LblGFerda"
        Me.LblGFerda.Size = New System.Drawing.Size(24, 16)
        Me.LblGFerda.TabIndex = 1001
        Me.LblGFerda.Text = "am"
        '
        'TxtGFerda
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.TxtGFerda.Appearance = Appearance20
        Me.TxtGFerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGFerda.Location = New System.Drawing.Point(354, 332)
        Me.TxtGFerda.Name = "TxtGFerda"
        Me.TxtGFerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGFerda.TabIndex = 1003
        '
        'lblGFeruser
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblGFeruser.Appearance = Appearance21
        Me.lblGFeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGFeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGFeruser.Location = New System.Drawing.Point(108, 332)
        Me.lblGFeruser.Name = "lblGFeruser"
        Me.lblGFeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblGFeruser.TabIndex = 1008
        Me.lblGFeruser.Text = "erstellt von"
        '
        'txtGFeruser
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.txtGFeruser.Appearance = Appearance22
        Me.txtGFeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGFeruser.Location = New System.Drawing.Point(188, 332)
        Me.txtGFeruser.Name = "txtGFeruser"
        Me.txtGFeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtGFeruser.TabIndex = 1002
        '
        'TxtXXXbenutzer
        '
        Me.TxtXXXbenutzer.AutoSize = False
        EditorButton5.Text = ".."
        EditorButton5.Width = 14
        Me.TxtXXXbenutzer.ButtonsRight.Add(EditorButton5)
        Me.TxtXXXbenutzer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtXXXbenutzer.Location = New System.Drawing.Point(378, 105)
        Me.TxtXXXbenutzer.MaxLength = 25
        Me.TxtXXXbenutzer.Name = "TxtXXXbenutzer"
        Me.TxtXXXbenutzer.Size = New System.Drawing.Size(150, 20)
        Me.TxtXXXbenutzer.TabIndex = 40
        '
        'LblGFwvdatum
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.LblGFwvdatum.Appearance = Appearance23
        Me.LblGFwvdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFwvdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFwvdatum.Location = New System.Drawing.Point(101, 105)
        Me.LblGFwvdatum.Name = "LblGFwvdatum"
        Me.LblGFwvdatum.Size = New System.Drawing.Size(160, 20)
        Me.LblGFwvdatum.TabIndex = 38
        Me.LblGFwvdatum.Text = "Wiedervorlage / Benutzer"
        '
        'TxtGFwvdatum
        '
        Me.TxtGFwvdatum.AutoSize = False
        Me.TxtGFwvdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGFwvdatum.Location = New System.Drawing.Point(268, 105)
        Me.TxtGFwvdatum.MaskInput = "{date}"
        Me.TxtGFwvdatum.Name = "TxtGFwvdatum"
        Me.TxtGFwvdatum.Size = New System.Drawing.Size(95, 20)
        Me.TxtGFwvdatum.TabIndex = 39
        Me.TxtGFwvdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtGFwvdatum.Value = Nothing
        '
        'TxtGFsortierung
        '
        Me.TxtGFsortierung.AutoSize = False
        Me.TxtGFsortierung.DisplayMember = "CodeText"
        Me.TxtGFsortierung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGFsortierung.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtGFsortierung.LimitToList = True
        Me.TxtGFsortierung.Location = New System.Drawing.Point(283, 257)
        Me.TxtGFsortierung.MaxLength = 3
        Me.TxtGFsortierung.Name = "TxtGFsortierung"
        Me.TxtGFsortierung.Size = New System.Drawing.Size(320, 20)
        Me.TxtGFsortierung.TabIndex = 37
        Me.TxtGFsortierung.ValueMember = "Code"
        Me.TxtGFsortierung.Visible = False
        '
        'LblGFsortierung
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.LblGFsortierung.Appearance = Appearance24
        Me.LblGFsortierung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFsortierung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFsortierung.Location = New System.Drawing.Point(116, 257)
        Me.LblGFsortierung.Name = "LblGFsortierung"
        Me.LblGFsortierung.Size = New System.Drawing.Size(160, 20)
        Me.LblGFsortierung.TabIndex = 36
        Me.LblGFsortierung.Text = "Sortierung"
        Me.LblGFsortierung.Visible = False
        '
        'TxtGFgfvorlagenr
        '
        Appearance25.BackColor = System.Drawing.Color.White
        Me.TxtGFgfvorlagenr.Appearance = Appearance25
        Me.TxtGFgfvorlagenr.AutoSize = False
        Me.TxtGFgfvorlagenr.BackColor = System.Drawing.Color.White
        Me.TxtGFgfvorlagenr.DisplayMember = "Bezeichnung"
        Me.TxtGFgfvorlagenr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtGFgfvorlagenr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtGFgfvorlagenr.LimitToList = True
        Me.TxtGFgfvorlagenr.Location = New System.Drawing.Point(280, 197)
        Me.TxtGFgfvorlagenr.MaxDropDownItems = 10
        Me.TxtGFgfvorlagenr.Name = "TxtGFgfvorlagenr"
        Me.TxtGFgfvorlagenr.Size = New System.Drawing.Size(320, 20)
        Me.TxtGFgfvorlagenr.TabIndex = 4
        Me.TxtGFgfvorlagenr.ValueMember = "Vorlage"
        Me.TxtGFgfvorlagenr.Visible = False
        '
        'LblGFgfvorlagenr
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.LblGFgfvorlagenr.Appearance = Appearance26
        Me.LblGFgfvorlagenr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFgfvorlagenr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFgfvorlagenr.Location = New System.Drawing.Point(113, 197)
        Me.LblGFgfvorlagenr.Name = "LblGFgfvorlagenr"
        Me.LblGFgfvorlagenr.Size = New System.Drawing.Size(160, 20)
        Me.LblGFgfvorlagenr.TabIndex = 3
        Me.LblGFgfvorlagenr.Text = "Vorlage"
        Me.LblGFgfvorlagenr.Visible = False
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Appearance27.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance27.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance27
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(735, 64)
        Me.grpHeader.TabIndex = 113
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
        Me.lblHeader.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance28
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
        Me.grpBottom.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Appearance29.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance29.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance29
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.grpBottom.Controls.Add(Me.cmdWVcreate)
        Me.grpBottom.Controls.Add(Me.cmdReply)
        Me.grpBottom.Controls.Add(Me.cmdForward)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 515)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdWVcreate
        '
        Me.cmdWVcreate.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Appearance30.Image = resources.GetObject("Appearance30.Image")
        Me.cmdWVcreate.Appearance = Appearance30
        Me.cmdWVcreate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdWVcreate.Location = New System.Drawing.Point(23, 8)
        Me.cmdWVcreate.Name = "cmdWVcreate"
        Me.cmdWVcreate.Size = New System.Drawing.Size(120, 24)
        Me.cmdWVcreate.TabIndex = 104
        Me.cmdWVcreate.Text = "Wiedervorlage"
        Me.cmdWVcreate.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'cmdReply
        '
        Me.cmdReply.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Appearance31.Image = resources.GetObject("Appearance31.Image")
        Me.cmdReply.Appearance = Appearance31
        Me.cmdReply.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdReply.Location = New System.Drawing.Point(210, 8)
        Me.cmdReply.Name = "cmdReply"
        Me.cmdReply.Size = New System.Drawing.Size(133, 24)
        Me.cmdReply.TabIndex = 102
        Me.cmdReply.TabStop = False
        Me.cmdReply.Text = "OK + antworten"
        Me.cmdReply.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'cmdForward
        '
        Me.cmdForward.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Appearance32.Image = resources.GetObject("Appearance32.Image")
        Me.cmdForward.Appearance = Appearance32
        Me.cmdForward.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdForward.Location = New System.Drawing.Point(355, 8)
        Me.cmdForward.Name = "cmdForward"
        Me.cmdForward.Size = New System.Drawing.Size(133, 24)
        Me.cmdForward.TabIndex = 103
        Me.cmdForward.TabStop = False
        Me.cmdForward.Text = "OK + weiterleiten"
        Me.cmdForward.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Appearance33.Image = resources.GetObject("Appearance33.Image")
        Me.cmdExit.Appearance = Appearance33
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Appearance34.Image = resources.GetObject("Appearance34.Image")
        Me.cmdOK.Appearance = Appearance34
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdOK.Location = New System.Drawing.Point(500, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'TabControl
        '
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance35.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance35.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance35
        Me.TabControl.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance36.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance36.BorderColor = System.Drawing.Color.Transparent
        Appearance36.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance36
        Appearance37.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance37.BackColor2 = System.Drawing.SystemColors.Window
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance37.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance37.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance37
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance38.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance38
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.PropertyPage2003
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "GF"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Geschäftsfall"
        UltraTab2.Key = "VT"
        UltraTab2.TabPage = Me.TabPage2
        UltraTab2.Text = "Verteiler"
        UltraTab3.Key = "unsichtbar"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "unsichtbar"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'GFALL_DTL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "GFALL_DTL"
        Me.Size = New System.Drawing.Size(735, 555)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtGFmvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFvertraulich, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFklasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFkategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGFmangelId, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CHKmaildelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFdatum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.TxtXXXbenutzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFwvdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFsortierung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFgfvorlagenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtGFvertraulich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtGFeinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGFeinheitennr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGFaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGFaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGFerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGFeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGFeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxMVKmieter As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGFmvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGFmvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGFgfnummer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFgfnummer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblGFbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGFbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGFdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents CHKmaildelete As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtGFgfvorlagenr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblGFgfvorlagenr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFsortierung As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblGFsortierung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGFmangelId As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGFmangelId As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents xxxMNGbeschreibung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGFkategorie As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdForward As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TabPage2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdReply As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdWVcreate As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TxtXXXbenutzer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGFwvdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFwvdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Gfall_vtl_LST_GFVgfnummer2 As Gfall_vtl_LST_GFVgfnummer
    Friend WithEvents txtGFklasse As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
