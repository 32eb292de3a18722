<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BENUTZER_OLsynch
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXpja As Infragistics.Win.UltraWinEditors.UltraCheckEditor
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
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Benutzer_grp_LST_USGbenutzer1 As GUI.Benutzer_grp_LST_USGbenutzer
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtUSRcontactFolder As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents Progress As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents ProgressInfo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Benutzer_ad_LST_USAbenutzer1 As GUI.Benutzer_ad_LST_USAbenutzer
    Friend WithEvents chkUSRalle As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblUSRalle As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblBackground As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkBackground As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents TabControl2 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents cmdSelect As Infragistics.Win.Misc.UltraButton
    Friend WithEvents TxtXXXvkstatus As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblXXXvkstatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblXXXprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXXXProjektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TabControl3 As Infragistics.Win.UltraWinTabControl.UltraTabControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BENUTZER_OLsynch))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Benutzer_ad_LST_USAbenutzer1 = New GUI.Benutzer_ad_LST_USAbenutzer()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Benutzer_grp_LST_USGbenutzer1 = New GUI.Benutzer_grp_LST_USGbenutzer()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtXXXpja = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmdSelect = New Infragistics.Win.Misc.UltraButton()
        Me.TxtXXXvkstatus = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblXXXvkstatus = New Infragistics.Win.Misc.UltraLabel()
        Me.LblXXXprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtXXXProjektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TabControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.lblBackground = New Infragistics.Win.Misc.UltraLabel()
        Me.chkBackground = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblUSRalle = New Infragistics.Win.Misc.UltraLabel()
        Me.chkUSRalle = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.Progress = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar()
        Me.ProgressInfo = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRcontactFolder = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.txtXXXpja, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXvkstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXProjektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl3.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        CType(Me.chkBackground, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUSRalle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRcontactFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Benutzer_ad_LST_USAbenutzer1)
        Me.UltraTabPageControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(268, 214)
        '
        'Benutzer_ad_LST_USAbenutzer1
        '
        Me.Benutzer_ad_LST_USAbenutzer1.AutoScroll = True
        Me.Benutzer_ad_LST_USAbenutzer1.BackColor = System.Drawing.Color.White
        Me.Benutzer_ad_LST_USAbenutzer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Benutzer_ad_LST_USAbenutzer1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Benutzer_ad_LST_USAbenutzer1.Location = New System.Drawing.Point(0, 0)
        Me.Benutzer_ad_LST_USAbenutzer1.Name = "Benutzer_ad_LST_USAbenutzer1"
        Me.Benutzer_ad_LST_USAbenutzer1.Size = New System.Drawing.Size(268, 214)
        Me.Benutzer_ad_LST_USAbenutzer1.TabIndex = 2
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Benutzer_grp_LST_USGbenutzer1)
        Me.UltraTabPageControl2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(410, 214)
        '
        'Benutzer_grp_LST_USGbenutzer1
        '
        Me.Benutzer_grp_LST_USGbenutzer1.AutoScroll = True
        Me.Benutzer_grp_LST_USGbenutzer1.BackColor = System.Drawing.Color.White
        Me.Benutzer_grp_LST_USGbenutzer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Benutzer_grp_LST_USGbenutzer1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Benutzer_grp_LST_USGbenutzer1.Location = New System.Drawing.Point(0, 0)
        Me.Benutzer_grp_LST_USGbenutzer1.Name = "Benutzer_grp_LST_USGbenutzer1"
        Me.Benutzer_grp_LST_USGbenutzer1.Size = New System.Drawing.Size(410, 214)
        Me.Benutzer_grp_LST_USGbenutzer1.TabIndex = 1
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl3.Controls.Add(Me.txtXXXpja)
        Me.UltraTabPageControl3.Controls.Add(Me.cmdSelect)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtXXXvkstatus)
        Me.UltraTabPageControl3.Controls.Add(Me.LblXXXvkstatus)
        Me.UltraTabPageControl3.Controls.Add(Me.LblXXXprojektnr)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtXXXProjektnr)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(410, 214)
        '
        'UltraLabel2
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance1
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 100)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(165, 20)
        Me.UltraLabel2.TabIndex = 40
        Me.UltraLabel2.Text = "Projektadressen"
        '
        'txtXXXpja
        '
        Me.txtXXXpja.BackColor = System.Drawing.Color.Transparent
        Me.txtXXXpja.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtXXXpja.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.txtXXXpja.Location = New System.Drawing.Point(176, 100)
        Me.txtXXXpja.Name = "txtXXXpja"
        Me.txtXXXpja.Size = New System.Drawing.Size(18, 20)
        Me.txtXXXpja.TabIndex = 39
        '
        'cmdSelect
        '
        Me.cmdSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Me.cmdSelect.Appearance = Appearance2
        Me.cmdSelect.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdSelect.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cmdSelect.Location = New System.Drawing.Point(297, 166)
        Me.cmdSelect.Name = "cmdSelect"
        Me.cmdSelect.Size = New System.Drawing.Size(96, 24)
        Me.cmdSelect.TabIndex = 38
        Me.cmdSelect.Text = "Auswählen"
        Me.cmdSelect.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtXXXvkstatus
        '
        Me.TxtXXXvkstatus.AutoSize = False
        Me.TxtXXXvkstatus.DisplayMember = "CodeText"
        Me.TxtXXXvkstatus.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtXXXvkstatus.Location = New System.Drawing.Point(176, 72)
        Me.TxtXXXvkstatus.MaxLength = 3
        Me.TxtXXXvkstatus.Name = "TxtXXXvkstatus"
        Me.TxtXXXvkstatus.Size = New System.Drawing.Size(185, 20)
        Me.TxtXXXvkstatus.TabIndex = 4
        Me.TxtXXXvkstatus.ValueMember = "Code"
        '
        'LblXXXvkstatus
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblXXXvkstatus.Appearance = Appearance3
        Me.LblXXXvkstatus.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblXXXvkstatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXXXvkstatus.Location = New System.Drawing.Point(9, 72)
        Me.LblXXXvkstatus.Name = "LblXXXvkstatus"
        Me.LblXXXvkstatus.Size = New System.Drawing.Size(160, 20)
        Me.LblXXXvkstatus.TabIndex = 37
        Me.LblXXXvkstatus.Text = "Adressen mit VK-Status"
        '
        'LblXXXprojektnr
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblXXXprojektnr.Appearance = Appearance4
        Me.LblXXXprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblXXXprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXXXprojektnr.Location = New System.Drawing.Point(9, 44)
        Me.LblXXXprojektnr.Name = "LblXXXprojektnr"
        Me.LblXXXprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblXXXprojektnr.TabIndex = 34
        Me.LblXXXprojektnr.Text = "Projekt"
        '
        'TxtXXXProjektnr
        '
        Me.TxtXXXProjektnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.TxtXXXProjektnr.ButtonsRight.Add(EditorButton1)
        Me.TxtXXXProjektnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtXXXProjektnr.Location = New System.Drawing.Point(176, 44)
        Me.TxtXXXProjektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtXXXProjektnr.Name = "TxtXXXProjektnr"
        Me.TxtXXXProjektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtXXXProjektnr.Size = New System.Drawing.Size(94, 20)
        Me.TxtXXXProjektnr.TabIndex = 1
        Me.TxtXXXProjektnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'UltraLabel7
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance5
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(260, 20)
        Me.UltraLabel7.TabIndex = 33
        Me.UltraLabel7.Text = "Adressen aus Projekt auswählen"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.TabControl3)
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Controls.Add(Me.lblBackground)
        Me.TabPage1.Controls.Add(Me.chkBackground)
        Me.TabPage1.Controls.Add(Me.lblUSRalle)
        Me.TabPage1.Controls.Add(Me.chkUSRalle)
        Me.TabPage1.Controls.Add(Me.Progress)
        Me.TabPage1.Controls.Add(Me.ProgressInfo)
        Me.TabPage1.Controls.Add(Me.txtUSRcontactFolder)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'TabControl3
        '
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance6.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl3.ActiveTabAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance7.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance7.BorderColor = System.Drawing.Color.Transparent
        Appearance7.FontData.Name = "Verdana"
        Me.TabControl3.Appearance = Appearance7
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance8.BackColor2 = System.Drawing.SystemColors.Window
        Appearance8.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance8.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl3.ClientAreaAppearance = Appearance8
        Me.TabControl3.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.TabControl3.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl3.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl3.Location = New System.Drawing.Point(434, 18)
        Me.TabControl3.Name = "TabControl3"
        Appearance9.FontData.BoldAsString = "True"
        Me.TabControl3.SelectedTabAppearance = Appearance9
        Me.TabControl3.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.TabControl3.Size = New System.Drawing.Size(270, 235)
        Me.TabControl3.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl3.TabIndex = 17
        UltraTab1.Key = "Adressen"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Einzelkontakte"
        Me.TabControl3.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl3.TabsPerRow = 8
        Me.TabControl3.TabStop = False
        Me.TabControl3.ViewStyle = CType(1, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(268, 214)
        '
        'TabControl2
        '
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance10.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance10.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl2.ActiveTabAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance11.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance11.BorderColor = System.Drawing.Color.Transparent
        Appearance11.FontData.Name = "Verdana"
        Me.TabControl2.Appearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance12.BackColor2 = System.Drawing.SystemColors.Window
        Appearance12.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance12.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl2.ClientAreaAppearance = Appearance12
        Me.TabControl2.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl2.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl2.Location = New System.Drawing.Point(15, 18)
        Me.TabControl2.Name = "TabControl2"
        Appearance13.FontData.BoldAsString = "True"
        Me.TabControl2.SelectedTabAppearance = Appearance13
        Me.TabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabControl2.Size = New System.Drawing.Size(412, 235)
        Me.TabControl2.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl2.TabIndex = 16
        UltraTab2.Key = "Gruppen"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Gruppen"
        UltraTab3.Key = "Projektadressen"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Projektadressen"
        Me.TabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3})
        Me.TabControl2.TabsPerRow = 8
        Me.TabControl2.TabStop = False
        Me.TabControl2.ViewStyle = CType(1, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(410, 214)
        '
        'lblBackground
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblBackground.Appearance = Appearance14
        Me.lblBackground.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBackground.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackground.Location = New System.Drawing.Point(10, 328)
        Me.lblBackground.Name = "lblBackground"
        Me.lblBackground.Size = New System.Drawing.Size(165, 20)
        Me.lblBackground.TabIndex = 15
        Me.lblBackground.Text = "im Hintergrund ausführen"
        '
        'chkBackground
        '
        Me.chkBackground.BackColor = System.Drawing.Color.Transparent
        Me.chkBackground.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkBackground.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.chkBackground.Location = New System.Drawing.Point(191, 328)
        Me.chkBackground.Name = "chkBackground"
        Me.chkBackground.Size = New System.Drawing.Size(18, 20)
        Me.chkBackground.TabIndex = 5
        '
        'lblUSRalle
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblUSRalle.Appearance = Appearance15
        Me.lblUSRalle.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblUSRalle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUSRalle.Location = New System.Drawing.Point(10, 272)
        Me.lblUSRalle.Name = "lblUSRalle"
        Me.lblUSRalle.Size = New System.Drawing.Size(165, 20)
        Me.lblUSRalle.TabIndex = 13
        Me.lblUSRalle.Text = "ALLE synchronisieren"
        '
        'chkUSRalle
        '
        Me.chkUSRalle.BackColor = System.Drawing.Color.Transparent
        Me.chkUSRalle.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkUSRalle.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.chkUSRalle.Location = New System.Drawing.Point(191, 272)
        Me.chkUSRalle.Name = "chkUSRalle"
        Me.chkUSRalle.Size = New System.Drawing.Size(18, 20)
        Me.chkUSRalle.TabIndex = 3
        '
        'Progress
        '
        Appearance16.FontData.Name = "Verdana"
        Me.Progress.Appearance = Appearance16
        Me.Progress.Location = New System.Drawing.Point(9, 368)
        Me.Progress.Name = "Progress"
        Me.Progress.Size = New System.Drawing.Size(695, 23)
        Me.Progress.Style = CType(1, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.Progress.TabIndex = 7
        Me.Progress.Text = "[Formatted]"
        Me.Progress.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Progress.Visible = False
        '
        'ProgressInfo
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.ProgressInfo.Appearance = Appearance17
        Me.ProgressInfo.BackColorInternal = System.Drawing.Color.Transparent
        Me.ProgressInfo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProgressInfo.Location = New System.Drawing.Point(9, 340)
        Me.ProgressInfo.Name = "ProgressInfo"
        Me.ProgressInfo.Size = New System.Drawing.Size(695, 20)
        Me.ProgressInfo.TabIndex = 6
        Me.ProgressInfo.Text = "Verarbeitungsstatus"
        Me.ProgressInfo.Visible = False
        '
        'txtUSRcontactFolder
        '
        Me.txtUSRcontactFolder.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtUSRcontactFolder.ButtonsRight.Add(EditorButton2)
        Me.txtUSRcontactFolder.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtUSRcontactFolder.Location = New System.Drawing.Point(191, 300)
        Me.txtUSRcontactFolder.MaxLength = 50
        Me.txtUSRcontactFolder.Name = "txtUSRcontactFolder"
        Me.txtUSRcontactFolder.Size = New System.Drawing.Size(511, 20)
        Me.txtUSRcontactFolder.TabIndex = 4
        '
        'UltraLabel1
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance18
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(10, 300)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(165, 20)
        Me.UltraLabel1.TabIndex = 4
        Me.UltraLabel1.Text = "Outlook-Kontaktordner"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance19.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance19.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance19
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
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance20
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(536, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Outlook-Synchronisation"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance21.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance21.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance21
        Me.grpBottom.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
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
        Appearance22.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Me.cmdExit.Appearance = Appearance22
        Me.cmdExit.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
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
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Me.cmdOK.Appearance = Appearance23
        Me.cmdOK.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance24.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance24.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance25.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance25.BorderColor = System.Drawing.Color.Transparent
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance26.BackColor2 = System.Drawing.SystemColors.Window
        Appearance26.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance26.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance26.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance26
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance27.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance27
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 99
        UltraTab4.TabPage = Me.TabPage1
        UltraTab4.Text = "Auswahl"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = CType(1, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'BENUTZER_OLsynch
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "BENUTZER_OLsynch"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.txtXXXpja, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXvkstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXProjektnr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TabControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl3.ResumeLayout(False)
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl2.ResumeLayout(False)
        CType(Me.chkBackground, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUSRalle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRcontactFolder, System.ComponentModel.ISupportInitialize).EndInit()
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
