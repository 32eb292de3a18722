Partial Class TOP_DTL_MK
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tBilder = New GUI.Dokumente_Immoportale()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.tDokumente = New GUI.Dokumente_Immoportale()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtTOPvkbembrutto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblArchiviert = New Infragistics.Win.Misc.UltraLabel()
        Me.chkArchiviert = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblTOPeinheitennrKE = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPeinheitennrTG = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPparifizierung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTOPhnr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTOPausstattung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPstrasse = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl3Preis2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPbkMwstP = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lbl3Preis1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPmieteMwstP = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblChkTOPmiete = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkTOPmiete = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lbl2Preis2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPvkISTbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPvkISTnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lbl1Preis2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblChkTOPweb = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkTOPweb = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.LblADland = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPland = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE = New System.Windows.Forms.MenuItem()
        Me.txtTOPplz = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTOPort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTOPobjektart = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPobjektart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPvkadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPvkadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPobjekt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPeinheitenart = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPeinheitenart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtTOPvkpreisnetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPehstatus = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPeinheitennr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtTOPvkpreisbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPehstatus = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lbl2Preis1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl1Preis1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.boxDetail = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtTOPhwbklasse = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPhwbwert = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPterasse = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPwohnflaeche = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPsonstige = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPsonstige = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPsonstflaeche = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblTOPsonstflaeche = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPkellerabteil = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPkellerabteil = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPgarten = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPgarten = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPzimmer = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPloggia = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPzimmer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPloggia = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPnutzflaeche = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPbalkon = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPnutzflaeche = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPbalkon = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPterasse = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPausrichtung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTOPgeschoss = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPgeschoss = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtTOPvkbemnetto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Dok_top_LST_DTOprojektnr1 = New GUI.Dok_top_LST_DTOprojektnr()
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
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblWWhaus = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWhaus = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.boxIndiv2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtWWgeob = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel110 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel109 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWgeol = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWbes = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtWWlink2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtWWlink1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWtext3a = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdWWtext2a = New Infragistics.Win.Misc.UltraButton()
        Me.txtWWtext2a = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWWindivPicture = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtWWtext4a = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdBoxIndiv2 = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
        Me.dspTOPbalkon = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblPJwcd = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWvktop = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtWWsorta = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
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
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.dspTOPterasse = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWWvktop = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWWtext1a = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel108 = New Infragistics.Win.Misc.UltraLabel()
        Me.TabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.txtWWvktopz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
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
        Me.lblWWindiv2 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWWindiv2 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblWWindiv1 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWWindiv1 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtTOPobjektKurz = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkTOPwbf = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtTOPwbfB = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPnutzwert = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPnutzwert = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtTOPgrundbuchsanteil = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblTOPregion = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPregion = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtADSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.lblTOPloek = New Infragistics.Win.Misc.UltraLabel()
        Me.txtTOPloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblTOPwbf = New Infragistics.Win.Misc.UltraLabel()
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
        CType(Me.txtTOPvkbembrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkArchiviert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPeinheitennrTG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPparifizierung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPhnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPausstattung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPstrasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPbkMwstP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPmieteMwstP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkTOPmiete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkISTbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkISTnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkTOPweb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPland, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPplz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPobjektart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPobjekt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPeinheitenart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkpreisnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkpreisbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPehstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.boxDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxDetail.SuspendLayout()
        CType(Me.txtTOPhwbklasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPhwbwert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPterasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPwohnflaeche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPsonstige, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPsonstflaeche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPkellerabteil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPgarten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPloggia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPzimmer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPbalkon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPnutzflaeche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPausrichtung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPgeschoss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPvkbemnetto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.txtWWsort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.txtWWhaus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.boxIndiv2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxIndiv2.SuspendLayout()
        CType(Me.txtWWgeob, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWgeol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWbes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWlink2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWlink1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext3a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext2a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindivPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext4a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dspTOPbalkon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWvktop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWsorta, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.txtWWvktopz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dspTOPvkISTbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.boxIndiv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxIndiv.SuspendLayout()
        CType(Me.chkWWindiv6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWWtext5a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWWindiv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtTOPobjektKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkTOPwbf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPwbfB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPnutzwert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPgrundbuchsanteil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPregion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTOPloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.txtTOPvkbembrutto)
        Me.TabPage1.Controls.Add(Me.lblArchiviert)
        Me.TabPage1.Controls.Add(Me.chkArchiviert)
        Me.TabPage1.Controls.Add(Me.lblTOPeinheitennrKE)
        Me.TabPage1.Controls.Add(Me.txtTOPeinheitennrTG)
        Me.TabPage1.Controls.Add(Me.UltraLabel24)
        Me.TabPage1.Controls.Add(Me.txtTOPparifizierung)
        Me.TabPage1.Controls.Add(Me.txtTOPhnr)
        Me.TabPage1.Controls.Add(Me.txtTOPausstattung)
        Me.TabPage1.Controls.Add(Me.UltraLabel12)
        Me.TabPage1.Controls.Add(Me.txtTOPstrasse)
        Me.TabPage1.Controls.Add(Me.UltraLabel23)
        Me.TabPage1.Controls.Add(Me.lbl3Preis2)
        Me.TabPage1.Controls.Add(Me.txtTOPbkMwstP)
        Me.TabPage1.Controls.Add(Me.lbl3Preis1)
        Me.TabPage1.Controls.Add(Me.txtTOPmieteMwstP)
        Me.TabPage1.Controls.Add(Me.lblChkTOPmiete)
        Me.TabPage1.Controls.Add(Me.ChkTOPmiete)
        Me.TabPage1.Controls.Add(Me.lbl2Preis2)
        Me.TabPage1.Controls.Add(Me.txtTOPvkISTbrutto)
        Me.TabPage1.Controls.Add(Me.txtTOPvkISTnetto)
        Me.TabPage1.Controls.Add(Me.lbl1Preis2)
        Me.TabPage1.Controls.Add(Me.lblChkTOPweb)
        Me.TabPage1.Controls.Add(Me.ChkTOPweb)
        Me.TabPage1.Controls.Add(Me.LblADland)
        Me.TabPage1.Controls.Add(Me.txtTOPland)
        Me.TabPage1.Controls.Add(Me.txtTOPplz)
        Me.TabPage1.Controls.Add(Me.txtTOPort)
        Me.TabPage1.Controls.Add(Me.lblTOPobjektart)
        Me.TabPage1.Controls.Add(Me.txtTOPobjektart)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.txtSUBE)
        Me.TabPage1.Controls.Add(Me.txtTOPvkadnr)
        Me.TabPage1.Controls.Add(Me.lblTOPvkadnr)
        Me.TabPage1.Controls.Add(Me.txtTOPobjekt)
        Me.TabPage1.Controls.Add(Me.UltraLabel7)
        Me.TabPage1.Controls.Add(Me.lblTOPeinheitenart)
        Me.TabPage1.Controls.Add(Me.txtTOPeinheitenart)
        Me.TabPage1.Controls.Add(Me.txtTOPvkpreisnetto)
        Me.TabPage1.Controls.Add(Me.lblTOPehstatus)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.lblTOPprojektnr)
        Me.TabPage1.Controls.Add(Me.txtTOPprojektnr)
        Me.TabPage1.Controls.Add(Me.lblTOPeinheitennr)
        Me.TabPage1.Controls.Add(Me.txtTOPeinheitennr)
        Me.TabPage1.Controls.Add(Me.txtTOPvkpreisbrutto)
        Me.TabPage1.Controls.Add(Me.txtTOPehstatus)
        Me.TabPage1.Controls.Add(Me.lbl2Preis1)
        Me.TabPage1.Controls.Add(Me.lbl1Preis1)
        Me.TabPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'txtTOPvkbembrutto
        '
        Me.txtTOPvkbembrutto.AcceptsReturn = True
        Me.txtTOPvkbembrutto.AcceptsTab = True
        Me.txtTOPvkbembrutto.AlwaysInEditMode = True
        Me.txtTOPvkbembrutto.AutoSize = False
        Me.txtTOPvkbembrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPvkbembrutto.Location = New System.Drawing.Point(439, 296)
        Me.txtTOPvkbembrutto.Multiline = True
        Me.txtTOPvkbembrutto.Name = "txtTOPvkbembrutto"
        Me.txtTOPvkbembrutto.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTOPvkbembrutto.ShowOverflowIndicator = True
        Me.txtTOPvkbembrutto.Size = New System.Drawing.Size(257, 40)
        Me.txtTOPvkbembrutto.TabIndex = 221
        '
        'lblArchiviert
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblArchiviert.Appearance = Appearance1
        Me.lblArchiviert.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblArchiviert.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblArchiviert.Location = New System.Drawing.Point(607, 44)
        Me.lblArchiviert.Name = "lblArchiviert"
        Me.lblArchiviert.Size = New System.Drawing.Size(48, 20)
        Me.lblArchiviert.TabIndex = 220
        Me.lblArchiviert.Text = "Archiv"
        '
        'chkArchiviert
        '
        Me.chkArchiviert.BackColor = System.Drawing.Color.Transparent
        Me.chkArchiviert.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkArchiviert.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.chkArchiviert.Location = New System.Drawing.Point(659, 44)
        Me.chkArchiviert.Name = "chkArchiviert"
        Me.chkArchiviert.Size = New System.Drawing.Size(29, 20)
        Me.chkArchiviert.TabIndex = 219
        Me.chkArchiviert.TabStop = False
        '
        'lblTOPeinheitennrKE
        '
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblTOPeinheitennrKE.Appearance = Appearance2
        Me.lblTOPeinheitennrKE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTOPeinheitennrKE.Location = New System.Drawing.Point(263, 128)
        Me.lblTOPeinheitennrKE.Name = "lblTOPeinheitennrKE"
        Me.lblTOPeinheitennrKE.Size = New System.Drawing.Size(10, 20)
        Me.lblTOPeinheitennrKE.TabIndex = 218
        Me.lblTOPeinheitennrKE.Text = "/"
        '
        'txtTOPeinheitennrTG
        '
        Me.txtTOPeinheitennrTG.AutoSize = False
        Me.txtTOPeinheitennrTG.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPeinheitennrTG.Location = New System.Drawing.Point(279, 128)
        Me.txtTOPeinheitennrTG.MaxLength = 10
        Me.txtTOPeinheitennrTG.Name = "txtTOPeinheitennrTG"
        Me.txtTOPeinheitennrTG.Size = New System.Drawing.Size(80, 20)
        Me.txtTOPeinheitennrTG.TabIndex = 5
        '
        'UltraLabel24
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel24.Appearance = Appearance3
        Me.UltraLabel24.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel24.Location = New System.Drawing.Point(9, 128)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel24.TabIndex = 180
        Me.UltraLabel24.Text = "Einheitennr. Top / TG"
        '
        'txtTOPparifizierung
        '
        Me.txtTOPparifizierung.AutoSize = False
        Me.txtTOPparifizierung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPparifizierung.Location = New System.Drawing.Point(176, 128)
        Me.txtTOPparifizierung.MaxLength = 10
        Me.txtTOPparifizierung.Name = "txtTOPparifizierung"
        Me.txtTOPparifizierung.Size = New System.Drawing.Size(80, 20)
        Me.txtTOPparifizierung.TabIndex = 4
        '
        'txtTOPhnr
        '
        Me.txtTOPhnr.AutoSize = False
        Me.txtTOPhnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPhnr.Location = New System.Drawing.Point(526, 156)
        Me.txtTOPhnr.MaxLength = 10
        Me.txtTOPhnr.Name = "txtTOPhnr"
        Me.txtTOPhnr.Size = New System.Drawing.Size(45, 20)
        Me.txtTOPhnr.TabIndex = 7
        '
        'txtTOPausstattung
        '
        Me.txtTOPausstattung.AcceptsReturn = True
        Me.txtTOPausstattung.AcceptsTab = True
        Me.txtTOPausstattung.AlwaysInEditMode = True
        Me.txtTOPausstattung.AutoSize = False
        Me.txtTOPausstattung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPausstattung.Location = New System.Drawing.Point(176, 296)
        Me.txtTOPausstattung.Multiline = True
        Me.txtTOPausstattung.Name = "txtTOPausstattung"
        Me.txtTOPausstattung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTOPausstattung.ShowOverflowIndicator = True
        Me.txtTOPausstattung.Size = New System.Drawing.Size(257, 40)
        Me.txtTOPausstattung.TabIndex = 12
        '
        'UltraLabel12
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance4
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(9, 296)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel12.TabIndex = 179
        Me.UltraLabel12.Text = "Ausstattung / Lage"
        '
        'txtTOPstrasse
        '
        Me.txtTOPstrasse.AutoSize = False
        Me.txtTOPstrasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPstrasse.Location = New System.Drawing.Point(176, 156)
        Me.txtTOPstrasse.MaxLength = 60
        Me.txtTOPstrasse.Name = "txtTOPstrasse"
        Me.txtTOPstrasse.Size = New System.Drawing.Size(344, 20)
        Me.txtTOPstrasse.TabIndex = 6
        '
        'UltraLabel23
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel23.Appearance = Appearance5
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel23.Location = New System.Drawing.Point(9, 156)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel23.TabIndex = 177
        Me.UltraLabel23.Text = "Strasse"
        '
        'lbl3Preis2
        '
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Middle"
        Me.lbl3Preis2.Appearance = Appearance6
        Me.lbl3Preis2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl3Preis2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3Preis2.Location = New System.Drawing.Point(301, 377)
        Me.lbl3Preis2.Name = "lbl3Preis2"
        Me.lbl3Preis2.Size = New System.Drawing.Size(58, 20)
        Me.lbl3Preis2.TabIndex = 19
        Me.lbl3Preis2.Text = "MwSt-%"
        '
        'txtTOPbkMwstP
        '
        Me.txtTOPbkMwstP.AutoSize = False
        Me.txtTOPbkMwstP.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPbkMwstP.Location = New System.Drawing.Point(360, 377)
        Me.txtTOPbkMwstP.MaskInput = "nn.nn"
        Me.txtTOPbkMwstP.Name = "txtTOPbkMwstP"
        Me.txtTOPbkMwstP.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPbkMwstP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPbkMwstP.Size = New System.Drawing.Size(43, 20)
        Me.txtTOPbkMwstP.TabIndex = 20
        Me.txtTOPbkMwstP.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lbl3Preis1
        '
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lbl3Preis1.Appearance = Appearance7
        Me.lbl3Preis1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl3Preis1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3Preis1.Location = New System.Drawing.Point(301, 349)
        Me.lbl3Preis1.Name = "lbl3Preis1"
        Me.lbl3Preis1.Size = New System.Drawing.Size(58, 20)
        Me.lbl3Preis1.TabIndex = 14
        Me.lbl3Preis1.Text = "MwSt-%"
        '
        'txtTOPmieteMwstP
        '
        Me.txtTOPmieteMwstP.AutoSize = False
        Me.txtTOPmieteMwstP.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPmieteMwstP.Location = New System.Drawing.Point(360, 349)
        Me.txtTOPmieteMwstP.MaskInput = "nn.nn"
        Me.txtTOPmieteMwstP.Name = "txtTOPmieteMwstP"
        Me.txtTOPmieteMwstP.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPmieteMwstP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPmieteMwstP.Size = New System.Drawing.Size(43, 20)
        Me.txtTOPmieteMwstP.TabIndex = 15
        Me.txtTOPmieteMwstP.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblChkTOPmiete
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblChkTOPmiete.Appearance = Appearance8
        Me.lblChkTOPmiete.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblChkTOPmiete.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChkTOPmiete.Location = New System.Drawing.Point(377, 127)
        Me.lblChkTOPmiete.Name = "lblChkTOPmiete"
        Me.lblChkTOPmiete.Size = New System.Drawing.Size(160, 20)
        Me.lblChkTOPmiete.TabIndex = 155
        Me.lblChkTOPmiete.Text = "Mietverwaltung"
        '
        'ChkTOPmiete
        '
        Me.ChkTOPmiete.BackColor = System.Drawing.Color.Transparent
        Me.ChkTOPmiete.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkTOPmiete.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.ChkTOPmiete.Location = New System.Drawing.Point(567, 127)
        Me.ChkTOPmiete.Name = "ChkTOPmiete"
        Me.ChkTOPmiete.Size = New System.Drawing.Size(29, 20)
        Me.ChkTOPmiete.TabIndex = 20
        Me.ChkTOPmiete.TabStop = False
        '
        'lbl2Preis2
        '
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.lbl2Preis2.Appearance = Appearance9
        Me.lbl2Preis2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl2Preis2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2Preis2.Location = New System.Drawing.Point(433, 377)
        Me.lbl2Preis2.Name = "lbl2Preis2"
        Me.lbl2Preis2.Size = New System.Drawing.Size(48, 20)
        Me.lbl2Preis2.TabIndex = 21
        Me.lbl2Preis2.Text = "Brutto"
        '
        'txtTOPvkISTbrutto
        '
        Me.txtTOPvkISTbrutto.AutoSize = False
        Me.txtTOPvkISTbrutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPvkISTbrutto.FormatString = ""
        Me.txtTOPvkISTbrutto.Location = New System.Drawing.Point(486, 377)
        Me.txtTOPvkISTbrutto.MaskInput = "nn,nnn,nnn.nn"
        Me.txtTOPvkISTbrutto.Name = "txtTOPvkISTbrutto"
        Me.txtTOPvkISTbrutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPvkISTbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPvkISTbrutto.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPvkISTbrutto.TabIndex = 22
        Me.txtTOPvkISTbrutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtTOPvkISTnetto
        '
        Me.txtTOPvkISTnetto.AutoSize = False
        Me.txtTOPvkISTnetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPvkISTnetto.Location = New System.Drawing.Point(176, 377)
        Me.txtTOPvkISTnetto.MaskInput = "nn,nnn,nnn.nn"
        Me.txtTOPvkISTnetto.Name = "txtTOPvkISTnetto"
        Me.txtTOPvkISTnetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtTOPvkISTnetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtTOPvkISTnetto.Size = New System.Drawing.Size(95, 20)
        Me.txtTOPvkISTnetto.TabIndex = 18
        Me.txtTOPvkISTnetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lbl1Preis2
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lbl1Preis2.Appearance = Appearance10
        Me.lbl1Preis2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl1Preis2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1Preis2.Location = New System.Drawing.Point(9, 377)
        Me.lbl1Preis2.Name = "lbl1Preis2"
        Me.lbl1Preis2.Size = New System.Drawing.Size(157, 20)
        Me.lbl1Preis2.TabIndex = 150
        Me.lbl1Preis2.Text = "Betriebskosten Netto"
        '
        'lblChkTOPweb
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblChkTOPweb.Appearance = Appearance11
        Me.lblChkTOPweb.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblChkTOPweb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChkTOPweb.Location = New System.Drawing.Point(377, 100)
        Me.lblChkTOPweb.Name = "lblChkTOPweb"
        Me.lblChkTOPweb.Size = New System.Drawing.Size(160, 20)
        Me.lblChkTOPweb.TabIndex = 148
        Me.lblChkTOPweb.Text = "Freigabe für Internet"
        '
        'ChkTOPweb
        '
        Me.ChkTOPweb.BackColor = System.Drawing.Color.Transparent
        Me.ChkTOPweb.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkTOPweb.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.ChkTOPweb.Location = New System.Drawing.Point(567, 100)
        Me.ChkTOPweb.Name = "ChkTOPweb"
        Me.ChkTOPweb.Size = New System.Drawing.Size(29, 20)
        Me.ChkTOPweb.TabIndex = 19
        Me.ChkTOPweb.TabStop = False
        '
        'LblADland
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.LblADland.Appearance = Appearance12
        Me.LblADland.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADland.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADland.Location = New System.Drawing.Point(9, 184)
        Me.LblADland.Name = "LblADland"
        Me.LblADland.Size = New System.Drawing.Size(160, 20)
        Me.LblADland.TabIndex = 146
        Me.LblADland.Text = "Land / Plz / Ort"
        '
        'txtTOPland
        '
        Me.txtTOPland.AutoSize = False
        Me.txtTOPland.ContextMenu = Me.context_Code
        Me.txtTOPland.DisplayMember = "CodeText"
        Me.txtTOPland.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPland.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtTOPland.LimitToList = True
        Me.txtTOPland.Location = New System.Drawing.Point(176, 184)
        Me.txtTOPland.MaxDropDownItems = 20
        Me.txtTOPland.MaxLength = 3
        Me.txtTOPland.Name = "txtTOPland"
        Me.txtTOPland.Size = New System.Drawing.Size(60, 20)
        Me.txtTOPland.TabIndex = 7
        Me.txtTOPland.ValueMember = "Code"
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
        'txtTOPplz
        '
        Me.txtTOPplz.AutoSize = False
        Me.txtTOPplz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtTOPplz.Location = New System.Drawing.Point(241, 184)
        Me.txtTOPplz.MaxLength = 10
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
