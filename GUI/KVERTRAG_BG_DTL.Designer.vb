<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class KVERTRAG_BG_DTL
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
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KVERTRAG_BG_DTL))
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVBnummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtKVBstoreid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVBeinmalerlag = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVBeinmalerlag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVBloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtLIEF = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBEbankP = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdADshowbankP = New Infragistics.Win.Misc.UltraButton()
        Me.lblKVBadnrbankP = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBadnrbankP = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.cmdADshowBank = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBEbank = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVBwvnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVBgarantieart = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBgarantieart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblKVBadnrbank = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBadnrbank = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVBbetrag = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBbetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVBdatausgestellt = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBdatausgestellt = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblKVBdatablauf = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBdatablauf = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblKVBdatrueckgabe = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBdatrueckgabe = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblKVBposnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBposnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.cmdWVcreate = New Infragistics.Win.Misc.UltraButton()
        Me.lblKVBaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVBaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVBerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVBeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVBaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdDOC = New Infragistics.Win.Misc.UltraButton()
        Me.context_cmdDOC = New System.Windows.Forms.ContextMenu()
        Me.cmdDOC_ersetzen = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.cmdDOC_delete = New System.Windows.Forms.MenuItem()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.lblKVBbemerkung = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVBbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtKVBnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVBstoreid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVBeinmalerlag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBadnrbankP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBgarantieart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBadnrbank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBbetrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBdatausgestellt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBdatablauf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBdatrueckgabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBposnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        CType(Me.txtKVBbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblKVBbemerkung)
        Me.TabPage1.Controls.Add(Me.txtKVBbemerkung)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtKVBnummer)
        Me.TabPage1.Controls.Add(Me.txtKVBstoreid)
        Me.TabPage1.Controls.Add(Me.lblKVBeinmalerlag)
        Me.TabPage1.Controls.Add(Me.txtKVBeinmalerlag)
        Me.TabPage1.Controls.Add(Me.LblKVBloek)
        Me.TabPage1.Controls.Add(Me.TxtKVBloek)
        Me.TabPage1.Controls.Add(Me.txtLIEF)
        Me.TabPage1.Controls.Add(Me.txtSUBEbankP)
        Me.TabPage1.Controls.Add(Me.cmdADshowbankP)
        Me.TabPage1.Controls.Add(Me.lblKVBadnrbankP)
        Me.TabPage1.Controls.Add(Me.TxtKVBadnrbankP)
        Me.TabPage1.Controls.Add(Me.cmdADshowBank)
        Me.TabPage1.Controls.Add(Me.txtSUBEbank)
        Me.TabPage1.Controls.Add(Me.LblKVBwvnr)
        Me.TabPage1.Controls.Add(Me.TxtKVBvertragsnr)
        Me.TabPage1.Controls.Add(Me.LblKVBgarantieart)
        Me.TabPage1.Controls.Add(Me.TxtKVBgarantieart)
        Me.TabPage1.Controls.Add(Me.LblKVBadnrbank)
        Me.TabPage1.Controls.Add(Me.TxtKVBadnrbank)
        Me.TabPage1.Controls.Add(Me.LblKVBbetrag)
        Me.TabPage1.Controls.Add(Me.TxtKVBbetrag)
        Me.TabPage1.Controls.Add(Me.LblKVBdatausgestellt)
        Me.TabPage1.Controls.Add(Me.TxtKVBdatausgestellt)
        Me.TabPage1.Controls.Add(Me.LblKVBdatablauf)
        Me.TabPage1.Controls.Add(Me.TxtKVBdatablauf)
        Me.TabPage1.Controls.Add(Me.LblKVBdatrueckgabe)
        Me.TabPage1.Controls.Add(Me.TxtKVBdatrueckgabe)
        Me.TabPage1.Controls.Add(Me.LblKVBposnr)
        Me.TabPage1.Controls.Add(Me.TxtKVBposnr)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel1
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 212)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 194
        Me.UltraLabel1.Text = "Referenznummer"
        '
        'txtKVBnummer
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Me.txtKVBnummer.Appearance = Appearance2
        Me.txtKVBnummer.AutoSize = False
        Me.txtKVBnummer.BackColor = System.Drawing.Color.White
        Me.txtKVBnummer.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVBnummer.Location = New System.Drawing.Point(176, 212)
        Me.txtKVBnummer.MaxLength = 25
        Me.txtKVBnummer.Name = "txtKVBnummer"
        Me.txtKVBnummer.Size = New System.Drawing.Size(211, 20)
        Me.txtKVBnummer.TabIndex = 7
        '
        'txtKVBstoreid
        '
        Me.txtKVBstoreid.AutoSize = False
        Me.txtKVBstoreid.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVBstoreid.Location = New System.Drawing.Point(190, 369)
        Me.txtKVBstoreid.MaskInput = "nnnnnnn"
        Me.txtKVBstoreid.Name = "txtKVBstoreid"
        Me.txtKVBstoreid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVBstoreid.Size = New System.Drawing.Size(66, 20)
        Me.txtKVBstoreid.TabIndex = 192
        Me.txtKVBstoreid.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtKVBstoreid.Visible = False
        '
        'lblKVBeinmalerlag
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblKVBeinmalerlag.Appearance = Appearance3
        Me.lblKVBeinmalerlag.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVBeinmalerlag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVBeinmalerlag.Location = New System.Drawing.Point(9, 156)
        Me.lblKVBeinmalerlag.Name = "lblKVBeinmalerlag"
        Me.lblKVBeinmalerlag.Size = New System.Drawing.Size(160, 20)
        Me.lblKVBeinmalerlag.TabIndex = 191
        Me.lblKVBeinmalerlag.Text = "Einmalerlag"
        '
        'txtKVBeinmalerlag
        '
        Me.txtKVBeinmalerlag.AutoSize = False
        Me.txtKVBeinmalerlag.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVBeinmalerlag.Location = New System.Drawing.Point(176, 156)
        Me.txtKVBeinmalerlag.MaskInput = "nn,nnn,nnn.nn"
        Me.txtKVBeinmalerlag.Name = "txtKVBeinmalerlag"
        Me.txtKVBeinmalerlag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVBeinmalerlag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVBeinmalerlag.Size = New System.Drawing.Size(95, 20)
        Me.txtKVBeinmalerlag.TabIndex = 5
        Me.txtKVBeinmalerlag.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblKVBloek
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblKVBloek.Appearance = Appearance4
        Me.LblKVBloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBloek.Location = New System.Drawing.Point(284, 369)
        Me.LblKVBloek.Name = "LblKVBloek"
        Me.LblKVBloek.Size = New System.Drawing.Size(160, 20)
        Me.LblKVBloek.TabIndex = 189
        Me.LblKVBloek.Text = "Löschkennzeichen"
        Me.LblKVBloek.Visible = False
        '
        'TxtKVBloek
        '
        Me.TxtKVBloek.AutoSize = False
        Me.TxtKVBloek.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVBloek.Location = New System.Drawing.Point(451, 369)
        Me.TxtKVBloek.MaxLength = 1
        Me.TxtKVBloek.Name = "TxtKVBloek"
        Me.TxtKVBloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtKVBloek.TabIndex = 188
        Me.TxtKVBloek.Visible = False
        '
        'txtLIEF
        '
        Me.txtLIEF.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtLIEF.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLIEF.Location = New System.Drawing.Point(343, 16)
        Me.txtLIEF.Name = "txtLIEF"
        Me.txtLIEF.Size = New System.Drawing.Size(360, 30)
        Me.txtLIEF.TabIndex = 187
        '
        'txtSUBEbankP
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.txtSUBEbankP.Appearance = Appearance5
        Me.txtSUBEbankP.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEbankP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEbankP.Location = New System.Drawing.Point(343, 101)
        Me.txtSUBEbankP.Name = "txtSUBEbankP"
        Me.txtSUBEbankP.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBEbankP.TabIndex = 186
        '
        'cmdADshowbankP
        '
        Me.cmdADshowbankP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowbankP.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdADshowbankP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowbankP.Location = New System.Drawing.Point(108, 100)
        Me.cmdADshowbankP.Name = "cmdADshowbankP"
        Me.cmdADshowbankP.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshowbankP.TabIndex = 185
        Me.cmdADshowbankP.TabStop = False
        Me.cmdADshowbankP.Text = "anzeigen"
        Me.cmdADshowbankP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblKVBadnrbankP
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblKVBadnrbankP.Appearance = Appearance6
        Me.lblKVBadnrbankP.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVBadnrbankP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVBadnrbankP.Location = New System.Drawing.Point(9, 100)
        Me.lblKVBadnrbankP.Name = "lblKVBadnrbankP"
        Me.lblKVBadnrbankP.Size = New System.Drawing.Size(160, 20)
        Me.lblKVBadnrbankP.TabIndex = 184
        Me.lblKVBadnrbankP.Text = "Kontakt"
        '
        'TxtKVBadnrbankP
        '
        Me.TxtKVBadnrbankP.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.TxtKVBadnrbankP.ButtonsRight.Add(EditorButton1)
        Me.TxtKVBadnrbankP.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVBadnrbankP.Location = New System.Drawing.Point(176, 100)
        Me.TxtKVBadnrbankP.MaskInput = "nnnnnn"
        Me.TxtKVBadnrbankP.Name = "TxtKVBadnrbankP"
        Me.TxtKVBadnrbankP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVBadnrbankP.Size = New System.Drawing.Size(66, 20)
        Me.TxtKVBadnrbankP.TabIndex = 3
        Me.TxtKVBadnrbankP.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'cmdADshowBank
        '
        Me.cmdADshowBank.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowBank.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdADshowBank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowBank.Location = New System.Drawing.Point(108, 72)
        Me.cmdADshowBank.Name = "cmdADshowBank"
        Me.cmdADshowBank.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshowBank.TabIndex = 183
        Me.cmdADshowBank.TabStop = False
        Me.cmdADshowBank.Text = "anzeigen"
        Me.cmdADshowBank.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBEbank
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.txtSUBEbank.Appearance = Appearance7
        Me.txtSUBEbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEbank.Location = New System.Drawing.Point(343, 73)
        Me.txtSUBEbank.Name = "txtSUBEbank"
        Me.txtSUBEbank.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBEbank.TabIndex = 182
        '
        'LblKVBwvnr
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblKVBwvnr.Appearance = Appearance8
        Me.LblKVBwvnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBwvnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBwvnr.Location = New System.Drawing.Point(9, 16)
        Me.LblKVBwvnr.Name = "LblKVBwvnr"
        Me.LblKVBwvnr.Size = New System.Drawing.Size(160, 20)
        Me.LblKVBwvnr.TabIndex = 170
        Me.LblKVBwvnr.Text = "Kaufvertrag"
        '
        'TxtKVBvertragsnr
        '
        Me.TxtKVBvertragsnr.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.TxtKVBvertragsnr.ButtonsRight.Add(EditorButton2)
        Me.TxtKVBvertragsnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVBvertragsnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtKVBvertragsnr.MaskInput = "nnnnnn"
        Me.TxtKVBvertragsnr.Name = "TxtKVBvertragsnr"
        Me.TxtKVBvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVBvertragsnr.Size = New System.Drawing.Size(66, 20)
        Me.TxtKVBvertragsnr.TabIndex = 0
        Me.TxtKVBvertragsnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblKVBgarantieart
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblKVBgarantieart.Appearance = Appearance9
        Me.LblKVBgarantieart.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBgarantieart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBgarantieart.Location = New System.Drawing.Point(9, 44)
        Me.LblKVBgarantieart.Name = "LblKVBgarantieart"
        Me.LblKVBgarantieart.Size = New System.Drawing.Size(160, 20)
        Me.LblKVBgarantieart.TabIndex = 167
        Me.LblKVBgarantieart.Text = "Art"
        '
        'TxtKVBgarantieart
        '
        Me.TxtKVBgarantieart.AutoSize = False
        Me.TxtKVBgarantieart.DisplayMember = "CodeText"
        Me.TxtKVBgarantieart.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVBgarantieart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtKVBgarantieart.LimitToList = True
        Me.TxtKVBgarantieart.Location = New System.Drawing.Point(176, 44)
        Me.TxtKVBgarantieart.MaxLength = 3
        Me.TxtKVBgarantieart.Name = "TxtKVBgarantieart"
        Me.TxtKVBgarantieart.Size = New System.Drawing.Size(150, 20)
        Me.TxtKVBgarantieart.TabIndex = 1
        Me.TxtKVBgarantieart.ValueMember = "Code"
        '
        'LblKVBadnrbank
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.LblKVBadnrbank.Appearance = Appearance10
        Me.LblKVBadnrbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBadnrbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBadnrbank.Location = New System.Drawing.Point(9, 72)
        Me.LblKVBadnrbank.Name = "LblKVBadnrbank"
        Me.LblKVBadnrbank.Size = New System.Drawing.Size(160, 20)
        Me.LblKVBadnrbank.TabIndex = 168
        Me.LblKVBadnrbank.Text = "Bank"
        '
        'TxtKVBadnrbank
        '
        Me.TxtKVBadnrbank.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.TxtKVBadnrbank.ButtonsRight.Add(EditorButton3)
        Me.TxtKVBadnrbank.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVBadnrbank.Location = New System.Drawing.Point(176, 72)
        Me.TxtKVBadnrbank.MaskInput = "nnnnnn"
        Me.TxtKVBadnrbank.Name = "TxtKVBadnrbank"
        Me.TxtKVBadnrbank.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVBadnrbank.Size = New System.Drawing.Size(66, 20)
        Me.TxtKVBadnrbank.TabIndex = 2
        Me.TxtKVBadnrbank.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblKVBbetrag
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblKVBbetrag.Appearance = Appearance11
        Me.LblKVBbetrag.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBbetrag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBbetrag.Location = New System.Drawing.Point(9, 128)
        Me.LblKVBbetrag.Name = "LblKVBbetrag"
        Me.LblKVBbetrag.Size = New System.Drawing.Size(160, 20)
        Me.LblKVBbetrag.TabIndex = 174
        Me.LblKVBbetrag.Text = "Betrag"
        '
        'TxtKVBbetrag
        '
        Me.TxtKVBbetrag.AutoSize = False
        Me.TxtKVBbetrag.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVBbetrag.Location = New System.Drawing.Point(176, 128)
        Me.TxtKVBbetrag.MaskInput = "nn,nnn,nnn.nn"
        Me.TxtKVBbetrag.Name = "TxtKVBbetrag"
        Me.TxtKVBbetrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtKVBbetrag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVBbetrag.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVBbetrag.TabIndex = 4
        Me.TxtKVBbetrag.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'LblKVBdatausgestellt
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblKVBdatausgestellt.Appearance = Appearance12
        Me.LblKVBdatausgestellt.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBdatausgestellt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBdatausgestellt.Location = New System.Drawing.Point(9, 184)
        Me.LblKVBdatausgestellt.Name = "LblKVBdatausgestellt"
        Me.LblKVBdatausgestellt.Size = New System.Drawing.Size(160, 20)
        Me.LblKVBdatausgestellt.TabIndex = 173
        Me.LblKVBdatausgestellt.Text = "Datum ausgestellt"
        '
        'TxtKVBdatausgestellt
        '
        Me.TxtKVBdatausgestellt.AutoSize = False
        Me.TxtKVBdatausgestellt.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVBdatausgestellt.Location = New System.Drawing.Point(176, 184)
        Me.TxtKVBdatausgestellt.MaskInput = "{date}"
        Me.TxtKVBdatausgestellt.Name = "TxtKVBdatausgestellt"
        Me.TxtKVBdatausgestellt.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVBdatausgestellt.TabIndex = 6
        Me.TxtKVBdatausgestellt.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.TxtKVBdatausgestellt.Value = Nothing
        '
        'LblKVBdatablauf
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblKVBdatablauf.Appearance = Appearance13
        Me.LblKVBdatablauf.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBdatablauf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBdatablauf.Location = New System.Drawing.Point(9, 240)
        Me.LblKVBdatablauf.Name = "LblKVBdatablauf"
        Me.LblKVBdatablauf.Size = New System.Drawing.Size(160, 20)
        Me.LblKVBdatablauf.TabIndex = 171
        Me.LblKVBdatablauf.Text = "Datum Ablauf"
        '
        'TxtKVBdatablauf
        '
        Me.TxtKVBdatablauf.AutoSize = False
        Me.TxtKVBdatablauf.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVBdatablauf.Location = New System.Drawing.Point(176, 240)
        Me.TxtKVBdatablauf.MaskInput = "{date}"
        Me.TxtKVBdatablauf.Name = "TxtKVBdatablauf"
        Me.TxtKVBdatablauf.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVBdatablauf.TabIndex = 8
        Me.TxtKVBdatablauf.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.TxtKVBdatablauf.Value = Nothing
        '
        'LblKVBdatrueckgabe
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblKVBdatrueckgabe.Appearance = Appearance14
        Me.LblKVBdatrueckgabe.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBdatrueckgabe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBdatrueckgabe.Location = New System.Drawing.Point(9, 268)
        Me.LblKVBdatrueckgabe.Name = "LblKVBdatrueckgabe"
        Me.LblKVBdatrueckgabe.Size = New System.Drawing.Size(160, 20)
        Me.LblKVBdatrueckgabe.TabIndex = 172
        Me.LblKVBdatrueckgabe.Text = "Datum Rückgabe"
        Me.LblKVBdatrueckgabe.Visible = False
        '
        'TxtKVBdatrueckgabe
        '
        Me.TxtKVBdatrueckgabe.AutoSize = False
        Me.TxtKVBdatrueckgabe.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVBdatrueckgabe.Location = New System.Drawing.Point(176, 268)
        Me.TxtKVBdatrueckgabe.MaskInput = "{date}"
        Me.TxtKVBdatrueckgabe.Name = "TxtKVBdatrueckgabe"
        Me.TxtKVBdatrueckgabe.Size = New System.Drawing.Size(95, 20)
        Me.TxtKVBdatrueckgabe.TabIndex = 9
        Me.TxtKVBdatrueckgabe.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.TxtKVBdatrueckgabe.Value = Nothing
        Me.TxtKVBdatrueckgabe.Visible = False
        '
        'LblKVBposnr
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.LblKVBposnr.Appearance = Appearance15
        Me.LblKVBposnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBposnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBposnr.Location = New System.Drawing.Point(481, 367)
        Me.LblKVBposnr.Name = "LblKVBposnr"
        Me.LblKVBposnr.Size = New System.Drawing.Size(160, 20)
        Me.LblKVBposnr.TabIndex = 1
        Me.LblKVBposnr.Text = "Positionsnummer"
        Me.LblKVBposnr.Visible = False
        '
        'TxtKVBposnr
        '
        Me.TxtKVBposnr.AutoSize = False
        Me.TxtKVBposnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtKVBposnr.Location = New System.Drawing.Point(648, 367)
        Me.TxtKVBposnr.MaskInput = "nnnnnn"
        Me.TxtKVBposnr.Name = "TxtKVBposnr"
        Me.TxtKVBposnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtKVBposnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtKVBposnr.TabIndex = 1
        Me.TxtKVBposnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.TxtKVBposnr.Visible = False
        '
        'cmdWVcreate
        '
        Me.cmdWVcreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.Image = resources.GetObject("Appearance18.Image")
        Me.cmdWVcreate.Appearance = Appearance18
        Me.cmdWVcreate.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdWVcreate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWVcreate.Location = New System.Drawing.Point(147, 8)
        Me.cmdWVcreate.Name = "cmdWVcreate"
        Me.cmdWVcreate.Size = New System.Drawing.Size(115, 24)
        Me.cmdWVcreate.TabIndex = 3
        Me.cmdWVcreate.Text = "Wiedervorlage"
        Me.cmdWVcreate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblKVBaeda
        '
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblKVBaeda.Appearance = Appearance19
        Me.lblKVBaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVBaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVBaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblKVBaeda.Name = "lblKVBaeda"
        Me.lblKVBaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblKVBaeda.TabIndex = 131
        Me.lblKVBaeda.Text = "am"
        '
        'LblKVBaeuser
        '
        Appearance20.ForeColor = System.Drawing.Color.Gray
        Appearance20.TextVAlignAsString = "Middle"
        Me.LblKVBaeuser.Appearance = Appearance20
        Me.LblKVBaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBaeuser.Location = New System.Drawing.Point(21, 526)
        Me.LblKVBaeuser.Name = "LblKVBaeuser"
        Me.LblKVBaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblKVBaeuser.TabIndex = 130
        Me.LblKVBaeuser.Text = "geändert von"
        '
        'LblKVBerda
        '
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblKVBerda.Appearance = Appearance21
        Me.LblKVBerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBerda.Location = New System.Drawing.Point(240, 512)
        Me.LblKVBerda.Name = "LblKVBerda"
        Me.LblKVBerda.Size = New System.Drawing.Size(24, 16)
        Me.LblKVBerda.TabIndex = 128
        Me.LblKVBerda.Text = "am"
        '
        'LblKVBeruser
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.LblKVBeruser.Appearance = Appearance22
        Me.LblKVBeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVBeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVBeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblKVBeruser.Name = "LblKVBeruser"
        Me.LblKVBeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblKVBeruser.TabIndex = 1000
        Me.LblKVBeruser.Text = "erstellt von"
        '
        'TxtKVBaeda
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.TxtKVBaeda.Appearance = Appearance23
        Me.TxtKVBaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKVBaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtKVBaeda.Name = "TxtKVBaeda"
        Me.TxtKVBaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtKVBaeda.TabIndex = 133
        Me.TxtKVBaeda.Text = "01.01.0001 00:00:00"
        '
        'txtKVBaeuser
        '
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.TextVAlignAsString = "Middle"
        Me.txtKVBaeuser.Appearance = Appearance24
        Me.txtKVBaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVBaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtKVBaeuser.Name = "txtKVBaeuser"
        Me.txtKVBaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtKVBaeuser.TabIndex = 132
        Me.txtKVBaeuser.Text = "Benutzer"
        '
        'TxtKVBerda
        '
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Appearance25.TextVAlignAsString = "Middle"
        Me.TxtKVBerda.Appearance = Appearance25
        Me.TxtKVBerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKVBerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtKVBerda.Name = "TxtKVBerda"
        Me.TxtKVBerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtKVBerda.TabIndex = 129
        Me.TxtKVBerda.Text = "01.01.0001 00:00:00"
        '
        'TxtKVBeruser
        '
        Appearance26.ForeColor = System.Drawing.Color.Gray
        Appearance26.TextVAlignAsString = "Middle"
        Me.TxtKVBeruser.Appearance = Appearance26
        Me.TxtKVBeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtKVBeruser.Location = New System.Drawing.Point(101, 512)
        Me.TxtKVBeruser.Name = "TxtKVBeruser"
        Me.TxtKVBeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtKVBeruser.TabIndex = 128
        Me.TxtKVBeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance27.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance27.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance27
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
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance28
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
        Appearance29.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance29.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance29.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance29
        Me.grpBottom.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpBottom.Controls.Add(Me.cmdDOC)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Controls.Add(Me.cmdWVcreate)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 3
        '
        'cmdDOC
        '
        Me.cmdDOC.AllowDrop = True
        Me.cmdDOC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.Image = resources.GetObject("Appearance30.Image")
        Me.cmdDOC.Appearance = Appearance30
        Me.cmdDOC.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdDOC.ContextMenu = Me.context_cmdDOC
        Me.cmdDOC.Location = New System.Drawing.Point(23, 8)
        Me.cmdDOC.Name = "cmdDOC"
        Me.cmdDOC.Size = New System.Drawing.Size(110, 24)
        Me.cmdDOC.TabIndex = 2
        Me.cmdDOC.Tag = ""
        Me.cmdDOC.Text = "Originalbeleg"
        Me.cmdDOC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'context_cmdDOC
        '
        Me.context_cmdDOC.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdDOC_ersetzen, Me.MenuItem1, Me.cmdDOC_delete})
        '
        'cmdDOC_ersetzen
        '
        Me.cmdDOC_ersetzen.Index = 0
        Me.cmdDOC_ersetzen.Text = "Dokument neu zuordnen"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'cmdDOC_delete
        '
        Me.cmdDOC_delete.Index = 2
        Me.cmdDOC_delete.Text = "Dokument löschen"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.Image = resources.GetObject("Appearance31.Image")
        Me.cmdExit.Appearance = Appearance31
        Me.cmdExit.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance32.Image = resources.GetObject("Appearance32.Image")
        Me.cmdOK.Appearance = Appearance32
        Me.cmdOK.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance33.BackColor = System.Drawing.SystemColors.Window
        Appearance33.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance33.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance33.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance33
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance34.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance34.BorderColor = System.Drawing.Color.Transparent
        Appearance34.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance34
        Appearance35.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance35.BackColor2 = System.Drawing.SystemColors.Window
        Appearance35.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance35.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance35.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance35
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance36.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance36
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Bankgarantie"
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
        'lblKVBbemerkung
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblKVBbemerkung.Appearance = Appearance37
        Me.lblKVBbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVBbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVBbemerkung.Location = New System.Drawing.Point(8, 305)
        Me.lblKVBbemerkung.Name = "lblKVBbemerkung"
        Me.lblKVBbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.lblKVBbemerkung.TabIndex = 196
        Me.lblKVBbemerkung.Text = "Bemerkungen"
        '
        'txtKVBbemerkung
        '
        Me.txtKVBbemerkung.AcceptsReturn = True
        Appearance38.BackColor = System.Drawing.Color.White
        Me.txtKVBbemerkung.Appearance = Appearance38
        Me.txtKVBbemerkung.AutoSize = False
        Me.txtKVBbemerkung.BackColor = System.Drawing.Color.White
        Me.txtKVBbemerkung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVBbemerkung.Location = New System.Drawing.Point(175, 305)
        Me.txtKVBbemerkung.MaxLength = 255
        Me.txtKVBbemerkung.Multiline = True
        Me.txtKVBbemerkung.Name = "txtKVBbemerkung"
        Me.txtKVBbemerkung.Size = New System.Drawing.Size(409, 46)
        Me.txtKVBbemerkung.TabIndex = 10
        '
        'KVERTRAG_BG_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblKVBaeda)
        Me.Controls.Add(Me.TxtKVBaeda)
        Me.Controls.Add(Me.LblKVBaeuser)
        Me.Controls.Add(Me.txtKVBaeuser)
        Me.Controls.Add(Me.LblKVBerda)
        Me.Controls.Add(Me.TxtKVBerda)
        Me.Controls.Add(Me.LblKVBeruser)
        Me.Controls.Add(Me.TxtKVBeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "KVERTRAG_BG_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtKVBnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVBstoreid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVBeinmalerlag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBadnrbankP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBgarantieart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBadnrbank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBbetrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBdatausgestellt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBdatablauf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBdatrueckgabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBposnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        CType(Me.txtKVBbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents lblKVBbemerkung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVBbemerkung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblKVBposnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBposnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents TxtKVBaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVBaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVBerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVBeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblKVBaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVBaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtLIEF As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBEbankP As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents cmdADshowbankP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblKVBadnrbankP As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBadnrbankP As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdADshowBank As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtSUBEbank As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblKVBwvnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBvertragsnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVBgarantieart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBgarantieart As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblKVBadnrbank As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBadnrbank As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVBbetrag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBbetrag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblKVBdatausgestellt As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBdatausgestellt As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblKVBdatablauf As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBdatablauf As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblKVBdatrueckgabe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBdatrueckgabe As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents LblKVBloek As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtKVBloek As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblKVBeinmalerlag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVBeinmalerlag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdDOC As Infragistics.Win.Misc.UltraButton
    Friend WithEvents context_cmdDOC As System.Windows.Forms.ContextMenu
    Friend WithEvents cmdDOC_ersetzen As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents cmdDOC_delete As System.Windows.Forms.MenuItem
    Friend WithEvents txtKVBstoreid As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cmdWVcreate As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txtKVBnummer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel

End Class
