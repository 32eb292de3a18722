Partial Class MIVILOR_DTL
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MIVILOR_DTL))
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance188 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance189 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmdDocFreigabe = New Infragistics.Win.Misc.UltraButton()
        Me.lblChkSTcloud = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkSTcloud = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtSTflr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.lblSTflr = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdPLTprint = New Infragistics.Win.Misc.UltraButton()
        Me.lblChkSTinaktiv = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkSTinaktiv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtSTklasse = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSTklasse = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdDocEdit = New Infragistics.Win.Misc.UltraButton()
        Me.LblSTstoreid = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSTstoreid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblSTtitel = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSTtitel = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblSTdescription = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSTdescription = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblSTdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSTdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblSTfileorig = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSTfileorig = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblSTfilename = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSTfilename = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblSTfiletype = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSTfiletype = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtSThash = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblSThash = New Infragistics.Win.Misc.UltraLabel()
        Me.lblChkSTweb = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkSTweb = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtSTfreidat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtSTfreiusr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblSThnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSThnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblSTfilesize = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSTfilesize = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblSTrevision = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSTrevision = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblSTcheckout = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkSTcheckout = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.LblSTstoremode = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSTstoremode = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblSTloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSTloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblSTaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblSTaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblSTerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblSTeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSTaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSTaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSTerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtSTeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblXXXVersion = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdNext = New Infragistics.Win.Misc.UltraButton()
        Me.cmdPrev = New Infragistics.Win.Misc.UltraButton()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.TabPage1.SuspendLayout()
        CType(Me.ChkSTcloud, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSTflr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSTinaktiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSTklasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSTstoreid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSTtitel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSTdescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSTdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSTfileorig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSTfilename, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSTfiletype, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSThash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSTweb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtSTfreidat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSTfreiusr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSThnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSTfilesize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSTrevision, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSTcheckout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSTstoremode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtSTloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.AllowDrop = True
        Me.TabPage1.Controls.Add(Me.lblSTklasse)
        Me.TabPage1.Controls.Add(Me.cmdDocFreigabe)
        Me.TabPage1.Controls.Add(Me.lblChkSTcloud)
        Me.TabPage1.Controls.Add(Me.ChkSTcloud)
        Me.TabPage1.Controls.Add(Me.txtSTflr)
        Me.TabPage1.Controls.Add(Me.lblSTflr)
        Me.TabPage1.Controls.Add(Me.cmdPLTprint)
        Me.TabPage1.Controls.Add(Me.lblChkSTinaktiv)
        Me.TabPage1.Controls.Add(Me.ChkSTinaktiv)
        Me.TabPage1.Controls.Add(Me.txtSTklasse)
        Me.TabPage1.Controls.Add(Me.cmdDocEdit)
        Me.TabPage1.Controls.Add(Me.LblSTstoreid)
        Me.TabPage1.Controls.Add(Me.TxtSTstoreid)
        Me.TabPage1.Controls.Add(Me.LblSTtitel)
        Me.TabPage1.Controls.Add(Me.TxtSTtitel)
        Me.TabPage1.Controls.Add(Me.LblSTdescription)
        Me.TabPage1.Controls.Add(Me.TxtSTdescription)
        Me.TabPage1.Controls.Add(Me.LblSTdatum)
        Me.TabPage1.Controls.Add(Me.TxtSTdatum)
        Me.TabPage1.Controls.Add(Me.LblSTfileorig)
        Me.TabPage1.Controls.Add(Me.TxtSTfileorig)
        Me.TabPage1.Controls.Add(Me.LblSTfilename)
        Me.TabPage1.Controls.Add(Me.TxtSTfilename)
        Me.TabPage1.Controls.Add(Me.LblSTfiletype)
        Me.TabPage1.Controls.Add(Me.TxtSTfiletype)
        Me.TabPage1.Controls.Add(Me.TxtSThash)
        Me.TabPage1.Controls.Add(Me.lblSThash)
        Me.TabPage1.Controls.Add(Me.lblChkSTweb)
        Me.TabPage1.Controls.Add(Me.ChkSTweb)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'cmdDocFreigabe
        '
        Me.cmdDocFreigabe.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDocFreigabe.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdDocFreigabe.Location = New System.Drawing.Point(559, 280)
        Me.cmdDocFreigabe.Name = "cmdDocFreigabe"
        Me.cmdDocFreigabe.Size = New System.Drawing.Size(137, 76)
        Me.cmdDocFreigabe.TabIndex = 48
        Me.cmdDocFreigabe.TabStop = False
        Me.cmdDocFreigabe.Text = "Dokument freigeben"
        Me.cmdDocFreigabe.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblChkSTcloud
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblChkSTcloud.Appearance = Appearance51
        Me.lblChkSTcloud.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblChkSTcloud.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChkSTcloud.Location = New System.Drawing.Point(9, 334)
        Me.lblChkSTcloud.Name = "lblChkSTcloud"
        Me.lblChkSTcloud.Size = New System.Drawing.Size(160, 20)
        Me.lblChkSTcloud.TabIndex = 47
        Me.lblChkSTcloud.Text = "Ausgabe Partner-Cloud"
        '
        'ChkSTcloud
        '
        Me.ChkSTcloud.BackColor = System.Drawing.Color.Transparent
        Me.ChkSTcloud.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkSTcloud.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.ChkSTcloud.Location = New System.Drawing.Point(176, 334)
        Me.ChkSTcloud.Name = "ChkSTcloud"
        Me.ChkSTcloud.Size = New System.Drawing.Size(29, 20)
        Me.ChkSTcloud.TabIndex = 11
        '
        'txtSTflr
        '
        Me.txtSTflr.AutoSize = False
        Me.txtSTflr.ContextMenu = Me.context_Code
        Me.txtSTflr.DisplayMember = "FLRbezeichnung"
        Me.txtSTflr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtSTflr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtSTflr.LimitToList = True
        Me.txtSTflr.Location = New System.Drawing.Point(176, 44)
        Me.txtSTflr.MaxDropDownItems = 30
        Me.txtSTflr.MaxLength = 3
        Me.txtSTflr.Name = "txtSTflr"
        Me.txtSTflr.Size = New System.Drawing.Size(519, 20)
        Me.txtSTflr.TabIndex = 1
        Me.txtSTflr.ValueMember = "FLRid"
        '
        'lblSTflr
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblSTflr.Appearance = Appearance35
        Me.lblSTflr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSTflr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTflr.Location = New System.Drawing.Point(9, 44)
        Me.lblSTflr.Name = "lblSTflr"
        Me.lblSTflr.Size = New System.Drawing.Size(160, 20)
        Me.lblSTflr.TabIndex = 44
        Me.lblSTflr.Text = "Ordner"
        '
        'cmdPLTprint
        '
        Me.cmdPLTprint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPLTprint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdPLTprint.Location = New System.Drawing.Point(450, 372)
        Me.cmdPLTprint.Name = "cmdPLTprint"
        Me.cmdPLTprint.Size = New System.Drawing.Size(97, 24)
        Me.cmdPLTprint.TabIndex = 40
        Me.cmdPLTprint.TabStop = False
        Me.cmdPLTprint.Text = "Datei plotten"
        Me.cmdPLTprint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdPLTprint.Visible = False
        '
        'lblChkSTinaktiv
        '
        Appearance60.TextVAlignAsString = "Middle"
        Me.lblChkSTinaktiv.Appearance = Appearance60
        Me.lblChkSTinaktiv.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblChkSTinaktiv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChkSTinaktiv.Location = New System.Drawing.Point(9, 372)
        Me.lblChkSTinaktiv.Name = "lblChkSTinaktiv"
        Me.lblChkSTinaktiv.Size = New System.Drawing.Size(160, 20)
        Me.lblChkSTinaktiv.TabIndex = 39
        Me.lblChkSTinaktiv.Text = "Dokument inaktiv"
        '
        'ChkSTinaktiv
        '
        Me.ChkSTinaktiv.BackColor = System.Drawing.Color.Transparent
        Me.ChkSTinaktiv.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkSTinaktiv.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.ChkSTinaktiv.Location = New System.Drawing.Point(176, 372)
        Me.ChkSTinaktiv.Name = "ChkSTinaktiv"
        Me.ChkSTinaktiv.Size = New System.Drawing.Size(29, 20)
        Me.ChkSTinaktiv.TabIndex = 8
        '
        'txtSTklasse
        '
        Me.txtSTklasse.AutoSize = False
        Me.txtSTklasse.ContextMenu = Me.context_Code
        Me.txtSTklasse.DisplayMember = "CodeText"
        Me.txtSTklasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtSTklasse.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtSTklasse.LimitToList = True
        Me.txtSTklasse.Location = New System.Drawing.Point(176, 72)
        Me.txtSTklasse.MaxDropDownItems = 30
        Me.txtSTklasse.MaxLength = 3
        Me.txtSTklasse.Name = "txtSTklasse"
        Me.txtSTklasse.Size = New System.Drawing.Size(519, 20)
        Me.txtSTklasse.TabIndex = 2
        Me.txtSTklasse.ValueMember = "Code"
        '
        'lblSTklasse
        '
        Appearance61.TextVAlignAsString = "Middle"
        Me.lblSTklasse.Appearance = Appearance61
        Me.lblSTklasse.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSTklasse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSTklasse.Location = New System.Drawing.Point(9, 72)
        Me.lblSTklasse.Name = "lblSTklasse"
        Me.lblSTklasse.Size = New System.Drawing.Size(160, 20)
        Me.lblSTklasse.TabIndex = 37
        Me.lblSTklasse.Text = "Dokumentklasse"
        '
        'cmdDocEdit
        '
        Me.cmdDocEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDocEdit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdDocEdit.Location = New System.Drawing.Point(558, 372)
        Me.cmdDocEdit.Name = "cmdDocEdit"
        Me.cmdDocEdit.Size = New System.Drawing.Size(137, 24)
        Me.cmdDocEdit.TabIndex = 4
        Me.cmdDocEdit.TabStop = False
        Me.cmdDocEdit.Text = "Dokument bearbeiten"
        Me.cmdDocEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblSTstoreid
        '
        Appearance62.TextVAlignAsString = "Middle"
        Me.LblSTstoreid.Appearance = Appearance62
        Me.LblSTstoreid.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTstoreid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTstoreid.Location = New System.Drawing.Point(9, 16)
        Me.LblSTstoreid.Name = "LblSTstoreid"
        Me.LblSTstoreid.Size = New System.Drawing.Size(160, 20)
        Me.LblSTstoreid.TabIndex = 1
        Me.LblSTstoreid.Text = "Store-ID"
        '
        'TxtSTstoreid
        '
        Me.TxtSTstoreid.AutoSize = False
        Me.TxtSTstoreid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtSTstoreid.Location = New System.Drawing.Point(176, 16)
        Me.TxtSTstoreid.MaskInput = "nnnnnnnnn"
        Me.TxtSTstoreid.Name = "TxtSTstoreid"
        Me.TxtSTstoreid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtSTstoreid.Size = New System.Drawing.Size(73, 20)
        Me.TxtSTstoreid.TabIndex = 0
        Me.TxtSTstoreid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblSTtitel
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.LblSTtitel.Appearance = Appearance63
        Me.LblSTtitel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTtitel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTtitel.Location = New System.Drawing.Point(9, 100)
        Me.LblSTtitel.Name = "LblSTtitel"
        Me.LblSTtitel.Size = New System.Drawing.Size(160, 20)
        Me.LblSTtitel.TabIndex = 1
        Me.LblSTtitel.Text = "Titel"
        '
        'TxtSTtitel
        '
        Me.TxtSTtitel.AutoSize = False
        Me.TxtSTtitel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtSTtitel.Location = New System.Drawing.Point(176, 100)
        Me.TxtSTtitel.MaxLength = 100
        Me.TxtSTtitel.Name = "TxtSTtitel"
        Me.TxtSTtitel.Size = New System.Drawing.Size(519, 20)
        Me.TxtSTtitel.TabIndex = 3
        '
        'LblSTdescription
        '
        Appearance64.TextVAlignAsString = "Middle"
        Me.LblSTdescription.Appearance = Appearance64
        Me.LblSTdescription.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTdescription.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTdescription.Location = New System.Drawing.Point(9, 156)
        Me.LblSTdescription.Name = "LblSTdescription"
        Me.LblSTdescription.Size = New System.Drawing.Size(160, 20)
        Me.LblSTdescription.TabIndex = 1
        Me.LblSTdescription.Text = "Beschreibung"
        '
        'TxtSTdescription
        '
        Me.TxtSTdescription.AcceptsReturn = True
        Me.TxtSTdescription.AcceptsTab = True
        Me.TxtSTdescription.AlwaysInEditMode = True
        Me.TxtSTdescription.AutoSize = False
        Me.TxtSTdescription.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtSTdescription.Location = New System.Drawing.Point(176, 156)
        Me.TxtSTdescription.Multiline = True
        Me.TxtSTdescription.Name = "TxtSTdescription"
        Me.TxtSTdescription.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtSTdescription.ShowOverflowIndicator = True
        Me.TxtSTdescription.Size = New System.Drawing.Size(519, 60)
        Me.TxtSTdescription.TabIndex = 5
        '
        'LblSTdatum
        '
        Appearance90.TextVAlignAsString = "Middle"
        Me.LblSTdatum.Appearance = Appearance90
        Me.LblSTdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTdatum.Location = New System.Drawing.Point(9, 280)
        Me.LblSTdatum.Name = "LblSTdatum"
        Me.LblSTdatum.Size = New System.Drawing.Size(160, 20)
        Me.LblSTdatum.TabIndex = 1
        Me.LblSTdatum.Text = "Datum"
        '
        'TxtSTdatum
        '
        Me.TxtSTdatum.AutoSize = False
        Me.TxtSTdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtSTdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtSTdatum.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.TxtSTdatum.Location = New System.Drawing.Point(176, 280)
        Me.TxtSTdatum.MaskInput = "{date} {time}"
        Me.TxtSTdatum.Name = "TxtSTdatum"
        Me.TxtSTdatum.Size = New System.Drawing.Size(115, 20)
        Me.TxtSTdatum.TabIndex = 8
        Me.TxtSTdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtSTdatum.Value = Nothing
        '
        'LblSTfileorig
        '
        Appearance83.TextVAlignAsString = "Middle"
        Me.LblSTfileorig.Appearance = Appearance83
        Me.LblSTfileorig.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTfileorig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTfileorig.Location = New System.Drawing.Point(9, 128)
        Me.LblSTfileorig.Name = "LblSTfileorig"
        Me.LblSTfileorig.Size = New System.Drawing.Size(160, 20)
        Me.LblSTfileorig.TabIndex = 1
        Me.LblSTfileorig.Text = "Dateiname (original)"
        '
        'TxtSTfileorig
        '
        Me.TxtSTfileorig.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.TxtSTfileorig.ButtonsRight.Add(EditorButton3)
        Me.TxtSTfileorig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtSTfileorig.Location = New System.Drawing.Point(176, 128)
        Me.TxtSTfileorig.MaxLength = 255
        Me.TxtSTfileorig.Name = "TxtSTfileorig"
        Me.TxtSTfileorig.Size = New System.Drawing.Size(519, 20)
        Me.TxtSTfileorig.TabIndex = 4
        '
        'LblSTfilename
        '
        Appearance84.TextVAlignAsString = "Middle"
        Me.LblSTfilename.Appearance = Appearance84
        Me.LblSTfilename.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTfilename.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTfilename.Location = New System.Drawing.Point(9, 224)
        Me.LblSTfilename.Name = "LblSTfilename"
        Me.LblSTfilename.Size = New System.Drawing.Size(160, 20)
        Me.LblSTfilename.TabIndex = 1
        Me.LblSTfilename.Text = "Ablagepfad"
        '
        'TxtSTfilename
        '
        Me.TxtSTfilename.AutoSize = False
        Me.TxtSTfilename.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtSTfilename.Location = New System.Drawing.Point(176, 224)
        Me.TxtSTfilename.MaxLength = 255
        Me.TxtSTfilename.Name = "TxtSTfilename"
        Me.TxtSTfilename.Size = New System.Drawing.Size(519, 20)
        Me.TxtSTfilename.TabIndex = 6
        '
        'LblSTfiletype
        '
        Appearance126.TextVAlignAsString = "Middle"
        Me.LblSTfiletype.Appearance = Appearance126
        Me.LblSTfiletype.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTfiletype.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTfiletype.Location = New System.Drawing.Point(9, 252)
        Me.LblSTfiletype.Name = "LblSTfiletype"
        Me.LblSTfiletype.Size = New System.Drawing.Size(160, 20)
        Me.LblSTfiletype.TabIndex = 1
        Me.LblSTfiletype.Text = "Dateityp"
        '
        'TxtSTfiletype
        '
        Me.TxtSTfiletype.AutoSize = False
        Me.TxtSTfiletype.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtSTfiletype.Location = New System.Drawing.Point(176, 252)
        Me.TxtSTfiletype.MaxLength = 10
        Me.TxtSTfiletype.Name = "TxtSTfiletype"
        Me.TxtSTfiletype.Size = New System.Drawing.Size(115, 20)
        Me.TxtSTfiletype.TabIndex = 7
        '
        'TxtSThash
        '
        Me.TxtSThash.AutoSize = False
        Me.TxtSThash.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtSThash.Location = New System.Drawing.Point(241, 308)
        Me.TxtSThash.MaxLength = 32
        Me.TxtSThash.Name = "TxtSThash"
        Me.TxtSThash.Size = New System.Drawing.Size(50, 20)
        Me.TxtSThash.TabIndex = 10
        '
        'lblSThash
        '
        Appearance125.TextVAlignAsString = "Middle"
        Me.lblSThash.Appearance = Appearance125
        Me.lblSThash.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSThash.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSThash.Location = New System.Drawing.Point(202, 308)
        Me.lblSThash.Name = "lblSThash"
        Me.lblSThash.Size = New System.Drawing.Size(41, 20)
        Me.lblSThash.TabIndex = 45
        Me.lblSThash.Text = "Sort"
        '
        'lblChkSTweb
        '
        Appearance127.TextVAlignAsString = "Middle"
        Me.lblChkSTweb.Appearance = Appearance127
        Me.lblChkSTweb.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblChkSTweb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChkSTweb.Location = New System.Drawing.Point(9, 308)
        Me.lblChkSTweb.Name = "lblChkSTweb"
        Me.lblChkSTweb.Size = New System.Drawing.Size(160, 20)
        Me.lblChkSTweb.TabIndex = 42
        Me.lblChkSTweb.Text = "Freigabe für Internet"
        '
        'ChkSTweb
        '
        Me.ChkSTweb.BackColor = System.Drawing.Color.Transparent
        Me.ChkSTweb.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkSTweb.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.ChkSTweb.Location = New System.Drawing.Point(176, 308)
        Me.ChkSTweb.Name = "ChkSTweb"
        Me.ChkSTweb.Size = New System.Drawing.Size(29, 20)
        Me.ChkSTweb.TabIndex = 9
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.txtSTfreidat)
        Me.UltraTabPageControl1.Controls.Add(Me.txtSTfreiusr)
        Me.UltraTabPageControl1.Controls.Add(Me.LblSThnr)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtSThnr)
        Me.UltraTabPageControl1.Controls.Add(Me.LblSTfilesize)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtSTfilesize)
        Me.UltraTabPageControl1.Controls.Add(Me.LblSTrevision)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtSTrevision)
        Me.UltraTabPageControl1.Controls.Add(Me.LblSTcheckout)
        Me.UltraTabPageControl1.Controls.Add(Me.ChkSTcheckout)
        Me.UltraTabPageControl1.Controls.Add(Me.LblSTstoremode)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtSTstoremode)
        Me.UltraTabPageControl1.Controls.Add(Me.LblSTloek)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtSTloek)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        'txtSTfreidat
        '
        Me.txtSTfreidat.AutoSize = False
        Me.txtSTfreidat.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtSTfreidat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.txtSTfreidat.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Always
        Me.txtSTfreidat.Location = New System.Drawing.Point(294, 51)
        Me.txtSTfreidat.MaskInput = "{date} {time}"
        Me.txtSTfreidat.Name = "txtSTfreidat"
        Me.txtSTfreidat.Size = New System.Drawing.Size(115, 20)
        Me.txtSTfreidat.TabIndex = 135
        Me.txtSTfreidat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtSTfreidat.Value = Nothing
        '
        'txtSTfreiusr
        '
        Appearance78.ForeColor = System.Drawing.Color.Gray
        Appearance78.TextVAlignAsString = "Middle"
        Me.txtSTfreiusr.Appearance = Appearance78
        Me.txtSTfreiusr.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSTfreiusr.Location = New System.Drawing.Point(102, 55)
        Me.txtSTfreiusr.Name = "txtSTfreiusr"
        Me.txtSTfreiusr.Size = New System.Drawing.Size(128, 20)
        Me.txtSTfreiusr.TabIndex = 134
        Me.txtSTfreiusr.Text = "Benutzer"
        '
        'LblSThnr
        '
        Appearance79.TextVAlignAsString = "Middle"
        Me.LblSThnr.Appearance = Appearance79
        Me.LblSThnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSThnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSThnr.Location = New System.Drawing.Point(294, 131)
        Me.LblSThnr.Name = "LblSThnr"
        Me.LblSThnr.Size = New System.Drawing.Size(160, 20)
        Me.LblSThnr.TabIndex = 2
        Me.LblSThnr.Text = "Hostnummer"
        Me.LblSThnr.Visible = False
        '
        'TxtSThnr
        '
        Me.TxtSThnr.AutoSize = False
        Me.TxtSThnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtSThnr.Location = New System.Drawing.Point(461, 131)
        Me.TxtSThnr.MaskInput = "nnn"
        Me.TxtSThnr.Name = "TxtSThnr"
        Me.TxtSThnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtSThnr.Size = New System.Drawing.Size(31, 20)
        Me.TxtSThnr.TabIndex = 3
        Me.TxtSThnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtSThnr.Visible = False
        '
        'LblSTfilesize
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblSTfilesize.Appearance = Appearance3
        Me.LblSTfilesize.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTfilesize.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTfilesize.Location = New System.Drawing.Point(221, 233)
        Me.LblSTfilesize.Name = "LblSTfilesize"
        Me.LblSTfilesize.Size = New System.Drawing.Size(160, 20)
        Me.LblSTfilesize.TabIndex = 4
        Me.LblSTfilesize.Text = "File-Grösse (kb)"
        Me.LblSTfilesize.Visible = False
        '
        'TxtSTfilesize
        '
        Me.TxtSTfilesize.AutoSize = False
        Me.TxtSTfilesize.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtSTfilesize.Location = New System.Drawing.Point(388, 233)
        Me.TxtSTfilesize.MaskInput = "nnnnnn"
        Me.TxtSTfilesize.Name = "TxtSTfilesize"
        Me.TxtSTfilesize.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtSTfilesize.Size = New System.Drawing.Size(52, 20)
        Me.TxtSTfilesize.TabIndex = 5
        Me.TxtSTfilesize.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtSTfilesize.Visible = False
        '
        'LblSTrevision
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblSTrevision.Appearance = Appearance4
        Me.LblSTrevision.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTrevision.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTrevision.Location = New System.Drawing.Point(224, 264)
        Me.LblSTrevision.Name = "LblSTrevision"
        Me.LblSTrevision.Size = New System.Drawing.Size(160, 20)
        Me.LblSTrevision.TabIndex = 6
        Me.LblSTrevision.Text = "Dokument-Revision"
        Me.LblSTrevision.Visible = False
        '
        'TxtSTrevision
        '
        Me.TxtSTrevision.AutoSize = False
        Me.TxtSTrevision.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtSTrevision.Location = New System.Drawing.Point(391, 264)
        Me.TxtSTrevision.MaskInput = "nnn"
        Me.TxtSTrevision.Name = "TxtSTrevision"
        Me.TxtSTrevision.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtSTrevision.Size = New System.Drawing.Size(31, 20)
        Me.TxtSTrevision.TabIndex = 7
        Me.TxtSTrevision.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtSTrevision.Visible = False
        '
        'LblSTcheckout
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblSTcheckout.Appearance = Appearance5
        Me.LblSTcheckout.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTcheckout.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTcheckout.Location = New System.Drawing.Point(256, 157)
        Me.LblSTcheckout.Name = "LblSTcheckout"
        Me.LblSTcheckout.Size = New System.Drawing.Size(160, 20)
        Me.LblSTcheckout.TabIndex = 8
        Me.LblSTcheckout.Text = "CheckOut-Flag"
        Me.LblSTcheckout.Visible = False
        '
        'ChkSTcheckout
        '
        Me.ChkSTcheckout.BackColor = System.Drawing.Color.Transparent
        Me.ChkSTcheckout.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkSTcheckout.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.ChkSTcheckout.Location = New System.Drawing.Point(423, 157)
        Me.ChkSTcheckout.Name = "ChkSTcheckout"
        Me.ChkSTcheckout.Size = New System.Drawing.Size(29, 20)
        Me.ChkSTcheckout.TabIndex = 9
        Me.ChkSTcheckout.Visible = False
        '
        'LblSTstoremode
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblSTstoremode.Appearance = Appearance6
        Me.LblSTstoremode.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTstoremode.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTstoremode.Location = New System.Drawing.Point(256, 185)
        Me.LblSTstoremode.Name = "LblSTstoremode"
        Me.LblSTstoremode.Size = New System.Drawing.Size(160, 20)
        Me.LblSTstoremode.TabIndex = 10
        Me.LblSTstoremode.Text = "Store-Modus (Blob, File)"
        Me.LblSTstoremode.Visible = False
        '
        'TxtSTstoremode
        '
        Me.TxtSTstoremode.AutoSize = False
        Me.TxtSTstoremode.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtSTstoremode.Location = New System.Drawing.Point(423, 185)
        Me.TxtSTstoremode.MaxLength = 1
        Me.TxtSTstoremode.Name = "TxtSTstoremode"
        Me.TxtSTstoremode.Size = New System.Drawing.Size(18, 20)
        Me.TxtSTstoremode.TabIndex = 11
        Me.TxtSTstoremode.Visible = False
        '
        'LblSTloek
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblSTloek.Appearance = Appearance7
        Me.LblSTloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTloek.Location = New System.Drawing.Point(258, 212)
        Me.LblSTloek.Name = "LblSTloek"
        Me.LblSTloek.Size = New System.Drawing.Size(160, 20)
        Me.LblSTloek.TabIndex = 12
        Me.LblSTloek.Text = "Löschkennzeichen"
        Me.LblSTloek.Visible = False
        '
        'TxtSTloek
        '
        Me.TxtSTloek.AutoSize = False
        Me.TxtSTloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
        Me.TxtSTloek.Location = New System.Drawing.Point(434, 212)
        Me.TxtSTloek.MaxLength = 1
        Me.TxtSTloek.Name = "TxtSTloek"
        Me.TxtSTloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtSTloek.TabIndex = 13
        Me.TxtSTloek.Visible = False
        '
        'LblSTaeda
        '
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblSTaeda.Appearance = Appearance8
        Me.LblSTaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblSTaeda.Name = "LblSTaeda"
        Me.LblSTaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblSTaeda.TabIndex = 131
        Me.LblSTaeda.Text = "am"
        '
        'LblSTaeuser
        '
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblSTaeuser.Appearance = Appearance9
        Me.LblSTaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblSTaeuser.Name = "LblSTaeuser"
        Me.LblSTaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblSTaeuser.TabIndex = 130
        Me.LblSTaeuser.Text = "geändert von"
        '
        'LblSTerda
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblSTerda.Appearance = Appearance10
        Me.LblSTerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTerda.Location = New System.Drawing.Point(240, 512)
        Me.LblSTerda.Name = "LblSTerda"
        Me.LblSTerda.Size = New System.Drawing.Size(24, 16)
        Me.LblSTerda.TabIndex = 128
        Me.LblSTerda.Text = "am"
        '
        'LblSTeruser
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblSTeruser.Appearance = Appearance11
        Me.LblSTeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblSTeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblSTeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblSTeruser.Name = "LblSTeruser"
        Me.LblSTeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblSTeruser.TabIndex = 1000
        Me.LblSTeruser.Text = "erstellt von"
        '
        'txtSTaeda
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.txtSTaeda.Appearance = Appearance12
        Me.txtSTaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSTaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtSTaeda.Name = "txtSTaeda"
        Me.txtSTaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtSTaeda.TabIndex = 133
        Me.txtSTaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtSTaeuser
        '
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.TextVAlignAsString = "Middle"
        Me.TxtSTaeuser.Appearance = Appearance13
        Me.TxtSTaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSTaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtSTaeuser.Name = "TxtSTaeuser"
        Me.TxtSTaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtSTaeuser.TabIndex = 132
        Me.TxtSTaeuser.Text = "Benutzer"
        '
        'TxtSTerda
        '
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.TextVAlignAsString = "Middle"
        Me.TxtSTerda.Appearance = Appearance14
        Me.TxtSTerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSTerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtSTerda.Name = "TxtSTerda"
        Me.TxtSTerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtSTerda.TabIndex = 129
        Me.TxtSTerda.Text = "01.01.0001 00:00:00"
        '
        'TxtSTeruser
        '
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        Me.TxtSTeruser.Appearance = Appearance15
        Me.TxtSTeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtSTeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtSTeruser.Name = "TxtSTeruser"
        Me.TxtSTeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtSTeruser.TabIndex = 128
        Me.TxtSTeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance17.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpHeader.Appearance = Appearance17
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftFlat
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
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance16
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
        Appearance186.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance186.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance186.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpBottom.Appearance = Appearance186
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftFlat
        Me.grpBottom.Controls.Add(Me.lblXXXVersion)
        Me.grpBottom.Controls.Add(Me.cmdNext)
        Me.grpBottom.Controls.Add(Me.cmdPrev)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'lblXXXVersion
        '
        Appearance187.TextVAlignAsString = "Middle"
        Me.lblXXXVersion.Appearance = Appearance187
        Me.lblXXXVersion.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblXXXVersion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXXXVersion.Location = New System.Drawing.Point(22, 8)
        Me.lblXXXVersion.Name = "lblXXXVersion"
        Me.lblXXXVersion.Size = New System.Drawing.Size(55, 24)
        Me.lblXXXVersion.TabIndex = 106
        Me.lblXXXVersion.Text = "Version"
        '
        'cmdNext
        '
        Me.cmdNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance188.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance188.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Me.cmdNext.Appearance = Appearance188
        Me.cmdNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdNext.Location = New System.Drawing.Point(110, 8)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(24, 24)
        Me.cmdNext.TabIndex = 103
        Me.cmdNext.TabStop = False
        Me.cmdNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdPrev
        '
        Me.cmdPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance189.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance189.FontData.SizeInPoints = 7.0!
        Appearance189.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        Me.cmdPrev.Appearance = Appearance189
        Me.cmdPrev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdPrev.Location = New System.Drawing.Point(81, 8)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Size = New System.Drawing.Size(24, 24)
        Me.cmdPrev.TabIndex = 102
        Me.cmdPrev.TabStop = False
        Me.cmdPrev.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance152.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Me.cmdExit.Appearance = Appearance152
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
        Appearance153.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        Me.cmdOK.Appearance = Appearance153
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Tag = "ok"
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance154.BackColor = System.Drawing.SystemColors.Window
        Appearance154.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance154.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance154.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance154
        Me.TabControl.AllowDrop = True
        Appearance155.BackColor = System.Drawing.SystemColors.Window
        Appearance155.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance155.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance155.BorderColor = System.Drawing.Color.Transparent
        Appearance155.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance155
        Appearance156.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance156.BackColor2 = System.Drawing.SystemColors.Window
        Appearance156.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance156.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance156.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance156
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance157.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance157
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2003
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Dokument"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "unsichtbar"
        UltraTab2.Visible = False
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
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
        Me.OpenFileDialog.RestoreDirectory = True
        Me.OpenFileDialog.Title = "Dokument auswählen"
        '
        'MIVILOR_DTL
        '
        Me.AllowDrop = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblSTaeda)
        Me.Controls.Add(Me.txtSTaeda)
        Me.Controls.Add(Me.LblSTaeuser)
        Me.Controls.Add(Me.TxtSTaeuser)
        Me.Controls.Add(Me.LblSTerda)
        Me.Controls.Add(Me.TxtSTerda)
        Me.Controls.Add(Me.LblSTeruser)
        Me.Controls.Add(Me.TxtSTeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "MIVILOR_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.ChkSTcloud, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSTflr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSTinaktiv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSTklasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSTstoreid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSTtitel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSTdescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSTdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSTfileorig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSTfilename, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSTfiletype, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSThash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSTweb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.txtSTfreidat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSTfreiusr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSThnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSTfilesize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSTrevision, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSTcheckout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSTstoremode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtSTloek, System.ComponentModel.ISupportInitialize).EndInit()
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
