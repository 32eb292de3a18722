Partial Class TOP_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblTOPbaueinheit = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPbaueinheit = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTOPgeschoss = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPvkSOLnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPvkSOLbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPvkSOLnetto = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPvkSOLbrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPvkZUBnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPvkZUBbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPvkZUBnetto = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPvkMODnetto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPvkMODnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPvkMODbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPwbfB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblchkTOPmiete = New Infragistics.Win.Misc.UltraLabel()
        Me.chkTOPmiete = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblchkTOPweb = New Infragistics.Win.Misc.UltraLabel()
        Me.chkTOPweb = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtADSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPehstatus = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPvkbemnetto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTOPvkbemnetto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPvkISTbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPvkISTnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPvkISTnetto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPeinheitennr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTOPparifizierung = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPparifizierung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTOPeinheitenart = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPeinheitenart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtTOPgeschoss = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE = New System.Windows.Forms.MenuItem()
        Me.txtTOPvkpreisbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPvkpreisnetto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPvkpreisnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.chkTOPwbf = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtTOPehstatus = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblTOPwbf = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPzimmer = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPzimmer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPeinheitennrKE = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPeinheitennrKE = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTOPnutzwert2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPeinheitennrTG = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTOPeinheitennrTG = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPnutzwert = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPgrundbuchsanteil = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPwbfauto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPvkZUBbrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPvkMODbrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPvkISTbrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPvkpreisbrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPnutzwert = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.boxKonfigurator = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtTOPduschen = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPwcraum = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPwc = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPwannen = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPbäder = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPtüren = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPfliesenw = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPfliesenb = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPparkett = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.boxDetail = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtTOPausführung = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPsonstflaeche = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtTOPsonstige = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPterrbox = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPsonstige = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPsonstflaeche = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPkellerabteil = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPkellerabteil = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPgarten = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPgarten = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPloggia = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPloggia = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPbalkon = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPbalkon = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPausrichtung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTOPterasse = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPausrichtung = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPterasse = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPterrbox = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPtgsuv = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPtgsuv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblTOPuegabeProjekt = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPuegabe = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPuegabe = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPloek = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPwohnflaeche = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPbaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblTOPbaulos = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPnutzflaeche = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPnutzflaeche = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtADSUBEmiete = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPausstattung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPschluessel = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPehstatus2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtWWsort = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWWsort = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWtext5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblWWtext5 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWtext4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblWWtext4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWtext3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblWWtext3 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWtext2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblWWtext2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWtext1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblWWtext1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TabPagePortal = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWWhaus = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWhaus = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtTOPrzrate = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtWWtext4a = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdBoxIndiv2 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
        Me.dspTOPbalkon = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblPJwcd = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWvktop = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.dspTOPeinheitenart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.dspTOPgeschoss = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.dspTOPzimmer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.dspTOPloggia = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.dspTOPgarten = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.dspTOPkeller = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.dspTOPwohnfläche = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.dspTOPterasse = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel105 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWtext1a = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel108 = New Infragistics.Win.Misc.UltraLabel()
        Me.TabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.dspTOPvkISTbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.boxIndiv = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblWWindiv6 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWWindiv6 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblWWindiv5 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWWindiv5 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblWWindiv4 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWWindiv4 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtWWtext5a = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblWWindiv3 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWWindiv3 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtWWsorta = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWWindiv2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWWindiv2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblWWindiv1 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWWindiv1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtWWvktopz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.boxIndiv2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWbes = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtWWlink2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtWWlink1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWtext3a = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdWWtext2a = New Infragistics.Win.Misc.UltraButton()
        Me.txtWWtext2a = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWWindivPicture = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblTOPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.tBilder = New Dokumente_Immoportale()
        Me.tDokumente = New Dokumente_Immoportale()
        Me.Dok_top_LST_DTOprojektnr2 = New Dok_top_LST_DTOprojektnr()
        Me.Maengel_LST_MNGeinheitennr2 = New Maengel_LST_MNGeinheitennr()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtTOPbaueinheit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkSOLnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkSOLbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkZUBnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkZUBbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkMODnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkMODbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPwbfB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTOPmiete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTOPweb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkbemnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkISTbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkISTnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPparifizierung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPeinheitenart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPgeschoss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkpreisbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkpreisnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTOPwbf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPehstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPzimmer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPeinheitennrKE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPeinheitennrTG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPnutzwert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPgrundbuchsanteil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPwbfauto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.boxKonfigurator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxKonfigurator.SuspendLayout()
        CType(Me.txtTOPduschen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPwcraum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPwc, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPwannen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPbäder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPtüren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPfliesenw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPfliesenb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPparkett, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.boxDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxDetail.SuspendLayout()
        CType(Me.txtTOPausführung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPsonstflaeche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPsonstige, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPkellerabteil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPgarten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPloggia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPbalkon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPausrichtung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPterasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPterrbox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPtgsuv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPuegabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPwohnflaeche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPnutzflaeche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.txtTOPausstattung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPschluessel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPehstatus2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.txtWWsort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPagePortal.SuspendLayout()
        CType(Me.txtWWhaus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPrzrate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext4a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dspTOPbalkon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWvktop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dspTOPeinheitenart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dspTOPgeschoss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dspTOPzimmer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dspTOPloggia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dspTOPgarten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dspTOPkeller, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dspTOPwohnfläche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dspTOPterasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext1a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        CType(Me.dspTOPvkISTbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.boxIndiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxIndiv.SuspendLayout()
        CType(Me.chkWWindiv6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext5a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWsorta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWvktopz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.boxIndiv2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxIndiv2.SuspendLayout()
        CType(Me.txtWWbes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWlink2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWlink1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext3a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext2a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindivPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.tBilder)
        Me.UltraTabPageControl8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(20, 1)
        Me.UltraTabPageControl8.Margin = New System.Windows.Forms.Padding(0)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(666, 138)
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.AllowDrop = True
        Me.UltraTabPageControl9.Controls.Add(Me.tDokumente)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Margin = New System.Windows.Forms.Padding(0)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(666, 138)
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblTOPbaueinheit)
        Me.TabPage1.Controls.Add(Me.txtTOPbaueinheit)
        Me.TabPage1.Controls.Add(Me.lblTOPgeschoss)
        Me.TabPage1.Controls.Add(Me.txtTOPvkSOLnetto)
        Me.TabPage1.Controls.Add(Me.txtTOPvkSOLbrutto)
        Me.TabPage1.Controls.Add(Me.lblTOPvkSOLnetto)
        Me.TabPage1.Controls.Add(Me.lblTOPvkSOLbrutto)
        Me.TabPage1.Controls.Add(Me.txtTOPvkZUBnetto)
        Me.TabPage1.Controls.Add(Me.txtTOPvkZUBbrutto)
        Me.TabPage1.Controls.Add(Me.lblTOPvkZUBnetto)
        Me.TabPage1.Controls.Add(Me.lblTOPvkMODnetto)
        Me.TabPage1.Controls.Add(Me.txtTOPvkMODnetto)
        Me.TabPage1.Controls.Add(Me.txtTOPvkMODbrutto)
        Me.TabPage1.Controls.Add(Me.UltraLabel10)
        Me.TabPage1.Controls.Add(Me.txtTOPwbfB)
        Me.TabPage1.Controls.Add(Me.lblchkTOPmiete)
        Me.TabPage1.Controls.Add(Me.chkTOPmiete)
        Me.TabPage1.Controls.Add(Me.lblchkTOPweb)
        Me.TabPage1.Controls.Add(Me.chkTOPweb)
        Me.TabPage1.Controls.Add(Me.txtADSUBE)
        Me.TabPage1.Controls.Add(Me.lblTOPehstatus)
        Me.TabPage1.Controls.Add(Me.txtTOPvkbemnetto)
        Me.TabPage1.Controls.Add(Me.lblTOPvkbemnetto)
        Me.TabPage1.Controls.Add(Me.txtTOPvkISTbrutto)
        Me.TabPage1.Controls.Add(Me.txtTOPvkISTnetto)
        Me.TabPage1.Controls.Add(Me.lblTOPvkISTnetto)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.lblTOPprojektnr)
        Me.TabPage1.Controls.Add(Me.txtTOPprojektnr)
        Me.TabPage1.Controls.Add(Me.lblTOPeinheitennr)
        Me.TabPage1.Controls.Add(Me.txtTOPeinheitennr)
        Me.TabPage1.Controls.Add(Me.lblTOPparifizierung)
        Me.TabPage1.Controls.Add(Me.txtTOPparifizierung)
        Me.TabPage1.Controls.Add(Me.lblTOPeinheitenart)
        Me.TabPage1.Controls.Add(Me.txtTOPeinheitenart)
        Me.TabPage1.Controls.Add(Me.txtTOPgeschoss)
        Me.TabPage1.Controls.Add(Me.txtTOPvkpreisbrutto)
        Me.TabPage1.Controls.Add(Me.lblTOPvkpreisnetto)
        Me.TabPage1.Controls.Add(Me.txtTOPvkpreisnetto)
        Me.TabPage1.Controls.Add(Me.chkTOPwbf)
        Me.TabPage1.Controls.Add(Me.txtTOPehstatus)
        Me.TabPage1.Controls.Add(Me.lblTOPwbf)
        Me.TabPage1.Controls.Add(Me.lblTOPzimmer)
        Me.TabPage1.Controls.Add(Me.txtTOPzimmer)
        Me.TabPage1.Controls.Add(Me.lblTOPeinheitennrKE)
        Me.TabPage1.Controls.Add(Me.txtTOPeinheitennrKE)
        Me.TabPage1.Controls.Add(Me.lblTOPnutzwert2)
        Me.TabPage1.Controls.Add(Me.txtTOPeinheitennrTG)
        Me.TabPage1.Controls.Add(Me.lblTOPeinheitennrTG)
        Me.TabPage1.Controls.Add(Me.txtTOPnutzwert)
        Me.TabPage1.Controls.Add(Me.txtTOPgrundbuchsanteil)
        Me.TabPage1.Controls.Add(Me.txtTOPwbfauto)
        Me.TabPage1.Controls.Add(Me.lblTOPvkZUBbrutto)
        Me.TabPage1.Controls.Add(Me.lblTOPvkMODbrutto)
        Me.TabPage1.Controls.Add(Me.lblTOPvkISTbrutto)
        Me.TabPage1.Controls.Add(Me.lblTOPvkpreisbrutto)
        Me.TabPage1.Controls.Add(Me.lblTOPnutzwert)
        Me.TabPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'lblTOPbaueinheit
        '
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblTOPbaueinheit.Appearance = Appearance3
        Me.lblTOPbaueinheit.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPbaueinheit.Location = New System.Drawing.Point(262, 72)
        Me.lblTOPbaueinheit.Name = "lblTOPbaueinheit"
        Me.lblTOPbaueinheit.Size = New System.Drawing.Size(6, 20)
        Me.lblTOPbaueinheit.TabIndex = 65
        Me.lblTOPbaueinheit.Text = "/"
        '
        'txtTOPbaueinheit
        '
        Me.txtTOPbaueinheit.AutoSize = False
        Me.txtTOPbaueinheit.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTOPbaueinheit.Location = New System.Drawing.Point(274, 72)
        Me.txtTOPbaueinheit.MaxLength = 15
        Me.txtTOPbaueinheit.Name = "txtTOPbaueinheit"
        Me.txtTOPbaueinheit.Size = New System.Drawing.Size(113, 20)
        Me.txtTOPbaueinheit.TabIndex = 3
        '
        'lblTOPgeschoss
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblTOPgeschoss.Appearance = Appearance8
        Me.lblTOPgeschoss.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPgeschoss.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPgeschoss.Location = New System.Drawing.Point(9, 124)
        Me.lblTOPgeschoss.Name = "lblTOPgeschoss"
        Me.lblTOPgeschoss.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPgeschoss.TabIndex = 63
        Me.lblTOPgeschoss.Text = "Geschoss"
        '
        'txtTOPvkSOLnetto
        '
        Me.txtTOPvkSOLnetto.AutoSize = False
        Me.txtTOPvkSOLnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTOPvkSOLnetto.Location = New System.Drawing.Point(556, 178)
        Me.txtTOPvkSOLnetto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtTOPvkSOLnetto.Name = "txtTOPvkSOLnetto"
        Me.txtTOPvkSOLnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtTOPvkSOLnetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPvkSOLnetto.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPvkSOLnetto.TabIndex = 17
        Me.txtTOPvkSOLnetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtTOPvkSOLnetto.Visible = False
        '
        'txtTOPvkSOLbrutto
        '
        Me.txtTOPvkSOLbrutto.AutoSize = False
        Me.txtTOPvkSOLbrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTOPvkSOLbrutto.Location = New System.Drawing.Point(556, 198)
        Me.txtTOPvkSOLbrutto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtTOPvkSOLbrutto.Name = "txtTOPvkSOLbrutto"
        Me.txtTOPvkSOLbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtTOPvkSOLbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPvkSOLbrutto.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPvkSOLbrutto.TabIndex = 16
        Me.txtTOPvkSOLbrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtTOPvkSOLbrutto.Visible = False
        '
        'lblTOPvkSOLnetto
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblTOPvkSOLnetto.Appearance = Appearance4
        Me.lblTOPvkSOLnetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPvkSOLnetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPvkSOLnetto.Location = New System.Drawing.Point(434, 180)
        Me.lblTOPvkSOLnetto.Name = "lblTOPvkSOLnetto"
        Me.lblTOPvkSOLnetto.Size = New System.Drawing.Size(132, 20)
        Me.lblTOPvkSOLnetto.TabIndex = 60
        Me.lblTOPvkSOLnetto.Text = "VK-Preis Netto Portal"
        Me.lblTOPvkSOLnetto.Visible = False
        '
        'lblTOPvkSOLbrutto
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblTOPvkSOLbrutto.Appearance = Appearance5
        Me.lblTOPvkSOLbrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPvkSOLbrutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPvkSOLbrutto.Location = New System.Drawing.Point(434, 200)
        Me.lblTOPvkSOLbrutto.Name = "lblTOPvkSOLbrutto"
        Me.lblTOPvkSOLbrutto.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPvkSOLbrutto.TabIndex = 59
        Me.lblTOPvkSOLbrutto.Text = "VK-Preis Brutto Portal"
        Me.lblTOPvkSOLbrutto.Visible = False
        '
        'txtTOPvkZUBnetto
        '
        Me.txtTOPvkZUBnetto.AutoSize = False
        Me.txtTOPvkZUBnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTOPvkZUBnetto.Location = New System.Drawing.Point(556, 278)
        Me.txtTOPvkZUBnetto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtTOPvkZUBnetto.Name = "txtTOPvkZUBnetto"
        Me.txtTOPvkZUBnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtTOPvkZUBnetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPvkZUBnetto.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPvkZUBnetto.TabIndex = 21
        Me.txtTOPvkZUBnetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtTOPvkZUBnetto.Visible = False
        '
        'txtTOPvkZUBbrutto
        '
        Me.txtTOPvkZUBbrutto.AutoSize = False
        Me.txtTOPvkZUBbrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTOPvkZUBbrutto.Location = New System.Drawing.Point(556, 232)
        Me.txtTOPvkZUBbrutto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtTOPvkZUBbrutto.Name = "txtTOPvkZUBbrutto"
        Me.txtTOPvkZUBbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtTOPvkZUBbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPvkZUBbrutto.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPvkZUBbrutto.TabIndex = 20
        Me.txtTOPvkZUBbrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtTOPvkZUBbrutto.Visible = False
        '
        'lblTOPvkZUBnetto
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblTOPvkZUBnetto.Appearance = Appearance6
        Me.lblTOPvkZUBnetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPvkZUBnetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPvkZUBnetto.Location = New System.Drawing.Point(300, 292)
        Me.lblTOPvkZUBnetto.Name = "lblTOPvkZUBnetto"
        Me.lblTOPvkZUBnetto.Size = New System.Drawing.Size(132, 20)
        Me.lblTOPvkZUBnetto.TabIndex = 56
        Me.lblTOPvkZUBnetto.Text = "Zubehör Netto"
        Me.lblTOPvkZUBnetto.Visible = False
        '
        'lblTOPvkMODnetto
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblTOPvkMODnetto.Appearance = Appearance7
        Me.lblTOPvkMODnetto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPvkMODnetto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPvkMODnetto.Location = New System.Drawing.Point(300, 292)
        Me.lblTOPvkMODnetto.Name = "lblTOPvkMODnetto"
        Me.lblTOPvkMODnetto.Size = New System.Drawing.Size(132, 20)
        Me.lblTOPvkMODnetto.TabIndex = 54
        Me.lblTOPvkMODnetto.Text = "+/- Anpassung"
        Me.lblTOPvkMODnetto.Visible = False
        '
        'txtTOPvkMODnetto
        '
        Me.txtTOPvkMODnetto.AutoSize = False
        Me.txtTOPvkMODnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTOPvkMODnetto.Location = New System.Drawing.Point(599, 280)
        Me.txtTOPvkMODnetto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtTOPvkMODnetto.Name = "txtTOPvkMODnetto"
        Me.txtTOPvkMODnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtTOPvkMODnetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPvkMODnetto.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPvkMODnetto.TabIndex = 15
        Me.txtTOPvkMODnetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtTOPvkMODnetto.Visible = False
        '
        'txtTOPvkMODbrutto
        '
        Me.txtTOPvkMODbrutto.AutoSize = False
        Me.txtTOPvkMODbrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTOPvkMODbrutto.Location = New System.Drawing.Point(599, 256)
        Me.txtTOPvkMODbrutto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtTOPvkMODbrutto.Name = "txtTOPvkMODbrutto"
        Me.txtTOPvkMODbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtTOPvkMODbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPvkMODbrutto.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPvkMODbrutto.TabIndex = 14
        Me.txtTOPvkMODbrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtTOPvkMODbrutto.Visible = False
        '
        'UltraLabel10
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance9
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(300, 230)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(132, 20)
        Me.UltraLabel10.TabIndex = 48
        Me.UltraLabel10.Text = "Sonst. Förderung"
        '
        'txtTOPwbfB
        '
        Me.txtTOPwbfB.AutoSize = False
        Me.txtTOPwbfB.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTOPwbfB.FormatString = ""
        Me.txtTOPwbfB.Location = New System.Drawing.Point(434, 230)
        Me.txtTOPwbfB.MaskInput = "nn,nnn,nnn.nn"
        Me.txtTOPwbfB.Name = "txtTOPwbfB"
        Me.txtTOPwbfB.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.txtTOPwbfB.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPwbfB.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPwbfB.TabIndex = 12
        Me.txtTOPwbfB.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblchkTOPmiete
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblchkTOPmiete.Appearance = Appearance11
        Me.lblchkTOPmiete.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblchkTOPmiete.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblchkTOPmiete.Location = New System.Drawing.Point(434, 152)
        Me.lblchkTOPmiete.Name = "lblchkTOPmiete"
        Me.lblchkTOPmiete.Size = New System.Drawing.Size(160, 20)
        Me.lblchkTOPmiete.TabIndex = 46
        Me.lblchkTOPmiete.Text = "Mietverwaltung"
        '
        'chkTOPmiete
        '
        Me.chkTOPmiete.BackColor = System.Drawing.Color.Transparent
        Me.chkTOPmiete.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkTOPmiete.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chkTOPmiete.Location = New System.Drawing.Point(601, 152)
        Me.chkTOPmiete.Name = "chkTOPmiete"
        Me.chkTOPmiete.Size = New System.Drawing.Size(29, 20)
        Me.chkTOPmiete.TabIndex = 45
        Me.chkTOPmiete.TabStop = False
        '
        'lblchkTOPweb
        '
        Appearance66.TextVAlignAsString = "Middle"
        Me.lblchkTOPweb.Appearance = Appearance66
        Me.lblchkTOPweb.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblchkTOPweb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblchkTOPweb.Location = New System.Drawing.Point(434, 126)
        Me.lblchkTOPweb.Name = "lblchkTOPweb"
        Me.lblchkTOPweb.Size = New System.Drawing.Size(160, 20)
        Me.lblchkTOPweb.TabIndex = 44
        Me.lblchkTOPweb.Text = "Freigabe für Internet"
        '
        'chkTOPweb
        '
        Me.chkTOPweb.BackColor = System.Drawing.Color.Transparent
        Me.chkTOPweb.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkTOPweb.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Flat
        Me.chkTOPweb.Location = New System.Drawing.Point(601, 126)
        Me.chkTOPweb.Name = "chkTOPweb"
        Me.chkTOPweb.Size = New System.Drawing.Size(29, 20)
        Me.chkTOPweb.TabIndex = 43
        Me.chkTOPweb.TabStop = False
        '
        'txtADSUBE
        '
        Appearance67.TextVAlignAsString = "Top"
        Me.txtADSUBE.Appearance = Appearance67
        Me.txtADSUBE.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtADSUBE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADSUBE.Location = New System.Drawing.Point(434, 72)
        Me.txtADSUBE.Name = "txtADSUBE"
        Me.txtADSUBE.Size = New System.Drawing.Size(275, 30)
        Me.txtADSUBE.TabIndex = 26
        Me.txtADSUBE.WrapText = False
        '
        'lblTOPehstatus
        '
        Appearance74.TextVAlignAsString = "Middle"
        Me.lblTOPehstatus.Appearance = Appearance74
        Me.lblTOPehstatus.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPehstatus.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPehstatus.Location = New System.Drawing.Point(381, 44)
        Me.lblTOPehstatus.Name = "lblTOPehstatus"
        Me.lblTOPehstatus.Size = New System.Drawing.Size(46, 20)
        Me.lblTOPehstatus.TabIndex = 25
        Me.lblTOPehstatus.Text = "Status"
        '
        'txtTOPvkbemnetto
        '
        Me.txtTOPvkbemnetto.AcceptsReturn = True
        Me.txtTOPvkbemnetto.AcceptsTab = True
        Me.txtTOPvkbemnetto.AlwaysInEditMode = True
        Me.txtTOPvkbemnetto.AutoSize = False
        Me.txtTOPvkbemnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtTOPvkbemnetto.Location = New System.Drawing.Point(176, 316)
        Me.txtTOPvkbemnetto.Multiline = True
        Me.txtTOPvkbemnetto.Name = "txtTOPvkbemnetto"
        Me.txtTOPvkbemnetto.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub

End Class
