<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class ER_umbuchen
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
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxERprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblERprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxERgewerknr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents xxxERgewgruppe As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents xxxERbaulos As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblERbaulos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblERgewgruppe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblERgewerknr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtModus As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ER_umbuchen))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtModus = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxERgewerknr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.xxxERgewgruppe = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.xxxERbaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblERbaulos = New Infragistics.Win.Misc.UltraLabel()
        Me.LblERgewgruppe = New Infragistics.Win.Misc.UltraLabel()
        Me.LblERgewerknr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxERprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblERprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtModus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERgewerknr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERgewgruppe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.txtModus)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.xxxERgewerknr)
        Me.TabPage1.Controls.Add(Me.xxxERgewgruppe)
        Me.TabPage1.Controls.Add(Me.xxxERbaulos)
        Me.TabPage1.Controls.Add(Me.LblERbaulos)
        Me.TabPage1.Controls.Add(Me.LblERgewgruppe)
        Me.TabPage1.Controls.Add(Me.LblERgewerknr)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.xxxERprojektnr)
        Me.TabPage1.Controls.Add(Me.lblERprojektnr)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(528, 173)
        '
        'txtModus
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.txtModus.Appearance = Appearance1
        Me.txtModus.AutoSize = False
        Me.txtModus.BackColor = System.Drawing.Color.White
        Me.txtModus.DisplayMember = ""
        Me.txtModus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtModus.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        ValueListItem1.DataValue = "Umbuchen"
        ValueListItem1.DisplayText = "Umbuchen"
        ValueListItem2.DataValue = "Kopieren"
        ValueListItem2.DisplayText = "Kopieren"
        ValueListItem3.DataValue = "Honorar"
        ValueListItem3.DisplayText = "Kopieren für Honorarrechnung IT"
        Me.txtModus.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.txtModus.LimitToList = True
        Me.txtModus.Location = New System.Drawing.Point(176, 137)
        Me.txtModus.MaxDropDownItems = 20
        Me.txtModus.MaxLength = 0
        Me.txtModus.Name = "txtModus"
        Me.txtModus.Size = New System.Drawing.Size(95, 20)
        Me.txtModus.TabIndex = 89
        Me.txtModus.ValueMember = ""
        '
        'UltraLabel1
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance4
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 137)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 88
        Me.UltraLabel1.Text = "Verarbeitung"
        '
        'xxxERgewerknr
        '
        Me.xxxERgewerknr.AutoSize = False
        Me.xxxERgewerknr.DisplayMember = "Bezeichnung"
        Me.xxxERgewerknr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.xxxERgewerknr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.xxxERgewerknr.Location = New System.Drawing.Point(176, 109)
        Me.xxxERgewerknr.MaxDropDownItems = 25
        Me.xxxERgewerknr.MaxLength = 3
        Me.xxxERgewerknr.Name = "xxxERgewerknr"
        Me.xxxERgewerknr.Size = New System.Drawing.Size(250, 20)
        Me.xxxERgewerknr.TabIndex = 84
        Me.xxxERgewerknr.ValueMember = "Gewerk"
        '
        'xxxERgewgruppe
        '
        Me.xxxERgewgruppe.AutoSize = False
        Me.xxxERgewgruppe.DisplayMember = "CodeText"
        Me.xxxERgewgruppe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.xxxERgewgruppe.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.xxxERgewgruppe.LimitToList = True
        Me.xxxERgewgruppe.Location = New System.Drawing.Point(176, 81)
        Me.xxxERgewgruppe.MaxDropDownItems = 15
        Me.xxxERgewgruppe.MaxLength = 3
        Me.xxxERgewgruppe.Name = "xxxERgewgruppe"
        Me.xxxERgewgruppe.Size = New System.Drawing.Size(250, 20)
        Me.xxxERgewgruppe.TabIndex = 83
        Me.xxxERgewgruppe.ValueMember = "Code"
        '
        'xxxERbaulos
        '
        Me.xxxERbaulos.AutoSize = False
        Me.xxxERbaulos.DisplayMember = "Bezeichnung"
        Me.xxxERbaulos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.xxxERbaulos.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.xxxERbaulos.Location = New System.Drawing.Point(176, 53)
        Me.xxxERbaulos.MaxLength = 3
        Me.xxxERbaulos.Name = "xxxERbaulos"
        Me.xxxERbaulos.Size = New System.Drawing.Size(250, 20)
        Me.xxxERbaulos.TabIndex = 82
        Me.xxxERbaulos.ValueMember = "Baulos"
        '
        'LblERbaulos
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblERbaulos.Appearance = Appearance5
        Me.LblERbaulos.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblERbaulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblERbaulos.Location = New System.Drawing.Point(9, 53)
        Me.LblERbaulos.Name = "LblERbaulos"
        Me.LblERbaulos.Size = New System.Drawing.Size(160, 20)
        Me.LblERbaulos.TabIndex = 86
        Me.LblERbaulos.Text = "Baulos"
        '
        'LblERgewgruppe
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblERgewgruppe.Appearance = Appearance6
        Me.LblERgewgruppe.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblERgewgruppe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblERgewgruppe.Location = New System.Drawing.Point(9, 81)
        Me.LblERgewgruppe.Name = "LblERgewgruppe"
        Me.LblERgewgruppe.Size = New System.Drawing.Size(160, 20)
        Me.LblERgewgruppe.TabIndex = 87
        Me.LblERgewgruppe.Text = "Gewerkgruppe"
        '
        'LblERgewerknr
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblERgewerknr.Appearance = Appearance8
        Me.LblERgewerknr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblERgewerknr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblERgewerknr.Location = New System.Drawing.Point(9, 109)
        Me.LblERgewerknr.Name = "LblERgewerknr"
        Me.LblERgewerknr.Size = New System.Drawing.Size(160, 20)
        Me.LblERgewerknr.TabIndex = 85
        Me.LblERgewerknr.Text = "Gewerknummer"
        '
        'txtPJNAME
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance12
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(176, 18)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(353, 20)
        Me.txtPJNAME.TabIndex = 81
        Me.txtPJNAME.UseMnemonic = False
        '
        'xxxERprojektnr
        '
        Me.xxxERprojektnr.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.xxxERprojektnr.ButtonsRight.Add(EditorButton2)
        Me.xxxERprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.xxxERprojektnr.Location = New System.Drawing.Point(69, 18)
        Me.xxxERprojektnr.MaskInput = "nnnnnnnnnn"
        Me.xxxERprojektnr.Name = "xxxERprojektnr"
        Me.xxxERprojektnr.NullText = "0"
        Me.xxxERprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxERprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.xxxERprojektnr.TabIndex = 79
        Me.xxxERprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblERprojektnr
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblERprojektnr.Appearance = Appearance3
        Me.lblERprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERprojektnr.Location = New System.Drawing.Point(9, 18)
        Me.lblERprojektnr.Name = "lblERprojektnr"
        Me.lblERprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblERprojektnr.TabIndex = 80
        Me.lblERprojektnr.Text = "Projekt"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance13.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.grpHeader.Appearance = Appearance13
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(547, 64)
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
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance7
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(154, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(359, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Rechnung umbuchen / kopieren"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance11.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.grpBottom.Appearance = Appearance11
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 272)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(547, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.Image = resources.GetObject("Appearance11.Image")
        Me.cmdExit.Appearance = Appearance9
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdExit.Location = New System.Drawing.Point(420, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.Image = resources.GetObject("Appearance12.Image")
        Me.cmdOK.Appearance = Appearance10
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdOK.Location = New System.Drawing.Point(308, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance1_1.BackColor = System.Drawing.SystemColors.Window
        Appearance1_1.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance1_1.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance1_1.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance1_1
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance2.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance2.BorderColor = System.Drawing.Color.Transparent
        Appearance2.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance2
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance15.BackColor2 = System.Drawing.SystemColors.Window
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance15.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance15.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance15
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl.Name = "TabControl"
        Appearance16.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance16
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(530, 194)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Auswahl"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(528, 173)
        '
        'ER_umbuchen
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ER_umbuchen"
        Me.Size = New System.Drawing.Size(547, 312)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtModus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERgewerknr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERgewgruppe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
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
