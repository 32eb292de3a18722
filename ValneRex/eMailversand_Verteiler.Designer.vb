<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class eMailversand_Verteiler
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(eMailversand_Verteiler))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkKOPIEONLY = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblKOPIEONLY = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtXXXPJAselect = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtXXXerda = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtXXXEinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdSelect = New Infragistics.Win.Misc.UltraButton()
        Me.TxtXXXvkstatus = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblXXXvkstatus = New Infragistics.Win.Misc.UltraLabel()
        Me.LblProjektadressen = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.LblXXXprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtXXXProjektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Adresse_SEL_ADsubeE = New Adresse_SEL_ADsube()
        Me.Gruppe_SEL_GRPbezeichnungE = New Gruppe_SEL_GRPbezeichnung()
        Me.TabPage1.SuspendLayout()
        CType(Me.chkKOPIEONLY, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtXXXPJAselect, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXerda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXEinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXvkstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXProjektnr, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.chkKOPIEONLY)
        Me.TabPage1.Controls.Add(Me.lblKOPIEONLY)
        Me.TabPage1.Controls.Add(Me.Adresse_SEL_ADsubeE)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(619, 347)
        '
        'chkKOPIEONLY
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.chkKOPIEONLY.Appearance = Appearance1
        Me.chkKOPIEONLY.BackColor = System.Drawing.Color.Transparent
        Me.chkKOPIEONLY.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkKOPIEONLY.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.chkKOPIEONLY.Location = New System.Drawing.Point(260, 318)
        Me.chkKOPIEONLY.Name = "chkKOPIEONLY"
        Me.chkKOPIEONLY.Size = New System.Drawing.Size(14, 20)
        Me.chkKOPIEONLY.TabIndex = 41
        Me.chkKOPIEONLY.TabStop = False
        '
        'lblKOPIEONLY
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblKOPIEONLY.Appearance = Appearance2
        Me.lblKOPIEONLY.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKOPIEONLY.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKOPIEONLY.Location = New System.Drawing.Point(11, 318)
        Me.lblKOPIEONLY.Name = "lblKOPIEONLY"
        Me.lblKOPIEONLY.Size = New System.Drawing.Size(239, 20)
        Me.lblKOPIEONLY.TabIndex = 40
        Me.lblKOPIEONLY.Text = "ausgewählte Kontakte nur verknüpfen ?"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Gruppe_SEL_GRPbezeichnungE)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(619, 347)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.txtXXXPJAselect)
        Me.UltraTabPageControl2.Controls.Add(Me.txtXXXerda)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtXXXEinheitennr)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdSelect)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtXXXvkstatus)
        Me.UltraTabPageControl2.Controls.Add(Me.LblXXXvkstatus)
        Me.UltraTabPageControl2.Controls.Add(Me.LblProjektadressen)
        Me.UltraTabPageControl2.Controls.Add(Me.txtPJNAME)
        Me.UltraTabPageControl2.Controls.Add(Me.LblXXXprojektnr)
        Me.UltraTabPageControl2.Controls.Add(Me.TxtXXXProjektnr)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(619, 347)
        '
        'txtXXXPJAselect
        '
        Me.txtXXXPJAselect.AutoSize = False
        Me.txtXXXPJAselect.DisplayMember = "CodeText"
        Me.txtXXXPJAselect.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtXXXPJAselect.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = "Alle"
        ValueListItem1.DisplayText = "Alle"
        ValueListItem2.DataValue = "Mailverteiler"
        ValueListItem2.DisplayText = "Mailverteiler"
        Me.txtXXXPJAselect.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.txtXXXPJAselect.LimitToList = True
        Me.txtXXXPJAselect.Location = New System.Drawing.Point(176, 70)
        Me.txtXXXPJAselect.MaxLength = 3
        Me.txtXXXPJAselect.Name = "txtXXXPJAselect"
        Me.txtXXXPJAselect.Size = New System.Drawing.Size(209, 20)
        Me.txtXXXPJAselect.TabIndex = 7
        Me.txtXXXPJAselect.ValueMember = "Code"
        '
        'txtXXXerda
        '
        Me.txtXXXerda.AutoSize = False
        Me.txtXXXerda.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtXXXerda.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtXXXerda.Location = New System.Drawing.Point(450, 213)
        Me.txtXXXerda.MaskInput = "{date}"
        Me.txtXXXerda.Name = "txtXXXerda"
        Me.txtXXXerda.Size = New System.Drawing.Size(95, 20)
        Me.txtXXXerda.TabIndex = 5
        Me.txtXXXerda.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtXXXerda.Value = Nothing
        Me.txtXXXerda.Visible = False
        '
        'UltraLabel3
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(389, 213)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(44, 20)
        Me.UltraLabel3.TabIndex = 54
        Me.UltraLabel3.Text = "seit"
        Me.UltraLabel3.Visible = False
        '
        'TxtXXXEinheitennr
        '
        Me.TxtXXXEinheitennr.AutoSize = False
        EditorButton1.Text = "..."
        EditorButton1.Width = 14
        Me.TxtXXXEinheitennr.ButtonsRight.Add(EditorButton1)
        Me.TxtXXXEinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.TxtXXXEinheitennr.Location = New System.Drawing.Point(176, 185)
        Me.TxtXXXEinheitennr.MaxLength = 10
        Me.TxtXXXEinheitennr.Name = "TxtXXXEinheitennr"
        Me.TxtXXXEinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.TxtXXXEinheitennr.TabIndex = 2
        Me.TxtXXXEinheitennr.Visible = False
        '
        'UltraLabel1
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 185)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 53
        Me.UltraLabel1.Text = "Einheit"
        Me.UltraLabel1.Visible = False
        '
        'cmdSelect
        '
        Me.cmdSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.Image = resources.GetObject("Appearance23.Image")
        Me.cmdSelect.Appearance = Appearance23
        Me.cmdSelect.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdSelect.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cmdSelect.Location = New System.Drawing.Point(506, 303)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(96, 24)
        Me.cmdSelect.TabIndex = 100
        Me.cmdSelect.Text = "Auswählen"
        Me.cmdSelect.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtXXXvkstatus
        '
        Me.TxtXXXvkstatus.AutoSize = False
        Me.TxtXXXvkstatus.DisplayMember = "CodeText"
        Me.TxtXXXvkstatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.TxtXXXvkstatus.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtXXXvkstatus.Location = New System.Drawing.Point(176, 213)
        Me.TxtXXXvkstatus.MaxLength = 3
        Me.TxtXXXvkstatus.Name = "TxtXXXvkstatus"
        Me.TxtXXXvkstatus.Size = New System.Drawing.Size(185, 20)
        Me.TxtXXXvkstatus.TabIndex = 4
        Me.TxtXXXvkstatus.ValueMember = "Code"
        Me.TxtXXXvkstatus.Visible = False
        '
        'LblXXXvkstatus
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblXXXvkstatus.Appearance = Appearance5
        Me.LblXXXvkstatus.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblXXXvkstatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXXXvkstatus.Location = New System.Drawing.Point(9, 213)
        Me.LblXXXvkstatus.Name = "LblXXXvkstatus"
        Me.LblXXXvkstatus.Size = New System.Drawing.Size(160, 20)
        Me.LblXXXvkstatus.TabIndex = 51
        Me.LblXXXvkstatus.Text = "Adressen mit Status"
        Me.LblXXXvkstatus.Visible = False
        '
        'LblProjektadressen
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblProjektadressen.Appearance = Appearance6
        Me.LblProjektadressen.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblProjektadressen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProjektadressen.Location = New System.Drawing.Point(9, 70)
        Me.LblProjektadressen.Name = "LblProjektadressen"
        Me.LblProjektadressen.Size = New System.Drawing.Size(160, 20)
        Me.LblProjektadressen.TabIndex = 50
        Me.LblProjektadressen.Text = "Projektadressen"
        '
        'txtPJNAME
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance7
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(343, 44)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(273, 20)
        Me.txtPJNAME.TabIndex = 49
        Me.txtPJNAME.UseMnemonic = False
        '
        'LblXXXprojektnr
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblXXXprojektnr.Appearance = Appearance8
        Me.LblXXXprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblXXXprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXXXprojektnr.Location = New System.Drawing.Point(9, 44)
        Me.LblXXXprojektnr.Name = "LblXXXprojektnr"
        Me.LblXXXprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblXXXprojektnr.TabIndex = 48
        Me.LblXXXprojektnr.Text = "Projekt"
        '
        'TxtXXXProjektnr
        '
        Me.TxtXXXProjektnr.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.TxtXXXProjektnr.ButtonsRight.Add(EditorButton2)
        Me.TxtXXXProjektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.TxtXXXProjektnr.Location = New System.Drawing.Point(176, 44)
        Me.TxtXXXProjektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtXXXProjektnr.Name = "TxtXXXProjektnr"
        Me.TxtXXXProjektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtXXXProjektnr.Size = New System.Drawing.Size(94, 20)
        Me.TxtXXXProjektnr.TabIndex = 1
        Me.TxtXXXProjektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraLabel2
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance9
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(260, 20)
        Me.UltraLabel2.TabIndex = 47
        Me.UltraLabel2.Text = "Adressen aus Projekt auswählen"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance10.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpHeader.Appearance = Appearance10
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(635, 64)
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
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance11
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(436, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "lblHeader"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance12.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpBottom.Appearance = Appearance12
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 444)
        Me.grpBottom.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(635, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance32.Image = resources.GetObject("Appearance32.Image")
        Me.cmdExit.Appearance = Appearance32
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdExit.Location = New System.Drawing.Point(508, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Beenden"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance13.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance14.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance14.BorderColor = System.Drawing.Color.Transparent
        Appearance14.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance14
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance15.BackColor2 = System.Drawing.SystemColors.Window
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance15.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance15.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance15
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.TabControl.Name = "TabControl"
        Appearance16.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance16
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(621, 368)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Excel
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Adressen"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Gruppen"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Projektadressen"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(619, 347)
        '
        'Adresse_SEL_ADsubeE
        '
        Me.Adresse_SEL_ADsubeE.BackColor = System.Drawing.Color.White
        Me.Adresse_SEL_ADsubeE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adresse_SEL_ADsubeE.Location = New System.Drawing.Point(8, 9)
        Me.Adresse_SEL_ADsubeE.Margin = New System.Windows.Forms.Padding(0)
        Me.Adresse_SEL_ADsubeE.Name = "Adresse_SEL_ADsubeE"
        Me.Adresse_SEL_ADsubeE.Size = New System.Drawing.Size(600, 331)
        Me.Adresse_SEL_ADsubeE.TabIndex = 1
        '
        'Gruppe_SEL_GRPbezeichnungE
        '
        Me.Gruppe_SEL_GRPbezeichnungE.BackColor = System.Drawing.Color.White
        Me.Gruppe_SEL_GRPbezeichnungE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Gruppe_SEL_GRPbezeichnungE.Location = New System.Drawing.Point(8, 9)
        Me.Gruppe_SEL_GRPbezeichnungE.Name = "Gruppe_SEL_GRPbezeichnungE"
        Me.Gruppe_SEL_GRPbezeichnungE.Size = New System.Drawing.Size(600, 331)
        Me.Gruppe_SEL_GRPbezeichnungE.TabIndex = 0
        '
        'eMailversand_Verteiler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Name = "eMailversand_Verteiler"
        Me.Size = New System.Drawing.Size(635, 484)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.chkKOPIEONLY, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.txtXXXPJAselect, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXerda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXEinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXvkstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXProjektnr, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents Adresse_SEL_ADsubeE As Adresse_SEL_ADsube
    Friend WithEvents chkKOPIEONLY As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblKOPIEONLY As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Gruppe_SEL_GRPbezeichnungE As Gruppe_SEL_GRPbezeichnung
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtXXXerda As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXXXEinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdSelect As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TxtXXXvkstatus As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblXXXvkstatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblProjektadressen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblXXXprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXXXProjektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXPJAselect As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
