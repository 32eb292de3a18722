<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ER_BUCH_DTL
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ER_BUCH_DTL))
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmdBCupd = New Infragistics.Win.Misc.UltraButton()
        Me.cmdERshow = New Infragistics.Win.Misc.UltraButton()
        Me.txtXXXerechnungsnr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblWVskonto1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtERBposnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtERBwvnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtERBsube = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.txtERBadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtERBid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtERBstatus = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtERBstandort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.LblZLGtext = New Infragistics.Win.Misc.UltraLabel()
        Me.txtERBbarcode = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblERBbarcode = New Infragistics.Win.Misc.UltraLabel()
        Me.txtERBmandant = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblERBdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.txtERBdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtERBbemerkungen = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblARKvertragsart = New Infragistics.Win.Misc.UltraLabel()
        Me.lblERBaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblERBaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblERBerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblERBeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtERBaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtERBaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtERBerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtERBeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtXXXerechnungsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERBposnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERBwvnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERBadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERBid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERBstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERBstandort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERBbarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERBmandant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERBdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERBbemerkungen, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.cmdBCupd)
        Me.TabPage1.Controls.Add(Me.cmdERshow)
        Me.TabPage1.Controls.Add(Me.txtXXXerechnungsnr)
        Me.TabPage1.Controls.Add(Me.LblWVskonto1)
        Me.TabPage1.Controls.Add(Me.txtERBposnr)
        Me.TabPage1.Controls.Add(Me.txtERBwvnr)
        Me.TabPage1.Controls.Add(Me.UltraLabel4)
        Me.TabPage1.Controls.Add(Me.txtERBsube)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.txtERBadnr)
        Me.TabPage1.Controls.Add(Me.txtERBid)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.txtERBstatus)
        Me.TabPage1.Controls.Add(Me.txtERBstandort)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.LblZLGtext)
        Me.TabPage1.Controls.Add(Me.txtERBbarcode)
        Me.TabPage1.Controls.Add(Me.lblERBbarcode)
        Me.TabPage1.Controls.Add(Me.txtERBmandant)
        Me.TabPage1.Controls.Add(Me.lblERBdatum)
        Me.TabPage1.Controls.Add(Me.txtERBdatum)
        Me.TabPage1.Controls.Add(Me.txtERBbemerkungen)
        Me.TabPage1.Controls.Add(Me.lblARKvertragsart)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'cmdBCupd
        '
        Me.cmdBCupd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBCupd.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdBCupd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBCupd.Location = New System.Drawing.Point(106, 44)
        Me.cmdBCupd.Name = "cmdBCupd"
        Me.cmdBCupd.Size = New System.Drawing.Size(63, 20)
        Me.cmdBCupd.TabIndex = 149
        Me.cmdBCupd.TabStop = False
        Me.cmdBCupd.Text = "ändern"
        Me.cmdBCupd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdBCupd.Visible = False
        '
        'cmdERshow
        '
        Me.cmdERshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdERshow.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdERshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdERshow.Location = New System.Drawing.Point(106, 165)
        Me.cmdERshow.Name = "cmdERshow"
        Me.cmdERshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdERshow.TabIndex = 148
        Me.cmdERshow.TabStop = False
        Me.cmdERshow.Text = "anzeigen"
        Me.cmdERshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtXXXerechnungsnr
        '
        Me.txtXXXerechnungsnr.AutoSize = False
        Me.txtXXXerechnungsnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtXXXerechnungsnr.Location = New System.Drawing.Point(365, 165)
        Me.txtXXXerechnungsnr.MaxLength = 20
        Me.txtXXXerechnungsnr.Name = "txtXXXerechnungsnr"
        Me.txtXXXerechnungsnr.Size = New System.Drawing.Size(110, 20)
        Me.txtXXXerechnungsnr.TabIndex = 147
        '
        'LblWVskonto1
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblWVskonto1.Appearance = Appearance1
        Me.LblWVskonto1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblWVskonto1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblWVskonto1.Location = New System.Drawing.Point(237, 165)
        Me.LblWVskonto1.Name = "LblWVskonto1"
        Me.LblWVskonto1.Size = New System.Drawing.Size(17, 20)
        Me.LblWVskonto1.TabIndex = 6
        Me.LblWVskonto1.Text = "/"
        '
        'txtERBposnr
        '
        Me.txtERBposnr.AutoSize = False
        Me.txtERBposnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtERBposnr.Location = New System.Drawing.Point(256, 165)
        Me.txtERBposnr.MaskInput = "nnnnnn"
        Me.txtERBposnr.Name = "txtERBposnr"
        Me.txtERBposnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERBposnr.Size = New System.Drawing.Size(52, 20)
        Me.txtERBposnr.TabIndex = 146
        Me.txtERBposnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtERBposnr.TabStop = False
        '
        'txtERBwvnr
        '
        Me.txtERBwvnr.AutoSize = False
        Me.txtERBwvnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtERBwvnr.Location = New System.Drawing.Point(176, 165)
        Me.txtERBwvnr.MaskInput = "nnnnnn"
        Me.txtERBwvnr.Name = "txtERBwvnr"
        Me.txtERBwvnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERBwvnr.Size = New System.Drawing.Size(52, 20)
        Me.txtERBwvnr.TabIndex = 5
        Me.txtERBwvnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtERBwvnr.TabStop = False
        '
        'UltraLabel4
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance2
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 165)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel4.TabIndex = 144
        Me.UltraLabel4.Text = "Rechnung"
        '
        'txtERBsube
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.txtERBsube.Appearance = Appearance3
        Me.txtERBsube.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtERBsube.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtERBsube.Location = New System.Drawing.Point(310, 193)
        Me.txtERBsube.Name = "txtERBsube"
        Me.txtERBsube.Size = New System.Drawing.Size(360, 20)
        Me.txtERBsube.TabIndex = 143
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(106, 193)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 142
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtERBadnr
        '
        Me.txtERBadnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtERBadnr.ButtonsRight.Add(EditorButton1)
        Me.txtERBadnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtERBadnr.Location = New System.Drawing.Point(176, 193)
        Me.txtERBadnr.MaskInput = "nnnnnn"
        Me.txtERBadnr.Name = "txtERBadnr"
        Me.txtERBadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERBadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtERBadnr.TabIndex = 7
        Me.txtERBadnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'txtERBid
        '
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance4.BackColor2 = System.Drawing.SystemColors.Window
        Appearance4.BackGradientAlignment = CType(4, Infragistics.Win.GradientAlignment)
        Appearance4.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance4.BorderColor = System.Drawing.Color.Transparent
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtERBid.Appearance = Appearance4
        Me.txtERBid.AutoSize = False
        Me.txtERBid.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtERBid.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtERBid.Enabled = False
        Me.txtERBid.Location = New System.Drawing.Point(616, 15)
        Me.txtERBid.MaskInput = "nnnnnn"
        Me.txtERBid.Name = "txtERBid"
        Me.txtERBid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERBid.Size = New System.Drawing.Size(60, 20)
        Me.txtERBid.TabIndex = 140
        Me.txtERBid.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'UltraLabel3
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance5
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 193)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 138
        Me.UltraLabel3.Text = "Unternehmer"
        '
        'txtERBstatus
        '
        Me.txtERBstatus.AutoSize = False
        Me.txtERBstatus.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtERBstatus.Location = New System.Drawing.Point(175, 72)
        Me.txtERBstatus.MaxLength = 15
        Me.txtERBstatus.Name = "txtERBstatus"
        Me.txtERBstatus.Size = New System.Drawing.Size(300, 20)
        Me.txtERBstatus.TabIndex = 2
        '
        'txtERBstandort
        '
        Me.txtERBstandort.AutoSize = False
        Me.txtERBstandort.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtERBstandort.Location = New System.Drawing.Point(175, 16)
        Me.txtERBstandort.MaxLength = 15
        Me.txtERBstandort.Name = "txtERBstandort"
        Me.txtERBstandort.Size = New System.Drawing.Size(300, 20)
        Me.txtERBstandort.TabIndex = 0
        '
        'UltraLabel2
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance6
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 72)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 135
        Me.UltraLabel2.Text = "Status"
        '
        'UltraLabel1
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance7
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 134
        Me.UltraLabel1.Text = "Standort"
        '
        'LblZLGtext
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblZLGtext.Appearance = Appearance8
        Me.LblZLGtext.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZLGtext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZLGtext.Location = New System.Drawing.Point(9, 239)
        Me.LblZLGtext.Name = "LblZLGtext"
        Me.LblZLGtext.Size = New System.Drawing.Size(160, 20)
        Me.LblZLGtext.TabIndex = 132
        Me.LblZLGtext.Text = "Bemerkungen / Verlauf"
        '
        'txtERBbarcode
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.txtERBbarcode.Appearance = Appearance9
        Me.txtERBbarcode.AutoSize = False
        Me.txtERBbarcode.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtERBbarcode.FormatString = "###-####"
        Me.txtERBbarcode.Location = New System.Drawing.Point(176, 44)
        Me.txtERBbarcode.Name = "txtERBbarcode"
        Me.txtERBbarcode.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERBbarcode.Size = New System.Drawing.Size(95, 20)
        Me.txtERBbarcode.TabIndex = 1
        '
        'lblERBbarcode
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblERBbarcode.Appearance = Appearance10
        Me.lblERBbarcode.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERBbarcode.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERBbarcode.Location = New System.Drawing.Point(9, 44)
        Me.lblERBbarcode.Name = "lblERBbarcode"
        Me.lblERBbarcode.Size = New System.Drawing.Size(160, 20)
        Me.lblERBbarcode.TabIndex = 1
        Me.lblERBbarcode.Text = "Barcode"
        '
        'txtERBmandant
        '
        Me.txtERBmandant.AutoSize = False
        Me.txtERBmandant.DisplayMember = "CodeText"
        Me.txtERBmandant.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtERBmandant.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtERBmandant.Location = New System.Drawing.Point(176, 137)
        Me.txtERBmandant.MaxDropDownItems = 25
        Me.txtERBmandant.MaxLength = 3
        Me.txtERBmandant.Name = "txtERBmandant"
        Me.txtERBmandant.Size = New System.Drawing.Size(299, 20)
        Me.txtERBmandant.TabIndex = 4
        Me.txtERBmandant.ValueMember = "Code"
        '
        'lblERBdatum
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblERBdatum.Appearance = Appearance11
        Me.lblERBdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERBdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERBdatum.Location = New System.Drawing.Point(9, 100)
        Me.lblERBdatum.Name = "lblERBdatum"
        Me.lblERBdatum.Size = New System.Drawing.Size(160, 20)
        Me.lblERBdatum.TabIndex = 1
        Me.lblERBdatum.Text = "Eingangsdatum"
        '
        'txtERBdatum
        '
        Me.txtERBdatum.AutoSize = False
        Me.txtERBdatum.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtERBdatum.Location = New System.Drawing.Point(176, 100)
        Me.txtERBdatum.MaskInput = "{date}"
        Me.txtERBdatum.Name = "txtERBdatum"
        Me.txtERBdatum.Size = New System.Drawing.Size(95, 20)
        Me.txtERBdatum.TabIndex = 3
        Me.txtERBdatum.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtERBdatum.Value = Nothing
        '
        'txtERBbemerkungen
        '
        Me.txtERBbemerkungen.AcceptsReturn = True
        Me.txtERBbemerkungen.AcceptsTab = True
        Me.txtERBbemerkungen.AlwaysInEditMode = True
        Me.txtERBbemerkungen.AutoSize = False
        Me.txtERBbemerkungen.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtERBbemerkungen.Location = New System.Drawing.Point(176, 239)
        Me.txtERBbemerkungen.Multiline = True
        Me.txtERBbemerkungen.Name = "txtERBbemerkungen"
        Me.txtERBbemerkungen.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtERBbemerkungen.ShowOverflowIndicator = True
        Me.txtERBbemerkungen.Size = New System.Drawing.Size(500, 165)
        Me.txtERBbemerkungen.TabIndex = 8
        '
        'lblARKvertragsart
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblARKvertragsart.Appearance = Appearance12
        Me.lblARKvertragsart.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKvertragsart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKvertragsart.Location = New System.Drawing.Point(9, 137)
        Me.lblARKvertragsart.Name = "lblARKvertragsart"
        Me.lblARKvertragsart.Size = New System.Drawing.Size(160, 20)
        Me.lblARKvertragsart.TabIndex = 1
        Me.lblARKvertragsart.Text = "Mandant FIBU"
        '
        'lblERBaeda
        '
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblERBaeda.Appearance = Appearance13
        Me.lblERBaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERBaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERBaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblERBaeda.Name = "lblERBaeda"
        Me.lblERBaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblERBaeda.TabIndex = 131
        Me.lblERBaeda.Text = "am"
        '
        'lblERBaeuser
        '
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblERBaeuser.Appearance = Appearance14
        Me.lblERBaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERBaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERBaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblERBaeuser.Name = "lblERBaeuser"
        Me.lblERBaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblERBaeuser.TabIndex = 130
        Me.lblERBaeuser.Text = "geändert von"
        '
        'lblERBerda
        '
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblERBerda.Appearance = Appearance15
        Me.lblERBerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERBerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERBerda.Location = New System.Drawing.Point(240, 512)
        Me.lblERBerda.Name = "lblERBerda"
        Me.lblERBerda.Size = New System.Drawing.Size(24, 16)
        Me.lblERBerda.TabIndex = 128
        Me.lblERBerda.Text = "am"
        '
        'lblERBeruser
        '
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblERBeruser.Appearance = Appearance16
        Me.lblERBeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERBeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERBeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblERBeruser.Name = "lblERBeruser"
        Me.lblERBeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblERBeruser.TabIndex = 1000
        Me.lblERBeruser.Text = "erstellt von"
        '
        'txtERBaeda
        '
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.TextVAlignAsString = "Middle"
        Me.txtERBaeda.Appearance = Appearance17
        Me.txtERBaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtERBaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtERBaeda.Name = "txtERBaeda"
        Me.txtERBaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtERBaeda.TabIndex = 133
        Me.txtERBaeda.Text = "01.01.0001 00:00:00"
        '
        'txtERBaeuser
        '
        Appearance18.ForeColor = System.Drawing.Color.Gray
        Appearance18.TextVAlignAsString = "Middle"
        Me.txtERBaeuser.Appearance = Appearance18
        Me.txtERBaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtERBaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtERBaeuser.Name = "txtERBaeuser"
        Me.txtERBaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtERBaeuser.TabIndex = 132
        Me.txtERBaeuser.Text = "Benutzer"
        '
        'txtERBerda
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.txtERBerda.Appearance = Appearance19
        Me.txtERBerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtERBerda.Location = New System.Drawing.Point(267, 512)
        Me.txtERBerda.Name = "txtERBerda"
        Me.txtERBerda.Size = New System.Drawing.Size(128, 16)
        Me.txtERBerda.TabIndex = 129
        Me.txtERBerda.Text = "01.01.0001 00:00:00"
        '
        'txtERBeruser
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.txtERBeruser.Appearance = Appearance20
        Me.txtERBeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtERBeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtERBeruser.Name = "txtERBeruser"
        Me.txtERBeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtERBeruser.TabIndex = 128
        Me.txtERBeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance21.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance21.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance21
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
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance22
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
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance23.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance23.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance23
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
        Appearance24.Image = resources.GetObject("Appearance24.Image")
        Me.cmdExit.Appearance = Appearance24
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
        Appearance25.Image = resources.GetObject("Appearance25.Image")
        Me.cmdOK.Appearance = Appearance25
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
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance26.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance26.BorderColor = System.Drawing.Color.Transparent
        Appearance26.FontData.BoldAsString = "True"
        Me.TabControl.ActiveTabAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance27.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance27.BorderColor = System.Drawing.Color.Transparent
        Appearance27.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance28.BackColor2 = System.Drawing.SystemColors.Window
        Appearance28.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance28.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance28.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance28
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "BC"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "ER Barcode"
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
        'ER_BUCH_DTL
        '
        Me.AllowDrop = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblERBaeda)
        Me.Controls.Add(Me.txtERBaeda)
        Me.Controls.Add(Me.lblERBaeuser)
        Me.Controls.Add(Me.txtERBaeuser)
        Me.Controls.Add(Me.lblERBerda)
        Me.Controls.Add(Me.txtERBerda)
        Me.Controls.Add(Me.lblERBeruser)
        Me.Controls.Add(Me.txtERBeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ER_BUCH_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtXXXerechnungsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERBposnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERBwvnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERBadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERBid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERBstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERBstandort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERBbarcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERBmandant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERBdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtERBbemerkungen, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERBwvnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtERBposnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblWVskonto1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtXXXerechnungsnr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdERshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtERBstandort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERBstatus As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERBid As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtERBadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtERBsube As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblERBbarcode As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblARKvertragsart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERBmandant As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblERBdatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERBdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents lblERBaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERBaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblERBerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERBerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERBeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblERBaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERBaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblERBeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERBbarcode As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblZLGtext As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtERBbemerkungen As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents cmdBCupd As Infragistics.Win.Misc.UltraButton
End Class
