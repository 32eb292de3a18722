<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PROJEKT_EN_DTL
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PROJEKT_EN_DTL))
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblPEid = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtPEid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblPEprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtPEprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblPEdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtPEdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblPEbetrag = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtPEbetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblPEbemerkung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtPEbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblPEloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtPEloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblPEaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblPEaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblPEerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPEeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtPEaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtPEaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPEerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtPEeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtPEid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPEprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPEdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPEbetrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPEbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPEloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.LblPEid)
        Me.TabPage1.Controls.Add(Me.TxtPEid)
        Me.TabPage1.Controls.Add(Me.LblPEprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtPEprojektnr)
        Me.TabPage1.Controls.Add(Me.LblPEdatum)
        Me.TabPage1.Controls.Add(Me.TxtPEdatum)
        Me.TabPage1.Controls.Add(Me.LblPEbetrag)
        Me.TabPage1.Controls.Add(Me.TxtPEbetrag)
        Me.TabPage1.Controls.Add(Me.LblPEbemerkung)
        Me.TabPage1.Controls.Add(Me.TxtPEbemerkung)
        Me.TabPage1.Controls.Add(Me.LblPEloek)
        Me.TabPage1.Controls.Add(Me.TxtPEloek)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'LblPEid
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblPEid.Appearance = Appearance1
        Me.LblPEid.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPEid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPEid.Location = New System.Drawing.Point(17, 288)
        Me.LblPEid.Name = "LblPEid"
        Me.LblPEid.Size = New System.Drawing.Size(160, 20)
        Me.LblPEid.TabIndex = 1
        Me.LblPEid.Text = "Id"
        Me.LblPEid.Visible = False
        '
        'TxtPEid
        '
        Me.TxtPEid.AutoSize = False
        Me.TxtPEid.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtPEid.Location = New System.Drawing.Point(184, 288)
        Me.TxtPEid.MaskInput = "nnnnnn"
        Me.TxtPEid.Name = "TxtPEid"
        Me.TxtPEid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPEid.Size = New System.Drawing.Size(52, 20)
        Me.TxtPEid.TabIndex = 1
        Me.TxtPEid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtPEid.Visible = False
        '
        'LblPEprojektnr
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblPEprojektnr.Appearance = Appearance2
        Me.LblPEprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPEprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPEprojektnr.Location = New System.Drawing.Point(17, 316)
        Me.LblPEprojektnr.Name = "LblPEprojektnr"
        Me.LblPEprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblPEprojektnr.TabIndex = 1
        Me.LblPEprojektnr.Text = "Projektnummer"
        Me.LblPEprojektnr.Visible = False
        '
        'TxtPEprojektnr
        '
        Me.TxtPEprojektnr.AutoSize = False
        Me.TxtPEprojektnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtPEprojektnr.Location = New System.Drawing.Point(184, 316)
        Me.TxtPEprojektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtPEprojektnr.Name = "TxtPEprojektnr"
        Me.TxtPEprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPEprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.TxtPEprojektnr.TabIndex = 1
        Me.TxtPEprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtPEprojektnr.Visible = False
        '
        'LblPEdatum
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblPEdatum.Appearance = Appearance3
        Me.LblPEdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPEdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPEdatum.Location = New System.Drawing.Point(9, 16)
        Me.LblPEdatum.Name = "LblPEdatum"
        Me.LblPEdatum.Size = New System.Drawing.Size(160, 20)
        Me.LblPEdatum.TabIndex = 1
        Me.LblPEdatum.Text = "Datum"
        '
        'TxtPEdatum
        '
        Me.TxtPEdatum.AutoSize = False
        Me.TxtPEdatum.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtPEdatum.Location = New System.Drawing.Point(176, 16)
        Me.TxtPEdatum.MaskInput = "{date}"
        Me.TxtPEdatum.Name = "TxtPEdatum"
        Me.TxtPEdatum.Size = New System.Drawing.Size(95, 20)
        Me.TxtPEdatum.TabIndex = 1
        Me.TxtPEdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtPEdatum.Value = Nothing
        '
        'LblPEbetrag
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblPEbetrag.Appearance = Appearance4
        Me.LblPEbetrag.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPEbetrag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPEbetrag.Location = New System.Drawing.Point(9, 44)
        Me.LblPEbetrag.Name = "LblPEbetrag"
        Me.LblPEbetrag.Size = New System.Drawing.Size(160, 20)
        Me.LblPEbetrag.TabIndex = 1
        Me.LblPEbetrag.Text = "Betrag"
        '
        'TxtPEbetrag
        '
        Me.TxtPEbetrag.AutoSize = False
        Me.TxtPEbetrag.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtPEbetrag.Location = New System.Drawing.Point(176, 44)
        Me.TxtPEbetrag.MaskInput = "-nn,nnn,nnn.nn"
        Me.TxtPEbetrag.Name = "TxtPEbetrag"
        Me.TxtPEbetrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtPEbetrag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPEbetrag.Size = New System.Drawing.Size(95, 20)
        Me.TxtPEbetrag.TabIndex = 1
        Me.TxtPEbetrag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblPEbemerkung
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblPEbemerkung.Appearance = Appearance5
        Me.LblPEbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPEbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPEbemerkung.Location = New System.Drawing.Point(9, 72)
        Me.LblPEbemerkung.Name = "LblPEbemerkung"
        Me.LblPEbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.LblPEbemerkung.TabIndex = 1
        Me.LblPEbemerkung.Text = "Bemerkungen"
        '
        'TxtPEbemerkung
        '
        Me.TxtPEbemerkung.AcceptsReturn = True
        Me.TxtPEbemerkung.AcceptsTab = True
        Me.TxtPEbemerkung.AlwaysInEditMode = True
        Me.TxtPEbemerkung.AutoSize = False
        Me.TxtPEbemerkung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtPEbemerkung.Location = New System.Drawing.Point(176, 72)
        Me.TxtPEbemerkung.Multiline = True
        Me.TxtPEbemerkung.Name = "TxtPEbemerkung"
        Me.TxtPEbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtPEbemerkung.ShowOverflowIndicator = True
        Me.TxtPEbemerkung.Size = New System.Drawing.Size(500, 40)
        Me.TxtPEbemerkung.TabIndex = 1
        '
        'LblPEloek
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblPEloek.Appearance = Appearance6
        Me.LblPEloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPEloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPEloek.Location = New System.Drawing.Point(441, 358)
        Me.LblPEloek.Name = "LblPEloek"
        Me.LblPEloek.Size = New System.Drawing.Size(160, 20)
        Me.LblPEloek.TabIndex = 1
        Me.LblPEloek.Text = "Löschkennzeichen"
        Me.LblPEloek.Visible = False
        '
        'TxtPEloek
        '
        Me.TxtPEloek.AutoSize = False
        Me.TxtPEloek.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtPEloek.Location = New System.Drawing.Point(608, 358)
        Me.TxtPEloek.MaxLength = 1
        Me.TxtPEloek.Name = "TxtPEloek"
        Me.TxtPEloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtPEloek.TabIndex = 1
        Me.TxtPEloek.Visible = False
        '
        'LblPEaeda
        '
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblPEaeda.Appearance = Appearance7
        Me.LblPEaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPEaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPEaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblPEaeda.Name = "LblPEaeda"
        Me.LblPEaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblPEaeda.TabIndex = 131
        Me.LblPEaeda.Text = "am"
        '
        'LblPEaeuser
        '
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblPEaeuser.Appearance = Appearance8
        Me.LblPEaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPEaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPEaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblPEaeuser.Name = "LblPEaeuser"
        Me.LblPEaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblPEaeuser.TabIndex = 130
        Me.LblPEaeuser.Text = "geändert von"
        '
        'LblPEerda
        '
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblPEerda.Appearance = Appearance9
        Me.LblPEerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPEerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPEerda.Location = New System.Drawing.Point(240, 512)
        Me.LblPEerda.Name = "LblPEerda"
        Me.LblPEerda.Size = New System.Drawing.Size(24, 16)
        Me.LblPEerda.TabIndex = 128
        Me.LblPEerda.Text = "am"
        '
        'lblPEeruser
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblPEeruser.Appearance = Appearance10
        Me.lblPEeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPEeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPEeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblPEeruser.Name = "lblPEeruser"
        Me.lblPEeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblPEeruser.TabIndex = 1000
        Me.lblPEeruser.Text = "erstellt von"
        '
        'TxtPEaeda
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextVAlignAsString = "Middle"
        Me.TxtPEaeda.Appearance = Appearance11
        Me.TxtPEaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPEaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtPEaeda.Name = "TxtPEaeda"
        Me.TxtPEaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtPEaeda.TabIndex = 133
        Me.TxtPEaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtPEaeuser
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.TxtPEaeuser.Appearance = Appearance12
        Me.TxtPEaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPEaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtPEaeuser.Name = "TxtPEaeuser"
        Me.TxtPEaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtPEaeuser.TabIndex = 132
        Me.TxtPEaeuser.Text = "Benutzer"
        '
        'txtPEerda
        '
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.TextVAlignAsString = "Middle"
        Me.txtPEerda.Appearance = Appearance13
        Me.txtPEerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPEerda.Location = New System.Drawing.Point(267, 512)
        Me.txtPEerda.Name = "txtPEerda"
        Me.txtPEerda.Size = New System.Drawing.Size(128, 16)
        Me.txtPEerda.TabIndex = 129
        Me.txtPEerda.Text = "01.01.0001 00:00:00"
        '
        'TxtPEeruser
        '
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.TextVAlignAsString = "Middle"
        Me.TxtPEeruser.Appearance = Appearance14
        Me.TxtPEeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtPEeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtPEeruser.Name = "TxtPEeruser"
        Me.TxtPEeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtPEeruser.TabIndex = 128
        Me.TxtPEeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance15.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance15.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance15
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
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance16
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(536, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Rohentnahme"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance17.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance17.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance17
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
        Appearance18.Image = resources.GetObject("Appearance18.Image")
        Me.cmdExit.Appearance = Appearance18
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
        Appearance19.Image = resources.GetObject("Appearance19.Image")
        Me.cmdOK.Appearance = Appearance19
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
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance20.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance21.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance21.BorderColor = System.Drawing.Color.Transparent
        Appearance21.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance22.BackColor2 = System.Drawing.SystemColors.Window
        Appearance22.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance22.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance22.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance22
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance23.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance23
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Entnahmen"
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
        'PROJEKT_EN_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblPEaeda)
        Me.Controls.Add(Me.TxtPEaeda)
        Me.Controls.Add(Me.LblPEaeuser)
        Me.Controls.Add(Me.TxtPEaeuser)
        Me.Controls.Add(Me.LblPEerda)
        Me.Controls.Add(Me.txtPEerda)
        Me.Controls.Add(Me.lblPEeruser)
        Me.Controls.Add(Me.TxtPEeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PROJEKT_EN_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TxtPEid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPEprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPEdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPEbetrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPEbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPEloek, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblPEid As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtPEid As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblPEprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtPEprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblPEdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtPEdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblPEbetrag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtPEbetrag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblPEbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtPEbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblPEloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtPEloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblPEaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtPEaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblPEaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtPEaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblPEerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtPEeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtPEerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblPEeruser As Infragistics.Win.Misc.UltraLabel
End Class
