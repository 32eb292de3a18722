<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GEWERK_vorlage_SAV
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GEWERK_vorlage_SAV))
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGEWbaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblGEWprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGEWprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGEWbaulos = New Infragistics.Win.Misc.UltraLabel()
        Me.lblNEUgwvorlage = New Infragistics.Win.Misc.UltraLabel()
        Me.txtNEUgwvorlage = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGWKgwvorlage = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGWKgwvorlage = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGWKbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGWKbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGWKbemerkung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGWKbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGWKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGWKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGWKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGWKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGWKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGWKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGWKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGWKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtGEWbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGEWprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNEUgwvorlage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGWKgwvorlage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGWKbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGWKbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.txtGEWbaulos)
        Me.TabPage1.Controls.Add(Me.LblGEWprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtGEWprojektnr)
        Me.TabPage1.Controls.Add(Me.LblGEWbaulos)
        Me.TabPage1.Controls.Add(Me.lblNEUgwvorlage)
        Me.TabPage1.Controls.Add(Me.txtNEUgwvorlage)
        Me.TabPage1.Controls.Add(Me.LblGWKgwvorlage)
        Me.TabPage1.Controls.Add(Me.TxtGWKgwvorlage)
        Me.TabPage1.Controls.Add(Me.LblGWKbezeichnung)
        Me.TabPage1.Controls.Add(Me.TxtGWKbezeichnung)
        Me.TabPage1.Controls.Add(Me.LblGWKbemerkung)
        Me.TabPage1.Controls.Add(Me.TxtGWKbemerkung)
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
        Me.txtPJNAME.Location = New System.Drawing.Point(390, 13)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(315, 20)
        Me.txtPJNAME.TabIndex = 23
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtGEWbaulos
        '
        Me.txtGEWbaulos.AutoSize = False
        Me.txtGEWbaulos.DisplayMember = "Bezeichnung"
        Me.txtGEWbaulos.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtGEWbaulos.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGEWbaulos.Location = New System.Drawing.Point(176, 44)
        Me.txtGEWbaulos.MaxLength = 3
        Me.txtGEWbaulos.Name = "txtGEWbaulos"
        Me.txtGEWbaulos.Size = New System.Drawing.Size(200, 20)
        Me.txtGEWbaulos.TabIndex = 22
        Me.txtGEWbaulos.ValueMember = "Baulos"
        '
        'LblGEWprojektnr
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblGEWprojektnr.Appearance = Appearance2
        Me.LblGEWprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGEWprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGEWprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.LblGEWprojektnr.Name = "LblGEWprojektnr"
        Me.LblGEWprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblGEWprojektnr.TabIndex = 21
        Me.LblGEWprojektnr.Text = "Projektnummer"
        '
        'TxtGEWprojektnr
        '
        Me.TxtGEWprojektnr.AutoSize = False
        Me.TxtGEWprojektnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtGEWprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtGEWprojektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtGEWprojektnr.Name = "TxtGEWprojektnr"
        Me.TxtGEWprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtGEWprojektnr.Size = New System.Drawing.Size(90, 20)
        Me.TxtGEWprojektnr.TabIndex = 19
        Me.TxtGEWprojektnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblGEWbaulos
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblGEWbaulos.Appearance = Appearance3
        Me.LblGEWbaulos.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGEWbaulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGEWbaulos.Location = New System.Drawing.Point(9, 44)
        Me.LblGEWbaulos.Name = "LblGEWbaulos"
        Me.LblGEWbaulos.Size = New System.Drawing.Size(160, 20)
        Me.LblGEWbaulos.TabIndex = 20
        Me.LblGEWbaulos.Text = "Baulos"
        '
        'lblNEUgwvorlage
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblNEUgwvorlage.Appearance = Appearance4
        Me.lblNEUgwvorlage.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblNEUgwvorlage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNEUgwvorlage.Location = New System.Drawing.Point(9, 129)
        Me.lblNEUgwvorlage.Name = "lblNEUgwvorlage"
        Me.lblNEUgwvorlage.Size = New System.Drawing.Size(160, 20)
        Me.lblNEUgwvorlage.TabIndex = 6
        Me.lblNEUgwvorlage.Text = "Gewerkvorlage NEU"
        '
        'txtNEUgwvorlage
        '
        Me.txtNEUgwvorlage.AutoSize = False
        Me.txtNEUgwvorlage.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtNEUgwvorlage.Location = New System.Drawing.Point(176, 129)
        Me.txtNEUgwvorlage.MaxLength = 10
        Me.txtNEUgwvorlage.Name = "txtNEUgwvorlage"
        Me.txtNEUgwvorlage.Size = New System.Drawing.Size(90, 20)
        Me.txtNEUgwvorlage.TabIndex = 1
        '
        'LblGWKgwvorlage
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblGWKgwvorlage.Appearance = Appearance5
        Me.LblGWKgwvorlage.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKgwvorlage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKgwvorlage.Location = New System.Drawing.Point(9, 72)
        Me.LblGWKgwvorlage.Name = "LblGWKgwvorlage"
        Me.LblGWKgwvorlage.Size = New System.Drawing.Size(160, 20)
        Me.LblGWKgwvorlage.TabIndex = 1
        Me.LblGWKgwvorlage.Text = "Gewerkvorlage"
        '
        'TxtGWKgwvorlage
        '
        Me.TxtGWKgwvorlage.AutoSize = False
        Me.TxtGWKgwvorlage.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtGWKgwvorlage.Location = New System.Drawing.Point(176, 72)
        Me.TxtGWKgwvorlage.MaxLength = 10
        Me.TxtGWKgwvorlage.Name = "TxtGWKgwvorlage"
        Me.TxtGWKgwvorlage.Size = New System.Drawing.Size(90, 20)
        Me.TxtGWKgwvorlage.TabIndex = 1
        '
        'LblGWKbezeichnung
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblGWKbezeichnung.Appearance = Appearance6
        Me.LblGWKbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKbezeichnung.Location = New System.Drawing.Point(9, 157)
        Me.LblGWKbezeichnung.Name = "LblGWKbezeichnung"
        Me.LblGWKbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.LblGWKbezeichnung.TabIndex = 1
        Me.LblGWKbezeichnung.Text = "Bezeichnung"
        '
        'TxtGWKbezeichnung
        '
        Me.TxtGWKbezeichnung.AutoSize = False
        Me.TxtGWKbezeichnung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtGWKbezeichnung.Location = New System.Drawing.Point(176, 157)
        Me.TxtGWKbezeichnung.MaxLength = 50
        Me.TxtGWKbezeichnung.Name = "TxtGWKbezeichnung"
        Me.TxtGWKbezeichnung.Size = New System.Drawing.Size(370, 20)
        Me.TxtGWKbezeichnung.TabIndex = 2
        '
        'LblGWKbemerkung
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblGWKbemerkung.Appearance = Appearance7
        Me.LblGWKbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKbemerkung.Location = New System.Drawing.Point(9, 185)
        Me.LblGWKbemerkung.Name = "LblGWKbemerkung"
        Me.LblGWKbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.LblGWKbemerkung.TabIndex = 1
        Me.LblGWKbemerkung.Text = "Bemerkungen"
        '
        'TxtGWKbemerkung
        '
        Me.TxtGWKbemerkung.AcceptsReturn = True
        Me.TxtGWKbemerkung.AcceptsTab = True
        Me.TxtGWKbemerkung.AlwaysInEditMode = True
        Me.TxtGWKbemerkung.AutoSize = False
        Me.TxtGWKbemerkung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtGWKbemerkung.Location = New System.Drawing.Point(176, 185)
        Me.TxtGWKbemerkung.Multiline = True
        Me.TxtGWKbemerkung.Name = "TxtGWKbemerkung"
        Me.TxtGWKbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtGWKbemerkung.ShowOverflowIndicator = True
        Me.TxtGWKbemerkung.Size = New System.Drawing.Size(370, 40)
        Me.TxtGWKbemerkung.TabIndex = 3
        '
        'LblGWKaeda
        '
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblGWKaeda.Appearance = Appearance8
        Me.LblGWKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblGWKaeda.Name = "LblGWKaeda"
        Me.LblGWKaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblGWKaeda.TabIndex = 131
        Me.LblGWKaeda.Text = "am"
        '
        'lblGWKaeuser
        '
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblGWKaeuser.Appearance = Appearance9
        Me.lblGWKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGWKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGWKaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblGWKaeuser.Name = "lblGWKaeuser"
        Me.lblGWKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblGWKaeuser.TabIndex = 130
        Me.lblGWKaeuser.Text = "geändert von"
        '
        'LblGWKerda
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblGWKerda.Appearance = Appearance10
        Me.LblGWKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKerda.Location = New System.Drawing.Point(240, 512)
        Me.LblGWKerda.Name = "LblGWKerda"
        Me.LblGWKerda.Size = New System.Drawing.Size(24, 16)
        Me.LblGWKerda.TabIndex = 128
        Me.LblGWKerda.Text = "am"
        '
        'LblGWKeruser
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblGWKeruser.Appearance = Appearance11
        Me.LblGWKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblGWKeruser.Name = "LblGWKeruser"
        Me.LblGWKeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblGWKeruser.TabIndex = 1000
        Me.LblGWKeruser.Text = "erstellt von"
        '
        'TxtGWKaeda
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.TxtGWKaeda.Appearance = Appearance12
        Me.TxtGWKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGWKaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtGWKaeda.Name = "TxtGWKaeda"
        Me.TxtGWKaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGWKaeda.TabIndex = 133
        Me.TxtGWKaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtGWKaeuser
        '
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.TextVAlignAsString = "Middle"
        Me.TxtGWKaeuser.Appearance = Appearance13
        Me.TxtGWKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGWKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtGWKaeuser.Name = "TxtGWKaeuser"
        Me.TxtGWKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtGWKaeuser.TabIndex = 132
        Me.TxtGWKaeuser.Text = "Benutzer"
        '
        'TxtGWKerda
        '
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.TextVAlignAsString = "Middle"
        Me.TxtGWKerda.Appearance = Appearance14
        Me.TxtGWKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGWKerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtGWKerda.Name = "TxtGWKerda"
        Me.TxtGWKerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGWKerda.TabIndex = 129
        Me.TxtGWKerda.Text = "01.01.0001 00:00:00"
        '
        'txtGWKeruser
        '
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        Me.txtGWKeruser.Appearance = Appearance15
        Me.txtGWKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGWKeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtGWKeruser.Name = "txtGWKeruser"
        Me.txtGWKeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtGWKeruser.TabIndex = 128
        Me.txtGWKeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance16.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance16.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance16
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
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance17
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
        Appearance18.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance18.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance18.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance18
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
        Appearance19.Image = resources.GetObject("Appearance19.Image")
        Me.cmdExit.Appearance = Appearance19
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
        Appearance20.Image = resources.GetObject("Appearance20.Image")
        Me.cmdOK.Appearance = Appearance20
        Me.cmdOK.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance21.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance21.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance22.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance22.BorderColor = System.Drawing.Color.Transparent
        Appearance22.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance23.BackColor2 = System.Drawing.SystemColors.Window
        Appearance23.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance23.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance23.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance23
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        Appearance24.FontData.BoldAsString = "True"
        UltraTab1.Appearance = Appearance24
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Gewerk-Vorlage"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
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
        'GEWERK_vorlage_SAV
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblGWKaeda)
        Me.Controls.Add(Me.TxtGWKaeda)
        Me.Controls.Add(Me.lblGWKaeuser)
        Me.Controls.Add(Me.TxtGWKaeuser)
        Me.Controls.Add(Me.LblGWKerda)
        Me.Controls.Add(Me.TxtGWKerda)
        Me.Controls.Add(Me.LblGWKeruser)
        Me.Controls.Add(Me.txtGWKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "GEWERK_vorlage_SAV"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtGEWbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGEWprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNEUgwvorlage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGWKgwvorlage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGWKbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGWKbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblGWKgwvorlage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWKgwvorlage As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGWKbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWKbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGWKbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWKbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGWKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGWKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGWKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGWKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGWKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblNEUgwvorlage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtNEUgwvorlage As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGEWbaulos As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblGEWprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGEWprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblGEWbaulos As Infragistics.Win.Misc.UltraLabel
End Class
