<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EINBEHALTE_DTL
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EINBEHALTE_DTL))
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblEAKsort = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAKsort = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblEAKeavorlagenr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAKeavorlagenr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblEAKbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAKbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblEAKtext = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAKtext = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblEAKloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAKloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblEAKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblEAKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblEAKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblEAKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtEAKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtEAKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtEAKsort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEAKeavorlagenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEAKbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEAKtext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtEAKloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.LblEAKsort)
        Me.TabPage1.Controls.Add(Me.TxtEAKsort)
        Me.TabPage1.Controls.Add(Me.LblEAKeavorlagenr)
        Me.TabPage1.Controls.Add(Me.TxtEAKeavorlagenr)
        Me.TabPage1.Controls.Add(Me.LblEAKbezeichnung)
        Me.TabPage1.Controls.Add(Me.TxtEAKbezeichnung)
        Me.TabPage1.Controls.Add(Me.LblEAKtext)
        Me.TabPage1.Controls.Add(Me.TxtEAKtext)
        Me.TabPage1.Controls.Add(Me.LblEAKloek)
        Me.TabPage1.Controls.Add(Me.TxtEAKloek)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'LblEAKsort
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblEAKsort.Appearance = Appearance1
        Me.LblEAKsort.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAKsort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAKsort.Location = New System.Drawing.Point(9, 44)
        Me.LblEAKsort.Name = "LblEAKsort"
        Me.LblEAKsort.Size = New System.Drawing.Size(160, 20)
        Me.LblEAKsort.TabIndex = 6
        Me.LblEAKsort.Text = "Sortierfeld"
        '
        'TxtEAKsort
        '
        Me.TxtEAKsort.AutoSize = False
        Me.TxtEAKsort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAKsort.Location = New System.Drawing.Point(176, 44)
        Me.TxtEAKsort.MaskInput = "nnn"
        Me.TxtEAKsort.Name = "TxtEAKsort"
        Me.TxtEAKsort.PromptChar = " "c
        Me.TxtEAKsort.Size = New System.Drawing.Size(31, 20)
        Me.TxtEAKsort.TabIndex = 2
        Me.TxtEAKsort.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblEAKeavorlagenr
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblEAKeavorlagenr.Appearance = Appearance2
        Me.LblEAKeavorlagenr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAKeavorlagenr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAKeavorlagenr.Location = New System.Drawing.Point(9, 16)
        Me.LblEAKeavorlagenr.Name = "LblEAKeavorlagenr"
        Me.LblEAKeavorlagenr.Size = New System.Drawing.Size(160, 20)
        Me.LblEAKeavorlagenr.TabIndex = 1
        Me.LblEAKeavorlagenr.Text = "Vorlage Einbehalte/Abzüge"
        '
        'TxtEAKeavorlagenr
        '
        Me.TxtEAKeavorlagenr.AutoSize = False
        Me.TxtEAKeavorlagenr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAKeavorlagenr.Location = New System.Drawing.Point(176, 16)
        Me.TxtEAKeavorlagenr.MaxLength = 20
        Me.TxtEAKeavorlagenr.Name = "TxtEAKeavorlagenr"
        Me.TxtEAKeavorlagenr.Size = New System.Drawing.Size(110, 20)
        Me.TxtEAKeavorlagenr.TabIndex = 1
        '
        'LblEAKbezeichnung
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblEAKbezeichnung.Appearance = Appearance3
        Me.LblEAKbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAKbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAKbezeichnung.Location = New System.Drawing.Point(9, 72)
        Me.LblEAKbezeichnung.Name = "LblEAKbezeichnung"
        Me.LblEAKbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.LblEAKbezeichnung.TabIndex = 1
        Me.LblEAKbezeichnung.Text = "Bezeichnung"
        '
        'TxtEAKbezeichnung
        '
        Me.TxtEAKbezeichnung.AutoSize = False
        Me.TxtEAKbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAKbezeichnung.Location = New System.Drawing.Point(176, 72)
        Me.TxtEAKbezeichnung.MaxLength = 50
        Me.TxtEAKbezeichnung.Name = "TxtEAKbezeichnung"
        Me.TxtEAKbezeichnung.Size = New System.Drawing.Size(370, 20)
        Me.TxtEAKbezeichnung.TabIndex = 3
        '
        'LblEAKtext
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblEAKtext.Appearance = Appearance4
        Me.LblEAKtext.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAKtext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAKtext.Location = New System.Drawing.Point(9, 100)
        Me.LblEAKtext.Name = "LblEAKtext"
        Me.LblEAKtext.Size = New System.Drawing.Size(160, 20)
        Me.LblEAKtext.TabIndex = 1
        Me.LblEAKtext.Text = "Bemerkungen"
        '
        'TxtEAKtext
        '
        Me.TxtEAKtext.AcceptsReturn = True
        Me.TxtEAKtext.AcceptsTab = True
        Me.TxtEAKtext.AlwaysInEditMode = True
        Me.TxtEAKtext.AutoSize = False
        Me.TxtEAKtext.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAKtext.Location = New System.Drawing.Point(176, 100)
        Me.TxtEAKtext.Multiline = True
        Me.TxtEAKtext.Name = "TxtEAKtext"
        Me.TxtEAKtext.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtEAKtext.ShowOverflowIndicator = True
        Me.TxtEAKtext.Size = New System.Drawing.Size(370, 80)
        Me.TxtEAKtext.TabIndex = 4
        '
        'LblEAKloek
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblEAKloek.Appearance = Appearance5
        Me.LblEAKloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAKloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAKloek.Location = New System.Drawing.Point(9, 376)
        Me.LblEAKloek.Name = "LblEAKloek"
        Me.LblEAKloek.Size = New System.Drawing.Size(160, 20)
        Me.LblEAKloek.TabIndex = 1
        Me.LblEAKloek.Text = "Löschkennzeichen"
        '
        'TxtEAKloek
        '
        Me.TxtEAKloek.AutoSize = False
        Me.TxtEAKloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtEAKloek.Location = New System.Drawing.Point(176, 376)
        Me.TxtEAKloek.MaxLength = 1
        Me.TxtEAKloek.Name = "TxtEAKloek"
        Me.TxtEAKloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtEAKloek.TabIndex = 5
        '
        'LblEAKaeda
        '
        Appearance6.ForeColor = System.Drawing.Color.Gray
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblEAKaeda.Appearance = Appearance6
        Me.LblEAKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAKaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblEAKaeda.Name = "LblEAKaeda"
        Me.LblEAKaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblEAKaeda.TabIndex = 131
        Me.LblEAKaeda.Text = "am"
        '
        'LblEAKaeuser
        '
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblEAKaeuser.Appearance = Appearance7
        Me.LblEAKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAKaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblEAKaeuser.Name = "LblEAKaeuser"
        Me.LblEAKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblEAKaeuser.TabIndex = 130
        Me.LblEAKaeuser.Text = "geändert von"
        '
        'LblEAKerda
        '
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblEAKerda.Appearance = Appearance8
        Me.LblEAKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAKerda.Location = New System.Drawing.Point(240, 512)
        Me.LblEAKerda.Name = "LblEAKerda"
        Me.LblEAKerda.Size = New System.Drawing.Size(24, 16)
        Me.LblEAKerda.TabIndex = 128
        Me.LblEAKerda.Text = "am"
        '
        'LblEAKeruser
        '
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblEAKeruser.Appearance = Appearance9
        Me.LblEAKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblEAKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblEAKeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblEAKeruser.Name = "LblEAKeruser"
        Me.LblEAKeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblEAKeruser.TabIndex = 1000
        Me.LblEAKeruser.Text = "erstellt von"
        '
        'TxtEAKaeda
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.TxtEAKaeda.Appearance = Appearance10
        Me.TxtEAKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEAKaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtEAKaeda.Name = "TxtEAKaeda"
        Me.TxtEAKaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtEAKaeda.TabIndex = 133
        Me.TxtEAKaeda.Text = "01.01.0001 00:00:00"
        '
        'txtEAKaeuser
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextVAlignAsString = "Middle"
        Me.txtEAKaeuser.Appearance = Appearance11
        Me.txtEAKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEAKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtEAKaeuser.Name = "txtEAKaeuser"
        Me.txtEAKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtEAKaeuser.TabIndex = 132
        Me.txtEAKaeuser.Text = "Benutzer"
        '
        'TxtEAKerda
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.TxtEAKerda.Appearance = Appearance12
        Me.TxtEAKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEAKerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtEAKerda.Name = "TxtEAKerda"
        Me.TxtEAKerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtEAKerda.TabIndex = 129
        Me.TxtEAKerda.Text = "01.01.0001 00:00:00"
        '
        'TxtEAKeruser
        '
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.TextVAlignAsString = "Middle"
        Me.TxtEAKeruser.Appearance = Appearance13
        Me.TxtEAKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtEAKeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtEAKeruser.Name = "TxtEAKeruser"
        Me.TxtEAKeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtEAKeruser.TabIndex = 128
        Me.TxtEAKeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance14.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance14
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
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance15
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
        Appearance16.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance16.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance16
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
        Appearance17.Image = resources.GetObject("Appearance17.Image")
        Me.cmdExit.Appearance = Appearance17
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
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
        Appearance18.Image = resources.GetObject("Appearance18.Image")
        Me.cmdOK.Appearance = Appearance18
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance19.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance19.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance20.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.BorderColor = System.Drawing.Color.Transparent
        Appearance20.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance21.BackColor2 = System.Drawing.SystemColors.Window
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance21.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance21.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance21
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance22.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance22
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.PropertyPage2003
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Vorlage"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'EINBEHALTE_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblEAKaeda)
        Me.Controls.Add(Me.TxtEAKaeda)
        Me.Controls.Add(Me.LblEAKaeuser)
        Me.Controls.Add(Me.txtEAKaeuser)
        Me.Controls.Add(Me.LblEAKerda)
        Me.Controls.Add(Me.TxtEAKerda)
        Me.Controls.Add(Me.LblEAKeruser)
        Me.Controls.Add(Me.TxtEAKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Name = "EINBEHALTE_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TxtEAKsort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEAKeavorlagenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEAKbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEAKtext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtEAKloek, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblEAKeavorlagenr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAKeavorlagenr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblEAKbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAKbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblEAKtext As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAKtext As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblEAKloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAKloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblEAKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblEAKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblEAKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblEAKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtEAKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblEAKsort As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtEAKsort As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
