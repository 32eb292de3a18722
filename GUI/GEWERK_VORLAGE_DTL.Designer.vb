<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GEWERK_VORLAGE_DTL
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
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents LblFIRland As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGWKland As Infragistics.Win.UltraWinEditors.UltraComboEditor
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
    Friend WithEvents LblGWKloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWKloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGWKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGWKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGWKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGWKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGWKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGWKeruser As Infragistics.Win.Misc.UltraLabel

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
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GEWERK_VORLAGE_DTL))
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblFIRland = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGWKland = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblGWKgwvorlage = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGWKgwvorlage = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGWKbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGWKbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGWKbemerkung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGWKbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGWKloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGWKloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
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
        CType(Me.txtGWKland, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGWKgwvorlage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGWKbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGWKbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGWKloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.LblFIRland)
        Me.TabPage1.Controls.Add(Me.txtGWKland)
        Me.TabPage1.Controls.Add(Me.LblGWKgwvorlage)
        Me.TabPage1.Controls.Add(Me.TxtGWKgwvorlage)
        Me.TabPage1.Controls.Add(Me.LblGWKbezeichnung)
        Me.TabPage1.Controls.Add(Me.TxtGWKbezeichnung)
        Me.TabPage1.Controls.Add(Me.LblGWKbemerkung)
        Me.TabPage1.Controls.Add(Me.TxtGWKbemerkung)
        Me.TabPage1.Controls.Add(Me.LblGWKloek)
        Me.TabPage1.Controls.Add(Me.TxtGWKloek)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'LblFIRland
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblFIRland.Appearance = Appearance1
        Me.LblFIRland.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblFIRland.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblFIRland.Location = New System.Drawing.Point(9, 44)
        Me.LblFIRland.Name = "LblFIRland"
        Me.LblFIRland.Size = New System.Drawing.Size(160, 20)
        Me.LblFIRland.TabIndex = 153
        Me.LblFIRland.Text = "Kostengliederung"
        '
        'txtGWKland
        '
        Me.txtGWKland.AutoSize = False
        Me.txtGWKland.DisplayMember = "CodeText"
        Me.txtGWKland.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGWKland.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGWKland.LimitToList = True
        Me.txtGWKland.Location = New System.Drawing.Point(176, 44)
        Me.txtGWKland.MaxLength = 3
        Me.txtGWKland.Name = "txtGWKland"
        Me.txtGWKland.Size = New System.Drawing.Size(128, 20)
        Me.txtGWKland.TabIndex = 2
        Me.txtGWKland.ValueMember = "Code"
        '
        'LblGWKgwvorlage
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblGWKgwvorlage.Appearance = Appearance2
        Me.LblGWKgwvorlage.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKgwvorlage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKgwvorlage.Location = New System.Drawing.Point(9, 16)
        Me.LblGWKgwvorlage.Name = "LblGWKgwvorlage"
        Me.LblGWKgwvorlage.Size = New System.Drawing.Size(160, 20)
        Me.LblGWKgwvorlage.TabIndex = 1
        Me.LblGWKgwvorlage.Text = "Gewerkvorlage"
        '
        'TxtGWKgwvorlage
        '
        Me.TxtGWKgwvorlage.AutoSize = False
        Me.TxtGWKgwvorlage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGWKgwvorlage.Location = New System.Drawing.Point(176, 16)
        Me.TxtGWKgwvorlage.MaxLength = 10
        Me.TxtGWKgwvorlage.Name = "TxtGWKgwvorlage"
        Me.TxtGWKgwvorlage.Size = New System.Drawing.Size(90, 20)
        Me.TxtGWKgwvorlage.TabIndex = 1
        '
        'LblGWKbezeichnung
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblGWKbezeichnung.Appearance = Appearance3
        Me.LblGWKbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKbezeichnung.Location = New System.Drawing.Point(9, 72)
        Me.LblGWKbezeichnung.Name = "LblGWKbezeichnung"
        Me.LblGWKbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.LblGWKbezeichnung.TabIndex = 1
        Me.LblGWKbezeichnung.Text = "Bezeichnung"
        '
        'TxtGWKbezeichnung
        '
        Me.TxtGWKbezeichnung.AutoSize = False
        Me.TxtGWKbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGWKbezeichnung.Location = New System.Drawing.Point(176, 72)
        Me.TxtGWKbezeichnung.MaxLength = 50
        Me.TxtGWKbezeichnung.Name = "TxtGWKbezeichnung"
        Me.TxtGWKbezeichnung.Size = New System.Drawing.Size(370, 20)
        Me.TxtGWKbezeichnung.TabIndex = 3
        '
        'LblGWKbemerkung
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblGWKbemerkung.Appearance = Appearance4
        Me.LblGWKbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKbemerkung.Location = New System.Drawing.Point(9, 100)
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
        Me.TxtGWKbemerkung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGWKbemerkung.Location = New System.Drawing.Point(176, 100)
        Me.TxtGWKbemerkung.Multiline = True
        Me.TxtGWKbemerkung.Name = "TxtGWKbemerkung"
        Me.TxtGWKbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtGWKbemerkung.ShowOverflowIndicator = True
        Me.TxtGWKbemerkung.Size = New System.Drawing.Size(370, 40)
        Me.TxtGWKbemerkung.TabIndex = 4
        '
        'LblGWKloek
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblGWKloek.Appearance = Appearance5
        Me.LblGWKloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKloek.Location = New System.Drawing.Point(9, 160)
        Me.LblGWKloek.Name = "LblGWKloek"
        Me.LblGWKloek.Size = New System.Drawing.Size(160, 20)
        Me.LblGWKloek.TabIndex = 1
        Me.LblGWKloek.Text = "Löschkennzeichen"
        '
        'TxtGWKloek
        '
        Me.TxtGWKloek.AutoSize = False
        Me.TxtGWKloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGWKloek.Location = New System.Drawing.Point(176, 160)
        Me.TxtGWKloek.MaxLength = 1
        Me.TxtGWKloek.Name = "TxtGWKloek"
        Me.TxtGWKloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtGWKloek.TabIndex = 5
        '
        'LblGWKaeda
        '
        Appearance6.ForeColor = System.Drawing.Color.Gray
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblGWKaeda.Appearance = Appearance6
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
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblGWKaeuser.Appearance = Appearance7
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
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblGWKerda.Appearance = Appearance8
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
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblGWKeruser.Appearance = Appearance9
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
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.TxtGWKaeda.Appearance = Appearance10
        Me.TxtGWKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGWKaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtGWKaeda.Name = "TxtGWKaeda"
        Me.TxtGWKaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGWKaeda.TabIndex = 133
        Me.TxtGWKaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtGWKaeuser
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.TxtGWKaeuser.Appearance = Appearance20
        Me.TxtGWKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGWKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtGWKaeuser.Name = "TxtGWKaeuser"
        Me.TxtGWKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtGWKaeuser.TabIndex = 132
        Me.TxtGWKaeuser.Text = "Benutzer"
        '
        'TxtGWKerda
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.TxtGWKerda.Appearance = Appearance19
        Me.TxtGWKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGWKerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtGWKerda.Name = "TxtGWKerda"
        Me.TxtGWKerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGWKerda.TabIndex = 129
        Me.TxtGWKerda.Text = "01.01.0001 00:00:00"
        '
        'txtGWKeruser
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.txtGWKeruser.Appearance = Appearance22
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
        Appearance23.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance23.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance23
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.HeaderSolid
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
        Appearance30.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance30.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance30
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.HeaderSolid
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
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Me.cmdExit.Appearance = Appearance17
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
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
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Me.cmdOK.Appearance = Appearance18
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance28.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance28.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance29.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance29.BorderColor = System.Drawing.Color.Transparent
        Appearance29.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance29
        Appearance27.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance27.BackColor2 = System.Drawing.SystemColors.Window
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance27.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance27.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance27
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.TabControl.TabIndex = 1
        Appearance26.FontData.BoldAsString = "True"
        UltraTab1.Appearance = Appearance26
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Gewerk-Vorlage"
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
        'GEWERK_VORLAGE_DTL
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
        Me.Name = "GEWERK_VORLAGE_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtGWKland, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGWKgwvorlage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGWKbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGWKbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGWKloek, System.ComponentModel.ISupportInitialize).EndInit()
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
