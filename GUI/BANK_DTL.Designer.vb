Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BANK_DTL
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'UserControl overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblBLZblz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtBLZblz As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblBLZBIC As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtBLZBIC As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblBLZname1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtBLZname1 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblBLZname2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtBLZname2 As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblBLZland As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtBLZland As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtBLZplz As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents TxtBLZort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdADRESSE As Infragistics.Win.Misc.UltraButton
#End Region
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BANK_DTL))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblBLZblz = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtBLZblz = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblBLZBIC = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtBLZBIC = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblBLZname1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtBLZname1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblBLZname2 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtBLZname2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblBLZland = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtBLZland = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtBLZplz = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtBLZort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdADRESSE = New Infragistics.Win.Misc.UltraButton()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtBLZblz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBLZBIC, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBLZname1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBLZname2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBLZland, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBLZplz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtBLZort, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.LblBLZblz)
        Me.TabPage1.Controls.Add(Me.TxtBLZblz)
        Me.TabPage1.Controls.Add(Me.LblBLZBIC)
        Me.TabPage1.Controls.Add(Me.TxtBLZBIC)
        Me.TabPage1.Controls.Add(Me.LblBLZname1)
        Me.TabPage1.Controls.Add(Me.TxtBLZname1)
        Me.TabPage1.Controls.Add(Me.LblBLZname2)
        Me.TabPage1.Controls.Add(Me.TxtBLZname2)
        Me.TabPage1.Controls.Add(Me.LblBLZland)
        Me.TabPage1.Controls.Add(Me.TxtBLZland)
        Me.TabPage1.Controls.Add(Me.TxtBLZplz)
        Me.TabPage1.Controls.Add(Me.TxtBLZort)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'LblBLZblz
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblBLZblz.Appearance = Appearance1
        Me.LblBLZblz.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblBLZblz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBLZblz.Location = New System.Drawing.Point(9, 16)
        Me.LblBLZblz.Name = "LblBLZblz"
        Me.LblBLZblz.Size = New System.Drawing.Size(160, 20)
        Me.LblBLZblz.TabIndex = 1
        Me.LblBLZblz.Text = "Bankleitzahl"
        '
        'TxtBLZblz
        '
        Me.TxtBLZblz.AutoSize = False
        Me.TxtBLZblz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtBLZblz.Location = New System.Drawing.Point(176, 16)
        Me.TxtBLZblz.MaxLength = 10
        Me.TxtBLZblz.Name = "TxtBLZblz"
        Me.TxtBLZblz.Size = New System.Drawing.Size(100, 20)
        Me.TxtBLZblz.TabIndex = 1
        '
        'LblBLZBIC
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblBLZBIC.Appearance = Appearance2
        Me.LblBLZBIC.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblBLZBIC.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBLZBIC.Location = New System.Drawing.Point(9, 44)
        Me.LblBLZBIC.Name = "LblBLZBIC"
        Me.LblBLZBIC.Size = New System.Drawing.Size(160, 20)
        Me.LblBLZBIC.TabIndex = 1
        Me.LblBLZBIC.Text = "Bank BIC"
        '
        'TxtBLZBIC
        '
        Me.TxtBLZBIC.AutoSize = False
        Me.TxtBLZBIC.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtBLZBIC.Location = New System.Drawing.Point(176, 44)
        Me.TxtBLZBIC.MaxLength = 11
        Me.TxtBLZBIC.Name = "TxtBLZBIC"
        Me.TxtBLZBIC.Size = New System.Drawing.Size(100, 20)
        Me.TxtBLZBIC.TabIndex = 1
        '
        'LblBLZname1
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblBLZname1.Appearance = Appearance3
        Me.LblBLZname1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblBLZname1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBLZname1.Location = New System.Drawing.Point(9, 72)
        Me.LblBLZname1.Name = "LblBLZname1"
        Me.LblBLZname1.Size = New System.Drawing.Size(160, 20)
        Me.LblBLZname1.TabIndex = 1
        Me.LblBLZname1.Text = "Bankname-1"
        '
        'TxtBLZname1
        '
        Me.TxtBLZname1.AutoSize = False
        Me.TxtBLZname1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtBLZname1.Location = New System.Drawing.Point(176, 72)
        Me.TxtBLZname1.MaxLength = 50
        Me.TxtBLZname1.Name = "TxtBLZname1"
        Me.TxtBLZname1.Size = New System.Drawing.Size(260, 20)
        Me.TxtBLZname1.TabIndex = 1
        '
        'LblBLZname2
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblBLZname2.Appearance = Appearance4
        Me.LblBLZname2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblBLZname2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBLZname2.Location = New System.Drawing.Point(9, 100)
        Me.LblBLZname2.Name = "LblBLZname2"
        Me.LblBLZname2.Size = New System.Drawing.Size(160, 20)
        Me.LblBLZname2.TabIndex = 1
        Me.LblBLZname2.Text = "Bankname-2"
        '
        'TxtBLZname2
        '
        Me.TxtBLZname2.AutoSize = False
        Me.TxtBLZname2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtBLZname2.Location = New System.Drawing.Point(176, 100)
        Me.TxtBLZname2.MaxLength = 50
        Me.TxtBLZname2.Name = "TxtBLZname2"
        Me.TxtBLZname2.Size = New System.Drawing.Size(260, 20)
        Me.TxtBLZname2.TabIndex = 1
        '
        'LblBLZland
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblBLZland.Appearance = Appearance5
        Me.LblBLZland.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblBLZland.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblBLZland.Location = New System.Drawing.Point(9, 128)
        Me.LblBLZland.Name = "LblBLZland"
        Me.LblBLZland.Size = New System.Drawing.Size(160, 20)
        Me.LblBLZland.TabIndex = 1
        Me.LblBLZland.Text = "Land / Plz / Ort"
        '
        'TxtBLZland
        '
        Me.TxtBLZland.AutoSize = False
        Me.TxtBLZland.DisplayMember = "CodeText"
        Me.TxtBLZland.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtBLZland.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtBLZland.LimitToList = True
        Me.TxtBLZland.Location = New System.Drawing.Point(176, 128)
        Me.TxtBLZland.MaxLength = 3
        Me.TxtBLZland.Name = "TxtBLZland"
        Me.TxtBLZland.Size = New System.Drawing.Size(60, 20)
        Me.TxtBLZland.TabIndex = 1
        Me.TxtBLZland.ValueMember = "Code"
        '
        'TxtBLZplz
        '
        Me.TxtBLZplz.AutoSize = False
        Me.TxtBLZplz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtBLZplz.Location = New System.Drawing.Point(252, 128)
        Me.TxtBLZplz.MaxLength = 6
        Me.TxtBLZplz.Name = "TxtBLZplz"
        Me.TxtBLZplz.Size = New System.Drawing.Size(55, 20)
        Me.TxtBLZplz.TabIndex = 1
        '
        'TxtBLZort
        '
        Me.TxtBLZort.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.TxtBLZort.ButtonsRight.Add(EditorButton1)
        Me.TxtBLZort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtBLZort.Location = New System.Drawing.Point(323, 128)
        Me.TxtBLZort.MaxLength = 50
        Me.TxtBLZort.Name = "TxtBLZort"
        Me.TxtBLZort.Size = New System.Drawing.Size(274, 20)
        Me.TxtBLZort.TabIndex = 1
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance6.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.grpHeader.Appearance = Appearance6
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Backdrop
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
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance7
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
        Appearance8.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance8.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.grpBottom.Appearance = Appearance8
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Backdrop
        Me.grpBottom.Controls.Add(Me.cmdADRESSE)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdADRESSE
        '
        Me.cmdADRESSE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Me.cmdADRESSE.Appearance = Appearance9
        Me.cmdADRESSE.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.cmdADRESSE.Location = New System.Drawing.Point(10, 8)
        Me.cmdADRESSE.Name = "cmdADRESSE"
        Me.cmdADRESSE.Size = New System.Drawing.Size(180, 24)
        Me.cmdADRESSE.TabIndex = 102
        Me.cmdADRESSE.Text = "In Adressen übernehmen"
        Me.cmdADRESSE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Me.cmdExit.Appearance = Appearance10
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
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
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.cmdOK.Appearance = Appearance11
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance14
        Appearance15.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance15.BackColor2 = System.Drawing.SystemColors.Window
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance15.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance15.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance15
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance12.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance12
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsForm
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Bankverbindung"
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
        'BANK_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "BANK_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TxtBLZblz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBLZBIC, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBLZname1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBLZname2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBLZland, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBLZplz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtBLZort, System.ComponentModel.ISupportInitialize).EndInit()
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
