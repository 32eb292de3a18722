<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GFALL_VTL_DTL
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton7 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GFALL_VTL_DTL))
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGFVgfnummer = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFVgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGFVadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFVadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGFVprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFVprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGFVeinheitennr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFVeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGFVkvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFVkvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGFVwvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFVwvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGFVsort = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFVsort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGFVzuskennz = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFVzuskennz = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblGFVkopie = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkGFVkopie = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.LblGFVnomail = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkGFVnomail = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.LblGFVloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFVloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TxtXXXvkstatus = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblXXXvkstatus = New Infragistics.Win.Misc.UltraLabel()
        Me.chkProjektadressen = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.LblProjektadressen = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.LblXXXprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtXXXProjektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGRUPPE = New Infragistics.Win.Misc.UltraLabel()
        Me.LblXXXGruppe = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtXXXgruppe = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblGFVaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGFVaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGFVerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGFVeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFVaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFVaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGFVerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGFVeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtGFVgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFVadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFVprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFVeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFVkvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFVwvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFVsort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFVzuskennz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkGFVkopie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkGFVnomail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGFVloek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TxtXXXvkstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkProjektadressen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXProjektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXgruppe, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.txtSUBE)
        Me.TabPage1.Controls.Add(Me.LblGFVgfnummer)
        Me.TabPage1.Controls.Add(Me.TxtGFVgfnummer)
        Me.TabPage1.Controls.Add(Me.LblGFVadnr)
        Me.TabPage1.Controls.Add(Me.TxtGFVadnr)
        Me.TabPage1.Controls.Add(Me.LblGFVprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtGFVprojektnr)
        Me.TabPage1.Controls.Add(Me.LblGFVeinheitennr)
        Me.TabPage1.Controls.Add(Me.TxtGFVeinheitennr)
        Me.TabPage1.Controls.Add(Me.LblGFVkvertragsnr)
        Me.TabPage1.Controls.Add(Me.TxtGFVkvertragsnr)
        Me.TabPage1.Controls.Add(Me.LblGFVwvertragsnr)
        Me.TabPage1.Controls.Add(Me.TxtGFVwvertragsnr)
        Me.TabPage1.Controls.Add(Me.LblGFVsort)
        Me.TabPage1.Controls.Add(Me.TxtGFVsort)
        Me.TabPage1.Controls.Add(Me.LblGFVzuskennz)
        Me.TabPage1.Controls.Add(Me.TxtGFVzuskennz)
        Me.TabPage1.Controls.Add(Me.LblGFVkopie)
        Me.TabPage1.Controls.Add(Me.ChkGFVkopie)
        Me.TabPage1.Controls.Add(Me.LblGFVnomail)
        Me.TabPage1.Controls.Add(Me.ChkGFVnomail)
        Me.TabPage1.Controls.Add(Me.LblGFVloek)
        Me.TabPage1.Controls.Add(Me.TxtGFVloek)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(106, 44)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 130
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBE
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.txtSUBE.Appearance = Appearance1
        Me.txtSUBE.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE.Location = New System.Drawing.Point(333, 44)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(370, 20)
        Me.txtSUBE.TabIndex = 25
        Me.txtSUBE.UseMnemonic = False
        '
        'LblGFVgfnummer
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblGFVgfnummer.Appearance = Appearance2
        Me.LblGFVgfnummer.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVgfnummer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVgfnummer.Location = New System.Drawing.Point(9, 16)
        Me.LblGFVgfnummer.Name = "LblGFVgfnummer"
        Me.LblGFVgfnummer.Size = New System.Drawing.Size(160, 20)
        Me.LblGFVgfnummer.TabIndex = 1
        Me.LblGFVgfnummer.Text = "Geschäftsfall"
        '
        'TxtGFVgfnummer
        '
        Me.TxtGFVgfnummer.AutoSize = False
        Me.TxtGFVgfnummer.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtGFVgfnummer.Location = New System.Drawing.Point(176, 16)
        Me.TxtGFVgfnummer.MaskInput = "nnnnnn"
        Me.TxtGFVgfnummer.Name = "TxtGFVgfnummer"
        Me.TxtGFVgfnummer.PromptChar = " "c
        Me.TxtGFVgfnummer.Size = New System.Drawing.Size(52, 20)
        Me.TxtGFVgfnummer.TabIndex = 1
        Me.TxtGFVgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblGFVadnr
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblGFVadnr.Appearance = Appearance3
        Me.LblGFVadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVadnr.Location = New System.Drawing.Point(9, 44)
        Me.LblGFVadnr.Name = "LblGFVadnr"
        Me.LblGFVadnr.Size = New System.Drawing.Size(160, 20)
        Me.LblGFVadnr.TabIndex = 1
        Me.LblGFVadnr.Text = "Adresse"
        '
        'TxtGFVadnr
        '
        Me.TxtGFVadnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.TxtGFVadnr.ButtonsRight.Add(EditorButton1)
        Me.TxtGFVadnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtGFVadnr.Location = New System.Drawing.Point(176, 44)
        Me.TxtGFVadnr.MaskInput = "nnnnnn"
        Me.TxtGFVadnr.Name = "TxtGFVadnr"
        Me.TxtGFVadnr.PromptChar = " "c
        Me.TxtGFVadnr.Size = New System.Drawing.Size(66, 20)
        Me.TxtGFVadnr.TabIndex = 1
        Me.TxtGFVadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblGFVprojektnr
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblGFVprojektnr.Appearance = Appearance4
        Me.LblGFVprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVprojektnr.Location = New System.Drawing.Point(469, 295)
        Me.LblGFVprojektnr.Name = "LblGFVprojektnr"
        Me.LblGFVprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblGFVprojektnr.TabIndex = 1
        Me.LblGFVprojektnr.Text = "Projekt"
        Me.LblGFVprojektnr.Visible = False
        '
        'TxtGFVprojektnr
        '
        Me.TxtGFVprojektnr.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.TxtGFVprojektnr.ButtonsRight.Add(EditorButton2)
        Me.TxtGFVprojektnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtGFVprojektnr.Location = New System.Drawing.Point(636, 295)
        Me.TxtGFVprojektnr.MaskInput = "nnnnnn"
        Me.TxtGFVprojektnr.Name = "TxtGFVprojektnr"
        Me.TxtGFVprojektnr.PromptChar = " "c
        Me.TxtGFVprojektnr.Size = New System.Drawing.Size(66, 20)
        Me.TxtGFVprojektnr.TabIndex = 1
        Me.TxtGFVprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtGFVprojektnr.Visible = False
        '
        'LblGFVeinheitennr
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblGFVeinheitennr.Appearance = Appearance5
        Me.LblGFVeinheitennr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVeinheitennr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVeinheitennr.Location = New System.Drawing.Point(469, 323)
        Me.LblGFVeinheitennr.Name = "LblGFVeinheitennr"
        Me.LblGFVeinheitennr.Size = New System.Drawing.Size(160, 20)
        Me.LblGFVeinheitennr.TabIndex = 1
        Me.LblGFVeinheitennr.Text = "Einheitennummer"
        Me.LblGFVeinheitennr.Visible = False
        '
        'TxtGFVeinheitennr
        '
        Me.TxtGFVeinheitennr.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.TxtGFVeinheitennr.ButtonsRight.Add(EditorButton3)
        Me.TxtGFVeinheitennr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtGFVeinheitennr.Location = New System.Drawing.Point(636, 323)
        Me.TxtGFVeinheitennr.MaxLength = 5
        Me.TxtGFVeinheitennr.Name = "TxtGFVeinheitennr"
        Me.TxtGFVeinheitennr.Size = New System.Drawing.Size(66, 20)
        Me.TxtGFVeinheitennr.TabIndex = 1
        Me.TxtGFVeinheitennr.Visible = False
        '
        'LblGFVkvertragsnr
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblGFVkvertragsnr.Appearance = Appearance6
        Me.LblGFVkvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVkvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVkvertragsnr.Location = New System.Drawing.Point(469, 351)
        Me.LblGFVkvertragsnr.Name = "LblGFVkvertragsnr"
        Me.LblGFVkvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.LblGFVkvertragsnr.TabIndex = 1
        Me.LblGFVkvertragsnr.Text = "Kaufvertrag"
        Me.LblGFVkvertragsnr.Visible = False
        '
        'TxtGFVkvertragsnr
        '
        Me.TxtGFVkvertragsnr.AutoSize = False
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.TxtGFVkvertragsnr.ButtonsRight.Add(EditorButton4)
        Me.TxtGFVkvertragsnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtGFVkvertragsnr.Location = New System.Drawing.Point(636, 351)
        Me.TxtGFVkvertragsnr.MaskInput = "nnnnnn"
        Me.TxtGFVkvertragsnr.Name = "TxtGFVkvertragsnr"
        Me.TxtGFVkvertragsnr.PromptChar = " "c
        Me.TxtGFVkvertragsnr.Size = New System.Drawing.Size(66, 20)
        Me.TxtGFVkvertragsnr.TabIndex = 1
        Me.TxtGFVkvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtGFVkvertragsnr.Visible = False
        '
        'LblGFVwvertragsnr
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblGFVwvertragsnr.Appearance = Appearance7
        Me.LblGFVwvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVwvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVwvertragsnr.Location = New System.Drawing.Point(469, 379)
        Me.LblGFVwvertragsnr.Name = "LblGFVwvertragsnr"
        Me.LblGFVwvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.LblGFVwvertragsnr.TabIndex = 1
        Me.LblGFVwvertragsnr.Text = "Werkvertrag"
        Me.LblGFVwvertragsnr.Visible = False
        '
        'TxtGFVwvertragsnr
        '
        Me.TxtGFVwvertragsnr.AutoSize = False
        EditorButton5.Text = ".."
        EditorButton5.Width = 14
        Me.TxtGFVwvertragsnr.ButtonsRight.Add(EditorButton5)
        Me.TxtGFVwvertragsnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtGFVwvertragsnr.Location = New System.Drawing.Point(636, 379)
        Me.TxtGFVwvertragsnr.MaskInput = "nnnnnn"
        Me.TxtGFVwvertragsnr.Name = "TxtGFVwvertragsnr"
        Me.TxtGFVwvertragsnr.PromptChar = " "c
        Me.TxtGFVwvertragsnr.Size = New System.Drawing.Size(66, 20)
        Me.TxtGFVwvertragsnr.TabIndex = 1
        Me.TxtGFVwvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtGFVwvertragsnr.Visible = False
        '
        'LblGFVsort
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblGFVsort.Appearance = Appearance8
        Me.LblGFVsort.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVsort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVsort.Location = New System.Drawing.Point(470, 230)
        Me.LblGFVsort.Name = "LblGFVsort"
        Me.LblGFVsort.Size = New System.Drawing.Size(160, 20)
        Me.LblGFVsort.TabIndex = 1
        Me.LblGFVsort.Text = "Sortierfeld"
        Me.LblGFVsort.Visible = False
        '
        'TxtGFVsort
        '
        Me.TxtGFVsort.AutoSize = False
        Me.TxtGFVsort.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtGFVsort.Location = New System.Drawing.Point(637, 230)
        Me.TxtGFVsort.MaxLength = 50
        Me.TxtGFVsort.Name = "TxtGFVsort"
        Me.TxtGFVsort.Size = New System.Drawing.Size(260, 20)
        Me.TxtGFVsort.TabIndex = 1
        Me.TxtGFVsort.Visible = False
        '
        'LblGFVzuskennz
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblGFVzuskennz.Appearance = Appearance9
        Me.LblGFVzuskennz.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVzuskennz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVzuskennz.Location = New System.Drawing.Point(9, 72)
        Me.LblGFVzuskennz.Name = "LblGFVzuskennz"
        Me.LblGFVzuskennz.Size = New System.Drawing.Size(160, 20)
        Me.LblGFVzuskennz.TabIndex = 1
        Me.LblGFVzuskennz.Text = "Zusendekennzeichen"
        '
        'TxtGFVzuskennz
        '
        Me.TxtGFVzuskennz.AutoSize = False
        Me.TxtGFVzuskennz.DisplayMember = "CodeText"
        Me.TxtGFVzuskennz.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtGFVzuskennz.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtGFVzuskennz.LimitToList = True
        Me.TxtGFVzuskennz.Location = New System.Drawing.Point(176, 72)
        Me.TxtGFVzuskennz.MaxLength = 3
        Me.TxtGFVzuskennz.Name = "TxtGFVzuskennz"
        Me.TxtGFVzuskennz.Size = New System.Drawing.Size(150, 20)
        Me.TxtGFVzuskennz.TabIndex = 1
        Me.TxtGFVzuskennz.ValueMember = "Code"
        '
        'LblGFVkopie
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblGFVkopie.Appearance = Appearance10
        Me.LblGFVkopie.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVkopie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVkopie.Location = New System.Drawing.Point(9, 100)
        Me.LblGFVkopie.Name = "LblGFVkopie"
        Me.LblGFVkopie.Size = New System.Drawing.Size(160, 20)
        Me.LblGFVkopie.TabIndex = 1
        Me.LblGFVkopie.Text = "nur Verknüpfung"
        '
        'ChkGFVkopie
        '
        Me.ChkGFVkopie.BackColor = System.Drawing.Color.Transparent
        Me.ChkGFVkopie.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkGFVkopie.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.ChkGFVkopie.Location = New System.Drawing.Point(176, 100)
        Me.ChkGFVkopie.Name = "ChkGFVkopie"
        Me.ChkGFVkopie.Size = New System.Drawing.Size(29, 20)
        Me.ChkGFVkopie.TabIndex = 1
        '
        'LblGFVnomail
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblGFVnomail.Appearance = Appearance11
        Me.LblGFVnomail.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVnomail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVnomail.Location = New System.Drawing.Point(9, 128)
        Me.LblGFVnomail.Name = "LblGFVnomail"
        Me.LblGFVnomail.Size = New System.Drawing.Size(160, 20)
        Me.LblGFVnomail.TabIndex = 1
        Me.LblGFVnomail.Text = "NoMail-Kennzeichen"
        Me.LblGFVnomail.Visible = False
        '
        'ChkGFVnomail
        '
        Me.ChkGFVnomail.BackColor = System.Drawing.Color.Transparent
        Me.ChkGFVnomail.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkGFVnomail.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.ChkGFVnomail.Location = New System.Drawing.Point(176, 128)
        Me.ChkGFVnomail.Name = "ChkGFVnomail"
        Me.ChkGFVnomail.Size = New System.Drawing.Size(29, 20)
        Me.ChkGFVnomail.TabIndex = 1
        Me.ChkGFVnomail.Visible = False
        '
        'LblGFVloek
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblGFVloek.Appearance = Appearance12
        Me.LblGFVloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVloek.Location = New System.Drawing.Point(472, 262)
        Me.LblGFVloek.Name = "LblGFVloek"
        Me.LblGFVloek.Size = New System.Drawing.Size(160, 20)
        Me.LblGFVloek.TabIndex = 1
        Me.LblGFVloek.Text = "Löschkennzeichen"
        Me.LblGFVloek.Visible = False
        '
        'TxtGFVloek
        '
        Me.TxtGFVloek.AutoSize = False
        Me.TxtGFVloek.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtGFVloek.Location = New System.Drawing.Point(639, 262)
        Me.TxtGFVloek.MaxLength = 1
        Me.TxtGFVloek.Name = "TxtGFVloek"
        Me.TxtGFVloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtGFVloek.TabIndex = 1
        Me.TxtGFVloek.Visible = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TxtXXXvkstatus)
        Me.UltraTabPageControl1.Controls.Add(Me.LblXXXvkstatus)
        Me.UltraTabPageControl1.Controls.Add(Me.chkProjektadressen)
        Me.UltraTabPageControl1.Controls.Add(Me.LblProjektadressen)
        Me.UltraTabPageControl1.Controls.Add(Me.txtPJNAME)
        Me.UltraTabPageControl1.Controls.Add(Me.LblXXXprojektnr)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtXXXProjektnr)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGRUPPE)
        Me.UltraTabPageControl1.Controls.Add(Me.LblXXXGruppe)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtXXXgruppe)
        Me.UltraTabPageControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        'TxtXXXvkstatus
        '
        Me.TxtXXXvkstatus.AutoSize = False
        Me.TxtXXXvkstatus.DisplayMember = "CodeText"
        Me.TxtXXXvkstatus.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtXXXvkstatus.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtXXXvkstatus.Location = New System.Drawing.Point(176, 184)
        Me.TxtXXXvkstatus.MaxLength = 3
        Me.TxtXXXvkstatus.Name = "TxtXXXvkstatus"
        Me.TxtXXXvkstatus.Size = New System.Drawing.Size(150, 20)
        Me.TxtXXXvkstatus.TabIndex = 4
        Me.TxtXXXvkstatus.ValueMember = "Code"
        '
        'LblXXXvkstatus
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblXXXvkstatus.Appearance = Appearance13
        Me.LblXXXvkstatus.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblXXXvkstatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXXXvkstatus.Location = New System.Drawing.Point(9, 184)
        Me.LblXXXvkstatus.Name = "LblXXXvkstatus"
        Me.LblXXXvkstatus.Size = New System.Drawing.Size(160, 20)
        Me.LblXXXvkstatus.TabIndex = 29
        Me.LblXXXvkstatus.Text = "Adressen mit Status"
        '
        'chkProjektadressen
        '
        Me.chkProjektadressen.BackColor = System.Drawing.Color.Transparent
        Me.chkProjektadressen.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkProjektadressen.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.chkProjektadressen.Location = New System.Drawing.Point(176, 156)
        Me.chkProjektadressen.Name = "chkProjektadressen"
        Me.chkProjektadressen.Size = New System.Drawing.Size(29, 20)
        Me.chkProjektadressen.TabIndex = 3
        '
        'LblProjektadressen
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblProjektadressen.Appearance = Appearance14
        Me.LblProjektadressen.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblProjektadressen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblProjektadressen.Location = New System.Drawing.Point(9, 156)
        Me.LblProjektadressen.Name = "LblProjektadressen"
        Me.LblProjektadressen.Size = New System.Drawing.Size(160, 20)
        Me.LblProjektadressen.TabIndex = 27
        Me.LblProjektadressen.Text = "Projektadressen"
        '
        'txtPJNAME
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance15
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(343, 128)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 26
        '
        'LblXXXprojektnr
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.LblXXXprojektnr.Appearance = Appearance16
        Me.LblXXXprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblXXXprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXXXprojektnr.Location = New System.Drawing.Point(9, 128)
        Me.LblXXXprojektnr.Name = "LblXXXprojektnr"
        Me.LblXXXprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblXXXprojektnr.TabIndex = 24
        Me.LblXXXprojektnr.Text = "Projekt"
        '
        'TxtXXXProjektnr
        '
        Me.TxtXXXProjektnr.AutoSize = False
        EditorButton6.Text = ".."
        EditorButton6.Width = 14
        Me.TxtXXXProjektnr.ButtonsRight.Add(EditorButton6)
        Me.TxtXXXProjektnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtXXXProjektnr.Location = New System.Drawing.Point(176, 128)
        Me.TxtXXXProjektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtXXXProjektnr.Name = "TxtXXXProjektnr"
        Me.TxtXXXProjektnr.PromptChar = " "c
        Me.TxtXXXProjektnr.Size = New System.Drawing.Size(94, 20)
        Me.TxtXXXProjektnr.TabIndex = 2
        Me.TxtXXXProjektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel2
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance17
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 100)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(260, 20)
        Me.UltraLabel2.TabIndex = 7
        Me.UltraLabel2.Text = "Adressen aus Projekt auswählen"
        '
        'UltraLabel1
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance18
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(260, 20)
        Me.UltraLabel1.TabIndex = 6
        Me.UltraLabel1.Text = "Adressen einer Gruppe auswählen"
        '
        'txtGRUPPE
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.txtGRUPPE.Appearance = Appearance19
        Me.txtGRUPPE.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtGRUPPE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGRUPPE.Location = New System.Drawing.Point(343, 44)
        Me.txtGRUPPE.Name = "txtGRUPPE"
        Me.txtGRUPPE.Size = New System.Drawing.Size(360, 20)
        Me.txtGRUPPE.TabIndex = 5
        Me.txtGRUPPE.Text = "Gruppenbezeichnung"
        '
        'LblXXXGruppe
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.LblXXXGruppe.Appearance = Appearance20
        Me.LblXXXGruppe.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblXXXGruppe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXXXGruppe.Location = New System.Drawing.Point(9, 44)
        Me.LblXXXGruppe.Name = "LblXXXGruppe"
        Me.LblXXXGruppe.Size = New System.Drawing.Size(160, 20)
        Me.LblXXXGruppe.TabIndex = 4
        Me.LblXXXGruppe.Text = "Gruppe"
        '
        'TxtXXXgruppe
        '
        Me.TxtXXXgruppe.AutoSize = False
        EditorButton7.Text = ".."
        EditorButton7.Width = 14
        Me.TxtXXXgruppe.ButtonsRight.Add(EditorButton7)
        Me.TxtXXXgruppe.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtXXXgruppe.Location = New System.Drawing.Point(176, 44)
        Me.TxtXXXgruppe.MaxLength = 20
        Me.TxtXXXgruppe.Name = "TxtXXXgruppe"
        Me.TxtXXXgruppe.Size = New System.Drawing.Size(124, 20)
        Me.TxtXXXgruppe.TabIndex = 1
        '
        'LblGFVaeda
        '
        Me.LblGFVaeda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblGFVaeda.Appearance = Appearance21
        Me.LblGFVaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblGFVaeda.Name = "LblGFVaeda"
        Me.LblGFVaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblGFVaeda.TabIndex = 131
        Me.LblGFVaeda.Text = "am"
        '
        'LblGFVaeuser
        '
        Me.LblGFVaeuser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.LblGFVaeuser.Appearance = Appearance22
        Me.LblGFVaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblGFVaeuser.Name = "LblGFVaeuser"
        Me.LblGFVaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblGFVaeuser.TabIndex = 130
        Me.LblGFVaeuser.Text = "geändert von"
        '
        'LblGFVerda
        '
        Me.LblGFVerda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.LblGFVerda.Appearance = Appearance23
        Me.LblGFVerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVerda.Location = New System.Drawing.Point(240, 512)
        Me.LblGFVerda.Name = "LblGFVerda"
        Me.LblGFVerda.Size = New System.Drawing.Size(24, 16)
        Me.LblGFVerda.TabIndex = 128
        Me.LblGFVerda.Text = "am"
        '
        'LblGFVeruser
        '
        Me.LblGFVeruser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.TextVAlignAsString = "Middle"
        Me.LblGFVeruser.Appearance = Appearance24
        Me.LblGFVeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGFVeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGFVeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblGFVeruser.Name = "LblGFVeruser"
        Me.LblGFVeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblGFVeruser.TabIndex = 1000
        Me.LblGFVeruser.Text = "erstellt von"
        '
        'TxtGFVaeda
        '
        Me.TxtGFVaeda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Appearance25.TextVAlignAsString = "Middle"
        Me.TxtGFVaeda.Appearance = Appearance25
        Me.TxtGFVaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGFVaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtGFVaeda.Name = "TxtGFVaeda"
        Me.TxtGFVaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGFVaeda.TabIndex = 133
        Me.TxtGFVaeda.Text = "01.01.2006 08:30:54"
        '
        'TxtGFVaeuser
        '
        Me.TxtGFVaeuser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.ForeColor = System.Drawing.Color.Gray
        Appearance26.TextVAlignAsString = "Middle"
        Me.TxtGFVaeuser.Appearance = Appearance26
        Me.TxtGFVaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGFVaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtGFVaeuser.Name = "TxtGFVaeuser"
        Me.TxtGFVaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtGFVaeuser.TabIndex = 132
        Me.TxtGFVaeuser.Text = "Benutzer"
        '
        'TxtGFVerda
        '
        Me.TxtGFVerda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.ForeColor = System.Drawing.Color.Gray
        Appearance27.TextVAlignAsString = "Middle"
        Me.TxtGFVerda.Appearance = Appearance27
        Me.TxtGFVerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGFVerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtGFVerda.Name = "TxtGFVerda"
        Me.TxtGFVerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGFVerda.TabIndex = 129
        Me.TxtGFVerda.Text = "01.01.2006 08:30:54"
        '
        'txtGFVeruser
        '
        Me.txtGFVeruser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.ForeColor = System.Drawing.Color.Gray
        Appearance28.TextVAlignAsString = "Middle"
        Me.txtGFVeruser.Appearance = Appearance28
        Me.txtGFVeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGFVeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtGFVeruser.Name = "txtGFVeruser"
        Me.txtGFVeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtGFVeruser.TabIndex = 128
        Me.txtGFVeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance29.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance29.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance29
        Me.grpHeader.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(735, 64)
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
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance30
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
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance31.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance31.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance31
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
        Appearance32.Image = resources.GetObject("Appearance32.Image")
        Me.cmdExit.Appearance = Appearance32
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
        Appearance33.Image = resources.GetObject("Appearance33.Image")
        Me.cmdOK.Appearance = Appearance33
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
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance34.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance34.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance34
        Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance35.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance35.BorderColor = System.Drawing.Color.Transparent
        Appearance35.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance35
        Appearance36.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance36.BackColor2 = System.Drawing.SystemColors.Window
        Appearance36.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance36.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance36.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance36
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance37.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance37
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Verteiler"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Gruppen / Projekte"
        UltraTab2.Visible = False
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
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
        'GFALL_VTL_DTL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblGFVaeda)
        Me.Controls.Add(Me.TxtGFVaeda)
        Me.Controls.Add(Me.LblGFVaeuser)
        Me.Controls.Add(Me.TxtGFVaeuser)
        Me.Controls.Add(Me.LblGFVerda)
        Me.Controls.Add(Me.TxtGFVerda)
        Me.Controls.Add(Me.LblGFVeruser)
        Me.Controls.Add(Me.txtGFVeruser)
        Me.Name = "GFALL_VTL_DTL"
        Me.Size = New System.Drawing.Size(735, 584)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TxtGFVgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFVadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFVprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFVeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFVkvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFVwvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFVsort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFVzuskennz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkGFVkopie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkGFVnomail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtGFVloek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.TxtXXXvkstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkProjektadressen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXProjektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXgruppe, System.ComponentModel.ISupportInitialize).EndInit()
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

    Friend WithEvents LblGFVgfnummer As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFVgfnummer As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblGFVadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFVadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblGFVprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFVprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblGFVeinheitennr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFVeinheitennr As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGFVkvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFVkvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblGFVwvertragsnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFVwvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblGFVsort As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFVsort As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGFVzuskennz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFVzuskennz As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblGFVkopie As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChkGFVkopie As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents LblGFVnomail As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents ChkGFVnomail As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents LblGFVloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFVloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblGFVaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFVaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGFVaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFVaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGFVerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtGFVerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGFVeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGFVeruser As Infragistics.Win.Misc.UltraLabel

    Friend WithEvents txtSUBE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents txtGRUPPE As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblXXXGruppe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXXXgruppe As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblXXXprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXXXProjektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblXXXvkstatus As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents chkProjektadressen As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents LblProjektadressen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXXXvkstatus As Infragistics.Win.UltraWinEditors.UltraComboEditor

    Friend WithEvents cmdADshow As Infragistics.Win.Misc.UltraButton
End Class
