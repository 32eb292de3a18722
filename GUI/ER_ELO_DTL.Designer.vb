<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ER_ELO_DTL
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
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel10 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel11 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblELOaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtELOaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblELOerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtELOerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtELOeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblELOaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtELOaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblELOeruser As Infragistics.Win.Misc.UltraLabel
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ER_ELO_DTL))
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtELOfällig = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtELOdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtELOposnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.linie = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtELOwcd = New Infragistics.Win.Misc.UltraLabel()
        Me.txtELOnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtELOrenr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtELOstatus = New Infragistics.Win.Misc.UltraLabel()
        Me.txtLIEF = New Infragistics.Win.Misc.UltraLabel()
        Me.txtELOwvnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.txtELOprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtELOkommentar = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtELOsube = New Infragistics.Win.Misc.UltraLabel()
        Me.txtELOadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtELOredat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtELObarcode = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtELOkurzbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdAnzeige = New Infragistics.Win.Misc.UltraButton()
        Me.cmdÜbernahme = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtELOid = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtELObemerkungen = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblELOaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblELOaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblELOerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblELOeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtELOaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtELOaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtELOerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtELOeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdERdoc = New Infragistics.Win.Misc.UltraButton()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtELOfällig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtELOdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtELOposnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.linie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtELOnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtELOrenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtELOwvnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtELOprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtELOkommentar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtELOadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtELOredat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtELObarcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtELOkurzbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtELObemerkungen, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.txtELOfällig)
        Me.TabPage1.Controls.Add(Me.txtELOdatum)
        Me.TabPage1.Controls.Add(Me.UltraLabel12)
        Me.TabPage1.Controls.Add(Me.txtELOposnr)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.linie)
        Me.TabPage1.Controls.Add(Me.txtELOwcd)
        Me.TabPage1.Controls.Add(Me.txtELOnetto)
        Me.TabPage1.Controls.Add(Me.txtELOrenr)
        Me.TabPage1.Controls.Add(Me.txtELOstatus)
        Me.TabPage1.Controls.Add(Me.txtLIEF)
        Me.TabPage1.Controls.Add(Me.txtELOwvnr)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtELOprojektnr)
        Me.TabPage1.Controls.Add(Me.txtELOkommentar)
        Me.TabPage1.Controls.Add(Me.txtELOsube)
        Me.TabPage1.Controls.Add(Me.txtELOadnr)
        Me.TabPage1.Controls.Add(Me.txtELOredat)
        Me.TabPage1.Controls.Add(Me.txtELObarcode)
        Me.TabPage1.Controls.Add(Me.txtELOkurzbezeichnung)
        Me.TabPage1.Controls.Add(Me.UltraLabel9)
        Me.TabPage1.Controls.Add(Me.UltraLabel8)
        Me.TabPage1.Controls.Add(Me.UltraLabel7)
        Me.TabPage1.Controls.Add(Me.UltraLabel6)
        Me.TabPage1.Controls.Add(Me.UltraLabel5)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.UltraLabel10)
        Me.TabPage1.Controls.Add(Me.UltraLabel11)
        Me.TabPage1.Controls.Add(Me.cmdAnzeige)
        Me.TabPage1.Controls.Add(Me.cmdÜbernahme)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtELOfällig
        '
        Me.txtELOfällig.AutoSize = False
        Me.txtELOfällig.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtELOfällig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.HotTracking
        Me.txtELOfällig.Location = New System.Drawing.Point(344, 156)
        Me.txtELOfällig.MaskInput = "{date}"
        Me.txtELOfällig.Name = "txtELOfällig"
        Me.txtELOfällig.Size = New System.Drawing.Size(94, 20)
        Me.txtELOfällig.TabIndex = 180
        Me.txtELOfällig.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtELOfällig.Value = Nothing
        '
        'txtELOdatum
        '
        Me.txtELOdatum.AutoSize = False
        Me.txtELOdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtELOdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.HotTracking
        Me.txtELOdatum.Location = New System.Drawing.Point(176, 44)
        Me.txtELOdatum.MaskInput = "{date}"
        Me.txtELOdatum.Name = "txtELOdatum"
        Me.txtELOdatum.Size = New System.Drawing.Size(94, 20)
        Me.txtELOdatum.TabIndex = 1
        Me.txtELOdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtELOdatum.Value = Nothing
        '
        'UltraLabel12
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance16
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(9, 44)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel12.TabIndex = 179
        Me.UltraLabel12.Text = "RE-Eingangsdatum"
        '
        'txtELOposnr
        '
        Me.txtELOposnr.AutoSize = False
        Me.txtELOposnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.HotTracking
        Me.txtELOposnr.Location = New System.Drawing.Point(276, 306)
        Me.txtELOposnr.MaskInput = "nnnnnn"
        Me.txtELOposnr.Name = "txtELOposnr"
        Me.txtELOposnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtELOposnr.Size = New System.Drawing.Size(45, 20)
        Me.txtELOposnr.TabIndex = 177
        Me.txtELOposnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtELOposnr.Visible = False
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(107, 184)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 176
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'linie
        '
        Me.linie.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.linie.Location = New System.Drawing.Point(9, 253)
        Me.linie.Name = "linie"
        Me.linie.Size = New System.Drawing.Size(679, 3)
        Me.linie.TabIndex = 175
        '
        'txtELOwcd
        '
        Appearance1.TextHAlignAsString = "Left"
        Appearance1.TextVAlignAsString = "Middle"
        Me.txtELOwcd.Appearance = Appearance1
        Me.txtELOwcd.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtELOwcd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtELOwcd.Location = New System.Drawing.Point(276, 156)
        Me.txtELOwcd.Name = "txtELOwcd"
        Me.txtELOwcd.Size = New System.Drawing.Size(60, 20)
        Me.txtELOwcd.TabIndex = 174
        Me.txtELOwcd.Text = "EUR     /"
        '
        'txtELOnetto
        '
        Me.txtELOnetto.AutoSize = False
        Me.txtELOnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.HotTracking
        Me.txtELOnetto.Location = New System.Drawing.Point(176, 156)
        Me.txtELOnetto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtELOnetto.Name = "txtELOnetto"
        Me.txtELOnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtELOnetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtELOnetto.Size = New System.Drawing.Size(94, 20)
        Me.txtELOnetto.TabIndex = 5
        Me.txtELOnetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtELOrenr
        '
        Me.txtELOrenr.AutoSize = False
        Me.txtELOrenr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.HotTracking
        Me.txtELOrenr.Location = New System.Drawing.Point(176, 128)
        Me.txtELOrenr.MaxLength = 25
        Me.txtELOrenr.Name = "txtELOrenr"
        Me.txtELOrenr.Size = New System.Drawing.Size(135, 20)
        Me.txtELOrenr.TabIndex = 4
        '
        'txtELOstatus
        '
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.TextVAlignAsString = "Middle"
        Me.txtELOstatus.Appearance = Appearance5
        Me.txtELOstatus.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtELOstatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtELOstatus.Location = New System.Drawing.Point(176, 354)
        Me.txtELOstatus.Name = "txtELOstatus"
        Me.txtELOstatus.Size = New System.Drawing.Size(160, 20)
        Me.txtELOstatus.TabIndex = 170
        Me.txtELOstatus.Text = "Status"
        '
        'txtLIEF
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.txtLIEF.Appearance = Appearance2
        Me.txtLIEF.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtLIEF.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLIEF.Location = New System.Drawing.Point(327, 306)
        Me.txtLIEF.Name = "txtLIEF"
        Me.txtLIEF.Size = New System.Drawing.Size(360, 20)
        Me.txtLIEF.TabIndex = 168
        '
        'txtELOwvnr
        '
        Me.txtELOwvnr.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtELOwvnr.ButtonsRight.Add(EditorButton3)
        Me.txtELOwvnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.HotTracking
        Me.txtELOwvnr.Location = New System.Drawing.Point(176, 306)
        Me.txtELOwvnr.MaskInput = "nnnnnn"
        Me.txtELOwvnr.Name = "txtELOwvnr"
        Me.txtELOwvnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtELOwvnr.Size = New System.Drawing.Size(94, 20)
        Me.txtELOwvnr.TabIndex = 9
        Me.txtELOwvnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtPJNAME
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance4
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(327, 278)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 163
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtELOprojektnr
        '
        Me.txtELOprojektnr.AutoSize = False
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.txtELOprojektnr.ButtonsRight.Add(EditorButton4)
        Me.txtELOprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.HotTracking
        Me.txtELOprojektnr.Location = New System.Drawing.Point(176, 278)
        Me.txtELOprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtELOprojektnr.Name = "txtELOprojektnr"
        Me.txtELOprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtELOprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.txtELOprojektnr.TabIndex = 8
        Me.txtELOprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtELOkommentar
        '
        Me.txtELOkommentar.AutoSize = False
        Me.txtELOkommentar.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.HotTracking
        Me.txtELOkommentar.Location = New System.Drawing.Point(176, 212)
        Me.txtELOkommentar.MaxLength = 15
        Me.txtELOkommentar.Name = "txtELOkommentar"
        Me.txtELOkommentar.Size = New System.Drawing.Size(511, 20)
        Me.txtELOkommentar.TabIndex = 7
        '
        'txtELOsube
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.txtELOsube.Appearance = Appearance6
        Me.txtELOsube.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtELOsube.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtELOsube.Location = New System.Drawing.Point(327, 186)
        Me.txtELOsube.Name = "txtELOsube"
        Me.txtELOsube.Size = New System.Drawing.Size(360, 20)
        Me.txtELOsube.TabIndex = 159
        '
        'txtELOadnr
        '
        Me.txtELOadnr.AutoSize = False
        EditorButton5.Text = ".."
        EditorButton5.Width = 14
        Me.txtELOadnr.ButtonsRight.Add(EditorButton5)
        Me.txtELOadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.HotTracking
        Me.txtELOadnr.Location = New System.Drawing.Point(176, 184)
        Me.txtELOadnr.MaskInput = "nnnnnnnnnn"
        Me.txtELOadnr.Name = "txtELOadnr"
        Me.txtELOadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtELOadnr.Size = New System.Drawing.Size(94, 20)
        Me.txtELOadnr.TabIndex = 6
        Me.txtELOadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtELOredat
        '
        Me.txtELOredat.AutoSize = False
        Me.txtELOredat.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtELOredat.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.HotTracking
        Me.txtELOredat.Location = New System.Drawing.Point(176, 100)
        Me.txtELOredat.MaskInput = "{date}"
        Me.txtELOredat.Name = "txtELOredat"
        Me.txtELOredat.Size = New System.Drawing.Size(94, 20)
        Me.txtELOredat.TabIndex = 3
        Me.txtELOredat.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtELOredat.Value = Nothing
        '
        'txtELObarcode
        '
        Appearance8.TextHAlignAsString = "Left"
        Me.txtELObarcode.Appearance = Appearance8
        Me.txtELObarcode.AutoSize = False
        Me.txtELObarcode.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.HotTracking
        Me.txtELObarcode.FormatString = "0"
        Me.txtELObarcode.Location = New System.Drawing.Point(176, 72)
        Me.txtELObarcode.Name = "txtELObarcode"
        Me.txtELObarcode.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtELObarcode.Size = New System.Drawing.Size(94, 20)
        Me.txtELObarcode.TabIndex = 2
        '
        'txtELOkurzbezeichnung
        '
        Me.txtELOkurzbezeichnung.AutoSize = False
        Me.txtELOkurzbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.HotTracking
        Me.txtELOkurzbezeichnung.Location = New System.Drawing.Point(176, 16)
        Me.txtELOkurzbezeichnung.MaxLength = 15
        Me.txtELOkurzbezeichnung.Name = "txtELOkurzbezeichnung"
        Me.txtELOkurzbezeichnung.Size = New System.Drawing.Size(511, 20)
        Me.txtELOkurzbezeichnung.TabIndex = 0
        '
        'UltraLabel9
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance7
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(9, 306)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel9.TabIndex = 153
        Me.UltraLabel9.Text = "Werkvertrag"
        '
        'UltraLabel8
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance3
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(9, 212)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(161, 20)
        Me.UltraLabel8.TabIndex = 152
        Me.UltraLabel8.Text = "Kommentar"
        '
        'UltraLabel7
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance10
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(9, 156)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel7.TabIndex = 151
        Me.UltraLabel7.Text = "Nettobetrag / fällig"
        '
        'UltraLabel6
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance11
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 100)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 150
        Me.UltraLabel6.Text = "Rechnungsdatum"
        '
        'UltraLabel5
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance12
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 128)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel5.TabIndex = 149
        Me.UltraLabel5.Text = "RE-Nr."
        '
        'UltraLabel3
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance13
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 184)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 138
        Me.UltraLabel3.Text = "Lieferant"
        '
        'UltraLabel2
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance15
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 354)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 135
        Me.UltraLabel2.Text = "Status"
        '
        'UltraLabel1
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance9
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 134
        Me.UltraLabel1.Text = "Kurzbeschreibung"
        '
        'UltraLabel10
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance14
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(9, 72)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel10.TabIndex = 1
        Me.UltraLabel10.Text = "Barcode"
        '
        'UltraLabel11
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance17
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(9, 278)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel11.TabIndex = 1
        Me.UltraLabel11.Text = "Projekt"
        '
        'cmdAnzeige
        '
        Me.cmdAnzeige.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Me.cmdAnzeige.Appearance = Appearance18
        Me.cmdAnzeige.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdAnzeige.Location = New System.Drawing.Point(550, 356)
        Me.cmdAnzeige.Name = "cmdAnzeige"
        Me.cmdAnzeige.Size = New System.Drawing.Size(137, 24)
        Me.cmdAnzeige.TabIndex = 171
        Me.cmdAnzeige.TabStop = False
        Me.cmdAnzeige.Text = "ER anzeigen"
        Me.cmdAnzeige.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdAnzeige.Visible = False
        '
        'cmdÜbernahme
        '
        Me.cmdÜbernahme.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Me.cmdÜbernahme.Appearance = Appearance19
        Me.cmdÜbernahme.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdÜbernahme.Location = New System.Drawing.Point(550, 354)
        Me.cmdÜbernahme.Name = "cmdÜbernahme"
        Me.cmdÜbernahme.Size = New System.Drawing.Size(137, 24)
        Me.cmdÜbernahme.TabIndex = 9
        Me.cmdÜbernahme.TabStop = False
        Me.cmdÜbernahme.Text = "ER übernehmen"
        Me.cmdÜbernahme.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdÜbernahme.Visible = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.txtELOid)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.txtELObemerkungen)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        'txtELOid
        '
        Appearance38.FontData.BoldAsString = "True"
        Appearance38.TextVAlignAsString = "Middle"
        Me.txtELOid.Appearance = Appearance38
        Me.txtELOid.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtELOid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtELOid.Location = New System.Drawing.Point(9, 259)
        Me.txtELOid.Name = "txtELOid"
        Me.txtELOid.Size = New System.Drawing.Size(687, 20)
        Me.txtELOid.TabIndex = 159
        Me.txtELOid.Text = "ELO-Id"
        '
        'UltraLabel13
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance39
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(9, 233)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel13.TabIndex = 158
        Me.UltraLabel13.Text = "ELO-Id"
        '
        'UltraLabel4
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance40
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel4.TabIndex = 157
        Me.UltraLabel4.Text = "Verlauf"
        '
        'txtELObemerkungen
        '
        Me.txtELObemerkungen.AcceptsReturn = True
        Me.txtELObemerkungen.AcceptsTab = True
        Me.txtELObemerkungen.AlwaysInEditMode = True
        Me.txtELObemerkungen.AutoSize = False
        Me.txtELObemerkungen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.HotTracking
        Me.txtELObemerkungen.Location = New System.Drawing.Point(9, 42)
        Me.txtELObemerkungen.Multiline = True
        Me.txtELObemerkungen.Name = "txtELObemerkungen"
        Me.txtELObemerkungen.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtELObemerkungen.ShowOverflowIndicator = True
        Me.txtELObemerkungen.Size = New System.Drawing.Size(687, 165)
        Me.txtELObemerkungen.TabIndex = 156
        '
        'lblELOaeda
        '
        Appearance41.ForeColor = System.Drawing.Color.Gray
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblELOaeda.Appearance = Appearance41
        Me.lblELOaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblELOaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblELOaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblELOaeda.Name = "lblELOaeda"
        Me.lblELOaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblELOaeda.TabIndex = 131
        Me.lblELOaeda.Text = "am"
        '
        'lblELOaeuser
        '
        Appearance42.ForeColor = System.Drawing.Color.Gray
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblELOaeuser.Appearance = Appearance42
        Me.lblELOaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblELOaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblELOaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblELOaeuser.Name = "lblELOaeuser"
        Me.lblELOaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblELOaeuser.TabIndex = 130
        Me.lblELOaeuser.Text = "geändert von"
        '
        'lblELOerda
        '
        Appearance43.ForeColor = System.Drawing.Color.Gray
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblELOerda.Appearance = Appearance43
        Me.lblELOerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblELOerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblELOerda.Location = New System.Drawing.Point(240, 512)
        Me.lblELOerda.Name = "lblELOerda"
        Me.lblELOerda.Size = New System.Drawing.Size(24, 16)
        Me.lblELOerda.TabIndex = 128
        Me.lblELOerda.Text = "am"
        '
        'lblELOeruser
        '
        Appearance44.ForeColor = System.Drawing.Color.Gray
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblELOeruser.Appearance = Appearance44
        Me.lblELOeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblELOeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblELOeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblELOeruser.Name = "lblELOeruser"
        Me.lblELOeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblELOeruser.TabIndex = 1000
        Me.lblELOeruser.Text = "erstellt von"
        '
        'txtELOaeda
        '
        Appearance45.ForeColor = System.Drawing.Color.Gray
        Appearance45.TextVAlignAsString = "Middle"
        Me.txtELOaeda.Appearance = Appearance45
        Me.txtELOaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtELOaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtELOaeda.Name = "txtELOaeda"
        Me.txtELOaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtELOaeda.TabIndex = 133
        Me.txtELOaeda.Text = "01.01.0001 00:00:00"
        '
        'txtELOaeuser
        '
        Appearance46.ForeColor = System.Drawing.Color.Gray
        Appearance46.TextVAlignAsString = "Middle"
        Me.txtELOaeuser.Appearance = Appearance46
        Me.txtELOaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtELOaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtELOaeuser.Name = "txtELOaeuser"
        Me.txtELOaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtELOaeuser.TabIndex = 132
        Me.txtELOaeuser.Text = "Benutzer"
        '
        'txtELOerda
        '
        Appearance47.ForeColor = System.Drawing.Color.Gray
        Appearance47.TextVAlignAsString = "Middle"
        Me.txtELOerda.Appearance = Appearance47
        Me.txtELOerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtELOerda.Location = New System.Drawing.Point(267, 512)
        Me.txtELOerda.Name = "txtELOerda"
        Me.txtELOerda.Size = New System.Drawing.Size(128, 16)
        Me.txtELOerda.TabIndex = 129
        Me.txtELOerda.Text = "01.01.0001 00:00:00"
        '
        'txtELOeruser
        '
        Appearance48.ForeColor = System.Drawing.Color.Gray
        Appearance48.TextVAlignAsString = "Middle"
        Me.txtELOeruser.Appearance = Appearance48
        Me.txtELOeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtELOeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtELOeruser.Name = "txtELOeruser"
        Me.txtELOeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtELOeruser.TabIndex = 128
        Me.txtELOeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance49.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance49.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop25Percent
        Me.grpHeader.Appearance = Appearance49
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Solid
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
        Appearance50.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance50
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
        Appearance51.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance51.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop25Percent
        Me.grpBottom.Appearance = Appearance51
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Solid
        Me.grpBottom.Controls.Add(Me.cmdERdoc)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdERdoc
        '
        Me.cmdERdoc.AllowDrop = True
        Me.cmdERdoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance52.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        Me.cmdERdoc.Appearance = Appearance52
        Me.cmdERdoc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdERdoc.Location = New System.Drawing.Point(21, 8)
        Me.cmdERdoc.Name = "cmdERdoc"
        Me.cmdERdoc.Size = New System.Drawing.Size(110, 24)
        Me.cmdERdoc.TabIndex = 169
        Me.cmdERdoc.TabStop = False
        Me.cmdERdoc.Tag = ""
        Me.cmdERdoc.Text = "Originalbeleg"
        Me.cmdERdoc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance53.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Me.cmdExit.Appearance = Appearance53
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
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
        Appearance54.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        Me.cmdOK.Appearance = Appearance54
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance55.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance55.BorderColor = System.Drawing.Color.Transparent
        Appearance55.FontData.BoldAsString = "True"
        Me.TabControl.ActiveTabAppearance = Appearance55
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance56.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance56.BorderColor = System.Drawing.Color.Transparent
        Appearance56.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance56
        Appearance63.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance63.BackColor2 = System.Drawing.SystemColors.Window
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance63.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance63.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance63
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Excel2003
        Me.TabControl.TabIndex = 1
        UltraTab11.Key = "BC"
        UltraTab11.TabPage = Me.TabPage1
        UltraTab11.Text = "Eingangsrechnung"
        UltraTab12.TabPage = Me.UltraTabPageControl1
        UltraTab12.Text = "Verlauf"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab11, UltraTab12})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'ER_ELO_DTL
        '
        Me.AllowDrop = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblELOaeda)
        Me.Controls.Add(Me.txtELOaeda)
        Me.Controls.Add(Me.lblELOaeuser)
        Me.Controls.Add(Me.txtELOaeuser)
        Me.Controls.Add(Me.lblELOerda)
        Me.Controls.Add(Me.txtELOerda)
        Me.Controls.Add(Me.lblELOeruser)
        Me.Controls.Add(Me.txtELOeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ER_ELO_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtELOfällig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtELOdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtELOposnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.linie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtELOnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtELOrenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtELOwvnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtELOprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtELOkommentar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtELOadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtELOredat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtELObarcode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtELOkurzbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.txtELObemerkungen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraLabel8 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel7 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtELObemerkungen As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel9 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtELOkommentar As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtELOsube As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtELOadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtELOredat As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtELObarcode As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtELOkurzbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtELOprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtLIEF As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtELOwvnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdERdoc As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdÜbernahme As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtELOstatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdAnzeige As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtELOrenr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtELOwcd As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtELOnetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents linie As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtELOposnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtELOdatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents UltraLabel12 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtELOid As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtELOfällig As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
End Class
