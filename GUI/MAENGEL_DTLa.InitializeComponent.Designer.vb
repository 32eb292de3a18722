Partial Class MAENGEL_DTLa
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADNR")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("blank")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SUBE")
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TxtMNGadnrWV = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel
        Me.chkMNGvsfall = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.chkMNGbesicht = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblPJfertigjahr = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGgeschoss = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.context_Code = New System.Windows.Forms.ContextMenu
        Me.cmd_CODE = New System.Windows.Forms.MenuItem
        Me.lblMNGlage = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGlage = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtMNGraum = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtMNGarchiviert = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.cmdADshow2 = New Infragistics.Win.Misc.UltraButton
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton
        Me.txtADNR = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.Unternehmer = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.context_Unternehmer = New System.Windows.Forms.ContextMenu
        Me.Unternehmer_delete = New System.Windows.Forms.MenuItem
        Me.lblCHKarchiviert = New Infragistics.Win.Misc.UltraLabel
        Me.chkMNGgutachten = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblCHKgutachten = New Infragistics.Win.Misc.UltraLabel
        Me.lblMNGschaden = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGschaden = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMNGzustbereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtERL = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGadnrERL = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ChkMNGerledigt = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txtMNGzustaendig = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGgemeldet_von = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblMNGmangelart = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGmangelart = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.LblMNGadnrWV = New Infragistics.Win.Misc.UltraLabel
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblMNGprojektnr = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblMNGeinheitennr = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblMNGbeschreibung = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGbeschreibung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblMNGgemeldet_am = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGgemeldet_am = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.CHKmsgzustaendig = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblmsgzustaendig = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGgewerk = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtMNGarbeiten = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtMNGkurztext = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGfd6 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtMNGfu6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGfa7 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGfd7 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtMNGfu7 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGfr2 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGfd2 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtMNGfu2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGfr1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGfd1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtMNGfu1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Gfall_LST_GFmngid2 = New GUI.Gfall_LST_GFmngid
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Dokument_Anhänge = New GUI.Dokument_Anhänge
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.xxxErstfähig = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.xxxVStabzf = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel44 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGvstext = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel42 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGvserstam = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel41 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGvserst = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel40 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGvssbh = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel39 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGversnr = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel37 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGvsfreivon = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel38 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGvsfreidat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtMNGvszust = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel35 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel34 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGvsdat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel33 = New Infragistics.Win.Misc.UltraLabel
        Me.xxxSchadenBrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtMNGabrechnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.ER_VERR_LST1 = New GUI.ER_VERR_LST
        Me.lblER_VERR_LST = New Infragistics.Win.Misc.UltraLabel
        Me.TabPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtMNGvsabger = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel43 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGvsan = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMNGweiterv = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblMNGfaellig = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGfaellig = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblMNGabnahme_von = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGabnahme_von = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblMNGabnahmedatum = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGabnahmedatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblMNGweiterl_an = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGweiterl_an = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblMNGweiterl_am = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGweiterl_am = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.LblMNGfestgest_am = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGfestgest_am = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.TxtMNGfestgest_von = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.chkMNGkdbrief = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGformblatt = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblMNGwvnr = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGwvnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblMNGweitere = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGweitere = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtLIEF = New Infragistics.Win.Misc.UltraLabel
        Me.RTFbeschreibung = New System.Windows.Forms.RichTextBox
        Me.txtMNGmailto = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMNGgfnrpos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMNGgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblMNGloek = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblMNGadnrEH = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGadnrEH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblMNGadnr2EH = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGadnr2EH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblMNGaeda = New Infragistics.Win.Misc.UltraLabel
        Me.lblMNGaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.LblMNGerda = New Infragistics.Win.Misc.UltraLabel
        Me.LblMNGeruser = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGaeda = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGerda = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGeruser = New Infragistics.Win.Misc.UltraLabel
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdFormblatt = New Infragistics.Win.Misc.UltraButton
        Me.context_cmdFormblatt = New System.Windows.Forms.ContextMenu
        Me.cmdFormblatt_ersetzen = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.cmdFormblatt_delete = New System.Windows.Forms.MenuItem
        Me.lblCHKweitere = New Infragistics.Win.Misc.UltraLabel
        Me.CHKweitere = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdWVcreate = New Infragistics.Win.Misc.UltraButton
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        CType(Me.TxtMNGadnrWV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.chkMNGvsfall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMNGbesicht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGgeschoss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGlage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGraum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGarchiviert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Unternehmer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMNGgutachten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGschaden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGzustbereich, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGadnrERL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMNGerledigt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGzustaendig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGgemeldet_von, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGmangelart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGbeschreibung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGgemeldet_am, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CHKmsgzustaendig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGgewerk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGarbeiten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.txtMNGkurztext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfd6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfu6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfa7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfd7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfu7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfd1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.xxxErstfähig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxVStabzf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGvstext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGvserstam, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGvserst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGvssbh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGversnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGvsfreivon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGvsfreidat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGvszust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGvsdat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxSchadenBrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.txtMNGabrechnung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.txtMNGvsabger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGvsan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGweiterv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfaellig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGabnahme_von, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGabnahmedatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGweiterl_an, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGweiterl_am, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGfestgest_am, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGfestgest_von, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMNGkdbrief, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGformblatt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGwvnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGweitere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGmailto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGgfnrpos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGadnrEH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGadnr2EH, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'TxtMNGadnrWV
        '
        Me.TxtMNGadnrWV.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.TxtMNGadnrWV.ButtonsRight.Add(EditorButton1)
        Me.TxtMNGadnrWV.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtMNGadnrWV.Location = New System.Drawing.Point(187, 18)
        Me.TxtMNGadnrWV.MaskInput = "nnnnnn"
        Me.TxtMNGadnrWV.Name = "TxtMNGadnrWV"
        Me.TxtMNGadnrWV.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGadnrWV.Size = New System.Drawing.Size(66, 20)
        Me.TxtMNGadnrWV.TabIndex = 164
        Me.TxtMNGadnrWV.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.UltraLabel14)
        Me.TabPage1.Controls.Add(Me.chkMNGvsfall)
        Me.TabPage1.Controls.Add(Me.UltraLabel8)
        Me.TabPage1.Controls.Add(Me.chkMNGbesicht)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.lblPJfertigjahr)
        Me.TabPage1.Controls.Add(Me.txtMNGgeschoss)
        Me.TabPage1.Controls.Add(Me.lblMNGlage)
        Me.TabPage1.Controls.Add(Me.txtMNGlage)
        Me.TabPage1.Controls.Add(Me.txtMNGraum)
        Me.TabPage1.Controls.Add(Me.txtMNGarchiviert)
        Me.TabPage1.Controls.Add(Me.cmdADshow2)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.txtADNR)
        Me.TabPage1.Controls.Add(Me.UltraLabel9)
        Me.TabPage1.Controls.Add(Me.txtMNGadnr)
        Me.TabPage1.Controls.Add(Me.Unternehmer)
        Me.TabPage1.Controls.Add(Me.lblCHKarchiviert)
        Me.TabPage1.Controls.Add(Me.chkMNGgutachten)
        Me.TabPage1.Controls.Add(Me.lblCHKgutachten)
        Me.TabPage1.Controls.Add(Me.lblMNGschaden)
        Me.TabPage1.Controls.Add(Me.TxtMNGschaden)
        Me.TabPage1.Controls.Add(Me.txtMNGzustbereich)
        Me.TabPage1.Controls.Add(Me.txtERL)
        Me.TabPage1.Controls.Add(Me.txtMNGadnrERL)
        Me.TabPage1.Controls.Add(Me.ChkMNGerledigt)
        Me.TabPage1.Controls.Add(Me.txtMNGzustaendig)
        Me.TabPage1.Controls.Add(Me.UltraLabel6)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.txtMNGgemeldet_von)
        Me.TabPage1.Controls.Add(Me.LblMNGmangelart)
        Me.TabPage1.Controls.Add(Me.TxtMNGmangelart)
        Me.TabPage1.Controls.Add(Me.LblMNGadnrWV)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtSUBE1)
        Me.TabPage1.Controls.Add(Me.TxtMNGid)
        Me.TabPage1.Controls.Add(Me.LblMNGprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtMNGprojektnr)
        Me.TabPage1.Controls.Add(Me.LblMNGeinheitennr)
        Me.TabPage1.Controls.Add(Me.TxtMNGeinheitennr)
        Me.TabPage1.Controls.Add(Me.LblMNGbeschreibung)
        Me.TabPage1.Controls.Add(Me.TxtMNGbeschreibung)
        Me.TabPage1.Controls.Add(Me.LblMNGgemeldet_am)
        Me.TabPage1.Controls.Add(Me.TxtMNGgemeldet_am)
        Me.TabPage1.Controls.Add(Me.CHKmsgzustaendig)
        Me.TabPage1.Controls.Add(Me.lblmsgzustaendig)
        Me.TabPage1.Controls.Add(Me.UltraLabel5)
        Me.TabPage1.Controls.Add(Me.txtMNGgewerk)
        Me.TabPage1.Controls.Add(Me.txtMNGarbeiten)
        Me.TabPage1.Controls.Add(Me.UltraLabel13)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 564)
        '
        'UltraLabel14
        '
        Appearance30.TextHAlignAsString = "Left"
        Appearance30.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance30
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel14.Location = New System.Drawing.Point(9, 517)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(153, 20)
        Me.UltraLabel14.TabIndex = 195
        Me.UltraLabel14.Text = "erledigt"
        '
        'chkMNGvsfall
        '
        Me.chkMNGvsfall.BackColor = System.Drawing.Color.Transparent
        Me.chkMNGvsfall.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkMNGvsfall.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chkMNGvsfall.Location = New System.Drawing.Point(176, 385)
        Me.chkMNGvsfall.Name = "chkMNGvsfall"
        Me.chkMNGvsfall.Size = New System.Drawing.Size(29, 20)
        Me.chkMNGvsfall.TabIndex = 14
        Me.chkMNGvsfall.TabStop = False
        '
        'UltraLabel8
        '
        Appearance28.TextHAlignAsString = "Left"
        Appearance28.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance28
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(9, 386)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(153, 20)
        Me.UltraLabel8.TabIndex = 193
        Me.UltraLabel8.Text = "Versicherungsfall"
        '
        'chkMNGbesicht
        '
        Me.chkMNGbesicht.BackColor = System.Drawing.Color.Transparent
        Me.chkMNGbesicht.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkMNGbesicht.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chkMNGbesicht.Location = New System.Drawing.Point(176, 410)
        Me.chkMNGbesicht.Name = "chkMNGbesicht"
        Me.chkMNGbesicht.Size = New System.Drawing.Size(29, 20)
        Me.chkMNGbesicht.TabIndex = 15
        Me.chkMNGbesicht.TabStop = False
        '
        'UltraLabel1
        '
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance27
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 411)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(153, 20)
        Me.UltraLabel1.TabIndex = 191
        Me.UltraLabel1.Text = "Besichtigung vor Ort"
        '
        'lblPJfertigjahr
        '
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblPJfertigjahr.Appearance = Appearance26
        Me.lblPJfertigjahr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJfertigjahr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJfertigjahr.Location = New System.Drawing.Point(629, 41)
        Me.lblPJfertigjahr.Name = "lblPJfertigjahr"
        Me.lblPJfertigjahr.Size = New System.Drawing.Size(47, 20)
        Me.lblPJfertigjahr.TabIndex = 189
        Me.lblPJfertigjahr.Text = "/ 20xx"
        '
        'txtMNGgeschoss
        '
        Me.txtMNGgeschoss.AutoSize = False
        Me.txtMNGgeschoss.ContextMenu = Me.context_Code
        Me.txtMNGgeschoss.DisplayMember = "CodeText"
        Me.txtMNGgeschoss.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtMNGgeschoss.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtMNGgeschoss.LimitToList = True
        Me.txtMNGgeschoss.Location = New System.Drawing.Point(387, 190)
        Me.txtMNGgeschoss.MaxDropDownItems = 20
        Me.txtMNGgeschoss.MaxLength = 3
        Me.txtMNGgeschoss.Name = "txtMNGgeschoss"
        Me.txtMNGgeschoss.Size = New System.Drawing.Size(129, 20)
        Me.txtMNGgeschoss.TabIndex = 6
        Me.txtMNGgeschoss.ValueMember = "Code"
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
        'lblMNGlage
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblMNGlage.Appearance = Appearance25
        Me.lblMNGlage.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGlage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGlage.Location = New System.Drawing.Point(9, 190)
        Me.lblMNGlage.Name = "lblMNGlage"
        Me.lblMNGlage.Size = New System.Drawing.Size(160, 20)
        Me.lblMNGlage.TabIndex = 188
        Me.lblMNGlage.Text = "Lage / Geschoss / Raum"
        '
        'txtMNGlage
        '
        Me.txtMNGlage.AutoSize = False
        Me.txtMNGlage.ContextMenu = Me.context_Code
        Me.txtMNGlage.DisplayMember = "CodeText"
        Me.txtMNGlage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtMNGlage.Location = New System.Drawing.Point(176, 190)
        Me.txtMNGlage.MaxDropDownItems = 20
        Me.txtMNGlage.MaxLength = 3
        Me.txtMNGlage.Name = "txtMNGlage"
        Me.txtMNGlage.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGlage.TabIndex = 5
        Me.txtMNGlage.ValueMember = "Code"
        '
        'txtMNGraum
        '
        Me.txtMNGraum.AutoSize = False
        Me.txtMNGraum.ContextMenu = Me.context_Code
        Me.txtMNGraum.DisplayMember = "CodeText"
        Me.txtMNGraum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtMNGraum.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtMNGraum.LimitToList = True
        Me.txtMNGraum.Location = New System.Drawing.Point(525, 190)
        Me.txtMNGraum.MaxDropDownItems = 20
        Me.txtMNGraum.MaxLength = 3
        Me.txtMNGraum.Name = "txtMNGraum"
        Me.txtMNGraum.Size = New System.Drawing.Size(151, 20)
        Me.txtMNGraum.TabIndex = 7
        Me.txtMNGraum.ValueMember = "Code"
        '
        'txtMNGarchiviert
        '
        Me.txtMNGarchiviert.AutoSize = False
        Me.txtMNGarchiviert.ContextMenu = Me.context_Code
        Me.txtMNGarchiviert.DisplayMember = "CodeText"
        Me.txtMNGarchiviert.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtMNGarchiviert.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtMNGarchiviert.LimitToList = True
        Me.txtMNGarchiviert.Location = New System.Drawing.Point(525, 16)
        Me.txtMNGarchiviert.MaxLength = 3
        Me.txtMNGarchiviert.Name = "txtMNGarchiviert"
        Me.txtMNGarchiviert.Size = New System.Drawing.Size(151, 20)
        Me.txtMNGarchiviert.TabIndex = 179
        Me.txtMNGarchiviert.TabStop = False
        Me.txtMNGarchiviert.ValueMember = "Code"
        '
        'cmdADshow2
        '
        Me.cmdADshow2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdADshow2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow2.Location = New System.Drawing.Point(133, 486)
        Me.cmdADshow2.Name = "cmdADshow2"
        Me.cmdADshow2.Size = New System.Drawing.Size(36, 20)
        Me.cmdADshow2.TabIndex = 178
        Me.cmdADshow2.TabStop = False
        Me.cmdADshow2.Text = "anz."
        Me.cmdADshow2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(133, 108)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(36, 20)
        Me.cmdADshow.TabIndex = 177
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anz."
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtADNR
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.txtADNR.Appearance = Appearance31
        Me.txtADNR.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtADNR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADNR.Location = New System.Drawing.Point(316, 108)
        Me.txtADNR.Name = "txtADNR"
        Me.txtADNR.Size = New System.Drawing.Size(360, 20)
        Me.txtADNR.TabIndex = 170
        Me.txtADNR.UseMnemonic = False
        '
        'UltraLabel9
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance24
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(9, 108)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel9.TabIndex = 169
        Me.UltraLabel9.Text = "Kontakt"
        '
        'txtMNGadnr
        '
        Me.txtMNGadnr.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtMNGadnr.ButtonsRight.Add(EditorButton2)
        Me.txtMNGadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtMNGadnr.Location = New System.Drawing.Point(176, 108)
        Me.txtMNGadnr.MaskInput = "nnnnnn"
        Me.txtMNGadnr.Name = "txtMNGadnr"
        Me.txtMNGadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGadnr.Size = New System.Drawing.Size(94, 20)
        Me.txtMNGadnr.TabIndex = 3
        Me.txtMNGadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Unternehmer
        '
        Me.Unternehmer.ContextMenu = Me.context_Unternehmer
        Appearance29.BackColor = System.Drawing.SystemColors.Window
        Appearance29.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Unternehmer.DisplayLayout.Appearance = Appearance29
        UltraGridBand1.ColHeadersVisible = False
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance50.TextHAlignAsString = "Right"
        UltraGridColumn1.CellAppearance = Appearance50
        UltraGridColumn1.DefaultCellValue = "0"
        UltraGridColumn1.EditorComponent = Me.TxtMNGadnrWV
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Width = 94
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance51.BackColor = System.Drawing.Color.Transparent
        Appearance51.BackColor2 = System.Drawing.Color.Transparent
        Appearance51.TextHAlignAsString = "Center"
        UltraGridColumn2.CellAppearance = Appearance51
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn2.Width = 43
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance43.FontData.BoldAsString = "True"
        UltraGridColumn3.CellAppearance = Appearance43
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 335
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
        Me.Unternehmer.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Unternehmer.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Unternehmer.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance37.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance37.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.BorderColor = System.Drawing.SystemColors.Window
        Me.Unternehmer.DisplayLayout.GroupByBox.Appearance = Appearance37
        Appearance38.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Unternehmer.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance38
        Me.Unternehmer.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Unternehmer.DisplayLayout.GroupByBox.Hidden = True
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance39.BackColor2 = System.Drawing.SystemColors.Control
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Unternehmer.DisplayLayout.GroupByBox.PromptAppearance = Appearance39
        Me.Unternehmer.DisplayLayout.MaxColScrollRegions = 1
        Me.Unternehmer.DisplayLayout.MaxRowScrollRegions = 1
        Appearance40.BackColor = System.Drawing.SystemColors.Window
        Appearance40.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.ActiveCellAppearance = Appearance40
        Appearance41.BackColor = System.Drawing.SystemColors.Window
        Appearance41.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.ActiveRowAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.SystemColors.Window
        Appearance42.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.AddRowAppearance = Appearance42
        Me.Unternehmer.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.Unternehmer.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Unternehmer.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Unternehmer.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Unternehmer.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Me.Unternehmer.DisplayLayout.Override.CardAreaAppearance = Appearance44
        Appearance45.BorderColor = System.Drawing.Color.Black
        Appearance45.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Unternehmer.DisplayLayout.Override.CellAppearance = Appearance45
        Me.Unternehmer.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Unternehmer.DisplayLayout.Override.CellPadding = 0
        Appearance36.BackColor = System.Drawing.SystemColors.Control
        Appearance36.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance36.BorderColor = System.Drawing.SystemColors.Window
        Me.Unternehmer.DisplayLayout.Override.GroupByRowAppearance = Appearance36
        Appearance46.BackColor = System.Drawing.SystemColors.Highlight
        Appearance46.BackColor2 = System.Drawing.SystemColors.Window
        Appearance46.FontData.Name = "Verdana"
        Appearance46.TextHAlignAsString = "Left"
        Me.Unternehmer.DisplayLayout.Override.HeaderAppearance = Appearance46
        Me.Unternehmer.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Unternehmer.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance47.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Unternehmer.DisplayLayout.Override.HotTrackRowAppearance = Appearance47
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.BorderColor = System.Drawing.Color.Black
        Appearance49.FontData.Name = "Verdana"
        Me.Unternehmer.DisplayLayout.Override.RowAppearance = Appearance49
        Me.Unternehmer.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance48.BackColor = System.Drawing.SystemColors.Highlight
        Me.Unternehmer.DisplayLayout.Override.SelectedCellAppearance = Appearance48
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.SelectedRowAppearance = Appearance35
        Me.Unternehmer.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Unternehmer.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Unternehmer.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance34.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Unternehmer.DisplayLayout.Override.TemplateAddRowAppearance = Appearance34
        Me.Unternehmer.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Unternehmer.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Unternehmer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unternehmer.Location = New System.Drawing.Point(176, 133)
        Me.Unternehmer.Name = "Unternehmer"
        Me.Unternehmer.Size = New System.Drawing.Size(500, 50)
        Me.Unternehmer.TabIndex = 4
        Me.Unternehmer.TabStop = False
        Me.Unternehmer.Text = "Unternehmer"
        '
        'context_Unternehmer
        '
        Me.context_Unternehmer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Unternehmer_delete})
        '
        'Unternehmer_delete
        '
        Me.Unternehmer_delete.Index = 0
        Me.Unternehmer_delete.Text = "Löschen"
        '
        'lblCHKarchiviert
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblCHKarchiviert.Appearance = Appearance33
        Me.lblCHKarchiviert.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCHKarchiviert.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHKarchiviert.Location = New System.Drawing.Point(479, 16)
        Me.lblCHKarchiviert.Name = "lblCHKarchiviert"
        Me.lblCHKarchiviert.Size = New System.Drawing.Size(47, 20)
        Me.lblCHKarchiviert.TabIndex = 164
        Me.lblCHKarchiviert.Text = "Status"
        '
        'chkMNGgutachten
        '
        Me.chkMNGgutachten.BackColor = System.Drawing.Color.Transparent
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
