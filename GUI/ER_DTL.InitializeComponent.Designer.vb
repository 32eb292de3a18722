Imports Infragistics.Win.UltraWinTabControl

Partial Class Er_DTL
    Inherits System.Windows.Forms.UserControl

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Er_DTL))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtERfbDatum2 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblERfbuser = New Infragistics.Win.Misc.UltraLabel
        Me.txtERfbUser = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtERfbDatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.cmdER_VERR = New Infragistics.Win.Misc.UltraButton
        Me.context_cmdER = New System.Windows.Forms.ContextMenu
        Me.cmdERdoc_erbuch = New System.Windows.Forms.MenuItem
        Me.cmdERdoc_ersetzen = New System.Windows.Forms.MenuItem
        Me.Trennlinie = New System.Windows.Forms.MenuItem
        Me.cmdERdoc_delete = New System.Windows.Forms.MenuItem
        Me.lblERzahlziel = New Infragistics.Win.Misc.UltraLabel
        Me.txtERzahlziel = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.xxxWcode2 = New Infragistics.Win.Misc.UltraLabel
        Me.xxxWcode1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblERprojektlfd = New Infragistics.Win.Misc.UltraLabel
        Me.txtERprojektlfd = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ChkERbezahlt = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblERbezahlt = New Infragistics.Win.Misc.UltraLabel
        Me.txtERfaellig2 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.LabelReverseCharge = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERverrechnBem = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtERfreivon = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtERfreidat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblERfreivon = New Infragistics.Win.Misc.UltraLabel
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton
        Me.context_cmdADshow = New System.Windows.Forms.ContextMenu
        Me.cmdADshow_replace = New System.Windows.Forms.MenuItem
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERbuchmon = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.txtEReindat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.Er_einbehalte_LST_EREwvnr2 = New Er_einbehalte_LST_EREwvnr
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdWVshow = New Infragistics.Win.Misc.UltraButton
        Me.cmdGEWshow = New Infragistics.Win.Misc.UltraButton
        Me.txtRechnungsermittlung = New Infragistics.Win.Misc.UltraLabel
        Me.txtBankgarantie = New Infragistics.Win.Misc.UltraLabel
        Me.lblBankgarantie = New Infragistics.Win.Misc.UltraLabel
        Me.txtERgewerknr = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtERgewgruppe = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtERbaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblERdatbezahlt = New Infragistics.Win.Misc.UltraLabel
        Me.xxxERzahlbetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.xxxERdatbezahlt = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblERadnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtERadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERwvnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtERwvnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERposnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERrechnungsart = New Infragistics.Win.Misc.UltraLabel
        Me.txtERrechnungsart = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblERerechnungsnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtERerechnungsnr = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblERdatum = New Infragistics.Win.Misc.UltraLabel
        Me.txtERdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblERfaellig = New Infragistics.Win.Misc.UltraLabel
        Me.txtERfaellig = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblERfbuser2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Betrag1MwstSatz = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtERbrutto2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERnetto2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERbrutto2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblERnetto = New Infragistics.Win.Misc.UltraLabel
        Me.lblERnetto2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblERustproz = New Infragistics.Win.Misc.UltraLabel
        Me.txtERbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERustproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERbrutto = New Infragistics.Win.Misc.UltraLabel
        Me.txtERnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Betrag2MwstSatz = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel
        Me.txtER2ust = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtER2bru = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtER2net = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
        Me.txtER1net = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel
        Me.txtER1bru = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtER1ust = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel
        Me.Betrag3MwstSatz = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtERnavs = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel42 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERnetto2VU = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel43 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel44 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERbrutto2VU = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERustprozVU = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel45 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERfbUser2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Betrag2show = New Infragistics.Win.Misc.UltraButton
        Me.Betrag1show = New Infragistics.Win.Misc.UltraButton
        Me.TabPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdDGNRchk = New Infragistics.Win.Misc.UltraButton
        Me.chkERdgnrchk = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.xxxWcode3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lblERzahlbetrag = New Infragistics.Win.Misc.UltraLabel
        Me.txtERzahlbetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERdatbezahlt = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtERskontobetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel41 = New Infragistics.Win.Misc.UltraLabel
        Me.chkERrevCharge = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel40 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel39 = New Infragistics.Win.Misc.UltraLabel
        Me.cmdERLIEFsave = New Infragistics.Win.Misc.UltraButton
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.xxxERprfrist = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.xxxERwcode = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel58 = New Infragistics.Win.Misc.UltraLabel
        Me.LblWVzahlziel = New Infragistics.Win.Misc.UltraLabel
        Me.xxxERzahlziel = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.xxxERustproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.xxxPJNAME = New Infragistics.Win.Misc.UltraLabel
        Me.xxxSUBE1 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.xxxERadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.xxxEReavorlagennr = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.xxxERgewerknr = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.xxxERgewgruppe = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.xxxERbaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblWVskonto1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblERskontotage1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERskontotage1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERskonto1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERskonto1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblEReavorlagennr = New Infragistics.Win.Misc.UltraLabel
        Me.lblERprojektnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtERprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERbaulos = New Infragistics.Win.Misc.UltraLabel
        Me.lblERgewgruppe = New Infragistics.Win.Misc.UltraLabel
        Me.lblERgewerknr = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtERprojektnrSE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.xxxPJNAMESE = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel38 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERliefSE = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.context_ERLIEF = New System.Windows.Forms.ContextMenu
        Me.xxxWcode1SE = New Infragistics.Win.Misc.UltraLabel
        Me.cmdGEWshowSE = New Infragistics.Win.Misc.UltraButton
        Me.xxxWcode2SE = New Infragistics.Win.Misc.UltraLabel
        Me.txtERgewerknrSE = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtERgewgruppeSE = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtERbaulosSE = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel34 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel35 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel37 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel36 = New Infragistics.Win.Misc.UltraLabel
        Me.chkERrevChargeSE = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERbemerkungSE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERerechnungsnrSE = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERdatumSE = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel
        Me.txtER2ustSE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtER2bruSE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtER2netSE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel
        Me.txtER1netSE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel
        Me.txtER1bruSE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtER1ustSE = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel33 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtERskUst = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERskBrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERskNetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERrlUst = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERrlnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERhrBrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERrlBrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERrrBrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERgeprueft = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtERgeprueftam = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtERrevCharge = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtERust2VU = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERbrutto7 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERnetto7 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERust7 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERprfrist = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.xxxSkontobasis = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtERbrutto6 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERnetto6 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERust6 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERstoreid2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERgfnrpos2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERgfnummer2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERbrutto5 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERbrutto5 = New Infragistics.Win.Misc.UltraLabel
        Me.lblERnetto5 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERnetto5 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERust5 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERust5 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERnetto4 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERbrutto4 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERust4 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERstoreid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERgfnrpos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.txtEReavorlagennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtERnetto3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERbrutto3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtERust3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERust = New Infragistics.Win.Misc.UltraLabel
        Me.txtERust = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERust2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERust2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERloek = New Infragistics.Win.Misc.UltraLabel
        Me.txtERloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblERrueckbehalt = New Infragistics.Win.Misc.UltraLabel
        Me.txtERrueckbehalt = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERverrechnbetr = New Infragistics.Win.Misc.UltraLabel
        Me.txtERverrechnbetr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERverrechnwv = New Infragistics.Win.Misc.UltraLabel
        Me.txtERverrechnwv = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERfbDatum2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblERskontotage2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERskontotage2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERskonto2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtERskonto2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblERaeda = New Infragistics.Win.Misc.UltraLabel
        Me.lblERaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.lblERerda = New Infragistics.Win.Misc.UltraLabel
        Me.lblEReruser = New Infragistics.Win.Misc.UltraLabel
        Me.txtERaeda = New Infragistics.Win.Misc.UltraLabel
        Me.txtERaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.txtERerda = New Infragistics.Win.Misc.UltraLabel
        Me.txtEReruser = New Infragistics.Win.Misc.UltraLabel
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblCHKweitere = New Infragistics.Win.Misc.UltraLabel
        Me.CHKweitere = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdZFdoc = New Infragistics.Win.Misc.UltraButton
        Me.context_cmdZF = New System.Windows.Forms.ContextMenu
        Me.cmdZFdoc_print = New System.Windows.Forms.MenuItem
        Me.cmdZFdoc_ersetzen = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.cmdZFdoc_löschen = New System.Windows.Forms.MenuItem
        Me.cmdERdoc = New Infragistics.Win.Misc.UltraButton
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.cmdOKSE = New Infragistics.Win.Misc.UltraButton
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.TabPage1.SuspendLayout()
        CType(Me.txtERfbDatum2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERfbUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERfbDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERzahlziel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERprojektlfd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkERbezahlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERfaellig2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERverrechnBem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERfreivon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERfreidat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERbuchmon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEReindat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERgewerknr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERgewgruppe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERzahlbetrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERdatbezahlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERwvnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERposnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERrechnungsart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERerechnungsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERfaellig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Betrag1MwstSatz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Betrag1MwstSatz.SuspendLayout()
        CType(Me.txtERbrutto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERnetto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERustproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Betrag2MwstSatz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Betrag2MwstSatz.SuspendLayout()
        CType(Me.txtER2ust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtER2bru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtER2net, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtER1net, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtER1bru, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtER1ust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Betrag3MwstSatz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Betrag3MwstSatz.SuspendLayout()
        CType(Me.txtERnavs, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERnetto2VU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERbrutto2VU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERustprozVU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERfbUser2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.chkERdgnrchk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERzahlbetrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERdatbezahlt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.txtERskontobetrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkERrevCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERprfrist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERwcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERzahlziel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERustproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxEReavorlagennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERgewerknr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERgewgruppe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERskontotage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERskonto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.txtERprojektnrSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERliefSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERgewerknrSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERgewgruppeSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERbaulosSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkERrevChargeSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERbemerkungSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERerechnungsnrSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERdatumSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.txtER2ustSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtER2bruSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtER2netSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtER1netSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtER1bruSE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtER1ustSE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtERskUst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERskBrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERskNetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERrlUst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERrlnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERhrBrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERrlBrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERrrBrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERgeprueft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERgeprueftam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERrevCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERust2VU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERbrutto7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERnetto7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERust7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERprfrist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxSkontobasis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERbrutto6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERnetto6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERust6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERstoreid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERgfnrpos2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERgfnummer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERbrutto5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERnetto5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERust5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERnetto4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERbrutto4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERust4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERstoreid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERgfnrpos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEReavorlagennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERnetto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERbrutto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERust3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERust2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERrueckbehalt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERverrechnbetr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERverrechnwv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERskontotage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtERskonto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.CHKweitere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtERfbDatum2)
        Me.TabPage1.Controls.Add(Me.lblERfbuser)
        Me.TabPage1.Controls.Add(Me.txtERfbUser)
        Me.TabPage1.Controls.Add(Me.txtERfbDatum)
        Me.TabPage1.Controls.Add(Me.cmdER_VERR)
        Me.TabPage1.Controls.Add(Me.lblERzahlziel)
        Me.TabPage1.Controls.Add(Me.txtERzahlziel)
        Me.TabPage1.Controls.Add(Me.xxxWcode2)
        Me.TabPage1.Controls.Add(Me.xxxWcode1)
        Me.TabPage1.Controls.Add(Me.lblERprojektlfd)
        Me.TabPage1.Controls.Add(Me.txtERprojektlfd)
        Me.TabPage1.Controls.Add(Me.ChkERbezahlt)
        Me.TabPage1.Controls.Add(Me.lblERbezahlt)
        Me.TabPage1.Controls.Add(Me.txtERfaellig2)
        Me.TabPage1.Controls.Add(Me.LabelReverseCharge)
        Me.TabPage1.Controls.Add(Me.UltraLabel14)
        Me.TabPage1.Controls.Add(Me.txtERverrechnBem)
        Me.TabPage1.Controls.Add(Me.txtERfreivon)
        Me.TabPage1.Controls.Add(Me.txtERfreidat)
        Me.TabPage1.Controls.Add(Me.lblERfreivon)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.UltraLabel12)
        Me.TabPage1.Controls.Add(Me.txtERbuchmon)
        Me.TabPage1.Controls.Add(Me.UltraLabel11)
        Me.TabPage1.Controls.Add(Me.txtEReindat)
        Me.TabPage1.Controls.Add(Me.UltraLabel10)
        Me.TabPage1.Controls.Add(Me.Er_einbehalte_LST_EREwvnr2)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.cmdWVshow)
        Me.TabPage1.Controls.Add(Me.cmdGEWshow)
        Me.TabPage1.Controls.Add(Me.txtRechnungsermittlung)
        Me.TabPage1.Controls.Add(Me.txtBankgarantie)
        Me.TabPage1.Controls.Add(Me.lblBankgarantie)
        Me.TabPage1.Controls.Add(Me.txtERgewerknr)
        Me.TabPage1.Controls.Add(Me.txtERgewgruppe)
        Me.TabPage1.Controls.Add(Me.txtERbaulos)
        Me.TabPage1.Controls.Add(Me.UltraLabel7)
        Me.TabPage1.Controls.Add(Me.UltraLabel8)
        Me.TabPage1.Controls.Add(Me.UltraLabel9)
        Me.TabPage1.Controls.Add(Me.txtSUBE1)
        Me.TabPage1.Controls.Add(Me.lblERdatbezahlt)
        Me.TabPage1.Controls.Add(Me.xxxERzahlbetrag)
        Me.TabPage1.Controls.Add(Me.xxxERdatbezahlt)
        Me.TabPage1.Controls.Add(Me.lblERadnr)
        Me.TabPage1.Controls.Add(Me.txtERadnr)
        Me.TabPage1.Controls.Add(Me.lblERwvnr)
        Me.TabPage1.Controls.Add(Me.txtERwvnr)
        Me.TabPage1.Controls.Add(Me.txtERposnr)
        Me.TabPage1.Controls.Add(Me.lblERrechnungsart)
        Me.TabPage1.Controls.Add(Me.txtERrechnungsart)
        Me.TabPage1.Controls.Add(Me.lblERerechnungsnr)
        Me.TabPage1.Controls.Add(Me.txtERerechnungsnr)
        Me.TabPage1.Controls.Add(Me.lblERdatum)
        Me.TabPage1.Controls.Add(Me.txtERdatum)
        Me.TabPage1.Controls.Add(Me.lblERfaellig)
        Me.TabPage1.Controls.Add(Me.txtERfaellig)
        Me.TabPage1.Controls.Add(Me.lblERfbuser2)
        Me.TabPage1.Controls.Add(Me.txtERbemerkung)
        Me.TabPage1.Controls.Add(Me.Betrag1MwstSatz)
        Me.TabPage1.Controls.Add(Me.Betrag2MwstSatz)
        Me.TabPage1.Controls.Add(Me.Betrag3MwstSatz)
        Me.TabPage1.Controls.Add(Me.txtERfbUser2)
        Me.TabPage1.Controls.Add(Me.Betrag2show)
        Me.TabPage1.Controls.Add(Me.Betrag1show)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 564)
        '
        'txtERfbDatum2
        '
        Me.txtERfbDatum2.AutoSize = False
        Me.txtERfbDatum2.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtERfbDatum2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERfbDatum2.Location = New System.Drawing.Point(424, 416)
        Me.txtERfbDatum2.MaskInput = "{date}"
        Me.txtERfbDatum2.Name = "txtERfbDatum2"
        Me.txtERfbDatum2.Size = New System.Drawing.Size(95, 20)
        Me.txtERfbDatum2.TabIndex = 13
        Me.txtERfbDatum2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtERfbDatum2.Value = Nothing
        '
        'lblERfbuser
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblERfbuser.Appearance = Appearance1
        Me.lblERfbuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERfbuser.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERfbuser.Location = New System.Drawing.Point(9, 440)
        Me.lblERfbuser.Name = "lblERfbuser"
        Me.lblERfbuser.Size = New System.Drawing.Size(160, 20)
        Me.lblERfbuser.TabIndex = 156
        Me.lblERfbuser.Text = "Freigabe FIBU von / am"
        '
        'txtERfbUser
        '
        Me.txtERfbUser.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtERfbUser.ButtonsRight.Add(EditorButton1)
        Me.txtERfbUser.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERfbUser.Location = New System.Drawing.Point(176, 440)
        Me.txtERfbUser.MaxLength = 25
        Me.txtERfbUser.Name = "txtERfbUser"
        Me.txtERfbUser.Size = New System.Drawing.Size(222, 20)
        Me.txtERfbUser.TabIndex = 14
        '
        'txtERfbDatum
        '
        Me.txtERfbDatum.AutoSize = False
        Me.txtERfbDatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtERfbDatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERfbDatum.Location = New System.Drawing.Point(424, 440)
        Me.txtERfbDatum.MaskInput = "{date}"
        Me.txtERfbDatum.Name = "txtERfbDatum"
        Me.txtERfbDatum.Size = New System.Drawing.Size(95, 20)
        Me.txtERfbDatum.TabIndex = 15
        Me.txtERfbDatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtERfbDatum.Value = Nothing
        '
        'cmdER_VERR
        '
        Me.cmdER_VERR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.Image = resources.GetObject("Appearance2.Image")
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Me.cmdER_VERR.Appearance = Appearance3
        Me.cmdER_VERR.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.cmdER_VERR.ContextMenu = Me.context_cmdER
        Me.cmdER_VERR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdER_VERR.ImageSize = New System.Drawing.Size(24, 24)
        Me.cmdER_VERR.Location = New System.Drawing.Point(665, 518)
        Me.cmdER_VERR.Name = "cmdER_VERR"
        Me.cmdER_VERR.Size = New System.Drawing.Size(40, 40)
        Me.cmdER_VERR.TabIndex = 18
        Me.cmdER_VERR.TabStop = False
        Me.cmdER_VERR.Tag = ""
        Me.cmdER_VERR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'context_cmdER
        '
        Me.context_cmdER.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdERdoc_erbuch, Me.cmdERdoc_ersetzen, Me.Trennlinie, Me.cmdERdoc_delete})
        '
        'cmdERdoc_erbuch
        '
        Me.cmdERdoc_erbuch.Index = 0
        Me.cmdERdoc_erbuch.Text = "Rechnung importieren (ER-Buch)"
        Me.cmdERdoc_erbuch.Visible = False
        '
        'cmdERdoc_ersetzen
        '
        Me.cmdERdoc_ersetzen.Index = 1
        Me.cmdERdoc_ersetzen.Text = "Rechnung neu zuordnen"
        '
        'Trennlinie
        '
        Me.Trennlinie.Index = 2
        Me.Trennlinie.Text = "-"
        '
        'cmdERdoc_delete
        '
        Me.cmdERdoc_delete.Index = 3
        Me.cmdERdoc_delete.Text = "Rechnungsdokument löschen"
        '
        'lblERzahlziel
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblERzahlziel.Appearance = Appearance2
        Me.lblERzahlziel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERzahlziel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERzahlziel.Location = New System.Drawing.Point(460, 467)
        Me.lblERzahlziel.Name = "lblERzahlziel"
        Me.lblERzahlziel.Size = New System.Drawing.Size(34, 20)
        Me.lblERzahlziel.TabIndex = 151
        Me.lblERzahlziel.Text = "Tage"
        '
        'txtERzahlziel
        '
        Me.txtERzahlziel.AutoSize = False
        Me.txtERzahlziel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERzahlziel.Location = New System.Drawing.Point(424, 467)
        Me.txtERzahlziel.MaskInput = "nnn"
        Me.txtERzahlziel.Name = "txtERzahlziel"
        Me.txtERzahlziel.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERzahlziel.Size = New System.Drawing.Size(31, 20)
        Me.txtERzahlziel.TabIndex = 19
        Me.txtERzahlziel.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'xxxWcode2
        '
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        Me.xxxWcode2.Appearance = Appearance4
        Me.xxxWcode2.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxWcode2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxWcode2.Location = New System.Drawing.Point(137, 361)
        Me.xxxWcode2.Name = "xxxWcode2"
        Me.xxxWcode2.Size = New System.Drawing.Size(32, 20)
        Me.xxxWcode2.TabIndex = 138
        '
        'xxxWcode1
        '
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.xxxWcode1.Appearance = Appearance5
        Me.xxxWcode1.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxWcode1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxWcode1.Location = New System.Drawing.Point(137, 337)
        Me.xxxWcode1.Name = "xxxWcode1"
        Me.xxxWcode1.Size = New System.Drawing.Size(32, 20)
        Me.xxxWcode1.TabIndex = 137
        '
        'lblERprojektlfd
        '
        Appearance6.TextHAlignAsString = "Right"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblERprojektlfd.Appearance = Appearance6
        Me.lblERprojektlfd.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERprojektlfd.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERprojektlfd.Location = New System.Drawing.Point(585, 127)
        Me.lblERprojektlfd.Name = "lblERprojektlfd"
        Me.lblERprojektlfd.Size = New System.Drawing.Size(50, 20)
        Me.lblERprojektlfd.TabIndex = 145
        Me.lblERprojektlfd.Text = "intern"
        '
        'txtERprojektlfd
        '
        Me.txtERprojektlfd.AutoSize = False
        Me.txtERprojektlfd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERprojektlfd.FormatString = ""
        Me.txtERprojektlfd.Location = New System.Drawing.Point(641, 127)
        Me.txtERprojektlfd.MaskInput = "nnnnnnn"
        Me.txtERprojektlfd.MinValue = 0
        Me.txtERprojektlfd.Name = "txtERprojektlfd"
        Me.txtERprojektlfd.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtERprojektlfd.Size = New System.Drawing.Size(64, 20)
        Me.txtERprojektlfd.TabIndex = 2
        Me.txtERprojektlfd.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'ChkERbezahlt
        '
        Me.ChkERbezahlt.BackColor = System.Drawing.Color.Transparent
        Me.ChkERbezahlt.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkERbezahlt.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.ChkERbezahlt.Location = New System.Drawing.Point(505, 491)
        Me.ChkERbezahlt.Name = "ChkERbezahlt"
        Me.ChkERbezahlt.Size = New System.Drawing.Size(29, 20)
        Me.ChkERbezahlt.TabIndex = 143
        Me.ChkERbezahlt.TabStop = False
        '
        'lblERbezahlt
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblERbezahlt.Appearance = Appearance7
        Me.lblERbezahlt.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERbezahlt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERbezahlt.Location = New System.Drawing.Point(424, 491)
        Me.lblERbezahlt.Name = "lblERbezahlt"
        Me.lblERbezahlt.Size = New System.Drawing.Size(61, 20)
        Me.lblERbezahlt.TabIndex = 142
        Me.lblERbezahlt.Text = "bezahlt"
        '
        'txtERfaellig2
        '
        Me.txtERfaellig2.AutoSize = False
        Me.txtERfaellig2.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtERfaellig2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERfaellig2.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.txtERfaellig2.Location = New System.Drawing.Point(176, 467)
        Me.txtERfaellig2.MaskInput = "{date}"
        Me.txtERfaellig2.Name = "txtERfaellig2"
        Me.txtERfaellig2.Size = New System.Drawing.Size(81, 20)
        Me.txtERfaellig2.TabIndex = 17
        Me.txtERfaellig2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtERfaellig2.Value = Nothing
        '
        'LabelReverseCharge
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.LabelReverseCharge.Appearance = Appearance36
        Me.LabelReverseCharge.BackColorInternal = System.Drawing.Color.Transparent
        Me.LabelReverseCharge.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelReverseCharge.Location = New System.Drawing.Point(631, 333)
        Me.LabelReverseCharge.Name = "LabelReverseCharge"
        Me.LabelReverseCharge.Size = New System.Drawing.Size(70, 46)
        Me.LabelReverseCharge.TabIndex = 141
        Me.LabelReverseCharge.Text = "Reverse-Charge Verfahren"
        Me.LabelReverseCharge.Visible = False
        '
        'UltraLabel14
        '
        Appearance37.TextVAlignAsString = "Top"
        Me.UltraLabel14.Appearance = Appearance37
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel14.Location = New System.Drawing.Point(9, 518)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(160, 40)
        Me.UltraLabel14.TabIndex = 139
        Me.UltraLabel14.Text = "Bemerkungen / Weiterverrechnung"
        '
        'txtERverrechnBem
        '
        Me.txtERverrechnBem.AcceptsReturn = True
        Me.txtERverrechnBem.AcceptsTab = True
        Me.txtERverrechnBem.AlwaysInEditMode = True
        Me.txtERverrechnBem.AutoSize = False
        Me.txtERverrechnBem.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtERverrechnBem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtERverrechnBem.Location = New System.Drawing.Point(424, 518)
        Me.txtERverrechnBem.Multiline = True
        Me.txtERverrechnBem.Name = "txtERverrechnBem"
        Me.txtERverrechnBem.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtERverrechnBem.ShowOverflowIndicator = True
        Me.txtERverrechnBem.Size = New System.Drawing.Size(235, 40)
        Me.txtERverrechnBem.TabIndex = 17
        '
        'txtERfreivon
        '
        Me.txtERfreivon.AutoSize = False
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
