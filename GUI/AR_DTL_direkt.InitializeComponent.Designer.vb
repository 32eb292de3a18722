Partial Class AR_DTL_direkt
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Pos")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Text")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Betrag")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MwSt")
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_DTL_direkt))
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ec_mwst = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmdADshow2 = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBE2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblARKadnr2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKadnr2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblARKausbuchkz = New Infragistics.Win.Misc.UltraLabel()
        Me.chkARKausbuchkz = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblWCDbrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWCDnetto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKleistungszeitraum = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKfaelligkeit = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblZLGtext = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKlzr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtARKvertragsart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKbenutzerfuer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblARKarechnungsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.lblARKadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblARKprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblARKdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblARKnetto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtARKmwstproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblARKmwst = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKmwst = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblARKbrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblARKfaellig = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKfaellig = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtARKbelegnummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtARKarechnungsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKftext = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Fuss_Context = New System.Windows.Forms.ContextMenu()
        Me.Fuss_Baustein = New System.Windows.Forms.MenuItem()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKktext = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Kopf_Context = New System.Windows.Forms.ContextMenu()
        Me.Kopf_Baustein = New System.Windows.Forms.MenuItem()
        Me.Positionen = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Positionen_Context = New System.Windows.Forms.ContextMenu()
        Me.Pos_Row_Delete = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.Pos_Baustein = New System.Windows.Forms.MenuItem()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Dokument_Anhänge = New Dokument_Anhänge()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmdERlinkDel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxERgewerknr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.xxxERgewgruppe = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.xxxERbaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblERbaulos = New Infragistics.Win.Misc.UltraLabel()
        Me.lblERgewgruppe = New Infragistics.Win.Misc.UltraLabel()
        Me.lblERgewerknr = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtARKernr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtARKstoreid2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtARKvbkSF = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtARKmandant = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtARKrekreis = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtARKgfnrpos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtARKgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtARKrabatt = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblARKbezahlt = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKbezahlt = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblARKoffen = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKoffen = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblARKvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblARKdatbezahlt = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKdatbezahlt = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblARKstoreid = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKstoreid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblARKstatus = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKstatus = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblARKloek = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblARKmahnsperre = New Infragistics.Win.Misc.UltraLabel()
        Me.chkARKmahnsperre = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtARKmahnstufe = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblARKmahndatum = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKmahndatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblARKsteuertyp = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKsteuertyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmdAR = New Infragistics.Win.Misc.UltraButton()
        Me.Context_cmdAR = New System.Windows.Forms.ContextMenu()
        Me.cmdAR_neu = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.cmdAR_löschen = New System.Windows.Forms.MenuItem()
        Me.lblARKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblARKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblARKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblARKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtARKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdARdoc = New Infragistics.Win.Misc.UltraButton()
        Me.context_cmdARdoc = New System.Windows.Forms.ContextMenu()
        Me.cmdARdoc_ersetzen = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.cmdARdoc_delete = New System.Windows.Forms.MenuItem()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.lblARKpm = New Infragistics.Win.Misc.UltraLabel()
        Me.chkARKpm = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        CType(Me.ec_mwst, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtARKadnr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkARKausbuchkz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKleistungszeitraum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKfaelligkeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKlzr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKvertragsart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKbenutzerfuer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKmwstproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKmwst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKfaellig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKbelegnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKarechnungsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtARKftext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKktext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Positionen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.xxxERgewerknr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERgewgruppe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxERbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.txtARKernr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKstoreid2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKvbkSF, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKmandant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKrekreis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKgfnrpos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKrabatt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKbezahlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKoffen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKdatbezahlt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKstoreid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkARKmahnsperre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKmahnstufe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKmahndatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKsteuertyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        CType(Me.chkARKpm, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ec_mwst
        '
        Me.ec_mwst.AutoSize = False
        Me.ec_mwst.DisplayMember = "CodeText"
        Me.ec_mwst.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.ec_mwst.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.ec_mwst.LimitToList = True
        Me.ec_mwst.Location = New System.Drawing.Point(281, 197)
        Me.ec_mwst.MaxDropDownItems = 20
        Me.ec_mwst.MaxLength = 3
        Me.ec_mwst.Name = "ec_mwst"
        Me.ec_mwst.Size = New System.Drawing.Size(150, 20)
        Me.ec_mwst.TabIndex = 13
        Me.ec_mwst.ValueMember = "Code"
        Me.ec_mwst.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkARKpm)
        Me.TabPage1.Controls.Add(Me.lblARKpm)
        Me.TabPage1.Controls.Add(Me.cmdADshow2)
        Me.TabPage1.Controls.Add(Me.txtSUBE2)
        Me.TabPage1.Controls.Add(Me.lblARKadnr2)
        Me.TabPage1.Controls.Add(Me.txtARKadnr2)
        Me.TabPage1.Controls.Add(Me.lblARKausbuchkz)
        Me.TabPage1.Controls.Add(Me.chkARKausbuchkz)
        Me.TabPage1.Controls.Add(Me.lblWCDbrutto)
        Me.TabPage1.Controls.Add(Me.lblWCDnetto)
        Me.TabPage1.Controls.Add(Me.txtARKleistungszeitraum)
        Me.TabPage1.Controls.Add(Me.UltraLabel7)
        Me.TabPage1.Controls.Add(Me.txtARKfaelligkeit)
        Me.TabPage1.Controls.Add(Me.LblZLGtext)
        Me.TabPage1.Controls.Add(Me.txtARKlzr)
        Me.TabPage1.Controls.Add(Me.txtARKvertragsart)
        Me.TabPage1.Controls.Add(Me.UltraLabel5)
        Me.TabPage1.Controls.Add(Me.txtARKbenutzerfuer)
        Me.TabPage1.Controls.Add(Me.UltraLabel4)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtSUBE1)
        Me.TabPage1.Controls.Add(Me.lblARKarechnungsnr)
        Me.TabPage1.Controls.Add(Me.lblARKadnr)
        Me.TabPage1.Controls.Add(Me.txtARKadnr)
        Me.TabPage1.Controls.Add(Me.lblARKprojektnr)
        Me.TabPage1.Controls.Add(Me.txtARKprojektnr)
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
        Me.TabPage1.Controls.Add(Me.txtARKbelegnummer)
        Me.TabPage1.Controls.Add(Me.txtARKarechnungsnr)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'cmdADshow2
        '
        Me.cmdADshow2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdADshow2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow2.Location = New System.Drawing.Point(106, 125)
        Me.cmdADshow2.Name = "cmdADshow2"
        Me.cmdADshow2.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow2.TabIndex = 149
        Me.cmdADshow2.TabStop = False
        Me.cmdADshow2.Text = "anzeigen"
        Me.cmdADshow2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBE2
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.txtSUBE2.Appearance = Appearance35
        Me.txtSUBE2.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE2.Location = New System.Drawing.Point(343, 125)
        Me.txtSUBE2.Name = "txtSUBE2"
        Me.txtSUBE2.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE2.TabIndex = 148
        '
        'lblARKadnr2
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblARKadnr2.Appearance = Appearance36
        Me.lblARKadnr2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKadnr2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKadnr2.Location = New System.Drawing.Point(9, 125)
        Me.lblARKadnr2.Name = "lblARKadnr2"
        Me.lblARKadnr2.Size = New System.Drawing.Size(160, 20)
        Me.lblARKadnr2.TabIndex = 146
        Me.lblARKadnr2.Text = "Adresse-2"
        '
        'txtARKadnr2
        '
        Me.txtARKadnr2.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtARKadnr2.ButtonsRight.Add(EditorButton1)
        Me.txtARKadnr2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKadnr2.Location = New System.Drawing.Point(176, 125)
        Me.txtARKadnr2.MaskInput = "nnnnnn"
        Me.txtARKadnr2.Name = "txtARKadnr2"
        Me.txtARKadnr2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKadnr2.Size = New System.Drawing.Size(66, 20)
        Me.txtARKadnr2.TabIndex = 5
        Me.txtARKadnr2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblARKausbuchkz
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblARKausbuchkz.Appearance = Appearance1
        Me.lblARKausbuchkz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKausbuchkz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKausbuchkz.Location = New System.Drawing.Point(496, 181)
        Me.lblARKausbuchkz.Name = "lblARKausbuchkz"
        Me.lblARKausbuchkz.Size = New System.Drawing.Size(132, 20)
        Me.lblARKausbuchkz.TabIndex = 144
        Me.lblARKausbuchkz.Text = "Rechnung ausbuchen"
        '
        'chkARKausbuchkz
        '
        Me.chkARKausbuchkz.BackColor = System.Drawing.Color.Transparent
        Me.chkARKausbuchkz.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkARKausbuchkz.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.chkARKausbuchkz.Location = New System.Drawing.Point(662, 181)
        Me.chkARKausbuchkz.Name = "chkARKausbuchkz"
        Me.chkARKausbuchkz.Size = New System.Drawing.Size(14, 20)
        Me.chkARKausbuchkz.TabIndex = 145
        Me.chkARKausbuchkz.TabStop = False
        '
        'lblWCDbrutto
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblWCDbrutto.Appearance = Appearance2
        Me.lblWCDbrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWCDbrutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWCDbrutto.Location = New System.Drawing.Point(123, 263)
        Me.lblWCDbrutto.Name = "lblWCDbrutto"
        Me.lblWCDbrutto.Size = New System.Drawing.Size(43, 20)
        Me.lblWCDbrutto.TabIndex = 143
        Me.lblWCDbrutto.Text = "?"
        Me.lblWCDbrutto.Visible = False
        '
        'lblWCDnetto
        '
        Appearance3.TextHAlignAsString = "Right"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblWCDnetto.Appearance = Appearance3
        Me.lblWCDnetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWCDnetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWCDnetto.Location = New System.Drawing.Point(123, 211)
        Me.lblWCDnetto.Name = "lblWCDnetto"
        Me.lblWCDnetto.Size = New System.Drawing.Size(43, 20)
        Me.lblWCDnetto.TabIndex = 142
        Me.lblWCDnetto.Text = "?"
        Me.lblWCDnetto.Visible = False
        '
        'txtARKleistungszeitraum
        '
        Me.txtARKleistungszeitraum.AutoSize = False
        Me.txtARKleistungszeitraum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKleistungszeitraum.Location = New System.Drawing.Point(176, 293)
        Me.txtARKleistungszeitraum.MaxLength = 100
        Me.txtARKleistungszeitraum.Name = "txtARKleistungszeitraum"
        Me.txtARKleistungszeitraum.Size = New System.Drawing.Size(330, 20)
        Me.txtARKleistungszeitraum.TabIndex = 13
        '
        'UltraLabel7
        '
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance8
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(9, 293)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel7.TabIndex = 141
        Me.UltraLabel7.Text = "Leistungszeitraum"
        '
        'txtARKfaelligkeit
        '
        Appearance14.BackColor = System.Drawing.Color.White
        Me.txtARKfaelligkeit.Appearance = Appearance14
        Me.txtARKfaelligkeit.AutoSize = False
        Me.txtARKfaelligkeit.BackColor = System.Drawing.Color.White
        Me.txtARKfaelligkeit.DisplayMember = "CodeText"
        Me.txtARKfaelligkeit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKfaelligkeit.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtARKfaelligkeit.LimitToList = True
        Me.txtARKfaelligkeit.Location = New System.Drawing.Point(176, 181)
        Me.txtARKfaelligkeit.MaxLength = 3
        Me.txtARKfaelligkeit.Name = "txtARKfaelligkeit"
        Me.txtARKfaelligkeit.Size = New System.Drawing.Size(150, 20)
        Me.txtARKfaelligkeit.TabIndex = 7
        Me.txtARKfaelligkeit.ValueMember = "Code"
        '
        'LblZLGtext
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.LblZLGtext.Appearance = Appearance47
        Me.LblZLGtext.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblZLGtext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblZLGtext.Location = New System.Drawing.Point(9, 321)
        Me.LblZLGtext.Name = "LblZLGtext"
        Me.LblZLGtext.Size = New System.Drawing.Size(160, 20)
        Me.LblZLGtext.TabIndex = 139
        Me.LblZLGtext.Text = "Bemerkung"
        '
        'txtARKlzr
        '
        Me.txtARKlzr.AcceptsReturn = True
        Me.txtARKlzr.AcceptsTab = True
        Me.txtARKlzr.AlwaysInEditMode = True
        Me.txtARKlzr.AutoSize = False
        Me.txtARKlzr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKlzr.Location = New System.Drawing.Point(176, 321)
        Me.txtARKlzr.Multiline = True
        Me.txtARKlzr.Name = "txtARKlzr"
        Me.txtARKlzr.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtARKlzr.ShowOverflowIndicator = True
        Me.txtARKlzr.Size = New System.Drawing.Size(500, 81)
        Me.txtARKlzr.TabIndex = 14
        '
        'txtARKvertragsart
        '
        Me.txtARKvertragsart.AutoSize = False
        Me.txtARKvertragsart.DisplayMember = "CodeText"
        Me.txtARKvertragsart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKvertragsart.LimitToList = True
        Me.txtARKvertragsart.Location = New System.Drawing.Point(176, 42)
        Me.txtARKvertragsart.MaxLength = 3
        Me.txtARKvertragsart.Name = "txtARKvertragsart"
        Me.txtARKvertragsart.Size = New System.Drawing.Size(150, 20)
        Me.txtARKvertragsart.TabIndex = 1
        Me.txtARKvertragsart.ValueMember = "Code"
        '
        'UltraLabel5
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance10
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(382, 43)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(97, 20)
        Me.UltraLabel5.TabIndex = 138
        Me.UltraLabel5.Text = "im Namen von "
        '
        'txtARKbenutzerfuer
        '
        Me.txtARKbenutzerfuer.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtARKbenutzerfuer.ButtonsRight.Add(EditorButton2)
        Me.txtARKbenutzerfuer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKbenutzerfuer.Location = New System.Drawing.Point(496, 42)
        Me.txtARKbenutzerfuer.MaxLength = 25
        Me.txtARKbenutzerfuer.Name = "txtARKbenutzerfuer"
        Me.txtARKbenutzerfuer.Size = New System.Drawing.Size(180, 20)
        Me.txtARKbenutzerfuer.TabIndex = 2
        Me.txtARKbenutzerfuer.TabStop = False
        '
        'UltraLabel4
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance53
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 42)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel4.TabIndex = 135
        Me.UltraLabel4.Text = "Belegart"
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(106, 99)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 130
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtPJNAME
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance5
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(343, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 28
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtSUBE1
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.txtSUBE1.Appearance = Appearance6
        Me.txtSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE1.Location = New System.Drawing.Point(343, 99)
        Me.txtSUBE1.Name = "txtSUBE1"
        Me.txtSUBE1.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE1.TabIndex = 26
        Me.txtSUBE1.UseMnemonic = False
        '
        'lblARKarechnungsnr
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblARKarechnungsnr.Appearance = Appearance9
        Me.lblARKarechnungsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKarechnungsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKarechnungsnr.Location = New System.Drawing.Point(9, 68)
        Me.lblARKarechnungsnr.Name = "lblARKarechnungsnr"
        Me.lblARKarechnungsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblARKarechnungsnr.TabIndex = 1
        Me.lblARKarechnungsnr.Text = "Belegnummer"
        '
        'lblARKadnr
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblARKadnr.Appearance = Appearance13
        Me.lblARKadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKadnr.Location = New System.Drawing.Point(9, 99)
        Me.lblARKadnr.Name = "lblARKadnr"
        Me.lblARKadnr.Size = New System.Drawing.Size(160, 20)
        Me.lblARKadnr.TabIndex = 1
        Me.lblARKadnr.Text = "Adresse"
        '
        'txtARKadnr
        '
        Me.txtARKadnr.AutoSize = False
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.txtARKadnr.ButtonsRight.Add(EditorButton4)
        Me.txtARKadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKadnr.Location = New System.Drawing.Point(176, 99)
        Me.txtARKadnr.MaskInput = "nnnnnn"
        Me.txtARKadnr.Name = "txtARKadnr"
        Me.txtARKadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtARKadnr.TabIndex = 4
        Me.txtARKadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblARKprojektnr
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblARKprojektnr.Appearance = Appearance15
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
        EditorButton5.Text = ".."
        EditorButton5.Width = 14
        Me.txtARKprojektnr.ButtonsRight.Add(EditorButton5)
        Me.txtARKprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.txtARKprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtARKprojektnr.Name = "txtARKprojektnr"
        Me.txtARKprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.txtARKprojektnr.TabIndex = 0
        Me.txtARKprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblARKdatum
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblARKdatum.Appearance = Appearance25
        Me.lblARKdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKdatum.Location = New System.Drawing.Point(9, 155)
        Me.lblARKdatum.Name = "lblARKdatum"
        Me.lblARKdatum.Size = New System.Drawing.Size(160, 20)
        Me.lblARKdatum.TabIndex = 1
        Me.lblARKdatum.Text = "Rechnungsdatum"
        '
        'txtARKdatum
        '
        Me.txtARKdatum.AutoSize = False
        Me.txtARKdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtARKdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKdatum.Location = New System.Drawing.Point(176, 155)
        Me.txtARKdatum.MaskInput = "{date}"
        Me.txtARKdatum.Name = "txtARKdatum"
        Me.txtARKdatum.Size = New System.Drawing.Size(95, 20)
        Me.txtARKdatum.TabIndex = 6
        Me.txtARKdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtARKdatum.Value = Nothing
        '
        'lblARKnetto
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblARKnetto.Appearance = Appearance26
        Me.lblARKnetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKnetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKnetto.Location = New System.Drawing.Point(9, 211)
        Me.lblARKnetto.Name = "lblARKnetto"
        Me.lblARKnetto.Size = New System.Drawing.Size(102, 20)
        Me.lblARKnetto.TabIndex = 1
        Me.lblARKnetto.Text = "Nettobetrag"
        '
        'txtARKnetto
        '
        Me.txtARKnetto.AutoSize = False
        Me.txtARKnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKnetto.Location = New System.Drawing.Point(176, 211)
        Me.txtARKnetto.MaskInput = "-nnnnn,nnn.nn"
        Me.txtARKnetto.Name = "txtARKnetto"
        Me.txtARKnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKnetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKnetto.Size = New System.Drawing.Size(85, 20)
        Me.txtARKnetto.TabIndex = 9
        Me.txtARKnetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtARKmwstproz
        '
        Me.txtARKmwstproz.AutoSize = False
        Me.txtARKmwstproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKmwstproz.Location = New System.Drawing.Point(123, 237)
        Me.txtARKmwstproz.MaskInput = "nn.nn"
        Me.txtARKmwstproz.Name = "txtARKmwstproz"
        Me.txtARKmwstproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKmwstproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKmwstproz.Size = New System.Drawing.Size(43, 20)
        Me.txtARKmwstproz.TabIndex = 10
        Me.txtARKmwstproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblARKmwst
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblARKmwst.Appearance = Appearance27
        Me.lblARKmwst.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKmwst.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKmwst.Location = New System.Drawing.Point(9, 237)
        Me.lblARKmwst.Name = "lblARKmwst"
        Me.lblARKmwst.Size = New System.Drawing.Size(160, 20)
        Me.lblARKmwst.TabIndex = 1
        Me.lblARKmwst.Text = "MwSt"
        '
        'txtARKmwst
        '
        Me.txtARKmwst.AutoSize = False
        Me.txtARKmwst.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKmwst.Location = New System.Drawing.Point(176, 237)
        Me.txtARKmwst.MaskInput = "-nnnnn,nnn.nn"
        Me.txtARKmwst.Name = "txtARKmwst"
        Me.txtARKmwst.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKmwst.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKmwst.Size = New System.Drawing.Size(85, 20)
        Me.txtARKmwst.TabIndex = 11
        Me.txtARKmwst.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblARKbrutto
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblARKbrutto.Appearance = Appearance28
        Me.lblARKbrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKbrutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKbrutto.Location = New System.Drawing.Point(9, 263)
        Me.lblARKbrutto.Name = "lblARKbrutto"
        Me.lblARKbrutto.Size = New System.Drawing.Size(102, 20)
        Me.lblARKbrutto.TabIndex = 1
        Me.lblARKbrutto.Text = "Bruttobetrag"
        '
        'txtARKbrutto
        '
        Appearance29.FontData.BoldAsString = "True"
        Me.txtARKbrutto.Appearance = Appearance29
        Me.txtARKbrutto.AutoSize = False
        Me.txtARKbrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKbrutto.Location = New System.Drawing.Point(176, 263)
        Me.txtARKbrutto.MaskInput = "-nnnnn,nnn.nn"
        Me.txtARKbrutto.Name = "txtARKbrutto"
        Me.txtARKbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKbrutto.Size = New System.Drawing.Size(85, 20)
        Me.txtARKbrutto.TabIndex = 12
        Me.txtARKbrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblARKfaellig
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblARKfaellig.Appearance = Appearance30
        Me.lblARKfaellig.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKfaellig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKfaellig.Location = New System.Drawing.Point(9, 181)
        Me.lblARKfaellig.Name = "lblARKfaellig"
        Me.lblARKfaellig.Size = New System.Drawing.Size(160, 20)
        Me.lblARKfaellig.TabIndex = 1
        Me.lblARKfaellig.Text = "Fälligkeit / -datum"
        '
        'txtARKfaellig
        '
        Me.txtARKfaellig.AutoSize = False
        Me.txtARKfaellig.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtARKfaellig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKfaellig.Location = New System.Drawing.Point(343, 181)
        Me.txtARKfaellig.MaskInput = "{date}"
        Me.txtARKfaellig.Name = "txtARKfaellig"
        Me.txtARKfaellig.Size = New System.Drawing.Size(95, 20)
        Me.txtARKfaellig.TabIndex = 8
        Me.txtARKfaellig.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtARKfaellig.Value = Nothing
        '
        'txtARKbelegnummer
        '
        Me.txtARKbelegnummer.AutoSize = False
        Me.txtARKbelegnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKbelegnummer.Location = New System.Drawing.Point(176, 68)
        Me.txtARKbelegnummer.MaxLength = 15
        Me.txtARKbelegnummer.Name = "txtARKbelegnummer"
        Me.txtARKbelegnummer.Size = New System.Drawing.Size(95, 20)
        Me.txtARKbelegnummer.TabIndex = 3
        '
        'txtARKarechnungsnr
        '
        Me.txtARKarechnungsnr.AutoSize = False
        Me.txtARKarechnungsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKarechnungsnr.Enabled = False
        Me.txtARKarechnungsnr.Location = New System.Drawing.Point(176, 68)
        Me.txtARKarechnungsnr.MaskInput = "nnnnnn"
        Me.txtARKarechnungsnr.Name = "txtARKarechnungsnr"
        Me.txtARKarechnungsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKarechnungsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtARKarechnungsnr.TabIndex = 3
        Me.txtARKarechnungsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtARKarechnungsnr.Visible = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.txtARKftext)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.txtARKktext)
        Me.UltraTabPageControl1.Controls.Add(Me.Positionen)
        Me.UltraTabPageControl1.Controls.Add(Me.ec_mwst)
        Me.UltraTabPageControl1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel3
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance31
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 90)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(76, 20)
        Me.UltraLabel3.TabIndex = 12
        Me.UltraLabel3.Text = "Positionen"
        '
        'UltraLabel2
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance32
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 342)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(76, 20)
        Me.UltraLabel2.TabIndex = 11
        Me.UltraLabel2.Text = "Fusstext"
        '
        'txtARKftext
        '
        Me.txtARKftext.AcceptsReturn = True
        Me.txtARKftext.AcceptsTab = True
        Me.txtARKftext.AlwaysInEditMode = True
        Me.txtARKftext.AutoSize = False
        Me.txtARKftext.ContextMenu = Me.Fuss_Context
        Me.txtARKftext.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKftext.Location = New System.Drawing.Point(93, 342)
        Me.txtARKftext.Multiline = True
        Me.txtARKftext.Name = "txtARKftext"
        Me.txtARKftext.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtARKftext.ShowOverflowIndicator = True
        Me.txtARKftext.Size = New System.Drawing.Size(607, 65)
        Me.txtARKftext.TabIndex = 3
        '
        'Fuss_Context
        '
        Me.Fuss_Context.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Fuss_Baustein})
        '
        'Fuss_Baustein
        '
        Me.Fuss_Baustein.Index = 0
        Me.Fuss_Baustein.Text = "Textbaustein einfügen"
        '
        'UltraLabel1
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance33
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(76, 20)
        Me.UltraLabel1.TabIndex = 9
        Me.UltraLabel1.Text = "Kopftext"
        '
        'txtARKktext
        '
        Me.txtARKktext.AcceptsReturn = True
        Me.txtARKktext.AcceptsTab = True
        Me.txtARKktext.AlwaysInEditMode = True
        Me.txtARKktext.AutoSize = False
        Me.txtARKktext.ContextMenu = Me.Kopf_Context
        Me.txtARKktext.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKktext.Location = New System.Drawing.Point(93, 16)
        Me.txtARKktext.Multiline = True
        Me.txtARKktext.Name = "txtARKktext"
        Me.txtARKktext.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtARKktext.ShowOverflowIndicator = True
        Me.txtARKktext.Size = New System.Drawing.Size(607, 65)
        Me.txtARKktext.TabIndex = 1
        '
        'Kopf_Context
        '
        Me.Kopf_Context.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Kopf_Baustein})
        '
        'Kopf_Baustein
        '
        Me.Kopf_Baustein.Index = 0
        Me.Kopf_Baustein.Text = "Textbaustein einfügen"
        '
        'Positionen
        '
        Me.Positionen.ContextMenu = Me.Positionen_Context
        Appearance34.BackColor = System.Drawing.SystemColors.Window
        Appearance34.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Positionen.DisplayLayout.Appearance = Appearance34
        UltraGridColumn1.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
        UltraGridColumn2.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn2.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
        UltraGridColumn2.Width = 441
        UltraGridColumn3.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance57.TextHAlignAsString = "Right"
        UltraGridColumn3.CellAppearance = Appearance57
        UltraGridColumn3.Format = "##,###,##0.00"
        Appearance16.TextHAlignAsString = "Right"
        UltraGridColumn3.Header.Appearance = Appearance16
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.MaskInput = "-nn,nnn,nnn.nn"
        UltraGridColumn3.SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.Disabled
        UltraGridColumn3.Width = 90
        UltraGridColumn4.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn4.EditorComponent = Me.ec_mwst
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.Width = 52
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
        Me.Positionen.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Positionen.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Positionen.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance42.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance42.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance42.BorderColor = System.Drawing.SystemColors.Window
        Me.Positionen.DisplayLayout.GroupByBox.Appearance = Appearance42
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Positionen.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance43
        Me.Positionen.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Positionen.DisplayLayout.GroupByBox.Hidden = True
        Appearance44.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance44.BackColor2 = System.Drawing.SystemColors.Control
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance44.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Positionen.DisplayLayout.GroupByBox.PromptAppearance = Appearance44
        Me.Positionen.DisplayLayout.MaxColScrollRegions = 1
        Me.Positionen.DisplayLayout.MaxRowScrollRegions = 1
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.BorderColor = System.Drawing.Color.Black
        Me.Positionen.DisplayLayout.Override.ActiveCellAppearance = Appearance55
        Appearance37.BackColor = System.Drawing.SystemColors.Window
        Appearance37.BorderColor = System.Drawing.Color.Black
        Me.Positionen.DisplayLayout.Override.ActiveRowAppearance = Appearance37
        Appearance38.BackColor = System.Drawing.SystemColors.Window
        Appearance38.BorderColor = System.Drawing.Color.Black
        Me.Positionen.DisplayLayout.Override.AddRowAppearance = Appearance38
        Me.Positionen.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.Positionen.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Positionen.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Positionen.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Positionen.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance39.BackColor = System.Drawing.SystemColors.Window
        Me.Positionen.DisplayLayout.Override.CardAreaAppearance = Appearance39
        Appearance40.BorderColor = System.Drawing.Color.Black
        Me.Positionen.DisplayLayout.Override.CellAppearance = Appearance40
        Me.Positionen.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Positionen.DisplayLayout.Override.CellPadding = 0
        Appearance41.BackColor = System.Drawing.SystemColors.Control
        Appearance41.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance41.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance41.BorderColor = System.Drawing.SystemColors.Window
        Me.Positionen.DisplayLayout.Override.GroupByRowAppearance = Appearance41
        Appearance45.BackColor = System.Drawing.SystemColors.Highlight
        Appearance45.BackColor2 = System.Drawing.SystemColors.Window
        Appearance45.FontData.Name = "Verdana"
        Appearance45.TextHAlignAsString = "Left"
        Me.Positionen.DisplayLayout.Override.HeaderAppearance = Appearance45
        Me.Positionen.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Positionen.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance46.BorderColor = System.Drawing.Color.Black
        Me.Positionen.DisplayLayout.Override.HotTrackRowAppearance = Appearance46
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Appearance48.BorderColor = System.Drawing.Color.Black
        Appearance48.FontData.Name = "Verdana"
        Me.Positionen.DisplayLayout.Override.RowAppearance = Appearance48
        Me.Positionen.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Positionen.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.Positionen.DisplayLayout.Override.RowSizingArea = Infragistics.Win.UltraWinGrid.RowSizingArea.EntireRow
        Appearance49.BackColor = System.Drawing.SystemColors.Highlight
        Me.Positionen.DisplayLayout.Override.SelectedCellAppearance = Appearance49
        Appearance56.BackColor = System.Drawing.SystemColors.Window
        Appearance56.BorderColor = System.Drawing.Color.Black
        Me.Positionen.DisplayLayout.Override.SelectedRowAppearance = Appearance56
        Me.Positionen.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Positionen.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Positionen.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Appearance59.BorderColor = System.Drawing.Color.Black
        Appearance59.TextVAlignAsString = "Middle"
        Me.Positionen.DisplayLayout.Override.TemplateAddRowAppearance = Appearance59
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.BorderColor = System.Drawing.Color.Black
        Appearance60.TextVAlignAsString = "Middle"
        Me.Positionen.DisplayLayout.Override.TemplateAddRowPromptAppearance = Appearance60
        Me.Positionen.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Positionen.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Positionen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Positionen.Location = New System.Drawing.Point(93, 90)
        Me.Positionen.Name = "Positionen"
        Me.Positionen.Size = New System.Drawing.Size(607, 244)
        Me.Positionen.TabIndex = 2
        Me.Positionen.Text = "UltraGrid1"
        '
        'Positionen_Context
        '
        Me.Positionen_Context.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Pos_Row_Delete, Me.MenuItem1, Me.Pos_Baustein})
        '
        'Pos_Row_Delete
        '
        Me.Pos_Row_Delete.Index = 0
        Me.Pos_Row_Delete.Text = "Zeile löschen"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'Pos_Baustein
        '
        Me.Pos_Baustein.Index = 2
        Me.Pos_Baustein.Text = "Textbaustein einfügen"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Dokument_Anhänge)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 414)
        '
        'Dokument_Anhänge
        '
        Me.Dokument_Anhänge.AllowDrop = True
        Me.Dokument_Anhänge.AutoScroll = True
        Me.Dokument_Anhänge.BackColor = System.Drawing.Color.White
        Me.Dokument_Anhänge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dokument_Anhänge.Location = New System.Drawing.Point(9, 16)
        Me.Dokument_Anhänge.Name = "Dokument_Anhänge"
        Me.Dokument_Anhänge.Size = New System.Drawing.Size(687, 385)
        Me.Dokument_Anhänge.TabIndex = 143
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.cmdERlinkDel)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl4.Controls.Add(Me.xxxERgewerknr)
        Me.UltraTabPageControl4.Controls.Add(Me.xxxERgewgruppe)
        Me.UltraTabPageControl4.Controls.Add(Me.xxxERbaulos)
        Me.UltraTabPageControl4.Controls.Add(Me.lblERbaulos)
        Me.UltraTabPageControl4.Controls.Add(Me.lblERgewgruppe)
        Me.UltraTabPageControl4.Controls.Add(Me.lblERgewerknr)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(713, 414)
        '
        'cmdERlinkDel
        '
        Me.cmdERlinkDel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdERlinkDel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdERlinkDel.Location = New System.Drawing.Point(176, 139)
        Me.cmdERlinkDel.Name = "cmdERlinkDel"
        Me.cmdERlinkDel.Size = New System.Drawing.Size(234, 24)
        Me.cmdERlinkDel.TabIndex = 26
        Me.cmdERlinkDel.Text = "Verknüpfung aufheben"
        Me.cmdERlinkDel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel8
        '
        Appearance61.FontData.BoldAsString = "True"
        Appearance61.FontData.ItalicAsString = "True"
        Appearance61.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance61
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(417, 20)
        Me.UltraLabel8.TabIndex = 25
        Me.UltraLabel8.Text = "Rechnung/Gutschrift in Kostenmanagement verknüpfen"
        '
        'xxxERgewerknr
        '
        Me.xxxERgewerknr.AutoSize = False
        Me.xxxERgewerknr.DisplayMember = "Bezeichnung"
        Me.xxxERgewerknr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.xxxERgewerknr.Location = New System.Drawing.Point(176, 94)
        Me.xxxERgewerknr.MaxDropDownItems = 25
        Me.xxxERgewerknr.MaxLength = 3
        Me.xxxERgewerknr.Name = "xxxERgewerknr"
        Me.xxxERgewerknr.Size = New System.Drawing.Size(250, 20)
        Me.xxxERgewerknr.TabIndex = 21
        Me.xxxERgewerknr.ValueMember = "Gewerk"
        '
        'xxxERgewgruppe
        '
        Me.xxxERgewgruppe.AutoSize = False
        Me.xxxERgewgruppe.DisplayMember = "CodeText"
        Me.xxxERgewgruppe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.xxxERgewgruppe.Location = New System.Drawing.Point(176, 68)
        Me.xxxERgewgruppe.MaxDropDownItems = 15
        Me.xxxERgewgruppe.MaxLength = 3
        Me.xxxERgewgruppe.Name = "xxxERgewgruppe"
        Me.xxxERgewgruppe.Size = New System.Drawing.Size(250, 20)
        Me.xxxERgewgruppe.TabIndex = 20
        Me.xxxERgewgruppe.ValueMember = "Code"
        '
        'xxxERbaulos
        '
        Me.xxxERbaulos.AutoSize = False
        Me.xxxERbaulos.DisplayMember = "Bezeichnung"
        Me.xxxERbaulos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.xxxERbaulos.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.xxxERbaulos.Location = New System.Drawing.Point(176, 42)
        Me.xxxERbaulos.MaxLength = 3
        Me.xxxERbaulos.Name = "xxxERbaulos"
        Me.xxxERbaulos.Size = New System.Drawing.Size(250, 20)
        Me.xxxERbaulos.TabIndex = 19
        Me.xxxERbaulos.ValueMember = "Baulos"
        '
        'lblERbaulos
        '
        Appearance62.TextVAlignAsString = "Middle"
        Me.lblERbaulos.Appearance = Appearance62
        Me.lblERbaulos.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERbaulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERbaulos.Location = New System.Drawing.Point(9, 42)
        Me.lblERbaulos.Name = "lblERbaulos"
        Me.lblERbaulos.Size = New System.Drawing.Size(160, 20)
        Me.lblERbaulos.TabIndex = 23
        Me.lblERbaulos.Text = "Baulos"
        '
        'lblERgewgruppe
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.lblERgewgruppe.Appearance = Appearance63
        Me.lblERgewgruppe.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERgewgruppe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERgewgruppe.Location = New System.Drawing.Point(9, 68)
        Me.lblERgewgruppe.Name = "lblERgewgruppe"
        Me.lblERgewgruppe.Size = New System.Drawing.Size(160, 20)
        Me.lblERgewgruppe.TabIndex = 24
        Me.lblERgewgruppe.Text = "Gewerkgruppe"
        '
        'lblERgewerknr
        '
        Appearance64.TextVAlignAsString = "Middle"
        Me.lblERgewerknr.Appearance = Appearance64
        Me.lblERgewerknr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERgewerknr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERgewerknr.Location = New System.Drawing.Point(9, 94)
        Me.lblERgewerknr.Name = "lblERgewerknr"
        Me.lblERgewerknr.Size = New System.Drawing.Size(160, 20)
        Me.lblERgewerknr.TabIndex = 22
        Me.lblERgewerknr.Text = "Gewerknr."
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKernr)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKstoreid2)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKvbkSF)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKmandant)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKrekreis)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKgfnrpos)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKgfnummer)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKrabatt)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl3.Controls.Add(Me.lblARKbezahlt)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKbezahlt)
        Me.UltraTabPageControl3.Controls.Add(Me.lblARKoffen)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKoffen)
        Me.UltraTabPageControl3.Controls.Add(Me.lblARKvertragsnr)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKvertragsnr)
        Me.UltraTabPageControl3.Controls.Add(Me.lblARKdatbezahlt)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKdatbezahlt)
        Me.UltraTabPageControl3.Controls.Add(Me.lblARKstoreid)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKstoreid)
        Me.UltraTabPageControl3.Controls.Add(Me.lblARKstatus)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKstatus)
        Me.UltraTabPageControl3.Controls.Add(Me.lblARKloek)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKloek)
        Me.UltraTabPageControl3.Controls.Add(Me.lblARKmahnsperre)
        Me.UltraTabPageControl3.Controls.Add(Me.chkARKmahnsperre)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKmahnstufe)
        Me.UltraTabPageControl3.Controls.Add(Me.lblARKmahndatum)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKmahndatum)
        Me.UltraTabPageControl3.Controls.Add(Me.lblARKsteuertyp)
        Me.UltraTabPageControl3.Controls.Add(Me.txtARKsteuertyp)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(713, 414)
        '
        'txtARKernr
        '
        Me.txtARKernr.AutoSize = False
        Me.txtARKernr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKernr.Enabled = False
        Me.txtARKernr.Location = New System.Drawing.Point(370, 29)
        Me.txtARKernr.MaskInput = "nnnnnnnnn"
        Me.txtARKernr.Name = "txtARKernr"
        Me.txtARKernr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKernr.Size = New System.Drawing.Size(73, 20)
        Me.txtARKernr.TabIndex = 170
        Me.txtARKernr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtARKernr.Visible = False
        '
        'txtARKstoreid2
        '
        Me.txtARKstoreid2.AutoSize = False
        Me.txtARKstoreid2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKstoreid2.Enabled = False
        Me.txtARKstoreid2.Location = New System.Drawing.Point(283, 269)
        Me.txtARKstoreid2.MaskInput = "nnnnnnnnn"
        Me.txtARKstoreid2.Name = "txtARKstoreid2"
        Me.txtARKstoreid2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKstoreid2.Size = New System.Drawing.Size(73, 20)
        Me.txtARKstoreid2.TabIndex = 169
        Me.txtARKstoreid2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtARKstoreid2.Visible = False
        '
        'txtARKvbkSF
        '
        Me.txtARKvbkSF.AutoSize = False
        Me.txtARKvbkSF.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKvbkSF.Location = New System.Drawing.Point(600, 241)
        Me.txtARKvbkSF.MaxLength = 1
        Me.txtARKvbkSF.Name = "txtARKvbkSF"
        Me.txtARKvbkSF.Size = New System.Drawing.Size(18, 20)
        Me.txtARKvbkSF.TabIndex = 168
        Me.txtARKvbkSF.Visible = False
        '
        'txtARKmandant
        '
        Me.txtARKmandant.AutoSize = False
        Me.txtARKmandant.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKmandant.Location = New System.Drawing.Point(600, 210)
        Me.txtARKmandant.MaxLength = 1
        Me.txtARKmandant.Name = "txtARKmandant"
        Me.txtARKmandant.Size = New System.Drawing.Size(18, 20)
        Me.txtARKmandant.TabIndex = 167
        Me.txtARKmandant.Visible = False
        '
        'txtARKrekreis
        '
        Me.txtARKrekreis.AutoSize = False
        Me.txtARKrekreis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKrekreis.Location = New System.Drawing.Point(600, 181)
        Me.txtARKrekreis.MaxLength = 1
        Me.txtARKrekreis.Name = "txtARKrekreis"
        Me.txtARKrekreis.Size = New System.Drawing.Size(18, 20)
        Me.txtARKrekreis.TabIndex = 166
        Me.txtARKrekreis.Visible = False
        '
        'txtARKgfnrpos
        '
        Me.txtARKgfnrpos.AutoSize = False
        Me.txtARKgfnrpos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKgfnrpos.Enabled = False
        Me.txtARKgfnrpos.Location = New System.Drawing.Point(410, 198)
        Me.txtARKgfnrpos.MaskInput = "nnnnnnnnn"
        Me.txtARKgfnrpos.Name = "txtARKgfnrpos"
        Me.txtARKgfnrpos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKgfnrpos.Size = New System.Drawing.Size(73, 20)
        Me.txtARKgfnrpos.TabIndex = 165
        Me.txtARKgfnrpos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtARKgfnrpos.Visible = False
        '
        'txtARKgfnummer
        '
        Me.txtARKgfnummer.AutoSize = False
        Me.txtARKgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKgfnummer.Enabled = False
        Me.txtARKgfnummer.Location = New System.Drawing.Point(320, 197)
        Me.txtARKgfnummer.MaskInput = "nnnnnnnnn"
        Me.txtARKgfnummer.Name = "txtARKgfnummer"
        Me.txtARKgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKgfnummer.Size = New System.Drawing.Size(73, 20)
        Me.txtARKgfnummer.TabIndex = 164
        Me.txtARKgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtARKgfnummer.Visible = False
        '
        'txtARKrabatt
        '
        Me.txtARKrabatt.AutoSize = False
        Me.txtARKrabatt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKrabatt.Location = New System.Drawing.Point(560, 112)
        Me.txtARKrabatt.MaskInput = "nn.nn"
        Me.txtARKrabatt.Name = "txtARKrabatt"
        Me.txtARKrabatt.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKrabatt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKrabatt.Size = New System.Drawing.Size(43, 20)
        Me.txtARKrabatt.TabIndex = 162
        Me.txtARKrabatt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'UltraLabel6
        '
        Appearance65.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance65
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(393, 112)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 163
        Me.UltraLabel6.Text = "Rabatt %"
        '
        'lblARKbezahlt
        '
        Appearance66.TextVAlignAsString = "Middle"
        Me.lblARKbezahlt.Appearance = Appearance66
        Me.lblARKbezahlt.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKbezahlt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKbezahlt.Location = New System.Drawing.Point(346, 273)
        Me.lblARKbezahlt.Name = "lblARKbezahlt"
        Me.lblARKbezahlt.Size = New System.Drawing.Size(160, 20)
        Me.lblARKbezahlt.TabIndex = 159
        Me.lblARKbezahlt.Text = "bezahlt"
        '
        'txtARKbezahlt
        '
        Me.txtARKbezahlt.AutoSize = False
        Me.txtARKbezahlt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKbezahlt.Enabled = False
        Me.txtARKbezahlt.Location = New System.Drawing.Point(513, 273)
        Me.txtARKbezahlt.MaskInput = "nnnnn,nnn.nn"
        Me.txtARKbezahlt.Name = "txtARKbezahlt"
        Me.txtARKbezahlt.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKbezahlt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKbezahlt.Size = New System.Drawing.Size(85, 20)
        Me.txtARKbezahlt.TabIndex = 160
        Me.txtARKbezahlt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblARKoffen
        '
        Appearance67.TextVAlignAsString = "Middle"
        Me.lblARKoffen.Appearance = Appearance67
        Me.lblARKoffen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKoffen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKoffen.Location = New System.Drawing.Point(346, 300)
        Me.lblARKoffen.Name = "lblARKoffen"
        Me.lblARKoffen.Size = New System.Drawing.Size(160, 20)
        Me.lblARKoffen.TabIndex = 158
        Me.lblARKoffen.Text = "Offener Betrag"
        '
        'txtARKoffen
        '
        Appearance68.FontData.BoldAsString = "True"
        Me.txtARKoffen.Appearance = Appearance68
        Me.txtARKoffen.AutoSize = False
        Me.txtARKoffen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKoffen.Enabled = False
        Me.txtARKoffen.Location = New System.Drawing.Point(513, 300)
        Me.txtARKoffen.MaskInput = "nnnnn,nnn.nn"
        Me.txtARKoffen.Name = "txtARKoffen"
        Me.txtARKoffen.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtARKoffen.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKoffen.Size = New System.Drawing.Size(85, 20)
        Me.txtARKoffen.TabIndex = 161
        Me.txtARKoffen.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblARKvertragsnr
        '
        Appearance69.TextVAlignAsString = "Middle"
        Me.lblARKvertragsnr.Appearance = Appearance69
        Me.lblARKvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKvertragsnr.Location = New System.Drawing.Point(40, 330)
        Me.lblARKvertragsnr.Name = "lblARKvertragsnr"
        Me.lblARKvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblARKvertragsnr.TabIndex = 157
        Me.lblARKvertragsnr.Text = "Vertragsnummer"
        Me.lblARKvertragsnr.Visible = False
        '
        'txtARKvertragsnr
        '
        Me.txtARKvertragsnr.AutoSize = False
        Me.txtARKvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKvertragsnr.Enabled = False
        Me.txtARKvertragsnr.Location = New System.Drawing.Point(207, 330)
        Me.txtARKvertragsnr.MaskInput = "nnnnnn"
        Me.txtARKvertragsnr.Name = "txtARKvertragsnr"
        Me.txtARKvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtARKvertragsnr.TabIndex = 156
        Me.txtARKvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtARKvertragsnr.Visible = False
        '
        'lblARKdatbezahlt
        '
        Appearance70.TextVAlignAsString = "Middle"
        Me.lblARKdatbezahlt.Appearance = Appearance70
        Me.lblARKdatbezahlt.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKdatbezahlt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKdatbezahlt.Location = New System.Drawing.Point(21, 296)
        Me.lblARKdatbezahlt.Name = "lblARKdatbezahlt"
        Me.lblARKdatbezahlt.Size = New System.Drawing.Size(160, 20)
        Me.lblARKdatbezahlt.TabIndex = 153
        Me.lblARKdatbezahlt.Text = "Datum bezahlt"
        Me.lblARKdatbezahlt.Visible = False
        '
        'txtARKdatbezahlt
        '
        Me.txtARKdatbezahlt.AutoSize = False
        Me.txtARKdatbezahlt.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtARKdatbezahlt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKdatbezahlt.Location = New System.Drawing.Point(204, 296)
        Me.txtARKdatbezahlt.MaskInput = "{date}"
        Me.txtARKdatbezahlt.Name = "txtARKdatbezahlt"
        Me.txtARKdatbezahlt.Size = New System.Drawing.Size(95, 20)
        Me.txtARKdatbezahlt.TabIndex = 154
        Me.txtARKdatbezahlt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtARKdatbezahlt.Value = Nothing
        Me.txtARKdatbezahlt.Visible = False
        '
        'lblARKstoreid
        '
        Appearance71.TextVAlignAsString = "Middle"
        Me.lblARKstoreid.Appearance = Appearance71
        Me.lblARKstoreid.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKstoreid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKstoreid.Location = New System.Drawing.Point(37, 270)
        Me.lblARKstoreid.Name = "lblARKstoreid"
        Me.lblARKstoreid.Size = New System.Drawing.Size(160, 20)
        Me.lblARKstoreid.TabIndex = 151
        Me.lblARKstoreid.Text = "miviLor Ablageid"
        Me.lblARKstoreid.Visible = False
        '
        'txtARKstoreid
        '
        Me.txtARKstoreid.AutoSize = False
        Me.txtARKstoreid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKstoreid.Enabled = False
        Me.txtARKstoreid.Location = New System.Drawing.Point(204, 270)
        Me.txtARKstoreid.MaskInput = "nnnnnnnnn"
        Me.txtARKstoreid.Name = "txtARKstoreid"
        Me.txtARKstoreid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKstoreid.Size = New System.Drawing.Size(73, 20)
        Me.txtARKstoreid.TabIndex = 152
        Me.txtARKstoreid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtARKstoreid.Visible = False
        '
        'lblARKstatus
        '
        Appearance72.TextVAlignAsString = "Middle"
        Me.lblARKstatus.Appearance = Appearance72
        Me.lblARKstatus.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKstatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKstatus.Location = New System.Drawing.Point(15, 241)
        Me.lblARKstatus.Name = "lblARKstatus"
        Me.lblARKstatus.Size = New System.Drawing.Size(160, 20)
        Me.lblARKstatus.TabIndex = 149
        Me.lblARKstatus.Text = "Rechnungsstatus"
        Me.lblARKstatus.Visible = False
        '
        'txtARKstatus
        '
        Me.txtARKstatus.AutoSize = False
        Me.txtARKstatus.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKstatus.Location = New System.Drawing.Point(191, 241)
        Me.txtARKstatus.MaxLength = 1
        Me.txtARKstatus.Name = "txtARKstatus"
        Me.txtARKstatus.Size = New System.Drawing.Size(18, 20)
        Me.txtARKstatus.TabIndex = 150
        Me.txtARKstatus.Visible = False
        '
        'lblARKloek
        '
        Appearance73.TextVAlignAsString = "Middle"
        Me.lblARKloek.Appearance = Appearance73
        Me.lblARKloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKloek.Location = New System.Drawing.Point(15, 211)
        Me.lblARKloek.Name = "lblARKloek"
        Me.lblARKloek.Size = New System.Drawing.Size(160, 20)
        Me.lblARKloek.TabIndex = 147
        Me.lblARKloek.Text = "Löschkennzeichen"
        Me.lblARKloek.Visible = False
        '
        'txtARKloek
        '
        Me.txtARKloek.AutoSize = False
        Me.txtARKloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKloek.Location = New System.Drawing.Point(191, 211)
        Me.txtARKloek.MaxLength = 1
        Me.txtARKloek.Name = "txtARKloek"
        Me.txtARKloek.Size = New System.Drawing.Size(18, 20)
        Me.txtARKloek.TabIndex = 148
        Me.txtARKloek.Visible = False
        '
        'lblARKmahnsperre
        '
        Appearance74.TextVAlignAsString = "Middle"
        Me.lblARKmahnsperre.Appearance = Appearance74
        Me.lblARKmahnsperre.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKmahnsperre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKmahnsperre.Location = New System.Drawing.Point(23, 154)
        Me.lblARKmahnsperre.Name = "lblARKmahnsperre"
        Me.lblARKmahnsperre.Size = New System.Drawing.Size(160, 20)
        Me.lblARKmahnsperre.TabIndex = 140
        Me.lblARKmahnsperre.Text = "Mahnsperre"
        Me.lblARKmahnsperre.Visible = False
        '
        'chkARKmahnsperre
        '
        Me.chkARKmahnsperre.BackColor = System.Drawing.Color.Transparent
        Me.chkARKmahnsperre.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkARKmahnsperre.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.chkARKmahnsperre.Location = New System.Drawing.Point(190, 154)
        Me.chkARKmahnsperre.Name = "chkARKmahnsperre"
        Me.chkARKmahnsperre.Size = New System.Drawing.Size(29, 20)
        Me.chkARKmahnsperre.TabIndex = 144
        Me.chkARKmahnsperre.Visible = False
        '
        'txtARKmahnstufe
        '
        Me.txtARKmahnstufe.AutoSize = False
        Me.txtARKmahnstufe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKmahnstufe.Location = New System.Drawing.Point(190, 181)
        Me.txtARKmahnstufe.MaxLength = 1
        Me.txtARKmahnstufe.Name = "txtARKmahnstufe"
        Me.txtARKmahnstufe.Size = New System.Drawing.Size(18, 20)
        Me.txtARKmahnstufe.TabIndex = 145
        Me.txtARKmahnstufe.Visible = False
        '
        'lblARKmahndatum
        '
        Appearance75.TextVAlignAsString = "Middle"
        Me.lblARKmahndatum.Appearance = Appearance75
        Me.lblARKmahndatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKmahndatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKmahndatum.Location = New System.Drawing.Point(23, 182)
        Me.lblARKmahndatum.Name = "lblARKmahndatum"
        Me.lblARKmahndatum.Size = New System.Drawing.Size(160, 20)
        Me.lblARKmahndatum.TabIndex = 141
        Me.lblARKmahndatum.Text = "Mahnstufe / -datum"
        Me.lblARKmahndatum.Visible = False
        '
        'txtARKmahndatum
        '
        Me.txtARKmahndatum.AutoSize = False
        Me.txtARKmahndatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtARKmahndatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKmahndatum.Location = New System.Drawing.Point(229, 181)
        Me.txtARKmahndatum.MaskInput = "{date}"
        Me.txtARKmahndatum.Name = "txtARKmahndatum"
        Me.txtARKmahndatum.Size = New System.Drawing.Size(95, 20)
        Me.txtARKmahndatum.TabIndex = 146
        Me.txtARKmahndatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtARKmahndatum.Value = Nothing
        Me.txtARKmahndatum.Visible = False
        '
        'lblARKsteuertyp
        '
        Appearance76.TextVAlignAsString = "Middle"
        Me.lblARKsteuertyp.Appearance = Appearance76
        Me.lblARKsteuertyp.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKsteuertyp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKsteuertyp.Location = New System.Drawing.Point(18, 94)
        Me.lblARKsteuertyp.Name = "lblARKsteuertyp"
        Me.lblARKsteuertyp.Size = New System.Drawing.Size(160, 20)
        Me.lblARKsteuertyp.TabIndex = 135
        Me.lblARKsteuertyp.Text = "Steuertyp"
        Me.lblARKsteuertyp.Visible = False
        '
        'txtARKsteuertyp
        '
        Me.txtARKsteuertyp.AutoSize = False
        Me.txtARKsteuertyp.DisplayMember = "CodeText"
        Me.txtARKsteuertyp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtARKsteuertyp.Enabled = False
        Me.txtARKsteuertyp.LimitToList = True
        Me.txtARKsteuertyp.Location = New System.Drawing.Point(185, 94)
        Me.txtARKsteuertyp.MaxLength = 3
        Me.txtARKsteuertyp.Name = "txtARKsteuertyp"
        Me.txtARKsteuertyp.Size = New System.Drawing.Size(150, 20)
        Me.txtARKsteuertyp.TabIndex = 134
        Me.txtARKsteuertyp.ValueMember = "Code"
        Me.txtARKsteuertyp.Visible = False
        '
        'cmdAR
        '
        Me.cmdAR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance77.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        Me.cmdAR.Appearance = Appearance77
        Me.cmdAR.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdAR.ContextMenu = Me.Context_cmdAR
        Me.cmdAR.Location = New System.Drawing.Point(23, 8)
        Me.cmdAR.Name = "cmdAR"
        Me.cmdAR.Size = New System.Drawing.Size(96, 24)
        Me.cmdAR.TabIndex = 42
        Me.cmdAR.TabStop = False
        Me.cmdAR.Text = "Rechnung"
        Me.cmdAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Context_cmdAR
        '
        Me.Context_cmdAR.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdAR_neu, Me.MenuItem2, Me.cmdAR_löschen})
        '
        'cmdAR_neu
        '
        Me.cmdAR_neu.Index = 0
        Me.cmdAR_neu.Text = "Dokument neu erstellen"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "-"
        '
        'cmdAR_löschen
        '
        Me.cmdAR_löschen.Index = 2
        Me.cmdAR_löschen.Text = "Dokument löschen"
        '
        'lblARKaeda
        '
        Appearance78.ForeColor = System.Drawing.Color.Gray
        Appearance78.TextVAlignAsString = "Middle"
        Me.lblARKaeda.Appearance = Appearance78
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
        Appearance79.ForeColor = System.Drawing.Color.Gray
        Appearance79.TextVAlignAsString = "Middle"
        Me.lblARKaeuser.Appearance = Appearance79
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
        Appearance80.ForeColor = System.Drawing.Color.Gray
        Appearance80.TextVAlignAsString = "Middle"
        Me.lblARKerda.Appearance = Appearance80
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
        Appearance81.ForeColor = System.Drawing.Color.Gray
        Appearance81.TextVAlignAsString = "Middle"
        Me.lblARKeruser.Appearance = Appearance81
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
        Appearance82.ForeColor = System.Drawing.Color.Gray
        Appearance82.TextVAlignAsString = "Middle"
        Me.txtARKaeda.Appearance = Appearance82
        Me.txtARKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtARKaeda.Name = "txtARKaeda"
        Me.txtARKaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtARKaeda.TabIndex = 133
        Me.txtARKaeda.Text = "01.01.0001 00:00:00"
        '
        'txtARKaeuser
        '
        Appearance83.ForeColor = System.Drawing.Color.Gray
        Appearance83.TextVAlignAsString = "Middle"
        Me.txtARKaeuser.Appearance = Appearance83
        Me.txtARKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtARKaeuser.Name = "txtARKaeuser"
        Me.txtARKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtARKaeuser.TabIndex = 132
        Me.txtARKaeuser.Text = "Benutzer"
        '
        'txtARKerda
        '
        Appearance84.ForeColor = System.Drawing.Color.Gray
        Appearance84.TextVAlignAsString = "Middle"
        Me.txtARKerda.Appearance = Appearance84
        Me.txtARKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKerda.Location = New System.Drawing.Point(267, 512)
        Me.txtARKerda.Name = "txtARKerda"
        Me.txtARKerda.Size = New System.Drawing.Size(128, 16)
        Me.txtARKerda.TabIndex = 129
        Me.txtARKerda.Text = "01.01.0001 00:00:00"
        '
        'txtARKeruser
        '
        Appearance85.ForeColor = System.Drawing.Color.Gray
        Appearance85.TextVAlignAsString = "Middle"
        Me.txtARKeruser.Appearance = Appearance85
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
        Appearance86.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance86.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance86
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedRaisedThick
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
        Appearance87.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance87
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
        Appearance88.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance88.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance88
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedRaisedThick
        Me.grpBottom.Controls.Add(Me.cmdARdoc)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Controls.Add(Me.cmdAR)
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
        Appearance89.Image = CType(resources.GetObject("Appearance73.Image"), Object)
        Me.cmdARdoc.Appearance = Appearance89
        Me.cmdARdoc.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdARdoc.ContextMenu = Me.context_cmdARdoc
        Me.cmdARdoc.Location = New System.Drawing.Point(133, 8)
        Me.cmdARdoc.Name = "cmdARdoc"
        Me.cmdARdoc.Size = New System.Drawing.Size(131, 24)
        Me.cmdARdoc.TabIndex = 103
        Me.cmdARdoc.TabStop = False
        Me.cmdARdoc.Text = "Anhang für FIBU"
        Me.cmdARdoc.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'context_cmdARdoc
        '
        Me.context_cmdARdoc.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdARdoc_ersetzen, Me.MenuItem3, Me.cmdARdoc_delete})
        '
        'cmdARdoc_ersetzen
        '
        Me.cmdARdoc_ersetzen.Index = 0
        Me.cmdARdoc_ersetzen.Text = "Anhang ersetzen"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "-"
        '
        'cmdARdoc_delete
        '
        Me.cmdARdoc_delete.Index = 2
        Me.cmdARdoc_delete.Text = "Anhang löschen"
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance90.Image = CType(resources.GetObject("Appearance74.Image"), Object)
        Me.cmdExit.Appearance = Appearance90
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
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
        Appearance91.Image = CType(resources.GetObject("Appearance75.Image"), Object)
        Me.cmdOK.Appearance = Appearance91
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance92.BackColor = System.Drawing.SystemColors.Window
        Appearance92.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance92.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance92.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance92
        Appearance93.BackColor = System.Drawing.SystemColors.Window
        Appearance93.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance93.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance93.BorderColor = System.Drawing.Color.Transparent
        Appearance93.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance93
        Appearance94.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance94.BackColor2 = System.Drawing.SystemColors.Window
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance94.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance94.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance94
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance95.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance95
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.TabControl.TabIndex = 1
        UltraTab2.Key = "RE"
        UltraTab2.TabPage = Me.TabPage1
        UltraTab2.Text = "Rechnung"
        UltraTab3.Key = "DT"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Detail"
        UltraTab1.Key = "Anlagen"
        UltraTab1.TabPage = Me.UltraTabPageControl2
        UltraTab1.Text = "Anlagen"
        UltraTab4.Key = "WV"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Weiterverrechnung"
        UltraTab5.Key = "unsichtbar"
        UltraTab5.TabPage = Me.UltraTabPageControl3
        UltraTab5.Text = "unsichtbar"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3, UltraTab1, UltraTab4, UltraTab5})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'lblARKpm
        '
        Appearance96.TextVAlignAsString = "Middle"
        Me.lblARKpm.Appearance = Appearance96
        Me.lblARKpm.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKpm.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKpm.Location = New System.Drawing.Point(496, 155)
        Me.lblARKpm.Name = "lblARKpm"
        Me.lblARKpm.Size = New System.Drawing.Size(143, 20)
        Me.lblARKpm.TabIndex = 150
        Me.lblARKpm.Text = "Rohertragsliste"
        '
        'chkARKpm
        '
        Me.chkARKpm.BackColor = System.Drawing.Color.Transparent
        Me.chkARKpm.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkARKpm.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.chkARKpm.Location = New System.Drawing.Point(662, 155)
        Me.chkARKpm.Name = "chkARKpm"
        Me.chkARKpm.Size = New System.Drawing.Size(14, 20)
        Me.chkARKpm.TabIndex = 151
        Me.chkARKpm.TabStop = False
        '
        'AR_DTL_direkt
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
        Me.Name = "AR_DTL_direkt"
        Me.Size = New System.Drawing.Size(735, 583)
        CType(Me.ec_mwst, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtARKadnr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkARKausbuchkz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKleistungszeitraum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKfaelligkeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKlzr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKvertragsart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKbenutzerfuer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKmwstproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKmwst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKfaellig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKbelegnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKarechnungsnr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.txtARKftext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKktext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Positionen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.xxxERgewerknr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERgewgruppe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxERbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.txtARKernr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKstoreid2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKvbkSF, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKmandant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKrekreis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKgfnrpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKrabatt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKbezahlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKoffen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKdatbezahlt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKstoreid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkARKmahnsperre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKmahnstufe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKmahndatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKsteuertyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        CType(Me.chkARKpm, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
