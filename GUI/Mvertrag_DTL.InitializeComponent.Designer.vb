Partial Class Mvertrag_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance(401974407)
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem4 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem11 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem12 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem13 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem14 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem15 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mvertrag_DTL))
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblMVKbenber = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKbenber = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cmdADshow4 = New Infragistics.Win.Misc.UltraButton
        Me.txtSUBE4 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKadnr4 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblMVKindexanp2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKtopstatus = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKlaufzeit = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKbemerkungen = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKkuendigung2 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKkuendigung1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKkuendigung = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVKende = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKbeginn = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.cmdADshow3 = New Infragistics.Win.Misc.UltraButton
        Me.txtSUBE3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKadnr3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.cmdADshow2 = New Infragistics.Win.Misc.UltraButton
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton
        Me.txtSUBE2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblMVKvertragsnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblMVKadnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVKadnr2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblMVKdatum = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.TabPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lb2MVKstrom = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKstrom = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblMVKstrom = New Infragistics.Win.Misc.UltraLabel
        Me.lblMVKintervall = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKintervall = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKkonto = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lb2MVKvertkost = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKvertkost = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblMVKvertkost = New Infragistics.Win.Misc.UltraLabel
        Me.lblMVKzahlref = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKzahlref = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblMVKhonorar2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKhonorar = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblMVKhonorar1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKkautionBei = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblMVKkaution = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKindexanp0 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtMVKvpiwert = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKbkabgerechnet = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKmietfaelligkeit = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKvpidatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKvpitoleranz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVKvpi = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.context_Code = New System.Windows.Forms.ContextMenu
        Me.cmd_CODE = New System.Windows.Forms.MenuItem
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKkautionart = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtMVKkaution = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblPJbank = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKbank = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMVKbankkonto = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKbankIBAN = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMVKbankbic = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblMieter = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKkautionlfz = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtMVKanderkonto = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cmdDel3 = New Infragistics.Win.Misc.UltraButton
        Me.cmdDel2 = New Infragistics.Win.Misc.UltraButton
        Me.cmdDel1 = New Infragistics.Win.Misc.UltraButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtMVKmm3k = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMVKmm3b = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKmm3p = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVKmm3bd = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtMVKmm3vd = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtMVKmm2k = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMVKmm2b = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKmm2p = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVKmm2bd = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtMVKmm2vd = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKmm1k = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKmm1b = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKmm1p = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKmm1bd = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKmm1vd = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtMVKindexanp2 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKindexanp1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtMVKgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVKgfnrpos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMVKstatus = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMVKprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblMVKloek = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblMVKaeda = New Infragistics.Win.Misc.UltraLabel
        Me.lblMVKaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.lblMVKerda = New Infragistics.Win.Misc.UltraLabel
        Me.lblMVKeruser = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKaeda = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKerda = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKeruser = New Infragistics.Win.Misc.UltraLabel
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdWVcreate = New Infragistics.Win.Misc.UltraButton
        Me.cmdVertragEdit = New Infragistics.Win.Misc.UltraButton
        Me.context_cmdVertragEdit = New System.Windows.Forms.ContextMenu
        Me.cmdVertragUpdate = New System.Windows.Forms.MenuItem
        Me.cmdVertragNeu = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.cmdVertragReplace = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.cmdVertragDelete = New System.Windows.Forms.MenuItem
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Mvertrag_top_LST_MVTvertragsnr1 = New GUI.Mvertrag_top_LST_MVTvertragsnr
        Me.Mvertrag_ad_LST2 = New GUI.Mvertrag_ad_LST
        Me.Mvertrag_VS_LST_MVVvertragsnr2 = New GUI.Mvertrag_VS_LST_MVVvertragsnr
        Me.Mvertrag_IDX_LST_MVIvertragsnr2 = New GUI.Mvertrag_IDX_LST_MVIvertragsnr
        Me.Dokument_Anhänge = New GUI.Dokument_Anhänge
        Me.TabPage1.SuspendLayout()
        CType(Me.txtMVKbenber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKadnr4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKtopstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKlaufzeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKbemerkungen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKkuendigung2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKkuendigung1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKkuendigung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKende, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKbeginn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKadnr3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKadnr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.txtMVKstrom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKintervall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKvertkost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKzahlref, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKhonorar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKkautionBei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKindexanp0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKvpiwert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKbkabgerechnet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmietfaelligkeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKvpidatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKvpitoleranz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKvpi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKkautionart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKkaution, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKbank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKbankkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKbankIBAN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKbankbic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKkautionlfz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKanderkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.txtMVKmm3k, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmm3b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmm3p, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmm3bd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmm3vd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmm2k, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmm2b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmm2p, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmm2bd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmm2vd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmm1k, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmm1b, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmm1p, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmm1bd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKmm1vd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.txtMVKindexanp2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKindexanp1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKgfnrpos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.lblMVKbenber)
        Me.TabPage1.Controls.Add(Me.txtMVKbenber)
        Me.TabPage1.Controls.Add(Me.cmdADshow4)
        Me.TabPage1.Controls.Add(Me.txtSUBE4)
        Me.TabPage1.Controls.Add(Me.txtMVKadnr4)
        Me.TabPage1.Controls.Add(Me.lblMVKindexanp2)
        Me.TabPage1.Controls.Add(Me.txtMVKtopstatus)
        Me.TabPage1.Controls.Add(Me.UltraLabel22)
        Me.TabPage1.Controls.Add(Me.UltraLabel21)
        Me.TabPage1.Controls.Add(Me.UltraLabel15)
        Me.TabPage1.Controls.Add(Me.txtMVKlaufzeit)
        Me.TabPage1.Controls.Add(Me.Mvertrag_top_LST_MVTvertragsnr1)
        Me.TabPage1.Controls.Add(Me.UltraLabel12)
        Me.TabPage1.Controls.Add(Me.txtMVKbemerkungen)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.UltraLabel18)
        Me.TabPage1.Controls.Add(Me.UltraLabel5)
        Me.TabPage1.Controls.Add(Me.UltraLabel11)
        Me.TabPage1.Controls.Add(Me.txtMVKkuendigung2)
        Me.TabPage1.Controls.Add(Me.UltraLabel10)
        Me.TabPage1.Controls.Add(Me.txtMVKkuendigung1)
        Me.TabPage1.Controls.Add(Me.UltraLabel9)
        Me.TabPage1.Controls.Add(Me.txtMVKkuendigung)
        Me.TabPage1.Controls.Add(Me.txtMVKende)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtMVKbeginn)
        Me.TabPage1.Controls.Add(Me.cmdADshow3)
        Me.TabPage1.Controls.Add(Me.txtSUBE3)
        Me.TabPage1.Controls.Add(Me.UltraLabel14)
        Me.TabPage1.Controls.Add(Me.txtMVKadnr3)
        Me.TabPage1.Controls.Add(Me.cmdADshow2)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.txtSUBE2)
        Me.TabPage1.Controls.Add(Me.txtSUBE1)
        Me.TabPage1.Controls.Add(Me.lblMVKvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtMVKvertragsnr)
        Me.TabPage1.Controls.Add(Me.lblMVKadnr)
        Me.TabPage1.Controls.Add(Me.txtMVKadnr)
        Me.TabPage1.Controls.Add(Me.txtMVKadnr2)
        Me.TabPage1.Controls.Add(Me.lblMVKdatum)
        Me.TabPage1.Controls.Add(Me.txtMVKdatum)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'lblMVKbenber
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMVKbenber.Appearance = Appearance1
        Me.lblMVKbenber.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKbenber.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKbenber.Location = New System.Drawing.Point(292, 16)
        Me.lblMVKbenber.Name = "lblMVKbenber"
        Me.lblMVKbenber.Size = New System.Drawing.Size(27, 20)
        Me.lblMVKbenber.TabIndex = 302
        Me.lblMVKbenber.Text = "Art"
        Me.lblMVKbenber.Visible = False
        '
        'txtMVKbenber
        '
        Me.txtMVKbenber.Appearances.Add(Appearance2)
        Me.txtMVKbenber.AutoSize = False
        Me.txtMVKbenber.DisplayMember = ""
        Me.txtMVKbenber.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKbenber.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtMVKbenber.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "0"
        ValueListItem1.DisplayText = "Mietvertrag"
        ValueListItem2.DataValue = "1"
        ValueListItem2.DisplayText = "Benützungsberechtigung"
        Me.txtMVKbenber.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.txtMVKbenber.LimitToList = True
        Me.txtMVKbenber.Location = New System.Drawing.Point(319, 16)
        Me.txtMVKbenber.MaxLength = 3
        Me.txtMVKbenber.Name = "txtMVKbenber"
        Me.txtMVKbenber.Size = New System.Drawing.Size(160, 20)
        Me.txtMVKbenber.TabIndex = 300
        Me.txtMVKbenber.TabStop = False
        Me.txtMVKbenber.ValueMember = "Ausgabe"
        Me.txtMVKbenber.Visible = False
        '
        'cmdADshow4
        '
        Me.cmdADshow4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdADshow4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow4.Location = New System.Drawing.Point(111, 119)
        Me.cmdADshow4.Name = "cmdADshow4"
        Me.cmdADshow4.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow4.TabIndex = 287
        Me.cmdADshow4.TabStop = False
        Me.cmdADshow4.Text = "anzeigen"
        Me.cmdADshow4.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBE4
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.txtSUBE4.Appearance = Appearance3
        Me.txtSUBE4.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE4.Location = New System.Drawing.Point(292, 119)
        Me.txtSUBE4.Name = "txtSUBE4"
        Me.txtSUBE4.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE4.TabIndex = 286
        Me.txtSUBE4.UseMnemonic = False
        '
        'txtMVKadnr4
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Me.txtMVKadnr4.Appearance = Appearance4
        Me.txtMVKadnr4.AutoSize = False
        Me.txtMVKadnr4.BackColor = System.Drawing.Color.White
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtMVKadnr4.ButtonsRight.Add(EditorButton1)
        Me.txtMVKadnr4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKadnr4.Location = New System.Drawing.Point(176, 119)
        Me.txtMVKadnr4.MaskInput = "nnnnnn"
        Me.txtMVKadnr4.Name = "txtMVKadnr4"
        Me.txtMVKadnr4.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKadnr4.Size = New System.Drawing.Size(66, 20)
        Me.txtMVKadnr4.TabIndex = 3
        Me.txtMVKadnr4.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblMVKindexanp2
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMVKindexanp2.Appearance = Appearance5
        Me.lblMVKindexanp2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKindexanp2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKindexanp2.Location = New System.Drawing.Point(9, 250)
        Me.lblMVKindexanp2.Name = "lblMVKindexanp2"
        Me.lblMVKindexanp2.Size = New System.Drawing.Size(160, 20)
        Me.lblMVKindexanp2.TabIndex = 284
        Me.lblMVKindexanp2.Visible = False
        '
        'txtMVKtopstatus
        '
        Me.txtMVKtopstatus.AutoSize = False
        Me.txtMVKtopstatus.DisplayMember = ""
        Me.txtMVKtopstatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKtopstatus.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtMVKtopstatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem3.DataValue = "0"
        ValueListItem3.DisplayText = "aktiv"
        ValueListItem4.DataValue = "1"
        ValueListItem4.DisplayText = "beendet"
        Me.txtMVKtopstatus.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4})
        Me.txtMVKtopstatus.LimitToList = True
        Me.txtMVKtopstatus.Location = New System.Drawing.Point(607, 16)
        Me.txtMVKtopstatus.MaxLength = 3
        Me.txtMVKtopstatus.Name = "txtMVKtopstatus"
        Me.txtMVKtopstatus.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKtopstatus.TabIndex = 267
        Me.txtMVKtopstatus.TabStop = False
        Me.txtMVKtopstatus.ValueMember = "Ausgabe"
        '
        'UltraLabel22
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance6
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel22.Location = New System.Drawing.Point(511, 16)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(92, 20)
        Me.UltraLabel22.TabIndex = 266
        Me.UltraLabel22.Text = "Status"
        '
        'UltraLabel21
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance7
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(292, 175)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(77, 20)
        Me.UltraLabel21.TabIndex = 265
        Me.UltraLabel21.Text = "Laufzeit"
        '
        'UltraLabel15
        '
        Appearance8.TextHAlignAsString = "Right"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance8
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(429, 175)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(50, 20)
        Me.UltraLabel15.TabIndex = 6
        Me.UltraLabel15.Text = "Jahre"
        '
        'txtMVKlaufzeit
        '
        Me.txtMVKlaufzeit.AutoSize = False
        Me.txtMVKlaufzeit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKlaufzeit.Location = New System.Drawing.Point(390, 175)
        Me.txtMVKlaufzeit.MaskInput = "nn"
        Me.txtMVKlaufzeit.Name = "txtMVKlaufzeit"
        Me.txtMVKlaufzeit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKlaufzeit.Size = New System.Drawing.Size(35, 20)
        Me.txtMVKlaufzeit.TabIndex = 6
        Me.txtMVKlaufzeit.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel12
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance9
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(9, 365)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel12.TabIndex = 261
        Me.UltraLabel12.Text = "Bemerkungen"
        '
        'txtMVKbemerkungen
        '
        Me.txtMVKbemerkungen.AcceptsReturn = True
        Me.txtMVKbemerkungen.AcceptsTab = True
        Me.txtMVKbemerkungen.AlwaysInEditMode = True
        Me.txtMVKbemerkungen.AutoSize = False
        Me.txtMVKbemerkungen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKbemerkungen.Location = New System.Drawing.Point(176, 365)
        Me.txtMVKbemerkungen.Multiline = True
        Me.txtMVKbemerkungen.Name = "txtMVKbemerkungen"
        Me.txtMVKbemerkungen.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMVKbemerkungen.ShowOverflowIndicator = True
        Me.txtMVKbemerkungen.Size = New System.Drawing.Size(520, 42)
        Me.txtMVKbemerkungen.TabIndex = 11
        '
        'UltraLabel3
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance10
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 229)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 259
        Me.UltraLabel3.Text = "Einheiten / Betriebskosten"
        '
        'UltraLabel18
        '
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance11
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel18.Location = New System.Drawing.Point(215, 201)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(50, 20)
        Me.UltraLabel18.TabIndex = 8
        Me.UltraLabel18.Text = "Monate"
        '
        'UltraLabel5
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance12
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(511, 175)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(47, 20)
        Me.UltraLabel5.TabIndex = 242
        Me.UltraLabel5.Text = "Ende"
        '
        'UltraLabel11
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance13
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(511, 201)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(92, 20)
        Me.UltraLabel11.TabIndex = 226
        Me.UltraLabel11.Text = "gekündigt zum"
        '
        'txtMVKkuendigung2
        '
        Me.txtMVKkuendigung2.AutoSize = False
        Me.txtMVKkuendigung2.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKkuendigung2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKkuendigung2.Location = New System.Drawing.Point(607, 201)
        Me.txtMVKkuendigung2.MaskInput = "{date}"
        Me.txtMVKkuendigung2.Name = "txtMVKkuendigung2"
        Me.txtMVKkuendigung2.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKkuendigung2.TabIndex = 10
        Me.txtMVKkuendigung2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKkuendigung2.Value = Nothing
        '
        'UltraLabel10
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance14
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(292, 201)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(94, 20)
        Me.UltraLabel10.TabIndex = 224
        Me.UltraLabel10.Text = "frühestens zum"
        '
        'txtMVKkuendigung1
        '
        Me.txtMVKkuendigung1.AutoSize = False
        Me.txtMVKkuendigung1.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKkuendigung1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKkuendigung1.Location = New System.Drawing.Point(390, 201)
        Me.txtMVKkuendigung1.MaskInput = "{date}"
        Me.txtMVKkuendigung1.Name = "txtMVKkuendigung1"
        Me.txtMVKkuendigung1.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKkuendigung1.TabIndex = 9
        Me.txtMVKkuendigung1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKkuendigung1.Value = Nothing
        '
        'UltraLabel9
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance15
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(9, 201)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel9.TabIndex = 221
        Me.UltraLabel9.Text = "Kündigungsfrist"
        '
        'txtMVKkuendigung
        '
        Me.txtMVKkuendigung.AutoSize = False
        Me.txtMVKkuendigung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKkuendigung.Location = New System.Drawing.Point(176, 201)
        Me.txtMVKkuendigung.MaskInput = "nnn"
        Me.txtMVKkuendigung.MaxValue = 999
        Me.txtMVKkuendigung.Name = "txtMVKkuendigung"
        Me.txtMVKkuendigung.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKkuendigung.Size = New System.Drawing.Size(35, 20)
        Me.txtMVKkuendigung.TabIndex = 8
        Me.txtMVKkuendigung.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVKende
        '
        Me.txtMVKende.AutoSize = False
        Me.txtMVKende.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKende.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKende.Location = New System.Drawing.Point(607, 175)
        Me.txtMVKende.MaskInput = "{date}"
        Me.txtMVKende.Name = "txtMVKende"
        Me.txtMVKende.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKende.TabIndex = 7
        Me.txtMVKende.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKende.Value = Nothing
        '
        'UltraLabel1
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance16
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 175)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 214
        Me.UltraLabel1.Text = "Mietverhältnis Beginn"
        '
        'txtMVKbeginn
        '
        Me.txtMVKbeginn.AutoSize = False
        Me.txtMVKbeginn.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKbeginn.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKbeginn.Location = New System.Drawing.Point(176, 175)
        Me.txtMVKbeginn.MaskInput = "{date}"
        Me.txtMVKbeginn.Name = "txtMVKbeginn"
        Me.txtMVKbeginn.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKbeginn.TabIndex = 5
        Me.txtMVKbeginn.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKbeginn.Value = Nothing
        '
        'cmdADshow3
        '
        Me.cmdADshow3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdADshow3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow3.Location = New System.Drawing.Point(111, 97)
        Me.cmdADshow3.Name = "cmdADshow3"
        Me.cmdADshow3.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow3.TabIndex = 212
        Me.cmdADshow3.TabStop = False
        Me.cmdADshow3.Text = "anzeigen"
        Me.cmdADshow3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBE3
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.txtSUBE3.Appearance = Appearance17
        Me.txtSUBE3.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE3.Location = New System.Drawing.Point(292, 97)
        Me.txtSUBE3.Name = "txtSUBE3"
        Me.txtSUBE3.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE3.TabIndex = 211
        Me.txtSUBE3.UseMnemonic = False
        '
        'UltraLabel14
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance18
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel14.Location = New System.Drawing.Point(9, 97)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel14.TabIndex = 210
        Me.UltraLabel14.Text = "Vermieter"
        '
        'txtMVKadnr3
        '
        Appearance19.BackColor = System.Drawing.Color.White
        Me.txtMVKadnr3.Appearance = Appearance19
        Me.txtMVKadnr3.AutoSize = False
        Me.txtMVKadnr3.BackColor = System.Drawing.Color.White
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtMVKadnr3.ButtonsRight.Add(EditorButton2)
        Me.txtMVKadnr3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKadnr3.Location = New System.Drawing.Point(176, 97)
        Me.txtMVKadnr3.MaskInput = "nnnnnn"
        Me.txtMVKadnr3.Name = "txtMVKadnr3"
        Me.txtMVKadnr3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKadnr3.Size = New System.Drawing.Size(66, 20)
        Me.txtMVKadnr3.TabIndex = 2
        Me.txtMVKadnr3.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'cmdADshow2
        '
        Me.cmdADshow2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdADshow2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow2.Location = New System.Drawing.Point(111, 67)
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
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(111, 45)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 130
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBE2
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.txtSUBE2.Appearance = Appearance20
        Me.txtSUBE2.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE2.Location = New System.Drawing.Point(292, 67)
        Me.txtSUBE2.Name = "txtSUBE2"
        Me.txtSUBE2.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE2.TabIndex = 27
        Me.txtSUBE2.UseMnemonic = False
        '
        'txtSUBE1
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.txtSUBE1.Appearance = Appearance21
        Me.txtSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE1.Location = New System.Drawing.Point(292, 45)
        Me.txtSUBE1.Name = "txtSUBE1"
        Me.txtSUBE1.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE1.TabIndex = 26
        Me.txtSUBE1.UseMnemonic = False
        '
        'lblMVKvertragsnr
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblMVKvertragsnr.Appearance = Appearance22
        Me.lblMVKvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKvertragsnr.Location = New System.Drawing.Point(9, 16)
        Me.lblMVKvertragsnr.Name = "lblMVKvertragsnr"
        Me.lblMVKvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblMVKvertragsnr.TabIndex = 1
        Me.lblMVKvertragsnr.Text = "Vertragsnummer"
        '
        'txtMVKvertragsnr
        '
        Me.txtMVKvertragsnr.AutoSize = False
        Me.txtMVKvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKvertragsnr.Location = New System.Drawing.Point(176, 16)
        Me.txtMVKvertragsnr.MaskInput = "nnnnnn"
        Me.txtMVKvertragsnr.Name = "txtMVKvertragsnr"
        Me.txtMVKvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtMVKvertragsnr.TabIndex = 0
        Me.txtMVKvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblMVKadnr
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblMVKadnr.Appearance = Appearance23
        Me.lblMVKadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKadnr.Location = New System.Drawing.Point(9, 45)
        Me.lblMVKadnr.Name = "lblMVKadnr"
        Me.lblMVKadnr.Size = New System.Drawing.Size(160, 20)
        Me.lblMVKadnr.TabIndex = 1
        Me.lblMVKadnr.Text = "Mieter"
        '
        'txtMVKadnr
        '
        Me.txtMVKadnr.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtMVKadnr.ButtonsRight.Add(EditorButton3)
        Me.txtMVKadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKadnr.Location = New System.Drawing.Point(176, 45)
        Me.txtMVKadnr.MaskInput = "nnnnnn"
        Me.txtMVKadnr.Name = "txtMVKadnr"
        Me.txtMVKadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtMVKadnr.TabIndex = 0
        Me.txtMVKadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVKadnr2
        '
        Me.txtMVKadnr2.AutoSize = False
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.txtMVKadnr2.ButtonsRight.Add(EditorButton4)
        Me.txtMVKadnr2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKadnr2.Location = New System.Drawing.Point(176, 67)
        Me.txtMVKadnr2.MaskInput = "nnnnnn"
        Me.txtMVKadnr2.Name = "txtMVKadnr2"
        Me.txtMVKadnr2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKadnr2.Size = New System.Drawing.Size(66, 20)
        Me.txtMVKadnr2.TabIndex = 1
        Me.txtMVKadnr2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblMVKdatum
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblMVKdatum.Appearance = Appearance24
        Me.lblMVKdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKdatum.Location = New System.Drawing.Point(9, 149)
        Me.lblMVKdatum.Name = "lblMVKdatum"
        Me.lblMVKdatum.Size = New System.Drawing.Size(160, 20)
        Me.lblMVKdatum.TabIndex = 1
        Me.lblMVKdatum.Text = "Datum Unterschrift"
        '
        'txtMVKdatum
        '
        Me.txtMVKdatum.AutoSize = False
        Me.txtMVKdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKdatum.Location = New System.Drawing.Point(176, 149)
        Me.txtMVKdatum.MaskInput = "{date}"
        Me.txtMVKdatum.Name = "txtMVKdatum"
        Me.txtMVKdatum.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKdatum.TabIndex = 4
        Me.txtMVKdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKdatum.Value = Nothing
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lb2MVKstrom)
        Me.TabPage2.Controls.Add(Me.txtMVKstrom)
        Me.TabPage2.Controls.Add(Me.lblMVKstrom)
        Me.TabPage2.Controls.Add(Me.lblMVKintervall)
        Me.TabPage2.Controls.Add(Me.txtMVKintervall)
        Me.TabPage2.Controls.Add(Me.UltraLabel8)
        Me.TabPage2.Controls.Add(Me.txtMVKkonto)
        Me.TabPage2.Controls.Add(Me.lb2MVKvertkost)
        Me.TabPage2.Controls.Add(Me.txtMVKvertkost)
        Me.TabPage2.Controls.Add(Me.lblMVKvertkost)
        Me.TabPage2.Controls.Add(Me.lblMVKzahlref)
        Me.TabPage2.Controls.Add(Me.txtMVKzahlref)
        Me.TabPage2.Controls.Add(Me.lblMVKhonorar2)
        Me.TabPage2.Controls.Add(Me.txtMVKhonorar)
        Me.TabPage2.Controls.Add(Me.lblMVKhonorar1)
        Me.TabPage2.Controls.Add(Me.txtMVKkautionBei)
        Me.TabPage2.Controls.Add(Me.lblMVKkaution)
        Me.TabPage2.Controls.Add(Me.UltraLabel26)
        Me.TabPage2.Controls.Add(Me.txtMVKindexanp0)
        Me.TabPage2.Controls.Add(Me.txtMVKvpiwert)
        Me.TabPage2.Controls.Add(Me.UltraLabel24)
        Me.TabPage2.Controls.Add(Me.UltraLabel23)
        Me.TabPage2.Controls.Add(Me.txtMVKbkabgerechnet)
        Me.TabPage2.Controls.Add(Me.UltraLabel20)
        Me.TabPage2.Controls.Add(Me.txtMVKmietfaelligkeit)
        Me.TabPage2.Controls.Add(Me.UltraLabel7)
        Me.TabPage2.Controls.Add(Me.txtMVKvpidatum)
        Me.TabPage2.Controls.Add(Me.UltraLabel16)
        Me.TabPage2.Controls.Add(Me.txtMVKvpitoleranz)
        Me.TabPage2.Controls.Add(Me.txtMVKvpi)
        Me.TabPage2.Controls.Add(Me.UltraLabel13)
        Me.TabPage2.Controls.Add(Me.txtMVKkautionart)
        Me.TabPage2.Controls.Add(Me.txtMVKkaution)
        Me.TabPage2.Controls.Add(Me.LblPJbank)
        Me.TabPage2.Controls.Add(Me.txtMVKbank)
        Me.TabPage2.Controls.Add(Me.txtMVKbankkonto)
        Me.TabPage2.Controls.Add(Me.UltraLabel6)
        Me.TabPage2.Controls.Add(Me.txtMVKbankIBAN)
        Me.TabPage2.Controls.Add(Me.txtMVKbankbic)
        Me.TabPage2.Controls.Add(Me.UltraLabel2)
        Me.TabPage2.Controls.Add(Me.lblMieter)
        Me.TabPage2.Controls.Add(Me.Mvertrag_ad_LST2)
        Me.TabPage2.Controls.Add(Me.txtMVKkautionlfz)
        Me.TabPage2.Controls.Add(Me.txtMVKanderkonto)
        Me.TabPage2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(1, 20)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(713, 414)
        '
        'lb2MVKstrom
        '
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Middle"
        Me.lb2MVKstrom.Appearance = Appearance25
        Me.lb2MVKstrom.BackColorInternal = System.Drawing.Color.Transparent
        Me.lb2MVKstrom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2MVKstrom.Location = New System.Drawing.Point(257, 362)
        Me.lb2MVKstrom.Name = "lb2MVKstrom"
        Me.lb2MVKstrom.Size = New System.Drawing.Size(34, 20)
        Me.lb2MVKstrom.TabIndex = 305
        Me.lb2MVKstrom.Text = "EUR"
        Me.lb2MVKstrom.Visible = False
        '
        'txtMVKstrom
        '
        Me.txtMVKstrom.AutoSize = False
        Me.txtMVKstrom.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKstrom.Location = New System.Drawing.Point(176, 362)
        Me.txtMVKstrom.MaskInput = "nn,nnn.nn"
        Me.txtMVKstrom.Name = "txtMVKstrom"
        Me.txtMVKstrom.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMVKstrom.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKstrom.Size = New System.Drawing.Size(75, 20)
        Me.txtMVKstrom.TabIndex = 303
        Me.txtMVKstrom.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtMVKstrom.TabStop = False
        Me.txtMVKstrom.Visible = False
        '
        'lblMVKstrom
        '
        Appearance26.TextHAlignAsString = "Left"
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblMVKstrom.Appearance = Appearance26
        Me.lblMVKstrom.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKstrom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKstrom.Location = New System.Drawing.Point(9, 362)
        Me.lblMVKstrom.Name = "lblMVKstrom"
        Me.lblMVKstrom.Size = New System.Drawing.Size(161, 20)
        Me.lblMVKstrom.TabIndex = 304
        Me.lblMVKstrom.Text = "Stromkosten akonto"
        Me.lblMVKstrom.Visible = False
        '
        'lblMVKintervall
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblMVKintervall.Appearance = Appearance27
        Me.lblMVKintervall.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKintervall.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKintervall.Location = New System.Drawing.Point(9, 95)
        Me.lblMVKintervall.Name = "lblMVKintervall"
        Me.lblMVKintervall.Size = New System.Drawing.Size(160, 20)
        Me.lblMVKintervall.TabIndex = 302
        Me.lblMVKintervall.Text = "Vorschreibung Intervall"
        '
        'txtMVKintervall
        '
        Me.txtMVKintervall.AutoSize = False
        Me.txtMVKintervall.DisplayMember = ""
        Me.txtMVKintervall.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKintervall.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtMVKintervall.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem5.DataValue = "M"
        ValueListItem5.DisplayText = "monatlich"
        ValueListItem6.DataValue = "Q"
        ValueListItem6.DisplayText = "quartal"
        ValueListItem7.DataValue = "H"
        ValueListItem7.DisplayText = "halbjährlich"
        ValueListItem8.DataValue = "J"
        ValueListItem8.DisplayText = "jährlich"
        Me.txtMVKintervall.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8})
        Me.txtMVKintervall.LimitToList = True
        Me.txtMVKintervall.Location = New System.Drawing.Point(176, 95)
        Me.txtMVKintervall.MaxLength = 3
        Me.txtMVKintervall.Name = "txtMVKintervall"
        Me.txtMVKintervall.Size = New System.Drawing.Size(111, 20)
        Me.txtMVKintervall.TabIndex = 301
        Me.txtMVKintervall.ValueMember = "Ausgabe"
        '
        'UltraLabel8
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance28
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(9, 278)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel8.TabIndex = 299
        Me.UltraLabel8.Text = "Debitorenkonto"
        '
        'txtMVKkonto
        '
        Appearance29.BackColor = System.Drawing.Color.White
        Me.txtMVKkonto.Appearance = Appearance29
        Me.txtMVKkonto.AutoSize = False
        Me.txtMVKkonto.BackColor = System.Drawing.Color.White
        Me.txtMVKkonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKkonto.Location = New System.Drawing.Point(176, 278)
        Me.txtMVKkonto.MaxLength = 20
        Me.txtMVKkonto.Name = "txtMVKkonto"
        Me.txtMVKkonto.Size = New System.Drawing.Size(110, 20)
        Me.txtMVKkonto.TabIndex = 17
        '
        'lb2MVKvertkost
        '
        Appearance30.TextHAlignAsString = "Left"
        Appearance30.TextVAlignAsString = "Middle"
        Me.lb2MVKvertkost.Appearance = Appearance30
        Me.lb2MVKvertkost.BackColorInternal = System.Drawing.Color.Transparent
        Me.lb2MVKvertkost.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2MVKvertkost.Location = New System.Drawing.Point(257, 334)
        Me.lb2MVKvertkost.Name = "lb2MVKvertkost"
        Me.lb2MVKvertkost.Size = New System.Drawing.Size(34, 20)
        Me.lb2MVKvertkost.TabIndex = 297
        Me.lb2MVKvertkost.Text = "EUR"
        Me.lb2MVKvertkost.Visible = False
        '
        'txtMVKvertkost
        '
        Me.txtMVKvertkost.AutoSize = False
        Me.txtMVKvertkost.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKvertkost.Location = New System.Drawing.Point(176, 334)
        Me.txtMVKvertkost.MaskInput = "nn,nnn.nn"
        Me.txtMVKvertkost.Name = "txtMVKvertkost"
        Me.txtMVKvertkost.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMVKvertkost.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKvertkost.Size = New System.Drawing.Size(75, 20)
        Me.txtMVKvertkost.TabIndex = 18
        Me.txtMVKvertkost.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtMVKvertkost.TabStop = False
        Me.txtMVKvertkost.Visible = False
        '
        'lblMVKvertkost
        '
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblMVKvertkost.Appearance = Appearance31
        Me.lblMVKvertkost.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKvertkost.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKvertkost.Location = New System.Drawing.Point(9, 334)
        Me.lblMVKvertkost.Name = "lblMVKvertkost"
        Me.lblMVKvertkost.Size = New System.Drawing.Size(107, 20)
        Me.lblMVKvertkost.TabIndex = 295
        Me.lblMVKvertkost.Text = "Vertragskosten"
        Me.lblMVKvertkost.Visible = False
        '
        'lblMVKzahlref
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblMVKzahlref.Appearance = Appearance32
        Me.lblMVKzahlref.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKzahlref.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKzahlref.Location = New System.Drawing.Point(9, 225)
        Me.lblMVKzahlref.Name = "lblMVKzahlref"
        Me.lblMVKzahlref.Size = New System.Drawing.Size(160, 19)
        Me.lblMVKzahlref.TabIndex = 292
        Me.lblMVKzahlref.Text = "Mandatsreferenz"
        '
        'txtMVKzahlref
        '
        Me.txtMVKzahlref.AcceptsReturn = True
        Appearance33.BackColor = System.Drawing.Color.White
        Me.txtMVKzahlref.Appearance = Appearance33
        Me.txtMVKzahlref.AutoSize = False
        Me.txtMVKzahlref.BackColor = System.Drawing.Color.White
        Me.txtMVKzahlref.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKzahlref.Location = New System.Drawing.Point(176, 225)
        Me.txtMVKzahlref.MaxLength = 100
        Me.txtMVKzahlref.Multiline = True
        Me.txtMVKzahlref.Name = "txtMVKzahlref"
        Me.txtMVKzahlref.Size = New System.Drawing.Size(341, 32)
        Me.txtMVKzahlref.TabIndex = 16
        '
        'lblMVKhonorar2
        '
        Appearance34.TextHAlignAsString = "Right"
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblMVKhonorar2.Appearance = Appearance34
        Me.lblMVKhonorar2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKhonorar2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKhonorar2.Location = New System.Drawing.Point(679, 68)
        Me.lblMVKhonorar2.Name = "lblMVKhonorar2"
        Me.lblMVKhonorar2.Size = New System.Drawing.Size(17, 20)
        Me.lblMVKhonorar2.TabIndex = 290
        Me.lblMVKhonorar2.Text = "%"
        Me.lblMVKhonorar2.Visible = False
        '
        'txtMVKhonorar
        '
        Me.txtMVKhonorar.AutoSize = False
        Me.txtMVKhonorar.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKhonorar.Location = New System.Drawing.Point(627, 68)
        Me.txtMVKhonorar.MaskInput = "nn.nn"
        Me.txtMVKhonorar.Name = "txtMVKhonorar"
        Me.txtMVKhonorar.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMVKhonorar.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKhonorar.Size = New System.Drawing.Size(46, 20)
        Me.txtMVKhonorar.TabIndex = 10
        Me.txtMVKhonorar.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtMVKhonorar.TabStop = False
        Me.txtMVKhonorar.Visible = False
        '
        'lblMVKhonorar1
        '
        Appearance35.TextHAlignAsString = "Left"
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblMVKhonorar1.Appearance = Appearance35
        Me.lblMVKhonorar1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKhonorar1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKhonorar1.Location = New System.Drawing.Point(543, 68)
        Me.lblMVKhonorar1.Name = "lblMVKhonorar1"
        Me.lblMVKhonorar1.Size = New System.Drawing.Size(80, 20)
        Me.lblMVKhonorar1.TabIndex = 288
        Me.lblMVKhonorar1.Text = "MV-Honorar"
        Me.lblMVKhonorar1.Visible = False
        '
        'txtMVKkautionBei
        '
        Appearance36.BackColor = System.Drawing.Color.White
        Me.txtMVKkautionBei.Appearance = Appearance36
        Me.txtMVKkautionBei.AutoSize = False
        Me.txtMVKkautionBei.BackColor = System.Drawing.Color.White
        Me.txtMVKkautionBei.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKkautionBei.Location = New System.Drawing.Point(543, 16)
        Me.txtMVKkautionBei.MaxLength = 100
        Me.txtMVKkautionBei.Name = "txtMVKkautionBei"
        Me.txtMVKkautionBei.Size = New System.Drawing.Size(153, 20)
        Me.txtMVKkautionBei.TabIndex = 3
        Me.txtMVKkautionBei.Visible = False
        '
        'lblMVKkaution
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblMVKkaution.Appearance = Appearance37
        Me.lblMVKkaution.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKkaution.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKkaution.Location = New System.Drawing.Point(9, 16)
        Me.lblMVKkaution.Name = "lblMVKkaution"
        Me.lblMVKkaution.Size = New System.Drawing.Size(160, 20)
        Me.lblMVKkaution.TabIndex = 258
        Me.lblMVKkaution.Text = "Kaution / Laufzeit"
        '
        'UltraLabel26
        '
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraLabel26.Appearance = Appearance38
        Me.UltraLabel26.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel26.Location = New System.Drawing.Point(282, 69)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Size = New System.Drawing.Size(141, 20)
        Me.UltraLabel26.TabIndex = 285
        Me.UltraLabel26.Text = "erste Indexierung"
        '
        'txtMVKindexanp0
        '
        Me.txtMVKindexanp0.AutoSize = False
        Me.txtMVKindexanp0.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKindexanp0.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKindexanp0.FormatString = ""
        Me.txtMVKindexanp0.Location = New System.Drawing.Point(442, 69)
        Me.txtMVKindexanp0.MaskInput = "yyyy.mm"
        Me.txtMVKindexanp0.Name = "txtMVKindexanp0"
        Me.txtMVKindexanp0.Size = New System.Drawing.Size(75, 20)
        Me.txtMVKindexanp0.TabIndex = 9
        Me.txtMVKindexanp0.Value = Nothing
        '
        'txtMVKvpiwert
        '
        Me.txtMVKvpiwert.AutoSize = False
        Me.txtMVKvpiwert.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKvpiwert.Location = New System.Drawing.Point(543, 43)
        Me.txtMVKvpiwert.MaskInput = "nnnn.nn"
        Me.txtMVKvpiwert.Name = "txtMVKvpiwert"
        Me.txtMVKvpiwert.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMVKvpiwert.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKvpiwert.Size = New System.Drawing.Size(58, 20)
        Me.txtMVKvpiwert.TabIndex = 6
        Me.txtMVKvpiwert.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel24
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel24.Appearance = Appearance39
        Me.UltraLabel24.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel24.Location = New System.Drawing.Point(9, 69)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel24.TabIndex = 280
        Me.UltraLabel24.Text = "Toleranz / Schwellwert"
        '
        'UltraLabel23
        '
        Appearance40.TextHAlignAsString = "Left"
        Appearance40.TextVAlignAsString = "Middle"
        Me.UltraLabel23.Appearance = Appearance40
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel23.Location = New System.Drawing.Point(9, 306)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(141, 20)
        Me.UltraLabel23.TabIndex = 279
        Me.UltraLabel23.Text = "letzte BK-Abrechnung"
        '
        'txtMVKbkabgerechnet
        '
        Me.txtMVKbkabgerechnet.AutoSize = False
        Me.txtMVKbkabgerechnet.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKbkabgerechnet.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKbkabgerechnet.Location = New System.Drawing.Point(176, 306)
        Me.txtMVKbkabgerechnet.MaskInput = "{date}"
        Me.txtMVKbkabgerechnet.Name = "txtMVKbkabgerechnet"
        Me.txtMVKbkabgerechnet.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKbkabgerechnet.TabIndex = 19
        Me.txtMVKbkabgerechnet.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKbkabgerechnet.Value = Nothing
        '
        'UltraLabel20
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance41
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(9, 121)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel20.TabIndex = 274
        Me.UltraLabel20.Text = "Mietüberweisung fällig bis"
        '
        'txtMVKmietfaelligkeit
        '
        Me.txtMVKmietfaelligkeit.AutoSize = False
        Me.txtMVKmietfaelligkeit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmietfaelligkeit.Location = New System.Drawing.Point(176, 121)
        Me.txtMVKmietfaelligkeit.MaskInput = "nnnnnn"
        Me.txtMVKmietfaelligkeit.Name = "txtMVKmietfaelligkeit"
        Me.txtMVKmietfaelligkeit.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKmietfaelligkeit.Size = New System.Drawing.Size(46, 20)
        Me.txtMVKmietfaelligkeit.TabIndex = 11
        Me.txtMVKmietfaelligkeit.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel7
        '
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance42
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(409, 43)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(14, 20)
        Me.UltraLabel7.TabIndex = 272
        Me.UltraLabel7.Text = "/"
        '
        'txtMVKvpidatum
        '
        Me.txtMVKvpidatum.AutoSize = False
        Me.txtMVKvpidatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKvpidatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKvpidatum.FormatString = ""
        Me.txtMVKvpidatum.Location = New System.Drawing.Point(442, 43)
        Me.txtMVKvpidatum.MaskInput = "yyyy.mm"
        Me.txtMVKvpidatum.Name = "txtMVKvpidatum"
        Me.txtMVKvpidatum.Size = New System.Drawing.Size(75, 20)
        Me.txtMVKvpidatum.TabIndex = 5
        Me.txtMVKvpidatum.Value = Nothing
        '
        'UltraLabel16
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance43
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel16.Location = New System.Drawing.Point(232, 69)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(24, 20)
        Me.UltraLabel16.TabIndex = 8
        Me.UltraLabel16.Text = "%"
        '
        'txtMVKvpitoleranz
        '
        Me.txtMVKvpitoleranz.AutoSize = False
        Me.txtMVKvpitoleranz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKvpitoleranz.Location = New System.Drawing.Point(176, 69)
        Me.txtMVKvpitoleranz.MaskInput = "nn.nn"
        Me.txtMVKvpitoleranz.Name = "txtMVKvpitoleranz"
        Me.txtMVKvpitoleranz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMVKvpitoleranz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKvpitoleranz.Size = New System.Drawing.Size(46, 20)
        Me.txtMVKvpitoleranz.TabIndex = 7
        Me.txtMVKvpitoleranz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVKvpi
        '
        Me.txtMVKvpi.AutoSize = False
        Me.txtMVKvpi.ContextMenu = Me.context_Code
        Me.txtMVKvpi.DisplayMember = "CodeText"
        Me.txtMVKvpi.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKvpi.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtMVKvpi.LimitToList = True
        Me.txtMVKvpi.Location = New System.Drawing.Point(176, 43)
        Me.txtMVKvpi.MaxDropDownItems = 30
        Me.txtMVKvpi.MaxLength = 3
        Me.txtMVKvpi.Name = "txtMVKvpi"
        Me.txtMVKvpi.Size = New System.Drawing.Size(220, 20)
        Me.txtMVKvpi.TabIndex = 4
        Me.txtMVKvpi.ValueMember = "Code"
        '
        'context_Code
        '
        Me.context_Code.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmd_CODE})
        '
        'cmd_CODE
        '
        Me.cmd_CODE.Index = 0
        Me.cmd_CODE.Text = "Auswahlliste verwalten"
        Me.cmd_CODE.Visible = False
        '
        'UltraLabel13
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance44
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(9, 43)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel13.TabIndex = 261
        Me.UltraLabel13.Text = "Basisindex / Monat / Wert"
        '
        'txtMVKkautionart
        '
        Me.txtMVKkautionart.AutoSize = False
        Me.txtMVKkautionart.DisplayMember = ""
        Me.txtMVKkautionart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKkautionart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtMVKkautionart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem9.DataValue = "0"
        ValueListItem9.DisplayText = " "
        ValueListItem10.DataValue = "1"
        ValueListItem10.DisplayText = "bar"
        ValueListItem11.DataValue = "2"
        ValueListItem11.DisplayText = "Sparbuch"
        ValueListItem12.DataValue = "7"
        ValueListItem12.DisplayText = "Anderkonto"
        ValueListItem13.DataValue = "5"
        ValueListItem13.DisplayText = "Bankgarantie"
        ValueListItem14.DataValue = "6"
        ValueListItem14.DisplayText = "Behördengarantie"
        ValueListItem15.DataValue = "8"
        ValueListItem15.DisplayText = "Überweisung"
        Me.txtMVKkautionart.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10, ValueListItem11, ValueListItem12, ValueListItem13, ValueListItem14, ValueListItem15})
        Me.txtMVKkautionart.LimitToList = True
        Me.txtMVKkautionart.Location = New System.Drawing.Point(259, 16)
        Me.txtMVKkautionart.MaxLength = 3
        Me.txtMVKkautionart.Name = "txtMVKkautionart"
        Me.txtMVKkautionart.Size = New System.Drawing.Size(137, 20)
        Me.txtMVKkautionart.TabIndex = 1
        Me.txtMVKkautionart.ValueMember = "Ausgabe"
        '
        'txtMVKkaution
        '
        Me.txtMVKkaution.AutoSize = False
        Me.txtMVKkaution.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKkaution.Location = New System.Drawing.Point(176, 16)
        Me.txtMVKkaution.MaskInput = "nnn,nnn.nn"
        Me.txtMVKkaution.Name = "txtMVKkaution"
        Me.txtMVKkaution.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMVKkaution.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKkaution.Size = New System.Drawing.Size(75, 20)
        Me.txtMVKkaution.TabIndex = 0
        Me.txtMVKkaution.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblPJbank
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.LblPJbank.Appearance = Appearance45
        Me.LblPJbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPJbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPJbank.Location = New System.Drawing.Point(9, 152)
        Me.LblPJbank.Name = "LblPJbank"
        Me.LblPJbank.Size = New System.Drawing.Size(160, 20)
        Me.LblPJbank.TabIndex = 212
        Me.LblPJbank.Text = "Bankverbindung"
        '
        'txtMVKbank
        '
        Me.txtMVKbank.AutoSize = False
        EditorButton5.Text = ".."
        EditorButton5.Width = 14
        Me.txtMVKbank.ButtonsRight.Add(EditorButton5)
        Me.txtMVKbank.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKbank.Location = New System.Drawing.Point(176, 152)
        Me.txtMVKbank.MaxLength = 50
        Me.txtMVKbank.Name = "txtMVKbank"
        Me.txtMVKbank.Size = New System.Drawing.Size(341, 20)
        Me.txtMVKbank.TabIndex = 12
        '
        'txtMVKbankkonto
        '
        Appearance46.BackColor = System.Drawing.Color.White
        Me.txtMVKbankkonto.Appearance = Appearance46
        Me.txtMVKbankkonto.AutoSize = False
        Me.txtMVKbankkonto.BackColor = System.Drawing.Color.White
        Me.txtMVKbankkonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKbankkonto.Location = New System.Drawing.Point(176, 200)
        Me.txtMVKbankkonto.MaxLength = 100
        Me.txtMVKbankkonto.Name = "txtMVKbankkonto"
        Me.txtMVKbankkonto.Size = New System.Drawing.Size(341, 20)
        Me.txtMVKbankkonto.TabIndex = 15
        '
        'UltraLabel6
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance47
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 200)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 210
        Me.UltraLabel6.Text = "Kontowortlaut"
        '
        'txtMVKbankIBAN
        '
        Appearance48.BackColor = System.Drawing.Color.White
        Me.txtMVKbankIBAN.Appearance = Appearance48
        Me.txtMVKbankIBAN.AutoSize = False
        Me.txtMVKbankIBAN.BackColor = System.Drawing.Color.White
        Me.txtMVKbankIBAN.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKbankIBAN.Location = New System.Drawing.Point(306, 176)
        Me.txtMVKbankIBAN.MaxLength = 34
        Me.txtMVKbankIBAN.Name = "txtMVKbankIBAN"
        Me.txtMVKbankIBAN.Size = New System.Drawing.Size(211, 20)
        Me.txtMVKbankIBAN.TabIndex = 14
        '
        'txtMVKbankbic
        '
        Appearance49.BackColor = System.Drawing.Color.White
        Me.txtMVKbankbic.Appearance = Appearance49
        Me.txtMVKbankbic.AutoSize = False
        Me.txtMVKbankbic.BackColor = System.Drawing.Color.White
        EditorButton6.Text = ".."
        EditorButton6.Width = 14
        Me.txtMVKbankbic.ButtonsRight.Add(EditorButton6)
        Me.txtMVKbankbic.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKbankbic.Location = New System.Drawing.Point(176, 176)
        Me.txtMVKbankbic.MaxLength = 11
        Me.txtMVKbankbic.Name = "txtMVKbankbic"
        Me.txtMVKbankbic.Size = New System.Drawing.Size(110, 20)
        Me.txtMVKbankbic.TabIndex = 13
        '
        'UltraLabel2
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance50
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 176)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 208
        Me.UltraLabel2.Text = "Konto BIC / IBAN"
        '
        'lblMieter
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblMieter.Appearance = Appearance51
        Me.lblMieter.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMieter.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMieter.Location = New System.Drawing.Point(385, 295)
        Me.lblMieter.Name = "lblMieter"
        Me.lblMieter.Size = New System.Drawing.Size(160, 20)
        Me.lblMieter.TabIndex = 7
        Me.lblMieter.Text = "weitere Mieter"
        '
        'txtMVKkautionlfz
        '
        Me.txtMVKkautionlfz.AutoSize = False
        Me.txtMVKkautionlfz.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKkautionlfz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKkautionlfz.Location = New System.Drawing.Point(442, 16)
        Me.txtMVKkautionlfz.MaskInput = "{date}"
        Me.txtMVKkautionlfz.Name = "txtMVKkautionlfz"
        Me.txtMVKkautionlfz.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKkautionlfz.TabIndex = 2
        Me.txtMVKkautionlfz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKkautionlfz.Value = Nothing
        Me.txtMVKkautionlfz.Visible = False
        '
        'txtMVKanderkonto
        '
        Appearance52.BackColor = System.Drawing.Color.White
        Me.txtMVKanderkonto.Appearance = Appearance52
        Me.txtMVKanderkonto.AutoSize = False
        Me.txtMVKanderkonto.BackColor = System.Drawing.Color.White
        Me.txtMVKanderkonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKanderkonto.Location = New System.Drawing.Point(442, 16)
        Me.txtMVKanderkonto.MaxLength = 100
        Me.txtMVKanderkonto.Name = "txtMVKanderkonto"
        Me.txtMVKanderkonto.Size = New System.Drawing.Size(254, 20)
        Me.txtMVKanderkonto.TabIndex = 286
        Me.txtMVKanderkonto.Visible = False
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.cmdDel3)
        Me.UltraTabPageControl5.Controls.Add(Me.cmdDel2)
        Me.UltraTabPageControl5.Controls.Add(Me.cmdDel1)
        Me.UltraTabPageControl5.Controls.Add(Me.GroupBox1)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm3k)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm3b)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel31)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm3p)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm3bd)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm3vd)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm2k)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm2b)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel30)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm2p)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm2bd)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm2vd)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel29)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm1k)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel28)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm1b)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel27)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm1p)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel25)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm1bd)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMVKmm1vd)
        Me.UltraTabPageControl5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(713, 414)
        '
        'cmdDel3
        '
        Me.cmdDel3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance53.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        Me.cmdDel3.Appearance = Appearance53
        Me.cmdDel3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdDel3.Location = New System.Drawing.Point(669, 170)
        Me.cmdDel3.Name = "cmdDel3"
        Me.cmdDel3.Size = New System.Drawing.Size(26, 24)
        Me.cmdDel3.TabIndex = 287
        Me.cmdDel3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdDel2
        '
        Me.cmdDel2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance54.Image = CType(resources.GetObject("Appearance54.Image"), Object)
        Me.cmdDel2.Appearance = Appearance54
        Me.cmdDel2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdDel2.Location = New System.Drawing.Point(669, 112)
        Me.cmdDel2.Name = "cmdDel2"
        Me.cmdDel2.Size = New System.Drawing.Size(26, 24)
        Me.cmdDel2.TabIndex = 286
        Me.cmdDel2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdDel1
        '
        Me.cmdDel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance55.Image = CType(resources.GetObject("Appearance55.Image"), Object)
        Me.cmdDel1.Appearance = Appearance55
        Me.cmdDel1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdDel1.Location = New System.Drawing.Point(669, 56)
        Me.cmdDel1.Name = "cmdDel1"
        Me.cmdDel1.Size = New System.Drawing.Size(26, 24)
        Me.cmdDel1.TabIndex = 105
        Me.cmdDel1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(8, 42)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(687, 2)
        Me.GroupBox1.TabIndex = 285
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GroupBox1"
        '
        'txtMVKmm3k
        '
        Appearance56.BackColor = System.Drawing.Color.White
        Me.txtMVKmm3k.Appearance = Appearance56
        Me.txtMVKmm3k.AutoSize = False
        Me.txtMVKmm3k.BackColor = System.Drawing.Color.White
        Me.txtMVKmm3k.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm3k.Location = New System.Drawing.Point(388, 170)
        Me.txtMVKmm3k.MaxLength = 250
        Me.txtMVKmm3k.Multiline = True
        Me.txtMVKmm3k.Name = "txtMVKmm3k"
        Me.txtMVKmm3k.Size = New System.Drawing.Size(268, 40)
        Me.txtMVKmm3k.TabIndex = 14
        '
        'txtMVKmm3b
        '
        Me.txtMVKmm3b.AutoSize = False
        Me.txtMVKmm3b.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm3b.Location = New System.Drawing.Point(285, 170)
        Me.txtMVKmm3b.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVKmm3b.Name = "txtMVKmm3b"
        Me.txtMVKmm3b.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMVKmm3b.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKmm3b.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKmm3b.TabIndex = 13
        Me.txtMVKmm3b.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel31
        '
        Appearance57.TextVAlignAsString = "Middle"
        Me.UltraLabel31.Appearance = Appearance57
        Me.UltraLabel31.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel31.Location = New System.Drawing.Point(260, 170)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Size = New System.Drawing.Size(21, 20)
        Me.UltraLabel31.TabIndex = 282
        Me.UltraLabel31.Text = "%"
        '
        'txtMVKmm3p
        '
        Me.txtMVKmm3p.AutoSize = False
        Me.txtMVKmm3p.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm3p.Location = New System.Drawing.Point(210, 170)
        Me.txtMVKmm3p.MaskInput = "nn.nn"
        Me.txtMVKmm3p.Name = "txtMVKmm3p"
        Me.txtMVKmm3p.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMVKmm3p.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKmm3p.Size = New System.Drawing.Size(46, 20)
        Me.txtMVKmm3p.TabIndex = 12
        Me.txtMVKmm3p.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVKmm3bd
        '
        Me.txtMVKmm3bd.AutoSize = False
        Me.txtMVKmm3bd.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKmm3bd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm3bd.Location = New System.Drawing.Point(104, 170)
        Me.txtMVKmm3bd.MaskInput = "{date}"
        Me.txtMVKmm3bd.Name = "txtMVKmm3bd"
        Me.txtMVKmm3bd.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKmm3bd.TabIndex = 11
        Me.txtMVKmm3bd.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKmm3bd.Value = Nothing
        '
        'txtMVKmm3vd
        '
        Me.txtMVKmm3vd.AutoSize = False
        Me.txtMVKmm3vd.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKmm3vd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm3vd.Location = New System.Drawing.Point(9, 170)
        Me.txtMVKmm3vd.MaskInput = "{date}"
        Me.txtMVKmm3vd.Name = "txtMVKmm3vd"
        Me.txtMVKmm3vd.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKmm3vd.TabIndex = 10
        Me.txtMVKmm3vd.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKmm3vd.Value = Nothing
        '
        'txtMVKmm2k
        '
        Appearance58.BackColor = System.Drawing.Color.White
        Me.txtMVKmm2k.Appearance = Appearance58
        Me.txtMVKmm2k.AutoSize = False
        Me.txtMVKmm2k.BackColor = System.Drawing.Color.White
        Me.txtMVKmm2k.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm2k.Location = New System.Drawing.Point(388, 112)
        Me.txtMVKmm2k.MaxLength = 250
        Me.txtMVKmm2k.Multiline = True
        Me.txtMVKmm2k.Name = "txtMVKmm2k"
        Me.txtMVKmm2k.Size = New System.Drawing.Size(268, 40)
        Me.txtMVKmm2k.TabIndex = 9
        '
        'txtMVKmm2b
        '
        Me.txtMVKmm2b.AutoSize = False
        Me.txtMVKmm2b.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm2b.Location = New System.Drawing.Point(285, 112)
        Me.txtMVKmm2b.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVKmm2b.Name = "txtMVKmm2b"
        Me.txtMVKmm2b.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMVKmm2b.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKmm2b.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKmm2b.TabIndex = 8
        Me.txtMVKmm2b.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel30
        '
        Appearance59.TextVAlignAsString = "Middle"
        Me.UltraLabel30.Appearance = Appearance59
        Me.UltraLabel30.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel30.Location = New System.Drawing.Point(260, 112)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.Size = New System.Drawing.Size(21, 20)
        Me.UltraLabel30.TabIndex = 276
        Me.UltraLabel30.Text = "%"
        '
        'txtMVKmm2p
        '
        Me.txtMVKmm2p.AutoSize = False
        Me.txtMVKmm2p.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm2p.Location = New System.Drawing.Point(210, 112)
        Me.txtMVKmm2p.MaskInput = "nn.nn"
        Me.txtMVKmm2p.Name = "txtMVKmm2p"
        Me.txtMVKmm2p.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMVKmm2p.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKmm2p.Size = New System.Drawing.Size(46, 20)
        Me.txtMVKmm2p.TabIndex = 7
        Me.txtMVKmm2p.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMVKmm2bd
        '
        Me.txtMVKmm2bd.AutoSize = False
        Me.txtMVKmm2bd.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKmm2bd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm2bd.Location = New System.Drawing.Point(104, 112)
        Me.txtMVKmm2bd.MaskInput = "{date}"
        Me.txtMVKmm2bd.Name = "txtMVKmm2bd"
        Me.txtMVKmm2bd.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKmm2bd.TabIndex = 6
        Me.txtMVKmm2bd.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKmm2bd.Value = Nothing
        '
        'txtMVKmm2vd
        '
        Me.txtMVKmm2vd.AutoSize = False
        Me.txtMVKmm2vd.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKmm2vd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm2vd.Location = New System.Drawing.Point(9, 112)
        Me.txtMVKmm2vd.MaskInput = "{date}"
        Me.txtMVKmm2vd.Name = "txtMVKmm2vd"
        Me.txtMVKmm2vd.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKmm2vd.TabIndex = 5
        Me.txtMVKmm2vd.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKmm2vd.Value = Nothing
        '
        'UltraLabel29
        '
        Appearance60.FontData.UnderlineAsString = "False"
        Appearance60.TextVAlignAsString = "Middle"
        Me.UltraLabel29.Appearance = Appearance60
        Me.UltraLabel29.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel29.Location = New System.Drawing.Point(388, 16)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(89, 20)
        Me.UltraLabel29.TabIndex = 272
        Me.UltraLabel29.Text = "Anmerkungen"
        '
        'txtMVKmm1k
        '
        Appearance61.BackColor = System.Drawing.Color.White
        Me.txtMVKmm1k.Appearance = Appearance61
        Me.txtMVKmm1k.AutoSize = False
        Me.txtMVKmm1k.BackColor = System.Drawing.Color.White
        Me.txtMVKmm1k.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm1k.Location = New System.Drawing.Point(388, 56)
        Me.txtMVKmm1k.MaxLength = 250
        Me.txtMVKmm1k.Multiline = True
        Me.txtMVKmm1k.Name = "txtMVKmm1k"
        Me.txtMVKmm1k.Size = New System.Drawing.Size(268, 40)
        Me.txtMVKmm1k.TabIndex = 4
        '
        'UltraLabel28
        '
        Appearance62.FontData.UnderlineAsString = "False"
        Appearance62.TextVAlignAsString = "Middle"
        Me.UltraLabel28.Appearance = Appearance62
        Me.UltraLabel28.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel28.Location = New System.Drawing.Point(210, 16)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(89, 20)
        Me.UltraLabel28.TabIndex = 270
        Me.UltraLabel28.Text = "% oder Betrag"
        '
        'txtMVKmm1b
        '
        Me.txtMVKmm1b.AutoSize = False
        Me.txtMVKmm1b.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm1b.Location = New System.Drawing.Point(285, 56)
        Me.txtMVKmm1b.MaskInput = "n,nnn,nnn.nn"
        Me.txtMVKmm1b.Name = "txtMVKmm1b"
        Me.txtMVKmm1b.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMVKmm1b.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKmm1b.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKmm1b.TabIndex = 3
        Me.txtMVKmm1b.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel27
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.UltraLabel27.Appearance = Appearance63
        Me.UltraLabel27.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel27.Location = New System.Drawing.Point(260, 56)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(21, 20)
        Me.UltraLabel27.TabIndex = 268
        Me.UltraLabel27.Text = "%"
        '
        'txtMVKmm1p
        '
        Me.txtMVKmm1p.AutoSize = False
        Me.txtMVKmm1p.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm1p.Location = New System.Drawing.Point(210, 56)
        Me.txtMVKmm1p.MaskInput = "nn.nn"
        Me.txtMVKmm1p.Name = "txtMVKmm1p"
        Me.txtMVKmm1p.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtMVKmm1p.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKmm1p.Size = New System.Drawing.Size(46, 20)
        Me.txtMVKmm1p.TabIndex = 2
        Me.txtMVKmm1p.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel25
        '
        Appearance64.FontData.UnderlineAsString = "False"
        Appearance64.TextVAlignAsString = "Middle"
        Me.UltraLabel25.Appearance = Appearance64
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel25.Location = New System.Drawing.Point(104, 16)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(89, 20)
        Me.UltraLabel25.TabIndex = 261
        Me.UltraLabel25.Text = "bis"
        '
        'txtMVKmm1bd
        '
        Me.txtMVKmm1bd.AutoSize = False
        Me.txtMVKmm1bd.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKmm1bd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm1bd.Location = New System.Drawing.Point(104, 56)
        Me.txtMVKmm1bd.MaskInput = "{date}"
        Me.txtMVKmm1bd.Name = "txtMVKmm1bd"
        Me.txtMVKmm1bd.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKmm1bd.TabIndex = 1
        Me.txtMVKmm1bd.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKmm1bd.Value = Nothing
        '
        'UltraLabel4
        '
        Appearance65.FontData.UnderlineAsString = "False"
        Appearance65.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance65
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(89, 20)
        Me.UltraLabel4.TabIndex = 259
        Me.UltraLabel4.Text = "von"
        '
        'txtMVKmm1vd
        '
        Me.txtMVKmm1vd.AutoSize = False
        Me.txtMVKmm1vd.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKmm1vd.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKmm1vd.Location = New System.Drawing.Point(9, 56)
        Me.txtMVKmm1vd.MaskInput = "{date}"
        Me.txtMVKmm1vd.Name = "txtMVKmm1vd"
        Me.txtMVKmm1vd.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKmm1vd.TabIndex = 0
        Me.txtMVKmm1vd.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKmm1vd.Value = Nothing
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Mvertrag_VS_LST_MVVvertragsnr2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 414)
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Mvertrag_IDX_LST_MVIvertragsnr2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Dokument_Anhänge)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(713, 414)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.txtMVKindexanp2)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel19)
        Me.UltraTabPageControl3.Controls.Add(Me.txtMVKindexanp1)
        Me.UltraTabPageControl3.Controls.Add(Me.txtMVKgfnummer)
        Me.UltraTabPageControl3.Controls.Add(Me.txtMVKgfnrpos)
        Me.UltraTabPageControl3.Controls.Add(Me.txtMVKstatus)
        Me.UltraTabPageControl3.Controls.Add(Me.txtMVKprojektnr)
        Me.UltraTabPageControl3.Controls.Add(Me.lblMVKloek)
        Me.UltraTabPageControl3.Controls.Add(Me.txtMVKloek)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(713, 414)
        '
        'txtMVKindexanp2
        '
        Appearance66.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Appearance66.ForeColor = System.Drawing.Color.Black
        Me.txtMVKindexanp2.Appearance = Appearance66
        Me.txtMVKindexanp2.AutoSize = False
        Me.txtMVKindexanp2.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.txtMVKindexanp2.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKindexanp2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKindexanp2.Enabled = False
        Me.txtMVKindexanp2.Location = New System.Drawing.Point(328, 223)
        Me.txtMVKindexanp2.MaskInput = "{date}"
        Me.txtMVKindexanp2.Name = "txtMVKindexanp2"
        Me.txtMVKindexanp2.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKindexanp2.TabIndex = 285
        Me.txtMVKindexanp2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKindexanp2.Value = Nothing
        '
        'UltraLabel17
        '
        Appearance67.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance67
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel17.Location = New System.Drawing.Point(429, 197)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(14, 20)
        Me.UltraLabel17.TabIndex = 284
        Me.UltraLabel17.Text = "/"
        '
        'UltraLabel19
        '
        Appearance68.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance68
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel19.Location = New System.Drawing.Point(165, 197)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel19.TabIndex = 283
        Me.UltraLabel19.Text = "letzte/nächste  Anpassung"
        '
        'txtMVKindexanp1
        '
        Me.txtMVKindexanp1.AutoSize = False
        Me.txtMVKindexanp1.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKindexanp1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKindexanp1.Location = New System.Drawing.Point(328, 197)
        Me.txtMVKindexanp1.MaskInput = "{date}"
        Me.txtMVKindexanp1.Name = "txtMVKindexanp1"
        Me.txtMVKindexanp1.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKindexanp1.TabIndex = 281
        Me.txtMVKindexanp1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMVKindexanp1.Value = Nothing
        '
        'txtMVKgfnummer
        '
        Me.txtMVKgfnummer.AutoSize = False
        Me.txtMVKgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKgfnummer.Location = New System.Drawing.Point(555, 51)
        Me.txtMVKgfnummer.MaskInput = "nnnnnnn"
        Me.txtMVKgfnummer.Name = "txtMVKgfnummer"
        Me.txtMVKgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKgfnummer.Size = New System.Drawing.Size(52, 20)
        Me.txtMVKgfnummer.TabIndex = 40
        Me.txtMVKgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtMVKgfnummer.Visible = False
        '
        'txtMVKgfnrpos
        '
        Me.txtMVKgfnrpos.AutoSize = False
        Me.txtMVKgfnrpos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKgfnrpos.Location = New System.Drawing.Point(563, 81)
        Me.txtMVKgfnrpos.MaskInput = "nnn"
        Me.txtMVKgfnrpos.Name = "txtMVKgfnrpos"
        Me.txtMVKgfnrpos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKgfnrpos.Size = New System.Drawing.Size(31, 20)
        Me.txtMVKgfnrpos.TabIndex = 41
        Me.txtMVKgfnrpos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtMVKgfnrpos.Visible = False
        '
        'txtMVKstatus
        '
        Me.txtMVKstatus.AutoSize = False
        Me.txtMVKstatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKstatus.Location = New System.Drawing.Point(192, 166)
        Me.txtMVKstatus.MaxLength = 1
        Me.txtMVKstatus.Name = "txtMVKstatus"
        Me.txtMVKstatus.Size = New System.Drawing.Size(18, 20)
        Me.txtMVKstatus.TabIndex = 37
        Me.txtMVKstatus.Visible = False
        '
        'txtMVKprojektnr
        '
        Me.txtMVKprojektnr.AutoSize = False
        Me.txtMVKprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKprojektnr.Location = New System.Drawing.Point(193, 138)
        Me.txtMVKprojektnr.MaskInput = "nnnnnn"
        Me.txtMVKprojektnr.Name = "txtMVKprojektnr"
        Me.txtMVKprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKprojektnr.Size = New System.Drawing.Size(52, 20)
        Me.txtMVKprojektnr.TabIndex = 36
        Me.txtMVKprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtMVKprojektnr.Visible = False
        '
        'lblMVKloek
        '
        Appearance69.TextVAlignAsString = "Middle"
        Me.lblMVKloek.Appearance = Appearance69
        Me.lblMVKloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKloek.Location = New System.Drawing.Point(37, 44)
        Me.lblMVKloek.Name = "lblMVKloek"
        Me.lblMVKloek.Size = New System.Drawing.Size(160, 20)
        Me.lblMVKloek.TabIndex = 31
        Me.lblMVKloek.Text = "Löschkennzeichen"
        Me.lblMVKloek.Visible = False
        '
        'txtMVKloek
        '
        Me.txtMVKloek.AutoSize = False
        Me.txtMVKloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMVKloek.Location = New System.Drawing.Point(213, 44)
        Me.txtMVKloek.MaxLength = 1
        Me.txtMVKloek.Name = "txtMVKloek"
        Me.txtMVKloek.Size = New System.Drawing.Size(18, 20)
        Me.txtMVKloek.TabIndex = 30
        Me.txtMVKloek.Visible = False
        '
        'lblMVKaeda
        '
        Appearance70.ForeColor = System.Drawing.Color.Gray
        Appearance70.TextVAlignAsString = "Middle"
        Me.lblMVKaeda.Appearance = Appearance70
        Me.lblMVKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblMVKaeda.Name = "lblMVKaeda"
        Me.lblMVKaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblMVKaeda.TabIndex = 131
        Me.lblMVKaeda.Text = "am"
        '
        'lblMVKaeuser
        '
        Appearance71.ForeColor = System.Drawing.Color.Gray
        Appearance71.TextVAlignAsString = "Middle"
        Me.lblMVKaeuser.Appearance = Appearance71
        Me.lblMVKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblMVKaeuser.Name = "lblMVKaeuser"
        Me.lblMVKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblMVKaeuser.TabIndex = 130
        Me.lblMVKaeuser.Text = "geändert von"
        '
        'lblMVKerda
        '
        Appearance72.ForeColor = System.Drawing.Color.Gray
        Appearance72.TextVAlignAsString = "Middle"
        Me.lblMVKerda.Appearance = Appearance72
        Me.lblMVKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKerda.Location = New System.Drawing.Point(240, 512)
        Me.lblMVKerda.Name = "lblMVKerda"
        Me.lblMVKerda.Size = New System.Drawing.Size(24, 16)
        Me.lblMVKerda.TabIndex = 128
        Me.lblMVKerda.Text = "am"
        '
        'lblMVKeruser
        '
        Appearance73.ForeColor = System.Drawing.Color.Gray
        Appearance73.TextVAlignAsString = "Middle"
        Me.lblMVKeruser.Appearance = Appearance73
        Me.lblMVKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblMVKeruser.Name = "lblMVKeruser"
        Me.lblMVKeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblMVKeruser.TabIndex = 1000
        Me.lblMVKeruser.Text = "erstellt von"
        '
        'txtMVKaeda
        '
        Appearance74.ForeColor = System.Drawing.Color.Gray
        Appearance74.TextVAlignAsString = "Middle"
        Me.txtMVKaeda.Appearance = Appearance74
        Me.txtMVKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMVKaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtMVKaeda.Name = "txtMVKaeda"
        Me.txtMVKaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtMVKaeda.TabIndex = 133
        Me.txtMVKaeda.Text = "01.01.0001 00:00:00"
        '
        'txtMVKaeuser
        '
        Appearance75.ForeColor = System.Drawing.Color.Gray
        Appearance75.TextVAlignAsString = "Middle"
        Me.txtMVKaeuser.Appearance = Appearance75
        Me.txtMVKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMVKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtMVKaeuser.Name = "txtMVKaeuser"
        Me.txtMVKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtMVKaeuser.TabIndex = 132
        Me.txtMVKaeuser.Text = "Benutzer"
        '
        'txtMVKerda
        '
        Appearance76.ForeColor = System.Drawing.Color.Gray
        Appearance76.TextVAlignAsString = "Middle"
        Me.txtMVKerda.Appearance = Appearance76
        Me.txtMVKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMVKerda.Location = New System.Drawing.Point(267, 512)
        Me.txtMVKerda.Name = "txtMVKerda"
        Me.txtMVKerda.Size = New System.Drawing.Size(128, 16)
        Me.txtMVKerda.TabIndex = 129
        Me.txtMVKerda.Text = "01.01.0001 00:00:00"
        '
        'txtMVKeruser
        '
        Appearance77.ForeColor = System.Drawing.Color.Gray
        Appearance77.TextVAlignAsString = "Middle"
        Me.txtMVKeruser.Appearance = Appearance77
        Me.txtMVKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMVKeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtMVKeruser.Name = "txtMVKeruser"
        Me.txtMVKeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtMVKeruser.TabIndex = 128
        Me.txtMVKeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance78.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance78.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance78.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpHeader.Appearance = Appearance78
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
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
        Appearance79.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance79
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
        Appearance80.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance80.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpBottom.Appearance = Appearance80
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.grpBottom.Controls.Add(Me.cmdWVcreate)
        Me.grpBottom.Controls.Add(Me.cmdVertragEdit)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdWVcreate
        '
        Me.cmdWVcreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance81.Image = CType(resources.GetObject("Appearance81.Image"), Object)
        Me.cmdWVcreate.Appearance = Appearance81
        Me.cmdWVcreate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdWVcreate.Location = New System.Drawing.Point(140, 8)
        Me.cmdWVcreate.Name = "cmdWVcreate"
        Me.cmdWVcreate.Size = New System.Drawing.Size(120, 24)
        Me.cmdWVcreate.TabIndex = 104
        Me.cmdWVcreate.Text = "Wiedervorlage"
        Me.cmdWVcreate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdVertragEdit
        '
        Me.cmdVertragEdit.AllowDrop = True
        Me.cmdVertragEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance82.Image = CType(resources.GetObject("Appearance82.Image"), Object)
        Me.cmdVertragEdit.Appearance = Appearance82
        Me.cmdVertragEdit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdVertragEdit.ContextMenu = Me.context_cmdVertragEdit
        Me.cmdVertragEdit.Location = New System.Drawing.Point(23, 8)
        Me.cmdVertragEdit.Name = "cmdVertragEdit"
        Me.cmdVertragEdit.Size = New System.Drawing.Size(101, 24)
        Me.cmdVertragEdit.TabIndex = 103
        Me.cmdVertragEdit.Text = "Mietvertrag"
        Me.cmdVertragEdit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'context_cmdVertragEdit
        '
        Me.context_cmdVertragEdit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdVertragUpdate, Me.cmdVertragNeu, Me.MenuItem2, Me.cmdVertragReplace, Me.MenuItem1, Me.cmdVertragDelete})
        '
        'cmdVertragUpdate
        '
        Me.cmdVertragUpdate.Index = 0
        Me.cmdVertragUpdate.Text = "Vertrag aktualisieren"
        '
        'cmdVertragNeu
        '
        Me.cmdVertragNeu.Index = 1
        Me.cmdVertragNeu.Text = "Vertrag neu erstellen"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 2
        Me.MenuItem2.Text = "-"
        '
        'cmdVertragReplace
        '
        Me.cmdVertragReplace.Index = 3
        Me.cmdVertragReplace.Text = "vorhandenes Dokument laden ..."
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 4
        Me.MenuItem1.Text = "-"
        '
        'cmdVertragDelete
        '
        Me.cmdVertragDelete.Index = 5
        Me.cmdVertragDelete.Text = "Dokument löschen"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance83.Image = CType(resources.GetObject("Appearance83.Image"), Object)
        Me.cmdExit.Appearance = Appearance83
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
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
        Appearance84.Image = CType(resources.GetObject("Appearance84.Image"), Object)
        Me.cmdOK.Appearance = Appearance84
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance85.BackColor = System.Drawing.SystemColors.Window
        Appearance85.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance85.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance85.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance85
        Appearance86.BackColor = System.Drawing.SystemColors.Window
        Appearance86.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance86.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance86.BorderColor = System.Drawing.Color.Transparent
        Appearance86.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance86
        Appearance87.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance87.BackColor2 = System.Drawing.SystemColors.Window
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance87.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance87.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance87
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 73)
        Me.TabControl.Name = "TabControl"
        Appearance88.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance88
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "MVK"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Mietvertrag"
        UltraTab2.Key = "Details"
        UltraTab2.TabPage = Me.TabPage2
        UltraTab2.Text = "Details"
        UltraTab3.Key = "Minderung"
        UltraTab3.TabPage = Me.UltraTabPageControl5
        UltraTab3.Text = "Mietminderungen"
        UltraTab4.Key = "Vorschreibung"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "Vorschreibung"
        UltraTab5.Key = "Indexierung"
        UltraTab5.TabPage = Me.UltraTabPageControl1
        UltraTab5.Text = "Indexierung"
        UltraTab6.Key = "Anlagen"
        UltraTab6.TabPage = Me.UltraTabPageControl4
        UltraTab6.Text = "Anlagen"
        UltraTab7.TabPage = Me.UltraTabPageControl3
        UltraTab7.Text = "unsichtbar"
        UltraTab7.Visible = False
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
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
        'Mvertrag_top_LST_MVTvertragsnr1
        '
        Me.Mvertrag_top_LST_MVTvertragsnr1.AutoScroll = True
        Me.Mvertrag_top_LST_MVTvertragsnr1.BackColor = System.Drawing.Color.White
        Me.Mvertrag_top_LST_MVTvertragsnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Mvertrag_top_LST_MVTvertragsnr1.Location = New System.Drawing.Point(176, 229)
        Me.Mvertrag_top_LST_MVTvertragsnr1.Name = "Mvertrag_top_LST_MVTvertragsnr1"
        Me.Mvertrag_top_LST_MVTvertragsnr1.Size = New System.Drawing.Size(520, 130)
        Me.Mvertrag_top_LST_MVTvertragsnr1.TabIndex = 12
        '
        'Mvertrag_ad_LST2
        '
        Me.Mvertrag_ad_LST2.AutoScroll = True
        Me.Mvertrag_ad_LST2.BackColor = System.Drawing.Color.White
        Me.Mvertrag_ad_LST2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Mvertrag_ad_LST2.Location = New System.Drawing.Point(385, 323)
        Me.Mvertrag_ad_LST2.Name = "Mvertrag_ad_LST2"
        Me.Mvertrag_ad_LST2.Size = New System.Drawing.Size(311, 83)
        Me.Mvertrag_ad_LST2.TabIndex = 20
        Me.Mvertrag_ad_LST2.TabStop = False
        '
        'Mvertrag_VS_LST_MVVvertragsnr2
        '
        Me.Mvertrag_VS_LST_MVVvertragsnr2.AutoScroll = True
        Me.Mvertrag_VS_LST_MVVvertragsnr2.BackColor = System.Drawing.Color.White
        Me.Mvertrag_VS_LST_MVVvertragsnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Mvertrag_VS_LST_MVVvertragsnr2.Location = New System.Drawing.Point(9, 16)
        Me.Mvertrag_VS_LST_MVVvertragsnr2.Name = "Mvertrag_VS_LST_MVVvertragsnr2"
        Me.Mvertrag_VS_LST_MVVvertragsnr2.Size = New System.Drawing.Size(695, 390)
        Me.Mvertrag_VS_LST_MVVvertragsnr2.TabIndex = 0
        '
        'Mvertrag_IDX_LST_MVIvertragsnr2
        '
        Me.Mvertrag_IDX_LST_MVIvertragsnr2.AutoScroll = True
        Me.Mvertrag_IDX_LST_MVIvertragsnr2.BackColor = System.Drawing.Color.White
        Me.Mvertrag_IDX_LST_MVIvertragsnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Mvertrag_IDX_LST_MVIvertragsnr2.Location = New System.Drawing.Point(9, 16)
        Me.Mvertrag_IDX_LST_MVIvertragsnr2.Name = "Mvertrag_IDX_LST_MVIvertragsnr2"
        Me.Mvertrag_IDX_LST_MVIvertragsnr2.Size = New System.Drawing.Size(695, 390)
        Me.Mvertrag_IDX_LST_MVIvertragsnr2.TabIndex = 0
        '
        'Dokument_Anhänge
        '
        Me.Dokument_Anhänge.AllowDrop = True
        Me.Dokument_Anhänge.AutoScroll = True
        Me.Dokument_Anhänge.BackColor = System.Drawing.Color.White
        Me.Dokument_Anhänge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dokument_Anhänge.Location = New System.Drawing.Point(9, 16)
        Me.Dokument_Anhänge.Name = "Dokument_Anhänge"
        Me.Dokument_Anhänge.Size = New System.Drawing.Size(695, 385)
        Me.Dokument_Anhänge.TabIndex = 16
        '
        'Mvertrag_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblMVKaeda)
        Me.Controls.Add(Me.txtMVKaeda)
        Me.Controls.Add(Me.lblMVKaeuser)
        Me.Controls.Add(Me.txtMVKaeuser)
        Me.Controls.Add(Me.lblMVKerda)
        Me.Controls.Add(Me.txtMVKerda)
        Me.Controls.Add(Me.lblMVKeruser)
        Me.Controls.Add(Me.txtMVKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "Mvertrag_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtMVKbenber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKadnr4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKtopstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKlaufzeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKbemerkungen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKkuendigung2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKkuendigung1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKkuendigung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKende, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKbeginn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKadnr3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKadnr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKdatum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.txtMVKstrom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKintervall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKkonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKvertkost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKzahlref, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKhonorar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKkautionBei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKindexanp0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKvpiwert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKbkabgerechnet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmietfaelligkeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKvpidatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKvpitoleranz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKvpi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKkautionart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKkaution, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKbank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKbankkonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKbankIBAN, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKbankbic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKkautionlfz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKanderkonto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        CType(Me.txtMVKmm3k, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmm3b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmm3p, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmm3bd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmm3vd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmm2k, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmm2b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmm2p, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmm2bd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmm2vd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmm1k, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmm1b, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmm1p, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmm1bd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKmm1vd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.txtMVKindexanp2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKindexanp1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKgfnrpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKloek, System.ComponentModel.ISupportInitialize).EndInit()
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
