<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GFALL_VORLAGE_DTL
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GFALL_VORLAGE_DTL))
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVLprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblGVLprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVLbereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE = New System.Windows.Forms.MenuItem()
        Me.cmdDocTest = New Infragistics.Win.Misc.UltraButton()
        Me.txtGVLkategorie = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdDocEdit = New Infragistics.Win.Misc.UltraButton()
        Me.lblGVAart = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVAart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblGVAvorlagedok = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVAvorlagedok = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblGVAsubdir_dokabl = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVAsubdir_dokabl = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblGVLbereich = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGVLkzprog = New Infragistics.Win.Misc.UltraLabel()
        Me.chkGVLkzprog = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblGVLgfvorlagenr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVLgfvorlagenr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblGVLsort = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVLsort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblGVLbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVLbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblGVLbemerkung = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVLbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblGVLjournal = New Infragistics.Win.Misc.UltraLabel()
        Me.chkGVLjournal = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblGVLwvtage = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVLwvtage = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblGVLloek = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVLloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblGVLaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGVLaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGVLerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGVLeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVLaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVLaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVLerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGVLeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtGVLprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGVLbereich, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGVLkategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGVAart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGVAvorlagedok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGVAsubdir_dokabl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGVLkzprog, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGVLgfvorlagenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGVLsort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGVLbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGVLbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGVLjournal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGVLwvtage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGVLloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtGVLprojektnr)
        Me.TabPage1.Controls.Add(Me.lblGVLprojektnr)
        Me.TabPage1.Controls.Add(Me.txtGVLbereich)
        Me.TabPage1.Controls.Add(Me.cmdDocTest)
        Me.TabPage1.Controls.Add(Me.txtGVLkategorie)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.cmdDocEdit)
        Me.TabPage1.Controls.Add(Me.lblGVAart)
        Me.TabPage1.Controls.Add(Me.txtGVAart)
        Me.TabPage1.Controls.Add(Me.lblGVAvorlagedok)
        Me.TabPage1.Controls.Add(Me.txtGVAvorlagedok)
        Me.TabPage1.Controls.Add(Me.lblGVAsubdir_dokabl)
        Me.TabPage1.Controls.Add(Me.txtGVAsubdir_dokabl)
        Me.TabPage1.Controls.Add(Me.lblGVLbereich)
        Me.TabPage1.Controls.Add(Me.lblGVLkzprog)
        Me.TabPage1.Controls.Add(Me.chkGVLkzprog)
        Me.TabPage1.Controls.Add(Me.lblGVLgfvorlagenr)
        Me.TabPage1.Controls.Add(Me.txtGVLgfvorlagenr)
        Me.TabPage1.Controls.Add(Me.lblGVLsort)
        Me.TabPage1.Controls.Add(Me.txtGVLsort)
        Me.TabPage1.Controls.Add(Me.lblGVLbezeichnung)
        Me.TabPage1.Controls.Add(Me.txtGVLbezeichnung)
        Me.TabPage1.Controls.Add(Me.lblGVLbemerkung)
        Me.TabPage1.Controls.Add(Me.txtGVLbemerkung)
        Me.TabPage1.Controls.Add(Me.lblGVLjournal)
        Me.TabPage1.Controls.Add(Me.chkGVLjournal)
        Me.TabPage1.Controls.Add(Me.lblGVLwvtage)
        Me.TabPage1.Controls.Add(Me.txtGVLwvtage)
        Me.TabPage1.Controls.Add(Me.lblGVLloek)
        Me.TabPage1.Controls.Add(Me.txtGVLloek)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtPJNAME
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance1
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(301, 347)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 118
        Me.txtPJNAME.UseMnemonic = False
        Me.txtPJNAME.Visible = False
        '
        'txtGVLprojektnr
        '
        Me.txtGVLprojektnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtGVLprojektnr.ButtonsRight.Add(EditorButton1)
        Me.txtGVLprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGVLprojektnr.Location = New System.Drawing.Point(176, 347)
        Me.txtGVLprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtGVLprojektnr.Name = "txtGVLprojektnr"
        Me.txtGVLprojektnr.Nullable = True
        Me.txtGVLprojektnr.NullText = "0"
        Me.txtGVLprojektnr.PromptChar = " "c
        Me.txtGVLprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.txtGVLprojektnr.TabIndex = 10
        Me.txtGVLprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtGVLprojektnr.Visible = False
        '
        'lblGVLprojektnr
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblGVLprojektnr.Appearance = Appearance2
        Me.lblGVLprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVLprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVLprojektnr.Location = New System.Drawing.Point(9, 347)
        Me.lblGVLprojektnr.Name = "lblGVLprojektnr"
        Me.lblGVLprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblGVLprojektnr.TabIndex = 117
        Me.lblGVLprojektnr.Text = "Projekt"
        Me.lblGVLprojektnr.Visible = False
        '
        'txtGVLbereich
        '
        Me.txtGVLbereich.AutoSize = False
        Me.txtGVLbereich.ContextMenu = Me.context_Code
        Me.txtGVLbereich.DisplayMember = "CodeText"
        Me.txtGVLbereich.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGVLbereich.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGVLbereich.LimitToList = True
        Me.txtGVLbereich.Location = New System.Drawing.Point(176, 321)
        Me.txtGVLbereich.MaxDropDownItems = 20
        Me.txtGVLbereich.MaxLength = 3
        Me.txtGVLbereich.Name = "txtGVLbereich"
        Me.txtGVLbereich.Size = New System.Drawing.Size(300, 20)
        Me.txtGVLbereich.TabIndex = 9
        Me.txtGVLbereich.ValueMember = "Code"
        Me.txtGVLbereich.Visible = False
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
        'cmdDocTest
        '
        Me.cmdDocTest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDocTest.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdDocTest.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDocTest.Location = New System.Drawing.Point(636, 252)
        Me.cmdDocTest.Name = "cmdDocTest"
        Me.cmdDocTest.Size = New System.Drawing.Size(39, 20)
        Me.cmdDocTest.TabIndex = 114
        Me.cmdDocTest.TabStop = False
        Me.cmdDocTest.Text = "Test"
        Me.cmdDocTest.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtGVLkategorie
        '
        Me.txtGVLkategorie.AutoSize = False
        Me.txtGVLkategorie.ContextMenu = Me.context_Code
        Me.txtGVLkategorie.DisplayMember = "CodeText"
        Me.txtGVLkategorie.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGVLkategorie.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGVLkategorie.LimitToList = True
        Me.txtGVLkategorie.Location = New System.Drawing.Point(176, 72)
        Me.txtGVLkategorie.MaxDropDownItems = 20
        Me.txtGVLkategorie.MaxLength = 3
        Me.txtGVLkategorie.Name = "txtGVLkategorie"
        Me.txtGVLkategorie.Size = New System.Drawing.Size(260, 20)
        Me.txtGVLkategorie.TabIndex = 2
        Me.txtGVLkategorie.ValueMember = "Code"
        '
        'UltraLabel3
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 72)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 113
        Me.UltraLabel3.Text = "Kategorie"
        '
        'cmdDocEdit
        '
        Me.cmdDocEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDocEdit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdDocEdit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDocEdit.Location = New System.Drawing.Point(491, 252)
        Me.cmdDocEdit.Name = "cmdDocEdit"
        Me.cmdDocEdit.Size = New System.Drawing.Size(137, 20)
        Me.cmdDocEdit.TabIndex = 111
        Me.cmdDocEdit.TabStop = False
        Me.cmdDocEdit.Text = "Dokument bearbeiten"
        Me.cmdDocEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblGVAart
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblGVAart.Appearance = Appearance4
        Me.lblGVAart.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVAart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVAart.Location = New System.Drawing.Point(9, 224)
        Me.lblGVAart.Name = "lblGVAart"
        Me.lblGVAart.Size = New System.Drawing.Size(160, 20)
        Me.lblGVAart.TabIndex = 106
        Me.lblGVAart.Text = "Aktivitätsart"
        '
        'txtGVAart
        '
        Me.txtGVAart.AutoSize = False
        Me.txtGVAart.DisplayMember = "CodeText"
        Me.txtGVAart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGVAart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGVAart.LimitToList = True
        Me.txtGVAart.Location = New System.Drawing.Point(176, 224)
        Me.txtGVAart.MaxDropDownItems = 20
        Me.txtGVAart.MaxLength = 3
        Me.txtGVAart.Name = "txtGVAart"
        Me.txtGVAart.Size = New System.Drawing.Size(300, 20)
        Me.txtGVAart.TabIndex = 6
        Me.txtGVAart.ValueMember = "Code"
        '
        'lblGVAvorlagedok
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblGVAvorlagedok.Appearance = Appearance5
        Me.lblGVAvorlagedok.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVAvorlagedok.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVAvorlagedok.Location = New System.Drawing.Point(9, 252)
        Me.lblGVAvorlagedok.Name = "lblGVAvorlagedok"
        Me.lblGVAvorlagedok.Size = New System.Drawing.Size(160, 20)
        Me.lblGVAvorlagedok.TabIndex = 104
        Me.lblGVAvorlagedok.Text = "Vorlagedokument"
        '
        'txtGVAvorlagedok
        '
        Me.txtGVAvorlagedok.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtGVAvorlagedok.ButtonsRight.Add(EditorButton2)
        Me.txtGVAvorlagedok.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGVAvorlagedok.Location = New System.Drawing.Point(176, 252)
        Me.txtGVAvorlagedok.MaxLength = 50
        Me.txtGVAvorlagedok.Name = "txtGVAvorlagedok"
        Me.txtGVAvorlagedok.Size = New System.Drawing.Size(300, 20)
        Me.txtGVAvorlagedok.TabIndex = 7
        '
        'lblGVAsubdir_dokabl
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblGVAsubdir_dokabl.Appearance = Appearance6
        Me.lblGVAsubdir_dokabl.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVAsubdir_dokabl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVAsubdir_dokabl.Location = New System.Drawing.Point(9, 280)
        Me.lblGVAsubdir_dokabl.Name = "lblGVAsubdir_dokabl"
        Me.lblGVAsubdir_dokabl.Size = New System.Drawing.Size(160, 20)
        Me.lblGVAsubdir_dokabl.TabIndex = 103
        Me.lblGVAsubdir_dokabl.Text = "Unterverzeichnis Ablage"
        '
        'txtGVAsubdir_dokabl
        '
        Me.txtGVAsubdir_dokabl.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtGVAsubdir_dokabl.ButtonsRight.Add(EditorButton3)
        Me.txtGVAsubdir_dokabl.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGVAsubdir_dokabl.Location = New System.Drawing.Point(176, 280)
        Me.txtGVAsubdir_dokabl.MaxLength = 50
        Me.txtGVAsubdir_dokabl.Name = "txtGVAsubdir_dokabl"
        Me.txtGVAsubdir_dokabl.Size = New System.Drawing.Size(300, 20)
        Me.txtGVAsubdir_dokabl.TabIndex = 8
        '
        'lblGVLbereich
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblGVLbereich.Appearance = Appearance7
        Me.lblGVLbereich.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVLbereich.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVLbereich.Location = New System.Drawing.Point(9, 321)
        Me.lblGVLbereich.Name = "lblGVLbereich"
        Me.lblGVLbereich.Size = New System.Drawing.Size(160, 20)
        Me.lblGVLbereich.TabIndex = 105
        Me.lblGVLbereich.Text = "Bereich"
        Me.lblGVLbereich.Visible = False
        '
        'lblGVLkzprog
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblGVLkzprog.Appearance = Appearance8
        Me.lblGVLkzprog.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVLkzprog.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVLkzprog.Location = New System.Drawing.Point(491, 100)
        Me.lblGVLkzprog.Name = "lblGVLkzprog"
        Me.lblGVLkzprog.Size = New System.Drawing.Size(160, 20)
        Me.lblGVLkzprog.TabIndex = 8
        Me.lblGVLkzprog.Text = "programmgesteuert"
        '
        'chkGVLkzprog
        '
        Me.chkGVLkzprog.BackColor = System.Drawing.Color.Transparent
        Me.chkGVLkzprog.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkGVLkzprog.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.chkGVLkzprog.Location = New System.Drawing.Point(658, 100)
        Me.chkGVLkzprog.Name = "chkGVLkzprog"
        Me.chkGVLkzprog.Size = New System.Drawing.Size(29, 20)
        Me.chkGVLkzprog.TabIndex = 4
        Me.chkGVLkzprog.TabStop = False
        '
        'lblGVLgfvorlagenr
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblGVLgfvorlagenr.Appearance = Appearance9
        Me.lblGVLgfvorlagenr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVLgfvorlagenr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVLgfvorlagenr.Location = New System.Drawing.Point(9, 16)
        Me.lblGVLgfvorlagenr.Name = "lblGVLgfvorlagenr"
        Me.lblGVLgfvorlagenr.Size = New System.Drawing.Size(160, 20)
        Me.lblGVLgfvorlagenr.TabIndex = 1
        Me.lblGVLgfvorlagenr.Text = "GF-Vorlagenummer"
        '
        'txtGVLgfvorlagenr
        '
        Me.txtGVLgfvorlagenr.AutoSize = False
        Me.txtGVLgfvorlagenr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGVLgfvorlagenr.Location = New System.Drawing.Point(176, 16)
        Me.txtGVLgfvorlagenr.MaskInput = "nnnnnn"
        Me.txtGVLgfvorlagenr.Name = "txtGVLgfvorlagenr"
        Me.txtGVLgfvorlagenr.PromptChar = " "c
        Me.txtGVLgfvorlagenr.Size = New System.Drawing.Size(52, 20)
        Me.txtGVLgfvorlagenr.TabIndex = 0
        Me.txtGVLgfvorlagenr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblGVLsort
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblGVLsort.Appearance = Appearance10
        Me.lblGVLsort.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVLsort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVLsort.Location = New System.Drawing.Point(9, 44)
        Me.lblGVLsort.Name = "lblGVLsort"
        Me.lblGVLsort.Size = New System.Drawing.Size(160, 20)
        Me.lblGVLsort.TabIndex = 1
        Me.lblGVLsort.Text = "Sortierfeld"
        '
        'txtGVLsort
        '
        Me.txtGVLsort.AutoSize = False
        Me.txtGVLsort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGVLsort.Location = New System.Drawing.Point(176, 44)
        Me.txtGVLsort.MaxLength = 3
        Me.txtGVLsort.Name = "txtGVLsort"
        Me.txtGVLsort.Size = New System.Drawing.Size(34, 20)
        Me.txtGVLsort.TabIndex = 1
        '
        'lblGVLbezeichnung
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblGVLbezeichnung.Appearance = Appearance11
        Me.lblGVLbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVLbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVLbezeichnung.Location = New System.Drawing.Point(9, 100)
        Me.lblGVLbezeichnung.Name = "lblGVLbezeichnung"
        Me.lblGVLbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.lblGVLbezeichnung.TabIndex = 1
        Me.lblGVLbezeichnung.Text = "Bezeichnung"
        '
        'txtGVLbezeichnung
        '
        Me.txtGVLbezeichnung.AutoSize = False
        Me.txtGVLbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGVLbezeichnung.Location = New System.Drawing.Point(176, 100)
        Me.txtGVLbezeichnung.MaxLength = 50
        Me.txtGVLbezeichnung.Name = "txtGVLbezeichnung"
        Me.txtGVLbezeichnung.Size = New System.Drawing.Size(260, 20)
        Me.txtGVLbezeichnung.TabIndex = 3
        '
        'lblGVLbemerkung
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblGVLbemerkung.Appearance = Appearance12
        Me.lblGVLbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVLbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVLbemerkung.Location = New System.Drawing.Point(8, 156)
        Me.lblGVLbemerkung.Name = "lblGVLbemerkung"
        Me.lblGVLbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.lblGVLbemerkung.TabIndex = 1
        Me.lblGVLbemerkung.Text = "Bemerkungen"
        '
        'txtGVLbemerkung
        '
        Me.txtGVLbemerkung.AcceptsReturn = True
        Me.txtGVLbemerkung.AcceptsTab = True
        Me.txtGVLbemerkung.AlwaysInEditMode = True
        Me.txtGVLbemerkung.AutoSize = False
        Me.txtGVLbemerkung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGVLbemerkung.Location = New System.Drawing.Point(175, 156)
        Me.txtGVLbemerkung.Multiline = True
        Me.txtGVLbemerkung.Name = "txtGVLbemerkung"
        Me.txtGVLbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGVLbemerkung.ShowOverflowIndicator = True
        Me.txtGVLbemerkung.Size = New System.Drawing.Size(500, 59)
        Me.txtGVLbemerkung.TabIndex = 5
        '
        'lblGVLjournal
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblGVLjournal.Appearance = Appearance13
        Me.lblGVLjournal.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVLjournal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVLjournal.Location = New System.Drawing.Point(491, 128)
        Me.lblGVLjournal.Name = "lblGVLjournal"
        Me.lblGVLjournal.Size = New System.Drawing.Size(160, 20)
        Me.lblGVLjournal.TabIndex = 1
        Me.lblGVLjournal.Text = "Journalisieren J/N"
        Me.lblGVLjournal.Visible = False
        '
        'chkGVLjournal
        '
        Me.chkGVLjournal.BackColor = System.Drawing.Color.Transparent
        Me.chkGVLjournal.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkGVLjournal.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.chkGVLjournal.Location = New System.Drawing.Point(658, 128)
        Me.chkGVLjournal.Name = "chkGVLjournal"
        Me.chkGVLjournal.Size = New System.Drawing.Size(29, 20)
        Me.chkGVLjournal.TabIndex = 5
        Me.chkGVLjournal.TabStop = False
        Me.chkGVLjournal.Visible = False
        '
        'lblGVLwvtage
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblGVLwvtage.Appearance = Appearance14
        Me.lblGVLwvtage.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVLwvtage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVLwvtage.Location = New System.Drawing.Point(9, 128)
        Me.lblGVLwvtage.Name = "lblGVLwvtage"
        Me.lblGVLwvtage.Size = New System.Drawing.Size(160, 20)
        Me.lblGVLwvtage.TabIndex = 1
        Me.lblGVLwvtage.Text = "Wiedervorlage Tage"
        '
        'txtGVLwvtage
        '
        Me.txtGVLwvtage.AutoSize = False
        Me.txtGVLwvtage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGVLwvtage.Location = New System.Drawing.Point(176, 128)
        Me.txtGVLwvtage.MaskInput = "nnn"
        Me.txtGVLwvtage.Name = "txtGVLwvtage"
        Me.txtGVLwvtage.PromptChar = " "c
        Me.txtGVLwvtage.Size = New System.Drawing.Size(31, 20)
        Me.txtGVLwvtage.TabIndex = 4
        Me.txtGVLwvtage.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblGVLloek
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblGVLloek.Appearance = Appearance15
        Me.lblGVLloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVLloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVLloek.Location = New System.Drawing.Point(491, 383)
        Me.lblGVLloek.Name = "lblGVLloek"
        Me.lblGVLloek.Size = New System.Drawing.Size(160, 20)
        Me.lblGVLloek.TabIndex = 1
        Me.lblGVLloek.Text = "Löschkennzeichen (*)"
        '
        'txtGVLloek
        '
        Me.txtGVLloek.AutoSize = False
        Me.txtGVLloek.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtGVLloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGVLloek.Location = New System.Drawing.Point(657, 383)
        Me.txtGVLloek.MaxLength = 1
        Me.txtGVLloek.Name = "txtGVLloek"
        Me.txtGVLloek.Size = New System.Drawing.Size(18, 20)
        Me.txtGVLloek.TabIndex = 12
        '
        'lblGVLaeda
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblGVLaeda.Appearance = Appearance16
        Me.lblGVLaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVLaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVLaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblGVLaeda.Name = "lblGVLaeda"
        Me.lblGVLaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblGVLaeda.TabIndex = 131
        Me.lblGVLaeda.Text = "am"
        '
        'lblGVLaeuser
        '
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblGVLaeuser.Appearance = Appearance17
        Me.lblGVLaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVLaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVLaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblGVLaeuser.Name = "lblGVLaeuser"
        Me.lblGVLaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblGVLaeuser.TabIndex = 130
        Me.lblGVLaeuser.Text = "geändert von"
        '
        'lblGVLerda
        '
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblGVLerda.Appearance = Appearance18
        Me.lblGVLerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVLerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVLerda.Location = New System.Drawing.Point(240, 512)
        Me.lblGVLerda.Name = "lblGVLerda"
        Me.lblGVLerda.Size = New System.Drawing.Size(24, 16)
        Me.lblGVLerda.TabIndex = 128
        Me.lblGVLerda.Text = "am"
        '
        'lblGVLeruser
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblGVLeruser.Appearance = Appearance19
        Me.lblGVLeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGVLeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGVLeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblGVLeruser.Name = "lblGVLeruser"
        Me.lblGVLeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblGVLeruser.TabIndex = 1000
        Me.lblGVLeruser.Text = "erstellt von"
        '
        'txtGVLaeda
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.txtGVLaeda.Appearance = Appearance20
        Me.txtGVLaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGVLaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtGVLaeda.Name = "txtGVLaeda"
        Me.txtGVLaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtGVLaeda.TabIndex = 133
        Me.txtGVLaeda.Text = "01.01.0001 00:00:00"
        '
        'txtGVLaeuser
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.txtGVLaeuser.Appearance = Appearance21
        Me.txtGVLaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGVLaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtGVLaeuser.Name = "txtGVLaeuser"
        Me.txtGVLaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtGVLaeuser.TabIndex = 132
        Me.txtGVLaeuser.Text = "Benutzer"
        '
        'txtGVLerda
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.txtGVLerda.Appearance = Appearance22
        Me.txtGVLerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGVLerda.Location = New System.Drawing.Point(267, 512)
        Me.txtGVLerda.Name = "txtGVLerda"
        Me.txtGVLerda.Size = New System.Drawing.Size(128, 16)
        Me.txtGVLerda.TabIndex = 129
        Me.txtGVLerda.Text = "01.01.0001 00:00:00"
        '
        'txtGVLeruser
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.txtGVLeruser.Appearance = Appearance23
        Me.txtGVLeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGVLeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtGVLeruser.Name = "txtGVLeruser"
        Me.txtGVLeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtGVLeruser.TabIndex = 128
        Me.txtGVLeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance24.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpHeader.Appearance = Appearance24
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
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
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpBottom.Appearance = Appearance26
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Me.cmdExit.Appearance = Appearance27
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
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        Me.cmdOK.Appearance = Appearance28
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance29.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance29.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance29
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Appearance30.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance30.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance30.BorderColor = System.Drawing.Color.Transparent
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance30
        Appearance31.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance31.BackColor2 = System.Drawing.SystemColors.Window
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance31.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance31.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance31
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance32.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance32
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2003
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Geschäftsfall-Vorlage"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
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
        'OpenFileDialog
        '
        Me.OpenFileDialog.CheckFileExists = False
        Me.OpenFileDialog.CheckPathExists = False
        Me.OpenFileDialog.RestoreDirectory = True
        Me.OpenFileDialog.Title = "Vorlagedokument auswählen"
        '
        'GFALL_VORLAGE_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblGVLaeda)
        Me.Controls.Add(Me.txtGVLaeda)
        Me.Controls.Add(Me.lblGVLaeuser)
        Me.Controls.Add(Me.txtGVLaeuser)
        Me.Controls.Add(Me.lblGVLerda)
        Me.Controls.Add(Me.txtGVLerda)
        Me.Controls.Add(Me.lblGVLeruser)
        Me.Controls.Add(Me.txtGVLeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "GFALL_VORLAGE_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtGVLprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGVLbereich, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGVLkategorie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGVAart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGVAvorlagedok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGVAsubdir_dokabl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGVLkzprog, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGVLgfvorlagenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGVLsort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGVLbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGVLbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGVLjournal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGVLwvtage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGVLloek, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents txtGVLbereich As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGVLprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGVLprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGVLgfvorlagenr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGVLgfvorlagenr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGVLsort As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGVLsort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblGVLbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGVLbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblGVLbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGVLbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblGVLjournal As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkGVLjournal As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblGVLwvtage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGVLwvtage As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGVLloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGVLloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblGVLaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGVLaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGVLaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGVLerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGVLerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGVLeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGVLeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGVLaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGVLkzprog As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkGVLkzprog As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents cmdDocEdit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblGVAart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGVAart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblGVAvorlagedok As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGVAvorlagedok As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblGVAsubdir_dokabl As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGVAsubdir_dokabl As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblGVLbereich As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtGVLkategorie As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdDocTest As Infragistics.Win.Misc.UltraButton
    Friend WithEvents context_Code As System.Windows.Forms.ContextMenu
    Friend WithEvents cmd_CODE As System.Windows.Forms.MenuItem
End Class
