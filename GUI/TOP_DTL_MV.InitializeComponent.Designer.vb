Partial Class TOP_DTL_MV
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton12 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton11 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tBilder = New GUI.Dokumente_Immoportale()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tDokumente = New GUI.Dokumente_Immoportale()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.cmdADshow2 = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBE2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPvkadnr2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblchkTOPweb = New Infragistics.Win.Misc.UltraLabel()
        Me.chkTOPweb = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPvkadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPvkadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl3Preis2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPbkMwstP = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lbl3Preis1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPmieteMwstP = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPeinheitennrKE = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPeinheitennrKE = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTOPeinheitennrTG = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTOPeinheitennrTG = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPausstattung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPgeschoss = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPgeschoss = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE = New System.Windows.Forms.MenuItem()
        Me.lblTOPeinheitenart = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPeinheitenart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lbl2Preis2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl2Preis1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPbkB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPbkN = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lbl1Preis2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl1Preis1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPmieteN = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPmieteB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPobjekt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.lbltopEHstatus2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPeinheitennr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txttopEHstatus2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblTOPzimmer = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPzimmer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.boxDetail = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblTOPterasse = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPsonstige = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPsonstige = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPsonstflaeche = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblTOPsonstflaeche = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPkellerabteil = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPkellerabteil = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPgarten = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPgarten = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPloggia = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPloggia = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPbalkon = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPterasse = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPbalkon = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPtgsuv = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPtgsuv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtTOPwohnflaeche = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPschluessel = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPkostst = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTOPschluessel = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTOPvkbemnetto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPnutzflaeche = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPnutzflaeche = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Dok_top_LST_DTOprojektnr1 = New GUI.Dok_top_LST_DTOprojektnr()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtWWvktopz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWWhaus = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWhaus = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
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
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.dspTOPterasse = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWWvktop = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWtext1a = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel108 = New Infragistics.Win.Misc.UltraLabel()
        Me.TabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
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
        Me.lblWWindiv2 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWWindiv2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblWWindiv1 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWWindiv1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.boxIndiv2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWbes = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtWWlink2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtWWlink1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdWWtext2a = New Infragistics.Win.Misc.UltraButton()
        Me.txtWWtext2a = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtWWsorta = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWWindivPicture = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtWWtext3a = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.dspTOPvkISTbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtWWsort = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtWWtext5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtWWtext4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtWWtext3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtWWtext2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtWWtext1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblchkTOPmiete = New Infragistics.Win.Misc.UltraLabel()
        Me.chkTOPmiete = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPnutzwert = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPnutzwert = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPgrundbuchsanteil = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPloek = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTOPwbf = New Infragistics.Win.Misc.UltraLabel()
        Me.chkTOPwbf = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblTOPparifizierung = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPparifizierung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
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
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtTOPvkadnr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTOPweb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPbkMwstP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPmieteMwstP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPeinheitennrKE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPeinheitennrTG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPausstattung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPgeschoss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPeinheitenart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPbkB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPbkN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPmieteN, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPmieteB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPobjekt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txttopEHstatus2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPzimmer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.boxDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxDetail.SuspendLayout()
        CType(Me.txtTOPsonstige, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPsonstflaeche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPkellerabteil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPgarten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPloggia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPbalkon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPterasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPtgsuv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPwohnflaeche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPkostst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPschluessel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkbemnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPnutzflaeche, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.txtWWvktopz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWhaus, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.boxIndiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxIndiv.SuspendLayout()
        CType(Me.chkWWindiv6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext5a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.boxIndiv2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxIndiv2.SuspendLayout()
        CType(Me.txtWWbes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWlink2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWlink1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext2a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWsorta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindivPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext3a, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.dspTOPvkISTbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWsort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTOPmiete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPnutzwert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPgrundbuchsanteil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkTOPwbf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPparifizierung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'tBilder
        '
        Me.tBilder.AllowDrop = True
        Me.tBilder.BackColor = System.Drawing.Color.Transparent
        Me.tBilder.Location = New System.Drawing.Point(0, 0)
        Me.tBilder.Margin = New System.Windows.Forms.Padding(0)
        Me.tBilder.Name = "tBilder"
        Me.tBilder.Size = New System.Drawing.Size(666, 138)
        Me.tBilder.TabIndex = 0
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
        'tDokumente
        '
        Me.tDokumente.AllowDrop = True
        Me.tDokumente.BackColor = System.Drawing.Color.Transparent
        Me.tDokumente.Location = New System.Drawing.Point(0, 0)
        Me.tDokumente.Margin = New System.Windows.Forms.Padding(0)
        Me.tDokumente.Name = "tDokumente"
        Me.tDokumente.Size = New System.Drawing.Size(666, 138)
        Me.tDokumente.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cmdADshow2)
        Me.TabPage1.Controls.Add(Me.txtSUBE2)
        Me.TabPage1.Controls.Add(Me.txtTOPvkadnr2)
        Me.TabPage1.Controls.Add(Me.lblchkTOPweb)
        Me.TabPage1.Controls.Add(Me.chkTOPweb)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.txtSUBE)
        Me.TabPage1.Controls.Add(Me.txtTOPvkadnr)
        Me.TabPage1.Controls.Add(Me.lblTOPvkadnr)
        Me.TabPage1.Controls.Add(Me.lbl3Preis2)
        Me.TabPage1.Controls.Add(Me.txtTOPbkMwstP)
        Me.TabPage1.Controls.Add(Me.lbl3Preis1)
        Me.TabPage1.Controls.Add(Me.txtTOPmieteMwstP)
        Me.TabPage1.Controls.Add(Me.lblTOPeinheitennrKE)
        Me.TabPage1.Controls.Add(Me.txtTOPeinheitennrKE)
        Me.TabPage1.Controls.Add(Me.txtTOPeinheitennrTG)
        Me.TabPage1.Controls.Add(Me.lblTOPeinheitennrTG)
        Me.TabPage1.Controls.Add(Me.txtTOPausstattung)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.lblTOPgeschoss)
        Me.TabPage1.Controls.Add(Me.txtTOPgeschoss)
        Me.TabPage1.Controls.Add(Me.lblTOPeinheitenart)
        Me.TabPage1.Controls.Add(Me.txtTOPeinheitenart)
        Me.TabPage1.Controls.Add(Me.lbl2Preis2)
        Me.TabPage1.Controls.Add(Me.lbl2Preis1)
        Me.TabPage1.Controls.Add(Me.txtTOPbkB)
        Me.TabPage1.Controls.Add(Me.txtTOPbkN)
        Me.TabPage1.Controls.Add(Me.lbl1Preis2)
        Me.TabPage1.Controls.Add(Me.lbl1Preis1)
        Me.TabPage1.Controls.Add(Me.txtTOPmieteN)
        Me.TabPage1.Controls.Add(Me.txtTOPmieteB)
        Me.TabPage1.Controls.Add(Me.txtTOPobjekt)
        Me.TabPage1.Controls.Add(Me.UltraLabel7)
        Me.TabPage1.Controls.Add(Me.txtADSUBE)
        Me.TabPage1.Controls.Add(Me.lbltopEHstatus2)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.lblTOPprojektnr)
        Me.TabPage1.Controls.Add(Me.txtTOPprojektnr)
        Me.TabPage1.Controls.Add(Me.lblTOPeinheitennr)
        Me.TabPage1.Controls.Add(Me.txtTOPeinheitennr)
        Me.TabPage1.Controls.Add(Me.txttopEHstatus2)
        Me.TabPage1.Controls.Add(Me.lblTOPzimmer)
        Me.TabPage1.Controls.Add(Me.txtTOPzimmer)
        Me.TabPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'cmdADshow2
        '
        Me.cmdADshow2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdADshow2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow2.Location = New System.Drawing.Point(106, 212)
        Me.cmdADshow2.Name = "cmdADshow2"
        Me.cmdADshow2.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow2.TabIndex = 230
        Me.cmdADshow2.TabStop = False
        Me.cmdADshow2.Text = "anzeigen"
        Me.cmdADshow2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBE2
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.txtSUBE2.Appearance = Appearance38
        Me.txtSUBE2.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE2.Location = New System.Drawing.Point(338, 212)
        Me.txtSUBE2.Name = "txtSUBE2"
        Me.txtSUBE2.Size = New System.Drawing.Size(366, 20)
        Me.txtSUBE2.TabIndex = 229
        Me.txtSUBE2.UseMnemonic = False
        '
        'txtTOPvkadnr2
        '
        Me.txtTOPvkadnr2.AutoSize = False
        EditorButton12.Text = ".."
        EditorButton12.Width = 14
        Me.txtTOPvkadnr2.ButtonsRight.Add(EditorButton12)
        Me.txtTOPvkadnr2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTOPvkadnr2.Location = New System.Drawing.Point(176, 212)
        Me.txtTOPvkadnr2.MaskInput = "nnnnnn"
        Me.txtTOPvkadnr2.Name = "txtTOPvkadnr2"
        Me.txtTOPvkadnr2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPvkadnr2.Size = New System.Drawing.Size(66, 20)
        Me.txtTOPvkadnr2.TabIndex = 8
        Me.txtTOPvkadnr2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblchkTOPweb
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblchkTOPweb.Appearance = Appearance39
        Me.lblchkTOPweb.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblchkTOPweb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblchkTOPweb.Location = New System.Drawing.Point(434, 100)
        Me.lblchkTOPweb.Name = "lblchkTOPweb"
        Me.lblchkTOPweb.Size = New System.Drawing.Size(160, 20)
        Me.lblchkTOPweb.TabIndex = 227
        Me.lblchkTOPweb.Text = "Freigabe für Internet"
        '
        'chkTOPweb
        '
        Me.chkTOPweb.BackColor = System.Drawing.Color.Transparent
        Me.chkTOPweb.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkTOPweb.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.chkTOPweb.Location = New System.Drawing.Point(625, 100)
        Me.chkTOPweb.Name = "chkTOPweb"
        Me.chkTOPweb.Size = New System.Drawing.Size(29, 20)
        Me.chkTOPweb.TabIndex = 226
        Me.chkTOPweb.TabStop = False
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(106, 188)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 225
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBE
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.txtSUBE.Appearance = Appearance40
        Me.txtSUBE.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE.Location = New System.Drawing.Point(338, 188)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(366, 20)
        Me.txtSUBE.TabIndex = 224
        Me.txtSUBE.UseMnemonic = False
        '
        'txtTOPvkadnr
        '
        Me.txtTOPvkadnr.AutoSize = False
        EditorButton11.Text = ".."
        EditorButton11.Width = 14
        Me.txtTOPvkadnr.ButtonsRight.Add(EditorButton11)
        Me.txtTOPvkadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTOPvkadnr.Location = New System.Drawing.Point(176, 188)
        Me.txtTOPvkadnr.MaskInput = "nnnnnn"
        Me.txtTOPvkadnr.Name = "txtTOPvkadnr"
        Me.txtTOPvkadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPvkadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtTOPvkadnr.TabIndex = 7
        Me.txtTOPvkadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblTOPvkadnr
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.lblTOPvkadnr.Appearance = Appearance41
        Me.lblTOPvkadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPvkadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPvkadnr.Location = New System.Drawing.Point(9, 188)
        Me.lblTOPvkadnr.Name = "lblTOPvkadnr"
        Me.lblTOPvkadnr.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPvkadnr.TabIndex = 223
        Me.lblTOPvkadnr.Text = "Vermieter"
        '
        'lbl3Preis2
        '
        Appearance42.TextHAlignAsString = "Left"
        Appearance42.TextVAlignAsString = "Middle"
        Me.lbl3Preis2.Appearance = Appearance42
        Me.lbl3Preis2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl3Preis2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3Preis2.Location = New System.Drawing.Point(301, 377)
        Me.lbl3Preis2.Name = "lbl3Preis2"
        Me.lbl3Preis2.Size = New System.Drawing.Size(58, 20)
        Me.lbl3Preis2.TabIndex = 221
        Me.lbl3Preis2.Text = "MwSt-%"
        '
        'txtTOPbkMwstP
        '
        Me.txtTOPbkMwstP.AutoSize = False
        Me.txtTOPbkMwstP.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTOPbkMwstP.Location = New System.Drawing.Point(360, 377)
        Me.txtTOPbkMwstP.MaskInput = "nn.nn"
        Me.txtTOPbkMwstP.Name = "txtTOPbkMwstP"
        Me.txtTOPbkMwstP.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPbkMwstP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPbkMwstP.Size = New System.Drawing.Size(43, 20)
        Me.txtTOPbkMwstP.TabIndex = 15
        Me.txtTOPbkMwstP.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lbl3Preis1
        '
        Appearance43.TextHAlignAsString = "Left"
        Appearance43.TextVAlignAsString = "Middle"
        Me.lbl3Preis1.Appearance = Appearance43
        Me.lbl3Preis1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl3Preis1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3Preis1.Location = New System.Drawing.Point(301, 349)
        Me.lbl3Preis1.Name = "lbl3Preis1"
        Me.lbl3Preis1.Size = New System.Drawing.Size(58, 20)
        Me.lbl3Preis1.TabIndex = 219
        Me.lbl3Preis1.Text = "MwSt-%"
        '
        'txtTOPmieteMwstP
        '
        Me.txtTOPmieteMwstP.AutoSize = False
        Me.txtTOPmieteMwstP.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTOPmieteMwstP.Location = New System.Drawing.Point(360, 349)
        Me.txtTOPmieteMwstP.MaskInput = "nn.nn"
        Me.txtTOPmieteMwstP.Name = "txtTOPmieteMwstP"
        Me.txtTOPmieteMwstP.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPmieteMwstP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPmieteMwstP.Size = New System.Drawing.Size(43, 20)
        Me.txtTOPmieteMwstP.TabIndex = 12
        Me.txtTOPmieteMwstP.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblTOPeinheitennrKE
        '
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Appearance44.TextHAlignAsString = "Center"
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblTOPeinheitennrKE.Appearance = Appearance44
        Me.lblTOPeinheitennrKE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPeinheitennrKE.Location = New System.Drawing.Point(268, 156)
        Me.lblTOPeinheitennrKE.Name = "lblTOPeinheitennrKE"
        Me.lblTOPeinheitennrKE.Size = New System.Drawing.Size(6, 20)
        Me.lblTOPeinheitennrKE.TabIndex = 217
        Me.lblTOPeinheitennrKE.Text = "/"
        '
        'txtTOPeinheitennrKE
        '
        Me.txtTOPeinheitennrKE.AutoSize = False
        Me.txtTOPeinheitennrKE.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTOPeinheitennrKE.Location = New System.Drawing.Point(285, 156)
        Me.txtTOPeinheitennrKE.MaxLength = 10
        Me.txtTOPeinheitennrKE.Name = "txtTOPeinheitennrKE"
        Me.txtTOPeinheitennrKE.Size = New System.Drawing.Size(80, 20)
        Me.txtTOPeinheitennrKE.TabIndex = 6
        '
        'txtTOPeinheitennrTG
        '
        Me.txtTOPeinheitennrTG.AutoSize = False
        Me.txtTOPeinheitennrTG.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTOPeinheitennrTG.Location = New System.Drawing.Point(176, 156)
        Me.txtTOPeinheitennrTG.MaxLength = 10
        Me.txtTOPeinheitennrTG.Name = "txtTOPeinheitennrTG"
        Me.txtTOPeinheitennrTG.Size = New System.Drawing.Size(80, 20)
        Me.txtTOPeinheitennrTG.TabIndex = 5
        '
        'lblTOPeinheitennrTG
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblTOPeinheitennrTG.Appearance = Appearance45
        Me.lblTOPeinheitennrTG.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPeinheitennrTG.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPeinheitennrTG.Location = New System.Drawing.Point(9, 156)
        Me.lblTOPeinheitennrTG.Name = "lblTOPeinheitennrTG"
        Me.lblTOPeinheitennrTG.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPeinheitennrTG.TabIndex = 216
        Me.lblTOPeinheitennrTG.Text = "Einheitennr. TG / Keller"
        '
        'txtTOPausstattung
        '
        Me.txtTOPausstattung.AcceptsReturn = True
        Me.txtTOPausstattung.AcceptsTab = True
        Me.txtTOPausstattung.AlwaysInEditMode = True
        Me.txtTOPausstattung.AutoSize = False
        Me.txtTOPausstattung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTOPausstattung.Location = New System.Drawing.Point(176, 296)
        Me.txtTOPausstattung.Multiline = True
        Me.txtTOPausstattung.Name = "txtTOPausstattung"
        Me.txtTOPausstattung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTOPausstattung.ShowOverflowIndicator = True
        Me.txtTOPausstattung.Size = New System.Drawing.Size(500, 40)
        Me.txtTOPausstattung.TabIndex = 10
        '
        'UltraLabel2
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance46
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 296)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 173
        Me.UltraLabel2.Text = "Ausstattung"
        '
        'lblTOPgeschoss
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblTOPgeschoss.Appearance = Appearance47
        Me.lblTOPgeschoss.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPgeschoss.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPgeschoss.Location = New System.Drawing.Point(9, 100)
        Me.lblTOPgeschoss.Name = "lblTOPgeschoss"
        Me.lblTOPgeschoss.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPgeschoss.TabIndex = 167
        Me.lblTOPgeschoss.Text = "Geschoss"
        '
        'txtTOPgeschoss
        '
        Me.txtTOPgeschoss.AutoSize = False
        Me.txtTOPgeschoss.ContextMenu = Me.context_Code
        Me.txtTOPgeschoss.DisplayMember = "CodeText"
        Me.txtTOPgeschoss.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTOPgeschoss.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtTOPgeschoss.LimitToList = True
        Me.txtTOPgeschoss.Location = New System.Drawing.Point(176, 100)
        Me.txtTOPgeschoss.MaxDropDownItems = 20
        Me.txtTOPgeschoss.MaxLength = 3
        Me.txtTOPgeschoss.Name = "txtTOPgeschoss"
        Me.txtTOPgeschoss.Size = New System.Drawing.Size(179, 20)
        Me.txtTOPgeschoss.TabIndex = 3
        Me.txtTOPgeschoss.ValueMember = "Code"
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
        'lblTOPeinheitenart
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.lblTOPeinheitenart.Appearance = Appearance48
        Me.lblTOPeinheitenart.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblTOPeinheitenart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPeinheitenart.Location = New System.Drawing.Point(9, 72)
        Me.lblTOPeinheitenart.Name = "lblTOPeinheitenart"
        Me.lblTOPeinheitenart.Size = New System.Drawing.Size(160, 20)
        Me.lblTOPeinheitenart.TabIndex = 163
        Me.lblTOPeinheitenart.Text = "Einheitenart"
        '
        'txtTOPeinheitenart
        '
        Me.txtTOPeinheitenart.AutoSize = False
        Me.txtTOPeinheitenart.DisplayMember = "CodeText"
        Me.txtTOPeinheitenart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTOPeinheitenart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtTOPeinheitenart.LimitToList = True
        Me.txtTOPeinheitenart.Location = New System.Drawing.Point(176, 72)
        Me.txtTOPeinheitenart.MaxDropDownItems = 20
        Me.txtTOPeinheitenart.MaxLength = 3
        Me.txtTOPeinheitenart.Name = "txtTOPeinheitenart"
        Me.txtTOPeinheitenart.Size = New System.Drawing.Size(179, 20)
        Me.txtTOPeinheitenart.TabIndex = 2
        Me.txtTOPeinheitenart.ValueMember = "Code"
        '
        'lbl2Preis2
        '
        Appearance49.TextHAlignAsString = "Left"
        Appearance49.TextVAlignAsString = "Middle"
        Me.lbl2Preis2.Appearance = Appearance49
        Me.lbl2Preis2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl2Preis2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2Preis2.Location = New System.Drawing.Point(433, 377)
        Me.lbl2Preis2.Name = "lbl2Preis2"
        Me.lbl2Preis2.Size = New System.Drawing.Size(48, 20)
        Me.lbl2Preis2.TabIndex = 161
        Me.lbl2Preis2.Text = "Brutto"
        '
        'lbl2Preis1
        '
        Appearance50.TextHAlignAsString = "Left"
        Appearance50.TextVAlignAsString = "Middle"
        Me.lbl2Preis1.Appearance = Appearance50
        Me.lbl2Preis1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl2Preis1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2Preis1.Location = New System.Drawing.Point(433, 349)
        Me.lbl2Preis1.Name = "lbl2Preis1"
        Me.lbl2Preis1.Size = New System.Drawing.Size(48, 20)
        Me.lbl2Preis1.TabIndex = 160
        Me.lbl2Preis1.Text = "Brutto"
        '
        'txtTOPbkB
        '
        Me.txtTOPbkB.AutoSize = False
        Me.txtTOPbkB.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTOPbkB.FormatString = ""
        Me.txtTOPbkB.Location = New System.Drawing.Point(486, 377)
        Me.txtTOPbkB.MaskInput = "nn,nnn,nnn.nn"
        Me.txtTOPbkB.Name = "txtTOPbkB"
        Me.txtTOPbkB.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPbkB.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPbkB.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPbkB.TabIndex = 16
        Me.txtTOPbkB.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtTOPbkN
        '
        Me.txtTOPbkN.AutoSize = False
        Me.txtTOPbkN.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtTOPbkN.Location = New System.Drawing.Point(176, 377)
        Me.txtTOPbkN.MaskInput = "nn,nnn,nnn.nn"
        Me.txtTOPbkN.Name = "txtTOPbkN"
        Me.txtTOPbkN.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPbkN.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPbkN.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPbkN.TabIndex = 14
        Me.txtTOPbkN.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lbl1Preis2
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.lbl1Preis2.Appearance = Appearance51
        Me.lbl1Preis2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl1Preis2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1Preis2.Location = New System.Drawing.Point(9, 377)
        Me.lbl1Preis2.Name = "lbl1Preis2"
        Me.lbl1Preis2.Size = New System.Drawing.Size(157, 20)
        Me.lbl1Preis2.TabIndex = 159
        Me.lbl1Preis2.Text = "Betriebskosten Netto"
        '
        'lbl1Preis1
        '
        Appearance52.TextVAlignAsString = "Middle"
        Me.lbl1Preis1.Appearance = Appearance52
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
