Partial Public Class AR_DTL
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_DTL))
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim AR_DTL_Fill_Panel As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblARKausbuchkz = New Infragistics.Win.Misc.UltraLabel
        Me.chkARKausbuchkz = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txtARKlzr = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtARKgfnrpos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtARKgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtARKstoreid2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.Dokument_Anhänge = New GUI.Dokument_Anhänge
        Me.LblZLGtext = New Infragistics.Win.Misc.UltraLabel
        Me.cmdADshow2 = New Infragistics.Win.Misc.UltraButton
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton
        Me.txtARKbelegnummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel
        Me.txtSUBE2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblARKarechnungsnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKarechnungsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblARKvertragsnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblARKadnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblARKadnr2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKadnr2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblARKprojektnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblARKvertragsart = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKvertragsart = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblARKsteuertyp = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKsteuertyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblARKdatum = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblARKnetto = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtARKmwstproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblARKmwst = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKmwst = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblARKbrutto = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblARKfaellig = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKfaellig = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblARKbezahlt = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKbezahlt = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblARKdatbezahlt = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKdatbezahlt = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblARKoffen = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKoffen = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblARKmahnsperre = New Infragistics.Win.Misc.UltraLabel
        Me.chkARKmahnsperre = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txtARKmahnstufe = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblARKmahndatum = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKmahndatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblARKstoreid = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKstoreid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblARKstatus = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKstatus = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblARKloek = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtCopies = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblCopies = New Infragistics.Win.Misc.UltraLabel
        Me.TxtDrucker = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblDrucker = New Infragistics.Win.Misc.UltraLabel
        Me.cmdExecute = New Infragistics.Win.Misc.UltraButton
        Me.lblARKaeda = New Infragistics.Win.Misc.UltraLabel
        Me.lblARKaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.lblARKerda = New Infragistics.Win.Misc.UltraLabel
        Me.lblARKeruser = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKaeda = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKerda = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKeruser = New Infragistics.Win.Misc.UltraLabel
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdARdoc = New Infragistics.Win.Misc.UltraButton
        Me.context_cmdARdoc = New System.Windows.Forms.ContextMenu
        Me.cmdARdoc_vertrag = New System.Windows.Forms.MenuItem
        Me.cmdARdoc_ersetzen = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.cmdARdoc_delete = New System.Windows.Forms.MenuItem
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.TabPage1.SuspendLayout()
        CType(Me.chkARKausbuchkz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKlzr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKgfnrpos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKstoreid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKbelegnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKarechnungsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKadnr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKvertragsart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKsteuertyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKmwstproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKmwst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKfaellig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKbezahlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKdatbezahlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKoffen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkARKmahnsperre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKmahnstufe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKmahndatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKstoreid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKloek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TxtCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDrucker, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.lblARKausbuchkz)
        Me.TabPage1.Controls.Add(Me.chkARKausbuchkz)
        Me.TabPage1.Controls.Add(Me.txtARKlzr)
        Me.TabPage1.Controls.Add(Me.txtARKgfnrpos)
        Me.TabPage1.Controls.Add(Me.txtARKgfnummer)
        Me.TabPage1.Controls.Add(Me.txtARKstoreid2)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.Dokument_Anhänge)
        Me.TabPage1.Controls.Add(Me.LblZLGtext)
        Me.TabPage1.Controls.Add(Me.cmdADshow2)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.txtARKbelegnummer)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtSUBE2)
        Me.TabPage1.Controls.Add(Me.txtSUBE1)
        Me.TabPage1.Controls.Add(Me.lblARKarechnungsnr)
        Me.TabPage1.Controls.Add(Me.txtARKarechnungsnr)
        Me.TabPage1.Controls.Add(Me.lblARKvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtARKvertragsnr)
        Me.TabPage1.Controls.Add(Me.lblARKadnr)
        Me.TabPage1.Controls.Add(Me.txtARKadnr)
        Me.TabPage1.Controls.Add(Me.lblARKadnr2)
        Me.TabPage1.Controls.Add(Me.txtARKadnr2)
        Me.TabPage1.Controls.Add(Me.lblARKprojektnr)
        Me.TabPage1.Controls.Add(Me.txtARKprojektnr)
        Me.TabPage1.Controls.Add(Me.lblARKvertragsart)
        Me.TabPage1.Controls.Add(Me.txtARKvertragsart)
        Me.TabPage1.Controls.Add(Me.lblARKsteuertyp)
        Me.TabPage1.Controls.Add(Me.txtARKsteuertyp)
        Me.TabPage1.Controls.Add(Me.lblARKdatum)
        Me.TabPage1.Controls.Add(Me.txtARKdatum)
        Me.TabPage1.Controls.Add(Me.lblARKnetto)
        Me.TabPage1.Controls.Add(Me.txtARKnetto)
        Me.TabPage1.Controls.Add(Me.txtARKmwstproz)
        Me.TabPage1.Controls.Add(Me.lblARKmwst)
        Me.TabPage1.Controls.Add(Me.txtARKmwst)
        Me.TabPage1.Controls.Add(Me.lblARKbrutto)
        Me.TabPage1.Controls.Add(Me.txtARKbrutto)
        Me.TabPage1.Controls.Add(Me.lblARKfaellig)
        Me.TabPage1.Controls.Add(Me.txtARKfaellig)
        Me.TabPage1.Controls.Add(Me.lblARKbezahlt)
        Me.TabPage1.Controls.Add(Me.txtARKbezahlt)
        Me.TabPage1.Controls.Add(Me.lblARKdatbezahlt)
        Me.TabPage1.Controls.Add(Me.txtARKdatbezahlt)
        Me.TabPage1.Controls.Add(Me.lblARKoffen)
        Me.TabPage1.Controls.Add(Me.txtARKoffen)
        Me.TabPage1.Controls.Add(Me.lblARKmahnsperre)
        Me.TabPage1.Controls.Add(Me.chkARKmahnsperre)
        Me.TabPage1.Controls.Add(Me.txtARKmahnstufe)
        Me.TabPage1.Controls.Add(Me.lblARKmahndatum)
        Me.TabPage1.Controls.Add(Me.txtARKmahndatum)
        Me.TabPage1.Controls.Add(Me.lblARKstoreid)
        Me.TabPage1.Controls.Add(Me.txtARKstoreid)
        Me.TabPage1.Controls.Add(Me.lblARKstatus)
        Me.TabPage1.Controls.Add(Me.txtARKstatus)
        Me.TabPage1.Controls.Add(Me.lblARKloek)
        Me.TabPage1.Controls.Add(Me.txtARKloek)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'lblARKausbuchkz
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblARKausbuchkz.Appearance = Appearance1
        Me.lblARKausbuchkz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKausbuchkz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKausbuchkz.Location = New System.Drawing.Point(378, 146)
        Me.lblARKausbuchkz.Name = "lblARKausbuchkz"
        Me.lblARKausbuchkz.Size = New System.Drawing.Size(132, 20)
        Me.lblARKausbuchkz.TabIndex = 146
        Me.lblARKausbuchkz.Text = "Rechnung ausbuchen"
        '
        'chkARKausbuchkz
        '
        Me.chkARKausbuchkz.BackColor = System.Drawing.Color.Transparent
        Me.chkARKausbuchkz.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkARKausbuchkz.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.chkARKausbuchkz.Location = New System.Drawing.Point(545, 146)
        Me.chkARKausbuchkz.Name = "chkARKausbuchkz"
        Me.chkARKausbuchkz.Size = New System.Drawing.Size(14, 20)
        Me.chkARKausbuchkz.TabIndex = 147
        Me.chkARKausbuchkz.TabStop = False
        '
        'txtARKlzr
        '
        Me.txtARKlzr.AcceptsReturn = True
        Me.txtARKlzr.AcceptsTab = True
        Me.txtARKlzr.AlwaysInEditMode = True
        Me.txtARKlzr.AutoSize = False
        Me.txtARKlzr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKlzr.Location = New System.Drawing.Point(176, 264)
        Me.txtARKlzr.Multiline = True
        Me.txtARKlzr.Name = "txtARKlzr"
        Me.txtARKlzr.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtARKlzr.ShowOverflowIndicator = True
        Me.txtARKlzr.Size = New System.Drawing.Size(500, 50)
        Me.txtARKlzr.TabIndex = 133
        '
        'txtARKgfnrpos
        '
        Me.txtARKgfnrpos.AutoSize = False
        Me.txtARKgfnrpos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKgfnrpos.Enabled = False
        Me.txtARKgfnrpos.Location = New System.Drawing.Point(314, 276)
        Me.txtARKgfnrpos.MaskInput = "nnnnnnnnn"
        Me.txtARKgfnrpos.Name = "txtARKgfnrpos"
        Me.txtARKgfnrpos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKgfnrpos.Size = New System.Drawing.Size(73, 20)
        Me.txtARKgfnrpos.TabIndex = 138
        Me.txtARKgfnrpos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtARKgfnrpos.Visible = False
        '
        'txtARKgfnummer
        '
        Me.txtARKgfnummer.AutoSize = False
        Me.txtARKgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKgfnummer.Enabled = False
        Me.txtARKgfnummer.Location = New System.Drawing.Point(369, 276)
        Me.txtARKgfnummer.MaskInput = "nnnnnnnnn"
        Me.txtARKgfnummer.Name = "txtARKgfnummer"
        Me.txtARKgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKgfnummer.Size = New System.Drawing.Size(73, 20)
        Me.txtARKgfnummer.TabIndex = 137
        Me.txtARKgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtARKgfnummer.Visible = False
        '
        'txtARKstoreid2
        '
        Me.txtARKstoreid2.AutoSize = False
        Me.txtARKstoreid2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKstoreid2.Enabled = False
        Me.txtARKstoreid2.Location = New System.Drawing.Point(324, 276)
        Me.txtARKstoreid2.MaskInput = "nnnnnnnnn"
        Me.txtARKstoreid2.Name = "txtARKstoreid2"
        Me.txtARKstoreid2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKstoreid2.Size = New System.Drawing.Size(73, 20)
        Me.txtARKstoreid2.TabIndex = 136
        Me.txtARKstoreid2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtARKstoreid2.Visible = False
        '
        'UltraLabel1
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance2
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 320)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 135
        Me.UltraLabel1.Text = "Anlagen"
        '
        'Dokument_Anhänge
        '
        Me.Dokument_Anhänge.AllowDrop = True
        Me.Dokument_Anhänge.AutoScroll = True
        Me.Dokument_Anhänge.BackColor = System.Drawing.Color.White
        Me.Dokument_Anhänge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dokument_Anhänge.Location = New System.Drawing.Point(176, 320)
        Me.Dokument_Anhänge.Name = "Dokument_Anhänge"
        Me.Dokument_Anhänge.Size = New System.Drawing.Size(500, 85)
        Me.Dokument_Anhänge.TabIndex = 134
        '
        'LblZLGtext
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblZLGtext.Appearance = Appearance4
        Me.LblZLGtext.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZLGtext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZLGtext.Location = New System.Drawing.Point(9, 264)
        Me.LblZLGtext.Name = "LblZLGtext"
        Me.LblZLGtext.Size = New System.Drawing.Size(160, 20)
        Me.LblZLGtext.TabIndex = 132
        Me.LblZLGtext.Text = "Bemerkung"
        '
        'cmdADshow2
        '
        Me.cmdADshow2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.cmdADshow2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow2.Location = New System.Drawing.Point(106, 120)
        Me.cmdADshow2.Name = "cmdADshow2"
        Me.cmdADshow2.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow2.TabIndex = 131
        Me.cmdADshow2.TabStop = False
        Me.cmdADshow2.Text = "anzeigen"
        Me.cmdADshow2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(106, 94)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 130
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtARKbelegnummer
        '
        Me.txtARKbelegnummer.AutoSize = False
        Me.txtARKbelegnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKbelegnummer.Location = New System.Drawing.Point(176, 68)
        Me.txtARKbelegnummer.MaxLength = 15
        Me.txtARKbelegnummer.Name = "txtARKbelegnummer"
        Me.txtARKbelegnummer.Size = New System.Drawing.Size(95, 20)
        Me.txtARKbelegnummer.TabIndex = 29
        '
        'txtPJNAME
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance3
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(343, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 28
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtSUBE2
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.txtSUBE2.Appearance = Appearance33
        Me.txtSUBE2.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE2.Location = New System.Drawing.Point(343, 120)
        Me.txtSUBE2.Name = "txtSUBE2"
        Me.txtSUBE2.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE2.TabIndex = 27
        Me.txtSUBE2.UseMnemonic = False
        '
        'txtSUBE1
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.txtSUBE1.Appearance = Appearance16
        Me.txtSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE1.Location = New System.Drawing.Point(343, 94)
        Me.txtSUBE1.Name = "txtSUBE1"
        Me.txtSUBE1.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE1.TabIndex = 26
        Me.txtSUBE1.UseMnemonic = False
        '
        'lblARKarechnungsnr
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.lblARKarechnungsnr.Appearance = Appearance54
        Me.lblARKarechnungsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKarechnungsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKarechnungsnr.Location = New System.Drawing.Point(9, 68)
        Me.lblARKarechnungsnr.Name = "lblARKarechnungsnr"
        Me.lblARKarechnungsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblARKarechnungsnr.TabIndex = 1
        Me.lblARKarechnungsnr.Text = "Belegnummer"
        '
        'txtARKarechnungsnr
        '
        Me.txtARKarechnungsnr.AutoSize = False
        Me.txtARKarechnungsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKarechnungsnr.Enabled = False
        Me.txtARKarechnungsnr.Location = New System.Drawing.Point(176, 68)
        Me.txtARKarechnungsnr.MaskInput = "nnnnnn"
        Me.txtARKarechnungsnr.Name = "txtARKarechnungsnr"
        Me.txtARKarechnungsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKarechnungsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtARKarechnungsnr.TabIndex = 1
        Me.txtARKarechnungsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtARKarechnungsnr.Visible = False
        '
        'lblARKvertragsnr
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblARKvertragsnr.Appearance = Appearance18
        Me.lblARKvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKvertragsnr.Location = New System.Drawing.Point(9, 42)
        Me.lblARKvertragsnr.Name = "lblARKvertragsnr"
        Me.lblARKvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblARKvertragsnr.TabIndex = 1
        Me.lblARKvertragsnr.Text = "Vertragsnummer"
        '
        'txtARKvertragsnr
        '
        Me.txtARKvertragsnr.AutoSize = False
        Me.txtARKvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKvertragsnr.Enabled = False
        Me.txtARKvertragsnr.Location = New System.Drawing.Point(176, 42)
        Me.txtARKvertragsnr.MaskInput = "nnnnnn"
        Me.txtARKvertragsnr.Name = "txtARKvertragsnr"
        Me.txtARKvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtARKvertragsnr.TabIndex = 1
        Me.txtARKvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblARKadnr
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblARKadnr.Appearance = Appearance17
        Me.lblARKadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKadnr.Location = New System.Drawing.Point(9, 94)
        Me.lblARKadnr.Name = "lblARKadnr"
        Me.lblARKadnr.Size = New System.Drawing.Size(160, 20)
        Me.lblARKadnr.TabIndex = 1
        Me.lblARKadnr.Text = "Adresse"
        '
        'txtARKadnr
        '
        Me.txtARKadnr.AutoSize = False
        Me.txtARKadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKadnr.Enabled = False
        Me.txtARKadnr.Location = New System.Drawing.Point(176, 94)
        Me.txtARKadnr.MaskInput = "nnnnnn"
        Me.txtARKadnr.Name = "txtARKadnr"
        Me.txtARKadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKadnr.Size = New System.Drawing.Size(52, 20)
        Me.txtARKadnr.TabIndex = 1
        Me.txtARKadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblARKadnr2
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblARKadnr2.Appearance = Appearance35
        Me.lblARKadnr2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKadnr2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKadnr2.Location = New System.Drawing.Point(9, 120)
        Me.lblARKadnr2.Name = "lblARKadnr2"
        Me.lblARKadnr2.Size = New System.Drawing.Size(160, 20)
        Me.lblARKadnr2.TabIndex = 1
        Me.lblARKadnr2.Text = "Adresse-2"
        '
        'txtARKadnr2
        '
        Me.txtARKadnr2.AutoSize = False
        Me.txtARKadnr2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKadnr2.Enabled = False
        Me.txtARKadnr2.Location = New System.Drawing.Point(176, 120)
        Me.txtARKadnr2.MaskInput = "nnnnnn"
        Me.txtARKadnr2.Name = "txtARKadnr2"
        Me.txtARKadnr2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKadnr2.Size = New System.Drawing.Size(52, 20)
        Me.txtARKadnr2.TabIndex = 1
        Me.txtARKadnr2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblARKprojektnr
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblARKprojektnr.Appearance = Appearance29
        Me.lblARKprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.lblARKprojektnr.Name = "lblARKprojektnr"
        Me.lblARKprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblARKprojektnr.TabIndex = 1
        Me.lblARKprojektnr.Text = "Projekt"
        '
        'txtARKprojektnr
        '
        Me.txtARKprojektnr.AutoSize = False
        Me.txtARKprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKprojektnr.Enabled = False
        Me.txtARKprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.txtARKprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtARKprojektnr.Name = "txtARKprojektnr"
        Me.txtARKprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.txtARKprojektnr.TabIndex = 1
        Me.txtARKprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblARKvertragsart
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblARKvertragsart.Appearance = Appearance39
        Me.lblARKvertragsart.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKvertragsart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKvertragsart.Location = New System.Drawing.Point(9, 146)
        Me.lblARKvertragsart.Name = "lblARKvertragsart"
        Me.lblARKvertragsart.Size = New System.Drawing.Size(160, 20)
        Me.lblARKvertragsart.TabIndex = 1
        Me.lblARKvertragsart.Text = "Vertragsart"
        '
        'txtARKvertragsart
        '
        Me.txtARKvertragsart.AutoSize = False
        Me.txtARKvertragsart.DisplayMember = "CodeText"
        Me.txtARKvertragsart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKvertragsart.Enabled = False
        Me.txtARKvertragsart.LimitToList = True
        Me.txtARKvertragsart.Location = New System.Drawing.Point(176, 146)
        Me.txtARKvertragsart.MaxLength = 3
        Me.txtARKvertragsart.Name = "txtARKvertragsart"
        Me.txtARKvertragsart.Size = New System.Drawing.Size(150, 20)
        Me.txtARKvertragsart.TabIndex = 1
        Me.txtARKvertragsart.ValueMember = "Code"
        '
        'lblARKsteuertyp
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblARKsteuertyp.Appearance = Appearance30
        Me.lblARKsteuertyp.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKsteuertyp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKsteuertyp.Location = New System.Drawing.Point(9, 172)
        Me.lblARKsteuertyp.Name = "lblARKsteuertyp"
        Me.lblARKsteuertyp.Size = New System.Drawing.Size(160, 20)
        Me.lblARKsteuertyp.TabIndex = 1
        Me.lblARKsteuertyp.Text = "Steuertyp"
        '
        'txtARKsteuertyp
        '
        Me.txtARKsteuertyp.AutoSize = False
        Me.txtARKsteuertyp.DisplayMember = "CodeText"
        Me.txtARKsteuertyp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKsteuertyp.Enabled = False
        Me.txtARKsteuertyp.LimitToList = True
        Me.txtARKsteuertyp.Location = New System.Drawing.Point(176, 172)
        Me.txtARKsteuertyp.MaxLength = 3
        Me.txtARKsteuertyp.Name = "txtARKsteuertyp"
        Me.txtARKsteuertyp.Size = New System.Drawing.Size(150, 20)
        Me.txtARKsteuertyp.TabIndex = 1
        Me.txtARKsteuertyp.ValueMember = "Code"
        '
        'lblARKdatum
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblARKdatum.Appearance = Appearance36
        Me.lblARKdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKdatum.Location = New System.Drawing.Point(9, 198)
        Me.lblARKdatum.Name = "lblARKdatum"
        Me.lblARKdatum.Size = New System.Drawing.Size(160, 20)
        Me.lblARKdatum.TabIndex = 1
        Me.lblARKdatum.Text = "Rechnungsdatum"
        '
        'txtARKdatum
        '
        Me.txtARKdatum.AutoSize = False
        Me.txtARKdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKdatum.Location = New System.Drawing.Point(176, 198)
        Me.txtARKdatum.MaskInput = "{date}"
        Me.txtARKdatum.Name = "txtARKdatum"
        Me.txtARKdatum.Size = New System.Drawing.Size(95, 20)
        Me.txtARKdatum.TabIndex = 1
        Me.txtARKdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtARKdatum.Value = Nothing
        '
        'lblARKnetto
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblARKnetto.Appearance = Appearance8
        Me.lblARKnetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKnetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKnetto.Location = New System.Drawing.Point(378, 172)
        Me.lblARKnetto.Name = "lblARKnetto"
        Me.lblARKnetto.Size = New System.Drawing.Size(160, 20)
        Me.lblARKnetto.TabIndex = 1
        Me.lblARKnetto.Text = "Nettobetrag"
        '
        'txtARKnetto
        '
        Me.txtARKnetto.AutoSize = False
        Me.txtARKnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKnetto.Enabled = False
        Me.txtARKnetto.Location = New System.Drawing.Point(545, 172)
        Me.txtARKnetto.MaskInput = "nnnnn,nnn.nn"
        Me.txtARKnetto.Name = "txtARKnetto"
        Me.txtARKnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKnetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKnetto.Size = New System.Drawing.Size(85, 20)
        Me.txtARKnetto.TabIndex = 1
        Me.txtARKnetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtARKmwstproz
        '
        Me.txtARKmwstproz.AutoSize = False
        Me.txtARKmwstproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKmwstproz.Enabled = False
        Me.txtARKmwstproz.Location = New System.Drawing.Point(492, 198)
        Me.txtARKmwstproz.MaskInput = "nn.nn"
        Me.txtARKmwstproz.Name = "txtARKmwstproz"
        Me.txtARKmwstproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKmwstproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKmwstproz.Size = New System.Drawing.Size(43, 20)
        Me.txtARKmwstproz.TabIndex = 1
        Me.txtARKmwstproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblARKmwst
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblARKmwst.Appearance = Appearance32
        Me.lblARKmwst.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKmwst.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKmwst.Location = New System.Drawing.Point(378, 198)
        Me.lblARKmwst.Name = "lblARKmwst"
        Me.lblARKmwst.Size = New System.Drawing.Size(160, 20)
        Me.lblARKmwst.TabIndex = 1
        Me.lblARKmwst.Text = "USt"
        '
        'txtARKmwst
        '
        Me.txtARKmwst.AutoSize = False
        Me.txtARKmwst.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKmwst.Enabled = False
        Me.txtARKmwst.Location = New System.Drawing.Point(545, 198)
        Me.txtARKmwst.MaskInput = "nnnnn,nnn.nn"
        Me.txtARKmwst.Name = "txtARKmwst"
        Me.txtARKmwst.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKmwst.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKmwst.Size = New System.Drawing.Size(85, 20)
        Me.txtARKmwst.TabIndex = 1
        Me.txtARKmwst.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblARKbrutto
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblARKbrutto.Appearance = Appearance21
        Me.lblARKbrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKbrutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKbrutto.Location = New System.Drawing.Point(378, 224)
        Me.lblARKbrutto.Name = "lblARKbrutto"
        Me.lblARKbrutto.Size = New System.Drawing.Size(160, 20)
        Me.lblARKbrutto.TabIndex = 1
        Me.lblARKbrutto.Text = "Bruttobetrag"
        '
        'txtARKbrutto
        '
        Appearance11.FontData.BoldAsString = "True"
        Me.txtARKbrutto.Appearance = Appearance11
        Me.txtARKbrutto.AutoSize = False
        Me.txtARKbrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKbrutto.Enabled = False
        Me.txtARKbrutto.Location = New System.Drawing.Point(545, 224)
        Me.txtARKbrutto.MaskInput = "nnnnn,nnn.nn"
        Me.txtARKbrutto.Name = "txtARKbrutto"
        Me.txtARKbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKbrutto.Size = New System.Drawing.Size(85, 20)
        Me.txtARKbrutto.TabIndex = 1
        Me.txtARKbrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblARKfaellig
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblARKfaellig.Appearance = Appearance12
        Me.lblARKfaellig.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKfaellig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKfaellig.Location = New System.Drawing.Point(9, 224)
        Me.lblARKfaellig.Name = "lblARKfaellig"
        Me.lblARKfaellig.Size = New System.Drawing.Size(160, 20)
        Me.lblARKfaellig.TabIndex = 1
        Me.lblARKfaellig.Text = "Fälligkeitsdatum"
        '
        'txtARKfaellig
        '
        Me.txtARKfaellig.AutoSize = False
        Me.txtARKfaellig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKfaellig.Location = New System.Drawing.Point(176, 224)
        Me.txtARKfaellig.MaskInput = "{date}"
        Me.txtARKfaellig.Name = "txtARKfaellig"
        Me.txtARKfaellig.Size = New System.Drawing.Size(95, 20)
        Me.txtARKfaellig.TabIndex = 2
        Me.txtARKfaellig.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtARKfaellig.Value = Nothing
        '
        'lblARKbezahlt
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblARKbezahlt.Appearance = Appearance10
        Me.lblARKbezahlt.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKbezahlt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKbezahlt.Location = New System.Drawing.Point(410, 111)
        Me.lblARKbezahlt.Name = "lblARKbezahlt"
        Me.lblARKbezahlt.Size = New System.Drawing.Size(160, 20)
        Me.lblARKbezahlt.TabIndex = 1
        Me.lblARKbezahlt.Text = "bezahlt"
        Me.lblARKbezahlt.Visible = False
        '
        'txtARKbezahlt
        '
        Me.txtARKbezahlt.AutoSize = False
        Me.txtARKbezahlt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKbezahlt.Enabled = False
        Me.txtARKbezahlt.Location = New System.Drawing.Point(577, 111)
        Me.txtARKbezahlt.MaskInput = "nnnnn,nnn.nn"
        Me.txtARKbezahlt.Name = "txtARKbezahlt"
        Me.txtARKbezahlt.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKbezahlt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKbezahlt.Size = New System.Drawing.Size(85, 20)
        Me.txtARKbezahlt.TabIndex = 1
        Me.txtARKbezahlt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtARKbezahlt.Visible = False
        '
        'lblARKdatbezahlt
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblARKdatbezahlt.Appearance = Appearance24
        Me.lblARKdatbezahlt.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKdatbezahlt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKdatbezahlt.Location = New System.Drawing.Point(420, 303)
        Me.lblARKdatbezahlt.Name = "lblARKdatbezahlt"
        Me.lblARKdatbezahlt.Size = New System.Drawing.Size(160, 20)
        Me.lblARKdatbezahlt.TabIndex = 1
        Me.lblARKdatbezahlt.Text = "Datum bezahlt"
        Me.lblARKdatbezahlt.Visible = False
        '
        'txtARKdatbezahlt
        '
        Me.txtARKdatbezahlt.AutoSize = False
        Me.txtARKdatbezahlt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKdatbezahlt.Location = New System.Drawing.Point(603, 303)
        Me.txtARKdatbezahlt.MaskInput = "{date}"
        Me.txtARKdatbezahlt.Name = "txtARKdatbezahlt"
        Me.txtARKdatbezahlt.Size = New System.Drawing.Size(95, 20)
        Me.txtARKdatbezahlt.TabIndex = 1
        Me.txtARKdatbezahlt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtARKdatbezahlt.Value = Nothing
        Me.txtARKdatbezahlt.Visible = False
        '
        'lblARKoffen
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblARKoffen.Appearance = Appearance13
        Me.lblARKoffen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKoffen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKoffen.Location = New System.Drawing.Point(410, 86)
        Me.lblARKoffen.Name = "lblARKoffen"
        Me.lblARKoffen.Size = New System.Drawing.Size(160, 20)
        Me.lblARKoffen.TabIndex = 1
        Me.lblARKoffen.Text = "Offener Betrag"
        Me.lblARKoffen.Visible = False
        '
        'txtARKoffen
        '
        Appearance25.FontData.BoldAsString = "True"
        Me.txtARKoffen.Appearance = Appearance25
        Me.txtARKoffen.AutoSize = False
        Me.txtARKoffen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKoffen.Enabled = False
        Me.txtARKoffen.Location = New System.Drawing.Point(577, 86)
        Me.txtARKoffen.MaskInput = "nnnnn,nnn.nn"
        Me.txtARKoffen.Name = "txtARKoffen"
        Me.txtARKoffen.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKoffen.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKoffen.Size = New System.Drawing.Size(85, 20)
        Me.txtARKoffen.TabIndex = 1
        Me.txtARKoffen.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtARKoffen.Visible = False
        '
        'lblARKmahnsperre
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblARKmahnsperre.Appearance = Appearance26
        Me.lblARKmahnsperre.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKmahnsperre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKmahnsperre.Location = New System.Drawing.Point(106, 283)
        Me.lblARKmahnsperre.Name = "lblARKmahnsperre"
        Me.lblARKmahnsperre.Size = New System.Drawing.Size(160, 20)
        Me.lblARKmahnsperre.TabIndex = 1
        Me.lblARKmahnsperre.Text = "Mahnsperre"
        Me.lblARKmahnsperre.Visible = False
        '
        'chkARKmahnsperre
        '
        Me.chkARKmahnsperre.BackColor = System.Drawing.Color.Transparent
        Me.chkARKmahnsperre.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkARKmahnsperre.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.chkARKmahnsperre.Location = New System.Drawing.Point(273, 283)
        Me.chkARKmahnsperre.Name = "chkARKmahnsperre"
        Me.chkARKmahnsperre.Size = New System.Drawing.Size(29, 20)
        Me.chkARKmahnsperre.TabIndex = 4
        Me.chkARKmahnsperre.Visible = False
        '
        'txtARKmahnstufe
        '
        Me.txtARKmahnstufe.AutoSize = False
        Me.txtARKmahnstufe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKmahnstufe.Location = New System.Drawing.Point(273, 310)
        Me.txtARKmahnstufe.MaxLength = 1
        Me.txtARKmahnstufe.Name = "txtARKmahnstufe"
        Me.txtARKmahnstufe.Size = New System.Drawing.Size(18, 20)
        Me.txtARKmahnstufe.TabIndex = 5
        Me.txtARKmahnstufe.Visible = False
        '
        'lblARKmahndatum
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblARKmahndatum.Appearance = Appearance27
        Me.lblARKmahndatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKmahndatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKmahndatum.Location = New System.Drawing.Point(106, 311)
        Me.lblARKmahndatum.Name = "lblARKmahndatum"
        Me.lblARKmahndatum.Size = New System.Drawing.Size(160, 20)
        Me.lblARKmahndatum.TabIndex = 1
        Me.lblARKmahndatum.Text = "Mahnstufe / -datum"
        Me.lblARKmahndatum.Visible = False
        '
        'txtARKmahndatum
        '
        Me.txtARKmahndatum.AutoSize = False
        Me.txtARKmahndatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKmahndatum.Location = New System.Drawing.Point(312, 310)
        Me.txtARKmahndatum.MaskInput = "{date}"
        Me.txtARKmahndatum.Name = "txtARKmahndatum"
        Me.txtARKmahndatum.Size = New System.Drawing.Size(95, 20)
        Me.txtARKmahndatum.TabIndex = 6
        Me.txtARKmahndatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtARKmahndatum.Value = Nothing
        Me.txtARKmahndatum.Visible = False
        '
        'lblARKstoreid
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblARKstoreid.Appearance = Appearance28
        Me.lblARKstoreid.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKstoreid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKstoreid.Location = New System.Drawing.Point(436, 277)
        Me.lblARKstoreid.Name = "lblARKstoreid"
        Me.lblARKstoreid.Size = New System.Drawing.Size(160, 20)
        Me.lblARKstoreid.TabIndex = 1
        Me.lblARKstoreid.Text = "miviLor Ablageid"
        Me.lblARKstoreid.Visible = False
        '
        'txtARKstoreid
        '
        Me.txtARKstoreid.AutoSize = False
        Me.txtARKstoreid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKstoreid.Enabled = False
        Me.txtARKstoreid.Location = New System.Drawing.Point(603, 277)
        Me.txtARKstoreid.MaskInput = "nnnnnnnnn"
        Me.txtARKstoreid.Name = "txtARKstoreid"
        Me.txtARKstoreid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKstoreid.Size = New System.Drawing.Size(73, 20)
        Me.txtARKstoreid.TabIndex = 1
        Me.txtARKstoreid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtARKstoreid.Visible = False
        '
        'lblARKstatus
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblARKstatus.Appearance = Appearance5
        Me.lblARKstatus.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKstatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKstatus.Location = New System.Drawing.Point(502, 118)
        Me.lblARKstatus.Name = "lblARKstatus"
        Me.lblARKstatus.Size = New System.Drawing.Size(160, 20)
        Me.lblARKstatus.TabIndex = 1
        Me.lblARKstatus.Text = "Rechnungsstatus"
        Me.lblARKstatus.Visible = False
        '
        'txtARKstatus
        '
        Me.txtARKstatus.AutoSize = False
        Me.txtARKstatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKstatus.Location = New System.Drawing.Point(678, 118)
        Me.txtARKstatus.MaxLength = 1
        Me.txtARKstatus.Name = "txtARKstatus"
        Me.txtARKstatus.Size = New System.Drawing.Size(18, 20)
        Me.txtARKstatus.TabIndex = 1
        Me.txtARKstatus.Visible = False
        '
        'lblARKloek
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblARKloek.Appearance = Appearance14
        Me.lblARKloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKloek.Location = New System.Drawing.Point(502, 90)
        Me.lblARKloek.Name = "lblARKloek"
        Me.lblARKloek.Size = New System.Drawing.Size(160, 20)
        Me.lblARKloek.TabIndex = 1
        Me.lblARKloek.Text = "Löschkennzeichen"
        Me.lblARKloek.Visible = False
        '
        'txtARKloek
        '
        Me.txtARKloek.AutoSize = False
        Me.txtARKloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtARKloek.Location = New System.Drawing.Point(678, 90)
        Me.txtARKloek.MaxLength = 1
        Me.txtARKloek.Name = "txtARKloek"
        Me.txtARKloek.Size = New System.Drawing.Size(18, 20)
        Me.txtARKloek.TabIndex = 1
        Me.txtARKloek.Visible = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.TxtCopies)
        Me.UltraTabPageControl1.Controls.Add(Me.LblCopies)
        Me.UltraTabPageControl1.Controls.Add(Me.TxtDrucker)
        Me.UltraTabPageControl1.Controls.Add(Me.LblDrucker)
        Me.UltraTabPageControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        'TxtCopies
        '
        Me.TxtCopies.AutoSize = False
        Me.TxtCopies.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtCopies.Location = New System.Drawing.Point(176, 44)
        Me.TxtCopies.MaskInput = "nn"
        Me.TxtCopies.Name = "TxtCopies"
        Me.TxtCopies.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtCopies.Size = New System.Drawing.Size(25, 20)
        Me.TxtCopies.TabIndex = 41
        Me.TxtCopies.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblCopies
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.LblCopies.Appearance = Appearance37
        Me.LblCopies.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCopies.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCopies.Location = New System.Drawing.Point(9, 44)
        Me.LblCopies.Name = "LblCopies"
        Me.LblCopies.Size = New System.Drawing.Size(160, 20)
        Me.LblCopies.TabIndex = 40
        Me.LblCopies.Text = "Anzahl Kopien"
        '
        'TxtDrucker
        '
        Me.TxtDrucker.AutoSize = False
        Me.TxtDrucker.DisplayMember = "Printername"
        Me.TxtDrucker.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtDrucker.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtDrucker.LimitToList = True
        Me.TxtDrucker.Location = New System.Drawing.Point(176, 16)
        Me.TxtDrucker.MaxLength = 3
        Me.TxtDrucker.Name = "TxtDrucker"
        Me.TxtDrucker.Size = New System.Drawing.Size(330, 20)
        Me.TxtDrucker.TabIndex = 39
        Me.TxtDrucker.ValueMember = "Printername"
        '
        'LblDrucker
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.LblDrucker.Appearance = Appearance9
        Me.LblDrucker.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblDrucker.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblDrucker.Location = New System.Drawing.Point(9, 16)
        Me.LblDrucker.Name = "LblDrucker"
        Me.LblDrucker.Size = New System.Drawing.Size(160, 20)
        Me.LblDrucker.TabIndex = 38
        Me.LblDrucker.Text = "Drucker"
        '
        'cmdExecute
        '
        Me.cmdExecute.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Me.cmdExecute.Appearance = Appearance31
        Me.cmdExecute.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.cmdExecute.Location = New System.Drawing.Point(23, 8)
        Me.cmdExecute.Name = "cmdExecute"
        Me.cmdExecute.Size = New System.Drawing.Size(96, 24)
        Me.cmdExecute.TabIndex = 42
        Me.cmdExecute.TabStop = False
        Me.cmdExecute.Text = "Rechnung"
        Me.cmdExecute.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblARKaeda
        '
        Appearance77.ForeColor = System.Drawing.Color.Gray
        Appearance77.TextVAlignAsString = "Middle"
        Me.lblARKaeda.Appearance = Appearance77
        Me.lblARKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblARKaeda.Name = "lblARKaeda"
        Me.lblARKaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblARKaeda.TabIndex = 131
        Me.lblARKaeda.Text = "am"
        '
        'lblARKaeuser
        '
        Appearance49.ForeColor = System.Drawing.Color.Gray
        Appearance49.TextVAlignAsString = "Middle"
        Me.lblARKaeuser.Appearance = Appearance49
        Me.lblARKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblARKaeuser.Name = "lblARKaeuser"
        Me.lblARKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblARKaeuser.TabIndex = 130
        Me.lblARKaeuser.Text = "geändert von"
        '
        'lblARKerda
        '
        Appearance48.ForeColor = System.Drawing.Color.Gray
        Appearance48.TextVAlignAsString = "Middle"
        Me.lblARKerda.Appearance = Appearance48
        Me.lblARKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKerda.Location = New System.Drawing.Point(240, 512)
        Me.lblARKerda.Name = "lblARKerda"
        Me.lblARKerda.Size = New System.Drawing.Size(24, 16)
        Me.lblARKerda.TabIndex = 128
        Me.lblARKerda.Text = "am"
        '
        'lblARKeruser
        '
        Appearance50.ForeColor = System.Drawing.Color.Gray
        Appearance50.TextVAlignAsString = "Middle"
        Me.lblARKeruser.Appearance = Appearance50
        Me.lblARKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblARKeruser.Name = "lblARKeruser"
        Me.lblARKeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblARKeruser.TabIndex = 1000
        Me.lblARKeruser.Text = "erstellt von"
        '
        'txtARKaeda
        '
        Appearance51.ForeColor = System.Drawing.Color.Gray
        Appearance51.TextVAlignAsString = "Middle"
        Me.txtARKaeda.Appearance = Appearance51
        Me.txtARKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtARKaeda.Name = "txtARKaeda"
        Me.txtARKaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtARKaeda.TabIndex = 133
        Me.txtARKaeda.Text = "01.01.0001 00:00:00"
        '
        'txtARKaeuser
        '
        Appearance52.ForeColor = System.Drawing.Color.Gray
        Appearance52.TextVAlignAsString = "Middle"
        Me.txtARKaeuser.Appearance = Appearance52
        Me.txtARKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtARKaeuser.Name = "txtARKaeuser"
        Me.txtARKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtARKaeuser.TabIndex = 132
        Me.txtARKaeuser.Text = "Benutzer"
        '
        'txtARKerda
        '
        Appearance53.ForeColor = System.Drawing.Color.Gray
        Appearance53.TextVAlignAsString = "Middle"
        Me.txtARKerda.Appearance = Appearance53
        Me.txtARKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKerda.Location = New System.Drawing.Point(267, 512)
        Me.txtARKerda.Name = "txtARKerda"
        Me.txtARKerda.Size = New System.Drawing.Size(128, 16)
        Me.txtARKerda.TabIndex = 129
        Me.txtARKerda.Text = "01.01.0001 00:00:00"
        '
        'txtARKeruser
        '
        Appearance55.ForeColor = System.Drawing.Color.Gray
        Appearance55.TextVAlignAsString = "Middle"
        Me.txtARKeruser.Appearance = Appearance55
        Me.txtARKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtARKeruser.Name = "txtARKeruser"
        Me.txtARKeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtARKeruser.TabIndex = 128
        Me.txtARKeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance56.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance56.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance56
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
        Appearance68.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance68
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
        Appearance69.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance69.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance69
        Me.grpBottom.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpBottom.Controls.Add(Me.cmdARdoc)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Controls.Add(Me.cmdExecute)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdARdoc
        '
        Me.cmdARdoc.AllowDrop = True
        Me.cmdARdoc.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance70.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        Me.cmdARdoc.Appearance = Appearance70
        Me.cmdARdoc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.cmdARdoc.ContextMenu = Me.context_cmdARdoc
        Me.cmdARdoc.Location = New System.Drawing.Point(133, 8)
        Me.cmdARdoc.Name = "cmdARdoc"
        Me.cmdARdoc.Size = New System.Drawing.Size(131, 24)
        Me.cmdARdoc.TabIndex = 102
        Me.cmdARdoc.TabStop = False
        Me.cmdARdoc.Text = "Anhang für FIBU"
        Me.cmdARdoc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'context_cmdARdoc
        '
        Me.context_cmdARdoc.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdARdoc_vertrag, Me.cmdARdoc_ersetzen, Me.MenuItem1, Me.cmdARdoc_delete})
        '
        'cmdARdoc_vertrag
        '
        Me.cmdARdoc_vertrag.Index = 0
        Me.cmdARdoc_vertrag.Text = "Anhang aus Kaufvertrag"
        '
        'cmdARdoc_ersetzen
        '
        Me.cmdARdoc_ersetzen.Index = 1
        Me.cmdARdoc_ersetzen.Text = "Anhang ersetzen"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "-"
        '
        'cmdARdoc_delete
        '
        Me.cmdARdoc_delete.Index = 3
        Me.cmdARdoc_delete.Text = "Anhang löschen"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance71.Image = CType(resources.GetObject("Appearance44.Image"), Object)
        Me.cmdExit.Appearance = Appearance71
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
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
        Appearance7.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        Me.cmdOK.Appearance = Appearance7
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance6.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        Appearance6.FontData.BoldAsString = "True"
        Me.TabControl.ActiveTabAppearance = Appearance6
        Appearance72.BackColor = System.Drawing.SystemColors.Window
        Appearance72.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance72.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance72.BorderColor = System.Drawing.Color.Transparent
        Appearance72.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance72
        Appearance73.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance73.BackColor2 = System.Drawing.SystemColors.Window
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance73.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance73.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance73
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        AR_DTL_Fill_Panel.Key = "RE"
        AR_DTL_Fill_Panel.TabPage = Me.TabPage1
        AR_DTL_Fill_Panel.Text = "Rechnung"
        UltraTab1.Key = "DR"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Wiederholdruck"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {AR_DTL_Fill_Panel, UltraTab1})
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
        'AR_DTL
        '
        Me.AllowDrop = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblARKaeda)
        Me.Controls.Add(Me.txtARKaeda)
        Me.Controls.Add(Me.lblARKaeuser)
        Me.Controls.Add(Me.txtARKaeuser)
        Me.Controls.Add(Me.lblARKerda)
        Me.Controls.Add(Me.txtARKerda)
        Me.Controls.Add(Me.lblARKeruser)
        Me.Controls.Add(Me.txtARKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "AR_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.chkARKausbuchkz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKlzr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKgfnrpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKstoreid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKbelegnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKarechnungsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKadnr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKvertragsart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKsteuertyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKmwstproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKmwst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKfaellig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKbezahlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKdatbezahlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKoffen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkARKmahnsperre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKmahnstufe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKmahndatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKstoreid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKloek, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.TxtCopies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDrucker, System.ComponentModel.ISupportInitialize).EndInit()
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
