Partial Class WVERTRAG_BG_DTL
   Inherits System.Windows.Forms.UserControl

   'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
   'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
   'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim EditorButton19 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
      Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim EditorButton20 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
      Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim EditorButton21 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
      Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(WVERTRAG_BG_DTL))
      Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
      Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
      Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
      Me.txtWVBnummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor
      Me.txtWVBstoreid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
      Me.txtWVhaftrlbez = New Infragistics.Win.Misc.UltraLabel
      Me.lblWVhaftrlbez = New Infragistics.Win.Misc.UltraLabel
      Me.txtWVhaftrl = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
      Me.lblWVhaftrl = New Infragistics.Win.Misc.UltraLabel
      Me.cmdWVshow = New Infragistics.Win.Misc.UltraButton
      Me.txtLIEF = New Infragistics.Win.Misc.UltraLabel
      Me.txtSUBEbankP = New Infragistics.Win.Misc.UltraLabel
      Me.cmdADshowbankP = New Infragistics.Win.Misc.UltraButton
      Me.lblKVBadnrbankP = New Infragistics.Win.Misc.UltraLabel
      Me.TxtWVBadnrbankP = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
      Me.cmdADshowBank = New Infragistics.Win.Misc.UltraButton
      Me.txtSUBEbank = New Infragistics.Win.Misc.UltraLabel
      Me.LblWVBwvnr = New Infragistics.Win.Misc.UltraLabel
      Me.TxtWVBwvnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
      Me.LblWVBposnr = New Infragistics.Win.Misc.UltraLabel
      Me.TxtWVBposnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
      Me.LblWVBgarantieart = New Infragistics.Win.Misc.UltraLabel
      Me.TxtWVBgarantieart = New Infragistics.Win.UltraWinEditors.UltraComboEditor
      Me.LblWVBadnrbank = New Infragistics.Win.Misc.UltraLabel
      Me.TxtWVBadnrbank = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
      Me.LblWVBbetrag = New Infragistics.Win.Misc.UltraLabel
      Me.TxtWVBbetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
      Me.LblWVBdatausgestellt = New Infragistics.Win.Misc.UltraLabel
      Me.TxtWVBdatausgestellt = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
      Me.LblWVBdatablauf = New Infragistics.Win.Misc.UltraLabel
      Me.TxtWVBdatablauf = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
      Me.LblWVBdatrueckgabe = New Infragistics.Win.Misc.UltraLabel
      Me.TxtWVBdatrueckgabe = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
      Me.LblWVBloek = New Infragistics.Win.Misc.UltraLabel
      Me.TxtWVBloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor
      Me.cmdWVcreate = New Infragistics.Win.Misc.UltraButton
      Me.LblWVBaeda = New Infragistics.Win.Misc.UltraLabel
      Me.LblWVBaeuser = New Infragistics.Win.Misc.UltraLabel
      Me.LblWVBerda = New Infragistics.Win.Misc.UltraLabel
      Me.lblWVBeruser = New Infragistics.Win.Misc.UltraLabel
      Me.TxtWVBaeda = New Infragistics.Win.Misc.UltraLabel
      Me.TxtWVBaeuser = New Infragistics.Win.Misc.UltraLabel
      Me.txtWVBerda = New Infragistics.Win.Misc.UltraLabel
      Me.TxtWVBeruser = New Infragistics.Win.Misc.UltraLabel
      Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
      Me.picHeader = New System.Windows.Forms.PictureBox
      Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
      Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
      Me.cmdDOC = New Infragistics.Win.Misc.UltraButton
      Me.context_cmdDOC = New System.Windows.Forms.ContextMenu
      Me.cmdDOC_ersetzen = New System.Windows.Forms.MenuItem
      Me.MenuItem1 = New System.Windows.Forms.MenuItem
      Me.cmdDOC_delete = New System.Windows.Forms.MenuItem
      Me.cmdHaftrl = New Infragistics.Win.Misc.UltraButton
      Me.cmdExit = New Infragistics.Win.Misc.UltraButton
      Me.cmdOK = New Infragistics.Win.Misc.UltraButton
      Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
      Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
      Me.lblWVBbemerkung = New Infragistics.Win.Misc.UltraLabel
      Me.txtWVBbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
      Me.TabPage1.SuspendLayout()
      CType(Me.txtWVBnummer, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtWVBstoreid, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.txtWVhaftrl, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TxtWVBadnrbankP, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TxtWVBwvnr, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TxtWVBposnr, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TxtWVBgarantieart, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TxtWVBadnrbank, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TxtWVBbetrag, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TxtWVBdatausgestellt, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TxtWVBdatablauf, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TxtWVBdatrueckgabe, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.TxtWVBloek, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.grpHeader.SuspendLayout()
      CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.grpBottom.SuspendLayout()
      CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.TabControl.SuspendLayout()
      CType(Me.txtWVBbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'TabPage1
      '
      Me.TabPage1.Controls.Add(Me.lblWVBbemerkung)
      Me.TabPage1.Controls.Add(Me.txtWVBbemerkung)
      Me.TabPage1.Controls.Add(Me.UltraLabel1)
      Me.TabPage1.Controls.Add(Me.txtWVBnummer)
      Me.TabPage1.Controls.Add(Me.txtWVBstoreid)
      Me.TabPage1.Controls.Add(Me.txtWVhaftrlbez)
      Me.TabPage1.Controls.Add(Me.lblWVhaftrlbez)
      Me.TabPage1.Controls.Add(Me.txtWVhaftrl)
      Me.TabPage1.Controls.Add(Me.lblWVhaftrl)
      Me.TabPage1.Controls.Add(Me.cmdWVshow)
      Me.TabPage1.Controls.Add(Me.txtLIEF)
      Me.TabPage1.Controls.Add(Me.txtSUBEbankP)
      Me.TabPage1.Controls.Add(Me.cmdADshowbankP)
      Me.TabPage1.Controls.Add(Me.lblKVBadnrbankP)
      Me.TabPage1.Controls.Add(Me.TxtWVBadnrbankP)
      Me.TabPage1.Controls.Add(Me.cmdADshowBank)
      Me.TabPage1.Controls.Add(Me.txtSUBEbank)
      Me.TabPage1.Controls.Add(Me.LblWVBwvnr)
      Me.TabPage1.Controls.Add(Me.TxtWVBwvnr)
      Me.TabPage1.Controls.Add(Me.LblWVBposnr)
      Me.TabPage1.Controls.Add(Me.TxtWVBposnr)
      Me.TabPage1.Controls.Add(Me.LblWVBgarantieart)
      Me.TabPage1.Controls.Add(Me.TxtWVBgarantieart)
      Me.TabPage1.Controls.Add(Me.LblWVBadnrbank)
      Me.TabPage1.Controls.Add(Me.TxtWVBadnrbank)
      Me.TabPage1.Controls.Add(Me.LblWVBbetrag)
      Me.TabPage1.Controls.Add(Me.TxtWVBbetrag)
      Me.TabPage1.Controls.Add(Me.LblWVBdatausgestellt)
      Me.TabPage1.Controls.Add(Me.TxtWVBdatausgestellt)
      Me.TabPage1.Controls.Add(Me.LblWVBdatablauf)
      Me.TabPage1.Controls.Add(Me.TxtWVBdatablauf)
      Me.TabPage1.Controls.Add(Me.LblWVBdatrueckgabe)
      Me.TabPage1.Controls.Add(Me.TxtWVBdatrueckgabe)
      Me.TabPage1.Controls.Add(Me.LblWVBloek)
      Me.TabPage1.Controls.Add(Me.TxtWVBloek)
      Me.TabPage1.Location = New System.Drawing.Point(1, 20)
      Me.TabPage1.Name = "TabPage1"
      Me.TabPage1.Size = New System.Drawing.Size(713, 414)
      '
      'UltraLabel1
      '
      Appearance15.TextVAlignAsString = "Middle"
      Me.UltraLabel1.Appearance = Appearance15
      Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
      Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.UltraLabel1.Location = New System.Drawing.Point(9, 184)
      Me.UltraLabel1.Name = "UltraLabel1"
      Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
      Me.UltraLabel1.TabIndex = 196
      Me.UltraLabel1.Text = "Referenznummer"
      '
      'txtWVBnummer
      '
      Appearance28.BackColor = System.Drawing.Color.White
      Me.txtWVBnummer.Appearance = Appearance28
      Me.txtWVBnummer.AutoSize = False
      Me.txtWVBnummer.BackColor = System.Drawing.Color.White
      Me.txtWVBnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
      Me.txtWVBnummer.Location = New System.Drawing.Point(176, 184)
      Me.txtWVBnummer.MaxLength = 25
      Me.txtWVBnummer.Name = "txtWVBnummer"
      Me.txtWVBnummer.Size = New System.Drawing.Size(211, 20)
      Me.txtWVBnummer.TabIndex = 6
      '
      'txtWVBstoreid
      '
      Me.txtWVBstoreid.AutoSize = False
      Me.txtWVBstoreid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
      Me.txtWVBstoreid.Location = New System.Drawing.Point(590, 210)
      Me.txtWVBstoreid.MaskInput = "nnnnnn"
      Me.txtWVBstoreid.Name = "txtWVBstoreid"
      Me.txtWVBstoreid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      Me.txtWVBstoreid.Size = New System.Drawing.Size(66, 20)
      Me.txtWVBstoreid.TabIndex = 193
      Me.txtWVBstoreid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
      Me.txtWVBstoreid.Visible = False
      '
      'txtWVhaftrlbez
      '
      Appearance38.TextVAlignAsString = "Middle"
      Me.txtWVhaftrlbez.Appearance = Appearance38
      Me.txtWVhaftrlbez.BackColorInternal = System.Drawing.Color.Transparent
      Me.txtWVhaftrlbez.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtWVhaftrlbez.Location = New System.Drawing.Point(177, 296)
      Me.txtWVhaftrlbez.Name = "txtWVhaftrlbez"
      Me.txtWVhaftrlbez.Size = New System.Drawing.Size(63, 20)
      Me.txtWVhaftrlbez.TabIndex = 171
      '
      'lblWVhaftrlbez
      '
      Appearance37.TextVAlignAsString = "Middle"
      Me.lblWVhaftrlbez.Appearance = Appearance37
      Me.lblWVhaftrlbez.BackColorInternal = System.Drawing.Color.Transparent
      Me.lblWVhaftrlbez.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblWVhaftrlbez.Location = New System.Drawing.Point(9, 296)
      Me.lblWVhaftrlbez.Name = "lblWVhaftrlbez"
      Me.lblWVhaftrlbez.Size = New System.Drawing.Size(160, 20)
      Me.lblWVhaftrlbez.TabIndex = 170
      Me.lblWVhaftrlbez.Text = "Haftrücklass ausbezahlt"
      '
      'txtWVhaftrl
      '
      Me.txtWVhaftrl.AutoSize = False
      Me.txtWVhaftrl.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
      Me.txtWVhaftrl.Location = New System.Drawing.Point(176, 268)
      Me.txtWVhaftrl.MaskInput = "nn,nnn,nnn.nn"
      Me.txtWVhaftrl.Name = "txtWVhaftrl"
      Me.txtWVhaftrl.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
      Me.txtWVhaftrl.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      Me.txtWVhaftrl.Size = New System.Drawing.Size(95, 20)
      Me.txtWVhaftrl.TabIndex = 9
      Me.txtWVhaftrl.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
      '
      'lblWVhaftrl
      '
      Appearance39.TextVAlignAsString = "Middle"
      Me.lblWVhaftrl.Appearance = Appearance39
      Me.lblWVhaftrl.BackColorInternal = System.Drawing.Color.Transparent
      Me.lblWVhaftrl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblWVhaftrl.Location = New System.Drawing.Point(9, 268)
      Me.lblWVhaftrl.Name = "lblWVhaftrl"
      Me.lblWVhaftrl.Size = New System.Drawing.Size(160, 20)
      Me.lblWVhaftrl.TabIndex = 168
      Me.lblWVhaftrl.Text = "Haftrücklass einbehalten"
      '
      'cmdWVshow
      '
      Me.cmdWVshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.cmdWVshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
      Me.cmdWVshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdWVshow.Location = New System.Drawing.Point(106, 16)
      Me.cmdWVshow.Name = "cmdWVshow"
      Me.cmdWVshow.Size = New System.Drawing.Size(63, 20)
      Me.cmdWVshow.TabIndex = 167
      Me.cmdWVshow.TabStop = False
      Me.cmdWVshow.Text = "anzeigen"
      Me.cmdWVshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      '
      'txtLIEF
      '
      Appearance40.TextVAlignAsString = "Middle"
      Me.txtLIEF.Appearance = Appearance40
      Me.txtLIEF.BackColorInternal = System.Drawing.Color.Transparent
      Me.txtLIEF.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtLIEF.Location = New System.Drawing.Point(343, 16)
      Me.txtLIEF.Name = "txtLIEF"
      Me.txtLIEF.Size = New System.Drawing.Size(360, 20)
      Me.txtLIEF.TabIndex = 166
      '
      'txtSUBEbankP
      '
      Appearance41.TextVAlignAsString = "Middle"
      Me.txtSUBEbankP.Appearance = Appearance41
      Me.txtSUBEbankP.BackColorInternal = System.Drawing.Color.Transparent
      Me.txtSUBEbankP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtSUBEbankP.Location = New System.Drawing.Point(343, 101)
      Me.txtSUBEbankP.Name = "txtSUBEbankP"
      Me.txtSUBEbankP.Size = New System.Drawing.Size(360, 20)
      Me.txtSUBEbankP.TabIndex = 165
      '
      'cmdADshowbankP
      '
      Me.cmdADshowbankP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.cmdADshowbankP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
      Me.cmdADshowbankP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdADshowbankP.Location = New System.Drawing.Point(106, 100)
      Me.cmdADshowbankP.Name = "cmdADshowbankP"
      Me.cmdADshowbankP.Size = New System.Drawing.Size(63, 20)
      Me.cmdADshowbankP.TabIndex = 164
      Me.cmdADshowbankP.TabStop = False
      Me.cmdADshowbankP.Text = "anzeigen"
      Me.cmdADshowbankP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      '
      'lblKVBadnrbankP
      '
      Appearance42.TextVAlignAsString = "Middle"
      Me.lblKVBadnrbankP.Appearance = Appearance42
      Me.lblKVBadnrbankP.BackColorInternal = System.Drawing.Color.Transparent
      Me.lblKVBadnrbankP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblKVBadnrbankP.Location = New System.Drawing.Point(9, 100)
      Me.lblKVBadnrbankP.Name = "lblKVBadnrbankP"
      Me.lblKVBadnrbankP.Size = New System.Drawing.Size(160, 20)
      Me.lblKVBadnrbankP.TabIndex = 163
      Me.lblKVBadnrbankP.Text = "Kontakt"
      '
      'TxtWVBadnrbankP
      '
      Me.TxtWVBadnrbankP.AutoSize = False
      EditorButton19.Text = ".."
      EditorButton19.Width = 14
      Me.TxtWVBadnrbankP.ButtonsRight.Add(EditorButton19)
      Me.TxtWVBadnrbankP.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
      Me.TxtWVBadnrbankP.Location = New System.Drawing.Point(176, 100)
      Me.TxtWVBadnrbankP.MaskInput = "nnnnnn"
      Me.TxtWVBadnrbankP.Name = "TxtWVBadnrbankP"
      Me.TxtWVBadnrbankP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      Me.TxtWVBadnrbankP.Size = New System.Drawing.Size(66, 20)
      Me.TxtWVBadnrbankP.TabIndex = 3
      Me.TxtWVBadnrbankP.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
      '
      'cmdADshowBank
      '
      Me.cmdADshowBank.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Me.cmdADshowBank.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
      Me.cmdADshowBank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdADshowBank.Location = New System.Drawing.Point(106, 72)
      Me.cmdADshowBank.Name = "cmdADshowBank"
      Me.cmdADshowBank.Size = New System.Drawing.Size(63, 20)
      Me.cmdADshowBank.TabIndex = 132
      Me.cmdADshowBank.TabStop = False
      Me.cmdADshowBank.Text = "anzeigen"
      Me.cmdADshowBank.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      '
      'txtSUBEbank
      '
      Appearance26.TextVAlignAsString = "Middle"
      Me.txtSUBEbank.Appearance = Appearance26
      Me.txtSUBEbank.BackColorInternal = System.Drawing.Color.Transparent
      Me.txtSUBEbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtSUBEbank.Location = New System.Drawing.Point(343, 73)
      Me.txtSUBEbank.Name = "txtSUBEbank"
      Me.txtSUBEbank.Size = New System.Drawing.Size(360, 20)
      Me.txtSUBEbank.TabIndex = 26
      '
      'LblWVBwvnr
      '
      Appearance27.TextVAlignAsString = "Middle"
      Me.LblWVBwvnr.Appearance = Appearance27
      Me.LblWVBwvnr.BackColorInternal = System.Drawing.Color.Transparent
      Me.LblWVBwvnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblWVBwvnr.Location = New System.Drawing.Point(9, 16)
      Me.LblWVBwvnr.Name = "LblWVBwvnr"
      Me.LblWVBwvnr.Size = New System.Drawing.Size(160, 20)
      Me.LblWVBwvnr.TabIndex = 1
      Me.LblWVBwvnr.Text = "Werkvertrag"
      '
      'TxtWVBwvnr
      '
      Me.TxtWVBwvnr.AutoSize = False
      EditorButton20.Text = ".."
      EditorButton20.Width = 14
      Me.TxtWVBwvnr.ButtonsRight.Add(EditorButton20)
      Me.TxtWVBwvnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
      Me.TxtWVBwvnr.Location = New System.Drawing.Point(176, 16)
      Me.TxtWVBwvnr.MaskInput = "nnnnnn"
      Me.TxtWVBwvnr.Name = "TxtWVBwvnr"
      Me.TxtWVBwvnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      Me.TxtWVBwvnr.Size = New System.Drawing.Size(66, 20)
      Me.TxtWVBwvnr.TabIndex = 0
      Me.TxtWVBwvnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
      '
      'LblWVBposnr
      '
      Appearance29.TextVAlignAsString = "Middle"
      Me.LblWVBposnr.Appearance = Appearance29
      Me.LblWVBposnr.BackColorInternal = System.Drawing.Color.Transparent
      Me.LblWVBposnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblWVBposnr.Location = New System.Drawing.Point(434, 257)
      Me.LblWVBposnr.Name = "LblWVBposnr"
      Me.LblWVBposnr.Size = New System.Drawing.Size(160, 20)
      Me.LblWVBposnr.TabIndex = 1
      Me.LblWVBposnr.Text = "Positionsnummer"
      Me.LblWVBposnr.Visible = False
      '
      'TxtWVBposnr
      '
      Me.TxtWVBposnr.AutoSize = False
      Me.TxtWVBposnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
      Me.TxtWVBposnr.Location = New System.Drawing.Point(601, 257)
      Me.TxtWVBposnr.MaskInput = "nnnnnn"
      Me.TxtWVBposnr.Name = "TxtWVBposnr"
      Me.TxtWVBposnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      Me.TxtWVBposnr.Size = New System.Drawing.Size(52, 20)
      Me.TxtWVBposnr.TabIndex = 1
      Me.TxtWVBposnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
      Me.TxtWVBposnr.Visible = False
      '
      'LblWVBgarantieart
      '
      Appearance30.TextVAlignAsString = "Middle"
      Me.LblWVBgarantieart.Appearance = Appearance30
      Me.LblWVBgarantieart.BackColorInternal = System.Drawing.Color.Transparent
      Me.LblWVBgarantieart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblWVBgarantieart.Location = New System.Drawing.Point(9, 44)
      Me.LblWVBgarantieart.Name = "LblWVBgarantieart"
      Me.LblWVBgarantieart.Size = New System.Drawing.Size(160, 20)
      Me.LblWVBgarantieart.TabIndex = 1
      Me.LblWVBgarantieart.Text = "Art"
      '
      'TxtWVBgarantieart
      '
      Me.TxtWVBgarantieart.AutoSize = False
      Me.TxtWVBgarantieart.DisplayMember = "CodeText"
      Me.TxtWVBgarantieart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
      Me.TxtWVBgarantieart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
      Me.TxtWVBgarantieart.LimitToList = True
      Me.TxtWVBgarantieart.Location = New System.Drawing.Point(176, 44)
      Me.TxtWVBgarantieart.MaxLength = 3
      Me.TxtWVBgarantieart.Name = "TxtWVBgarantieart"
      Me.TxtWVBgarantieart.Size = New System.Drawing.Size(150, 20)
      Me.TxtWVBgarantieart.TabIndex = 1
      Me.TxtWVBgarantieart.ValueMember = "Code"
      '
      'LblWVBadnrbank
      '
      Appearance31.TextVAlignAsString = "Middle"
      Me.LblWVBadnrbank.Appearance = Appearance31
      Me.LblWVBadnrbank.BackColorInternal = System.Drawing.Color.Transparent
      Me.LblWVBadnrbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblWVBadnrbank.Location = New System.Drawing.Point(9, 72)
      Me.LblWVBadnrbank.Name = "LblWVBadnrbank"
      Me.LblWVBadnrbank.Size = New System.Drawing.Size(160, 20)
      Me.LblWVBadnrbank.TabIndex = 1
      Me.LblWVBadnrbank.Text = "Bank"
      '
      'TxtWVBadnrbank
      '
      Me.TxtWVBadnrbank.AutoSize = False
      EditorButton21.Text = ".."
      EditorButton21.Width = 14
      Me.TxtWVBadnrbank.ButtonsRight.Add(EditorButton21)
      Me.TxtWVBadnrbank.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
      Me.TxtWVBadnrbank.Location = New System.Drawing.Point(176, 72)
      Me.TxtWVBadnrbank.MaskInput = "nnnnnn"
      Me.TxtWVBadnrbank.Name = "TxtWVBadnrbank"
      Me.TxtWVBadnrbank.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      Me.TxtWVBadnrbank.Size = New System.Drawing.Size(66, 20)
      Me.TxtWVBadnrbank.TabIndex = 2
      Me.TxtWVBadnrbank.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
      '
      'LblWVBbetrag
      '
      Appearance18.TextVAlignAsString = "Middle"
      Me.LblWVBbetrag.Appearance = Appearance18
      Me.LblWVBbetrag.BackColorInternal = System.Drawing.Color.Transparent
      Me.LblWVBbetrag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblWVBbetrag.Location = New System.Drawing.Point(9, 128)
      Me.LblWVBbetrag.Name = "LblWVBbetrag"
      Me.LblWVBbetrag.Size = New System.Drawing.Size(160, 20)
      Me.LblWVBbetrag.TabIndex = 1
      Me.LblWVBbetrag.Text = "Betrag"
      '
      'TxtWVBbetrag
      '
      Me.TxtWVBbetrag.AutoSize = False
      Me.TxtWVBbetrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
      Me.TxtWVBbetrag.Location = New System.Drawing.Point(176, 128)
      Me.TxtWVBbetrag.MaskInput = "nn,nnn,nnn.nn"
      Me.TxtWVBbetrag.Name = "TxtWVBbetrag"
      Me.TxtWVBbetrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
      Me.TxtWVBbetrag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
      Me.TxtWVBbetrag.Size = New System.Drawing.Size(95, 20)
      Me.TxtWVBbetrag.TabIndex = 4
      Me.TxtWVBbetrag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
      '
      'LblWVBdatausgestellt
      '
      Appearance32.TextVAlignAsString = "Middle"
      Me.LblWVBdatausgestellt.Appearance = Appearance32
      Me.LblWVBdatausgestellt.BackColorInternal = System.Drawing.Color.Transparent
      Me.LblWVBdatausgestellt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblWVBdatausgestellt.Location = New System.Drawing.Point(9, 156)
      Me.LblWVBdatausgestellt.Name = "LblWVBdatausgestellt"
      Me.LblWVBdatausgestellt.Size = New System.Drawing.Size(160, 20)
      Me.LblWVBdatausgestellt.TabIndex = 1
      Me.LblWVBdatausgestellt.Text = "Datum ausgestellt"
      '
      'TxtWVBdatausgestellt
      '
      Me.TxtWVBdatausgestellt.AutoSize = False
      Me.TxtWVBdatausgestellt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
      Me.TxtWVBdatausgestellt.Location = New System.Drawing.Point(176, 156)
      Me.TxtWVBdatausgestellt.MaskInput = "{date}"
      Me.TxtWVBdatausgestellt.Name = "TxtWVBdatausgestellt"
      Me.TxtWVBdatausgestellt.Size = New System.Drawing.Size(95, 20)
      Me.TxtWVBdatausgestellt.TabIndex = 5
      Me.TxtWVBdatausgestellt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
      Me.TxtWVBdatausgestellt.Value = Nothing
      '
      'LblWVBdatablauf
      '
      Appearance5.TextVAlignAsString = "Middle"
      Me.LblWVBdatablauf.Appearance = Appearance5
      Me.LblWVBdatablauf.BackColorInternal = System.Drawing.Color.Transparent
      Me.LblWVBdatablauf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblWVBdatablauf.Location = New System.Drawing.Point(9, 212)
      Me.LblWVBdatablauf.Name = "LblWVBdatablauf"
      Me.LblWVBdatablauf.Size = New System.Drawing.Size(160, 20)
      Me.LblWVBdatablauf.TabIndex = 1
      Me.LblWVBdatablauf.Text = "Datum Ablauf"
      '
      'TxtWVBdatablauf
      '
      Me.TxtWVBdatablauf.AutoSize = False
      Me.TxtWVBdatablauf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
      Me.TxtWVBdatablauf.Location = New System.Drawing.Point(176, 212)
      Me.TxtWVBdatablauf.MaskInput = "{date}"
      Me.TxtWVBdatablauf.Name = "TxtWVBdatablauf"
      Me.TxtWVBdatablauf.Size = New System.Drawing.Size(95, 20)
      Me.TxtWVBdatablauf.TabIndex = 7
      Me.TxtWVBdatablauf.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
      Me.TxtWVBdatablauf.Value = Nothing
      '
      'LblWVBdatrueckgabe
      '
      Appearance9.TextVAlignAsString = "Middle"
      Me.LblWVBdatrueckgabe.Appearance = Appearance9
      Me.LblWVBdatrueckgabe.BackColorInternal = System.Drawing.Color.Transparent
      Me.LblWVBdatrueckgabe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblWVBdatrueckgabe.Location = New System.Drawing.Point(9, 240)
      Me.LblWVBdatrueckgabe.Name = "LblWVBdatrueckgabe"
      Me.LblWVBdatrueckgabe.Size = New System.Drawing.Size(160, 20)
      Me.LblWVBdatrueckgabe.TabIndex = 1
      Me.LblWVBdatrueckgabe.Text = "Rückgabedatum"
      Me.LblWVBdatrueckgabe.Visible = False
      '
      'TxtWVBdatrueckgabe
      '
      Me.TxtWVBdatrueckgabe.AutoSize = False
      Me.TxtWVBdatrueckgabe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
      Me.TxtWVBdatrueckgabe.Location = New System.Drawing.Point(176, 240)
      Me.TxtWVBdatrueckgabe.MaskInput = "{date}"
      Me.TxtWVBdatrueckgabe.Name = "TxtWVBdatrueckgabe"
      Me.TxtWVBdatrueckgabe.Size = New System.Drawing.Size(95, 20)
      Me.TxtWVBdatrueckgabe.TabIndex = 8
      Me.TxtWVBdatrueckgabe.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
      Me.TxtWVBdatrueckgabe.Value = Nothing
      Me.TxtWVBdatrueckgabe.Visible = False
      '
      'LblWVBloek
      '
      Appearance22.TextVAlignAsString = "Middle"
      Me.LblWVBloek.Appearance = Appearance22
      Me.LblWVBloek.BackColorInternal = System.Drawing.Color.Transparent
      Me.LblWVBloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblWVBloek.Location = New System.Drawing.Point(433, 290)
      Me.LblWVBloek.Name = "LblWVBloek"
      Me.LblWVBloek.Size = New System.Drawing.Size(160, 20)
      Me.LblWVBloek.TabIndex = 1
      Me.LblWVBloek.Text = "Löschkennzeichen"
      Me.LblWVBloek.Visible = False
      '
      'TxtWVBloek
      '
      Me.TxtWVBloek.AutoSize = False
      Me.TxtWVBloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
      Me.TxtWVBloek.Location = New System.Drawing.Point(600, 290)
      Me.TxtWVBloek.MaxLength = 1
      Me.TxtWVBloek.Name = "TxtWVBloek"
      Me.TxtWVBloek.Size = New System.Drawing.Size(18, 20)
      Me.TxtWVBloek.TabIndex = 1
      Me.TxtWVBloek.Visible = False
      '
      'cmdWVcreate
      '
      Me.cmdWVcreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
      Me.cmdWVcreate.Appearance = Appearance21
      Me.cmdWVcreate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
      Me.cmdWVcreate.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.cmdWVcreate.Location = New System.Drawing.Point(147, 8)
      Me.cmdWVcreate.Name = "cmdWVcreate"
      Me.cmdWVcreate.Size = New System.Drawing.Size(115, 24)
      Me.cmdWVcreate.TabIndex = 106
      Me.cmdWVcreate.Text = "Wiedervorlage"
      Me.cmdWVcreate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      '
      'LblWVBaeda
      '
      Appearance10.ForeColor = System.Drawing.Color.Gray
      Appearance10.TextVAlignAsString = "Middle"
      Me.LblWVBaeda.Appearance = Appearance10
      Me.LblWVBaeda.BackColorInternal = System.Drawing.Color.Transparent
      Me.LblWVBaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblWVBaeda.Location = New System.Drawing.Point(240, 526)
      Me.LblWVBaeda.Name = "LblWVBaeda"
      Me.LblWVBaeda.Size = New System.Drawing.Size(24, 16)
      Me.LblWVBaeda.TabIndex = 131
      Me.LblWVBaeda.Text = "am"
      '
      'LblWVBaeuser
      '
      Appearance11.ForeColor = System.Drawing.Color.Gray
      Appearance11.TextVAlignAsString = "Middle"
      Me.LblWVBaeuser.Appearance = Appearance11
      Me.LblWVBaeuser.BackColorInternal = System.Drawing.Color.Transparent
      Me.LblWVBaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblWVBaeuser.Location = New System.Drawing.Point(21, 526)
      Me.LblWVBaeuser.Name = "LblWVBaeuser"
      Me.LblWVBaeuser.Size = New System.Drawing.Size(72, 16)
      Me.LblWVBaeuser.TabIndex = 130
      Me.LblWVBaeuser.Text = "geändert von"
      '
      'LblWVBerda
      '
      Appearance12.ForeColor = System.Drawing.Color.Gray
      Appearance12.TextVAlignAsString = "Middle"
      Me.LblWVBerda.Appearance = Appearance12
      Me.LblWVBerda.BackColorInternal = System.Drawing.Color.Transparent
      Me.LblWVBerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.LblWVBerda.Location = New System.Drawing.Point(240, 512)
      Me.LblWVBerda.Name = "LblWVBerda"
      Me.LblWVBerda.Size = New System.Drawing.Size(24, 16)
      Me.LblWVBerda.TabIndex = 128
      Me.LblWVBerda.Text = "am"
      '
      'lblWVBeruser
      '
      Appearance14.ForeColor = System.Drawing.Color.Gray
      Appearance14.TextVAlignAsString = "Middle"
      Me.lblWVBeruser.Appearance = Appearance14
      Me.lblWVBeruser.BackColorInternal = System.Drawing.Color.Transparent
      Me.lblWVBeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblWVBeruser.Location = New System.Drawing.Point(21, 512)
      Me.lblWVBeruser.Name = "lblWVBeruser"
      Me.lblWVBeruser.Size = New System.Drawing.Size(72, 16)
      Me.lblWVBeruser.TabIndex = 1000
      Me.lblWVBeruser.Text = "erstellt von"
      '
      'TxtWVBaeda
      '
      Appearance25.ForeColor = System.Drawing.Color.Gray
      Appearance25.TextVAlignAsString = "Middle"
      Me.TxtWVBaeda.Appearance = Appearance25
      Me.TxtWVBaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtWVBaeda.Location = New System.Drawing.Point(267, 526)
      Me.TxtWVBaeda.Name = "TxtWVBaeda"
      Me.TxtWVBaeda.Size = New System.Drawing.Size(128, 16)
      Me.TxtWVBaeda.TabIndex = 133
      Me.TxtWVBaeda.Text = "01.01.0001 00:00:00"
      '
      'TxtWVBaeuser
      '
      Appearance23.ForeColor = System.Drawing.Color.Gray
      Appearance23.TextVAlignAsString = "Middle"
      Me.TxtWVBaeuser.Appearance = Appearance23
      Me.TxtWVBaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtWVBaeuser.Location = New System.Drawing.Point(101, 526)
      Me.TxtWVBaeuser.Name = "TxtWVBaeuser"
      Me.TxtWVBaeuser.Size = New System.Drawing.Size(128, 16)
      Me.TxtWVBaeuser.TabIndex = 132
      Me.TxtWVBaeuser.Text = "Benutzer"
      '
      'txtWVBerda
      '
      Appearance13.ForeColor = System.Drawing.Color.Gray
      Appearance13.TextVAlignAsString = "Middle"
      Me.txtWVBerda.Appearance = Appearance13
      Me.txtWVBerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtWVBerda.Location = New System.Drawing.Point(267, 512)
      Me.txtWVBerda.Name = "txtWVBerda"
      Me.txtWVBerda.Size = New System.Drawing.Size(128, 16)
      Me.txtWVBerda.TabIndex = 129
      Me.txtWVBerda.Text = "01.01.0001 00:00:00"
      '
      'TxtWVBeruser
      '
      Appearance34.ForeColor = System.Drawing.Color.Gray
      Appearance34.TextVAlignAsString = "Middle"
      Me.TxtWVBeruser.Appearance = Appearance34
      Me.TxtWVBeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.TxtWVBeruser.Location = New System.Drawing.Point(101, 512)
      Me.TxtWVBeruser.Name = "TxtWVBeruser"
      Me.TxtWVBeruser.Size = New System.Drawing.Size(128, 16)
      Me.TxtWVBeruser.TabIndex = 128
      Me.TxtWVBeruser.Text = "Benutzer"
      '
      'grpHeader
      '
      Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                  Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Appearance35.BackColor = System.Drawing.SystemColors.InactiveCaption
      Appearance35.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
      Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
      Me.grpHeader.Appearance = Appearance35
      Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularDoubleSolid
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
      Appearance36.TextVAlignAsString = "Middle"
      Me.lblHeader.Appearance = Appearance36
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
      Appearance19.BackColor = System.Drawing.SystemColors.InactiveCaption
      Appearance19.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
      Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
      Me.grpBottom.Appearance = Appearance19
      Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularDoubleSolid
      Me.grpBottom.Controls.Add(Me.cmdDOC)
      Me.grpBottom.Controls.Add(Me.cmdHaftrl)
      Me.grpBottom.Controls.Add(Me.cmdExit)
      Me.grpBottom.Controls.Add(Me.cmdOK)
      Me.grpBottom.Controls.Add(Me.cmdWVcreate)
      Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.grpBottom.Location = New System.Drawing.Point(0, 544)
      Me.grpBottom.Name = "grpBottom"
      Me.grpBottom.Size = New System.Drawing.Size(735, 40)
      Me.grpBottom.TabIndex = 114
      '
      'cmdDOC
      '
      Me.cmdDOC.AllowDrop = True
      Me.cmdDOC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Appearance33.Image = CType(resources.GetObject("Appearance33.Image"), Object)
      Me.cmdDOC.Appearance = Appearance33
      Me.cmdDOC.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
      Me.cmdDOC.ContextMenu = Me.context_cmdDOC
      Me.cmdDOC.Location = New System.Drawing.Point(23, 8)
      Me.cmdDOC.Name = "cmdDOC"
      Me.cmdDOC.Size = New System.Drawing.Size(110, 24)
      Me.cmdDOC.TabIndex = 104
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
      'cmdHaftrl
      '
      Me.cmdHaftrl.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Appearance20.Image = CType(resources.GetObject("Appearance34.Image"), Object)
      Me.cmdHaftrl.Appearance = Appearance20
      Me.cmdHaftrl.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
      Me.cmdHaftrl.Location = New System.Drawing.Point(278, 8)
      Me.cmdHaftrl.Name = "cmdHaftrl"
      Me.cmdHaftrl.Size = New System.Drawing.Size(164, 24)
      Me.cmdHaftrl.TabIndex = 103
      Me.cmdHaftrl.TabStop = False
      Me.cmdHaftrl.Text = "Haftrücklass auszahlen"
      Me.cmdHaftrl.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      '
      'cmdExit
      '
      Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
      Appearance16.Image = CType(resources.GetObject("Appearance35.Image"), Object)
      Me.cmdExit.Appearance = Appearance16
      Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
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
      Appearance17.Image = CType(resources.GetObject("Appearance36.Image"), Object)
      Me.cmdOK.Appearance = Appearance17
      Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
      Me.cmdOK.Location = New System.Drawing.Point(496, 8)
      Me.cmdOK.Name = "cmdOK"
      Me.cmdOK.Size = New System.Drawing.Size(96, 24)
      Me.cmdOK.TabIndex = 100
      Me.cmdOK.Text = "Speichern"
      Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      '
      'TabControl
      '
      Appearance7.BackColor = System.Drawing.SystemColors.Window
      Appearance7.BackColor2 = System.Drawing.SystemColors.ActiveCaption
      Appearance7.BorderAlpha = Infragistics.Win.Alpha.Transparent
      Appearance7.BorderColor = System.Drawing.Color.Transparent
      Me.TabControl.ActiveTabAppearance = Appearance7
      Appearance8.BackColor = System.Drawing.SystemColors.Window
      Appearance8.BackColor2 = System.Drawing.SystemColors.InactiveCaption
      Appearance8.BorderAlpha = Infragistics.Win.Alpha.Transparent
      Appearance8.BorderColor = System.Drawing.Color.Transparent
      Appearance8.FontData.Name = "Verdana"
      Me.TabControl.Appearance = Appearance8
      Appearance24.BackColor = System.Drawing.SystemColors.ActiveCaption
      Appearance24.BackColor2 = System.Drawing.SystemColors.Window
      Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
      Appearance24.BorderAlpha = Infragistics.Win.Alpha.Transparent
      Appearance24.BorderColor = System.Drawing.Color.Transparent
      Me.TabControl.ClientAreaAppearance = Appearance24
      Me.TabControl.Controls.Add(Me.TabPage1)
      Me.TabControl.Controls.Add(Me.TabPageSharedControls)
      Me.TabControl.Location = New System.Drawing.Point(7, 72)
      Me.TabControl.Name = "TabControl"
      Appearance6.FontData.BoldAsString = "True"
      Me.TabControl.SelectedTabAppearance = Appearance6
      Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
      Me.TabControl.Size = New System.Drawing.Size(715, 435)
      Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
      Me.TabControl.TabIndex = 1
      UltraTab3.TabPage = Me.TabPage1
      UltraTab3.Text = "Bankgarantie"
      Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3})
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
      'lblWVBbemerkung
      '
      Appearance44.TextVAlignAsString = "Middle"
      Me.lblWVBbemerkung.Appearance = Appearance44
      Me.lblWVBbemerkung.BackColorInternal = System.Drawing.Color.Transparent
      Me.lblWVBbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblWVBbemerkung.Location = New System.Drawing.Point(9, 336)
      Me.lblWVBbemerkung.Name = "lblWVBbemerkung"
      Me.lblWVBbemerkung.Size = New System.Drawing.Size(160, 20)
      Me.lblWVBbemerkung.TabIndex = 198
      Me.lblWVBbemerkung.Text = "Bemerkungen"
      '
      'txtWVBbemerkung
      '
      Me.txtWVBbemerkung.AcceptsReturn = True
      Appearance43.BackColor = System.Drawing.Color.White
      Me.txtWVBbemerkung.Appearance = Appearance43
      Me.txtWVBbemerkung.AutoSize = False
      Me.txtWVBbemerkung.BackColor = System.Drawing.Color.White
      Me.txtWVBbemerkung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.VisualStudio2005
      Me.txtWVBbemerkung.Location = New System.Drawing.Point(176, 336)
      Me.txtWVBbemerkung.MaxLength = 255
      Me.txtWVBbemerkung.Multiline = True
      Me.txtWVBbemerkung.Name = "txtWVBbemerkung"
      Me.txtWVBbemerkung.Size = New System.Drawing.Size(409, 46)
      Me.txtWVBbemerkung.TabIndex = 10
      '
      'WVERTRAG_BG_DTL
      '
      Me.BackColor = System.Drawing.Color.White
      Me.Controls.Add(Me.grpHeader)
      Me.Controls.Add(Me.grpBottom)
      Me.Controls.Add(Me.TabControl)
      Me.Controls.Add(Me.LblWVBaeda)
      Me.Controls.Add(Me.TxtWVBaeda)
      Me.Controls.Add(Me.LblWVBaeuser)
      Me.Controls.Add(Me.TxtWVBaeuser)
      Me.Controls.Add(Me.LblWVBerda)
      Me.Controls.Add(Me.txtWVBerda)
      Me.Controls.Add(Me.lblWVBeruser)
      Me.Controls.Add(Me.TxtWVBeruser)
      Me.Margin = New System.Windows.Forms.Padding(0)
      Me.Name = "WVERTRAG_BG_DTL"
      Me.Size = New System.Drawing.Size(735, 583)
      Me.TabPage1.ResumeLayout(False)
      CType(Me.txtWVBnummer, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtWVBstoreid, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.txtWVhaftrl, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TxtWVBadnrbankP, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TxtWVBwvnr, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TxtWVBposnr, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TxtWVBgarantieart, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TxtWVBadnrbank, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TxtWVBbetrag, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TxtWVBdatausgestellt, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TxtWVBdatablauf, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TxtWVBdatrueckgabe, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.TxtWVBloek, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
      Me.grpHeader.ResumeLayout(False)
      CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
      Me.grpBottom.ResumeLayout(False)
      CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
      Me.TabControl.ResumeLayout(False)
      CType(Me.txtWVBbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub

End Class
