Partial Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADNR")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("blank")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SUBE")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton7 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton8 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton9 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton10 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton11 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton12 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MAENGEL_DTL))
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance89 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance92 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance93 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance98 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TxtMNGadnrWV = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE = New System.Windows.Forms.MenuItem()
        Me.context_Unternehmer = New System.Windows.Forms.ContextMenu()
        Me.Unternehmer_delete = New System.Windows.Forms.MenuItem()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtMNGgeschoss = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblMNGlage = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGlage = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtMNGraum = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtMNGweiterv = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblMNGweiterv = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGkurztext = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblMNGkurztext = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGarchiviert = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmdADshow2 = New Infragistics.Win.Misc.UltraButton()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.lblMNGweiterl_an = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGweiterl_an = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblMNGweiterl_am = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGweiterl_am = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtADNR = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblMNGschaden2 = New Infragistics.Win.Misc.UltraLabel()
        Me.Unternehmer = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lblCHKarchiviert = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGversnr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.chkMNGgutachten = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblCHKgutachten = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMNGschaden = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGschaden = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtMNGzustbereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblMNGfaellig = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGfaellig = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtERL = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGadnrERL = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblMNGerledigt = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkMNGerledigt = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtMNGzustaendig = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMNGabnahme_von = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGabnahme_von = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtMNGgemeldet_von = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblMNGmangelart = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGmangelart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblMNGadnrWV = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblMNGprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblMNGeinheitennr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGeinheitennr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblMNGbeschreibung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGbeschreibung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblMNGfestgest_am = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGfestgest_am = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.TxtMNGfestgest_von = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblMNGgemeldet_am = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGgemeldet_am = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblMNGabnahmedatum = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGabnahmedatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.CHKmsgzustaendig = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblmsgzustaendig = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGgewerk = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtMNGarbeiten = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGfa7 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGfd8 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtMNGfu8 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGfd7 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtMNGfu7 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGgwl = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGfd6 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtMNGfu6 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGfd5 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtMNGfu5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGfd4 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtMNGfu4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblMNGfu3 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMNGfd3 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGfd3 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtMNGfu3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblMNGfr2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGfr2 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblMNGfu2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMNGfd2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGfd2 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtMNGfu2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblMNGfr1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGfr1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblMNGfu1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMNGfd1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGfd1 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtMNGfu1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Gfall_LST_GFmngid2 = New GUI.Gfall_LST_GFmngid()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtMNGabrechnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.ER_VERR_LST1 = New GUI.ER_VERR_LST()
        Me.lblER_VERR_LST = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Dokument_Anhänge = New GUI.Dokument_Anhänge()
        Me.TabPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkMNGkdbrief = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGformblatt = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblMNGwvnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGwvnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblMNGweitere = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGweitere = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtLIEF = New Infragistics.Win.Misc.UltraLabel()
        Me.RTFbeschreibung = New System.Windows.Forms.RichTextBox()
        Me.txtMNGmailto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMNGgfnrpos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtMNGgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblMNGloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblMNGadnrEH = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGadnrEH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblMNGadnr2EH = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGadnr2EH = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblMNGaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMNGaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblMNGerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblMNGeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtMNGeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdFormblatt = New Infragistics.Win.Misc.UltraButton()
        Me.context_cmdFormblatt = New System.Windows.Forms.ContextMenu()
        Me.cmdFormblatt_ersetzen = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.cmdFormblatt_delete = New System.Windows.Forms.MenuItem()
        Me.lblCHKweitere = New Infragistics.Win.Misc.UltraLabel()
        Me.CHKweitere = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmdWVcreate = New Infragistics.Win.Misc.UltraButton()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        CType(Me.TxtMNGadnrWV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtMNGgeschoss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGlage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGraum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGweiterv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGkurztext, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGarchiviert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGweiterl_an, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGweiterl_am, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Unternehmer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGversnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMNGgutachten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGschaden, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGzustbereich, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfaellig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGadnrERL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkMNGerledigt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGzustaendig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGabnahme_von, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGgemeldet_von, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGmangelart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGeinheitennr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGbeschreibung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGfestgest_am, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGfestgest_von, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGgemeldet_am, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtMNGabnahmedatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CHKmsgzustaendig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGgewerk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGarbeiten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtMNGfa7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfd8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfu8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfd7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfu7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGgwl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfd6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfu6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfd5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfu5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfd4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfu4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfd3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfu3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfd2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfu2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfd1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGfu1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.txtMNGabrechnung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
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
        Me.TxtMNGadnrWV.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGadnrWV.Location = New System.Drawing.Point(187, 18)
        Me.TxtMNGadnrWV.MaskInput = "nnnnnn"
        Me.TxtMNGadnrWV.Name = "TxtMNGadnrWV"
        Me.TxtMNGadnrWV.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGadnrWV.Size = New System.Drawing.Size(66, 20)
        Me.TxtMNGadnrWV.TabIndex = 164
        Me.TxtMNGadnrWV.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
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
        'context_Unternehmer
        '
        Me.context_Unternehmer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Unternehmer_delete})
        '
        'Unternehmer_delete
        '
        Me.Unternehmer_delete.Index = 0
        Me.Unternehmer_delete.Text = "Löschen"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtMNGgeschoss)
        Me.TabPage1.Controls.Add(Me.lblMNGlage)
        Me.TabPage1.Controls.Add(Me.txtMNGlage)
        Me.TabPage1.Controls.Add(Me.txtMNGraum)
        Me.TabPage1.Controls.Add(Me.txtMNGweiterv)
        Me.TabPage1.Controls.Add(Me.lblMNGweiterv)
        Me.TabPage1.Controls.Add(Me.txtMNGkurztext)
        Me.TabPage1.Controls.Add(Me.lblMNGkurztext)
        Me.TabPage1.Controls.Add(Me.txtMNGarchiviert)
        Me.TabPage1.Controls.Add(Me.cmdADshow2)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.lblMNGweiterl_an)
        Me.TabPage1.Controls.Add(Me.txtMNGweiterl_an)
        Me.TabPage1.Controls.Add(Me.lblMNGweiterl_am)
        Me.TabPage1.Controls.Add(Me.txtMNGweiterl_am)
        Me.TabPage1.Controls.Add(Me.txtADNR)
        Me.TabPage1.Controls.Add(Me.UltraLabel9)
        Me.TabPage1.Controls.Add(Me.txtMNGadnr)
        Me.TabPage1.Controls.Add(Me.lblMNGschaden2)
        Me.TabPage1.Controls.Add(Me.Unternehmer)
        Me.TabPage1.Controls.Add(Me.lblCHKarchiviert)
        Me.TabPage1.Controls.Add(Me.txtMNGversnr)
        Me.TabPage1.Controls.Add(Me.chkMNGgutachten)
        Me.TabPage1.Controls.Add(Me.lblCHKgutachten)
        Me.TabPage1.Controls.Add(Me.lblMNGschaden)
        Me.TabPage1.Controls.Add(Me.TxtMNGschaden)
        Me.TabPage1.Controls.Add(Me.txtMNGzustbereich)
        Me.TabPage1.Controls.Add(Me.lblMNGfaellig)
        Me.TabPage1.Controls.Add(Me.txtMNGfaellig)
        Me.TabPage1.Controls.Add(Me.txtERL)
        Me.TabPage1.Controls.Add(Me.txtMNGadnrERL)
        Me.TabPage1.Controls.Add(Me.LblMNGerledigt)
        Me.TabPage1.Controls.Add(Me.ChkMNGerledigt)
        Me.TabPage1.Controls.Add(Me.txtMNGzustaendig)
        Me.TabPage1.Controls.Add(Me.UltraLabel6)
        Me.TabPage1.Controls.Add(Me.lblMNGabnahme_von)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.txtMNGabnahme_von)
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
        Me.TabPage1.Controls.Add(Me.LblMNGfestgest_am)
        Me.TabPage1.Controls.Add(Me.TxtMNGfestgest_am)
        Me.TabPage1.Controls.Add(Me.TxtMNGfestgest_von)
        Me.TabPage1.Controls.Add(Me.LblMNGgemeldet_am)
        Me.TabPage1.Controls.Add(Me.TxtMNGgemeldet_am)
        Me.TabPage1.Controls.Add(Me.LblMNGabnahmedatum)
        Me.TabPage1.Controls.Add(Me.TxtMNGabnahmedatum)
        Me.TabPage1.Controls.Add(Me.CHKmsgzustaendig)
        Me.TabPage1.Controls.Add(Me.lblmsgzustaendig)
        Me.TabPage1.Controls.Add(Me.UltraLabel5)
        Me.TabPage1.Controls.Add(Me.txtMNGgewerk)
        Me.TabPage1.Controls.Add(Me.txtMNGarbeiten)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 564)
        '
        'txtMNGgeschoss
        '
        Me.txtMNGgeschoss.AutoSize = False
        Me.txtMNGgeschoss.ContextMenu = Me.context_Code
        Me.txtMNGgeschoss.DisplayMember = "CodeText"
        Me.txtMNGgeschoss.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGgeschoss.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtMNGgeschoss.LimitToList = True
        Me.txtMNGgeschoss.Location = New System.Drawing.Point(387, 190)
        Me.txtMNGgeschoss.MaxDropDownItems = 20
        Me.txtMNGgeschoss.MaxLength = 3
        Me.txtMNGgeschoss.Name = "txtMNGgeschoss"
        Me.txtMNGgeschoss.Size = New System.Drawing.Size(129, 20)
        Me.txtMNGgeschoss.TabIndex = 3
        Me.txtMNGgeschoss.ValueMember = "Code"
        '
        'lblMNGlage
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblMNGlage.Appearance = Appearance1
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
        Me.txtMNGlage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGlage.Location = New System.Drawing.Point(176, 190)
        Me.txtMNGlage.MaxDropDownItems = 20
        Me.txtMNGlage.MaxLength = 3
        Me.txtMNGlage.Name = "txtMNGlage"
        Me.txtMNGlage.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGlage.TabIndex = 2
        Me.txtMNGlage.ValueMember = "Code"
        '
        'txtMNGraum
        '
        Me.txtMNGraum.AutoSize = False
        Me.txtMNGraum.ContextMenu = Me.context_Code
        Me.txtMNGraum.DisplayMember = "CodeText"
        Me.txtMNGraum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGraum.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtMNGraum.LimitToList = True
        Me.txtMNGraum.Location = New System.Drawing.Point(525, 190)
        Me.txtMNGraum.MaxDropDownItems = 20
        Me.txtMNGraum.MaxLength = 3
        Me.txtMNGraum.Name = "txtMNGraum"
        Me.txtMNGraum.Size = New System.Drawing.Size(151, 20)
        Me.txtMNGraum.TabIndex = 4
        Me.txtMNGraum.ValueMember = "Code"
        '
        'txtMNGweiterv
        '
        Me.txtMNGweiterv.AlwaysInEditMode = True
        Me.txtMNGweiterv.AutoSize = False
        Me.txtMNGweiterv.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGweiterv.Location = New System.Drawing.Point(176, 336)
        Me.txtMNGweiterv.Multiline = True
        Me.txtMNGweiterv.Name = "txtMNGweiterv"
        Me.txtMNGweiterv.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMNGweiterv.ShowOverflowIndicator = True
        Me.txtMNGweiterv.Size = New System.Drawing.Size(500, 20)
        Me.txtMNGweiterv.TabIndex = 9
        '
        'lblMNGweiterv
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMNGweiterv.Appearance = Appearance2
        Me.lblMNGweiterv.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGweiterv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGweiterv.Location = New System.Drawing.Point(9, 336)
        Me.lblMNGweiterv.Name = "lblMNGweiterv"
        Me.lblMNGweiterv.Size = New System.Drawing.Size(160, 20)
        Me.lblMNGweiterv.TabIndex = 183
        Me.lblMNGweiterv.Text = "Weiterverrechnung"
        '
        'txtMNGkurztext
        '
        Me.txtMNGkurztext.AcceptsReturn = True
        Me.txtMNGkurztext.AcceptsTab = True
        Me.txtMNGkurztext.AlwaysInEditMode = True
        Me.txtMNGkurztext.AutoSize = False
        Me.txtMNGkurztext.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGkurztext.Location = New System.Drawing.Point(176, 293)
        Me.txtMNGkurztext.Multiline = True
        Me.txtMNGkurztext.Name = "txtMNGkurztext"
        Me.txtMNGkurztext.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMNGkurztext.ShowOverflowIndicator = True
        Me.txtMNGkurztext.Size = New System.Drawing.Size(500, 38)
        Me.txtMNGkurztext.TabIndex = 8
        '
        'lblMNGkurztext
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblMNGkurztext.Appearance = Appearance3
        Me.lblMNGkurztext.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGkurztext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGkurztext.Location = New System.Drawing.Point(9, 293)
        Me.lblMNGkurztext.Name = "lblMNGkurztext"
        Me.lblMNGkurztext.Size = New System.Drawing.Size(160, 20)
        Me.lblMNGkurztext.TabIndex = 181
        Me.lblMNGkurztext.Text = "Bemerkungen"
        '
        'txtMNGarchiviert
        '
        Me.txtMNGarchiviert.AutoSize = False
        Me.txtMNGarchiviert.ContextMenu = Me.context_Code
        Me.txtMNGarchiviert.DisplayMember = "CodeText"
        Me.txtMNGarchiviert.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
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
        Me.cmdADshow2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdADshow2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow2.Location = New System.Drawing.Point(133, 536)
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
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(133, 108)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(36, 20)
        Me.cmdADshow.TabIndex = 177
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anz."
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblMNGweiterl_an
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMNGweiterl_an.Appearance = Appearance4
        Me.lblMNGweiterl_an.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGweiterl_an.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGweiterl_an.Location = New System.Drawing.Point(288, 461)
        Me.lblMNGweiterl_an.Name = "lblMNGweiterl_an"
        Me.lblMNGweiterl_an.Size = New System.Drawing.Size(15, 20)
        Me.lblMNGweiterl_an.TabIndex = 176
        Me.lblMNGweiterl_an.Text = "/"
        '
        'txtMNGweiterl_an
        '
        Me.txtMNGweiterl_an.AutoSize = False
        Me.txtMNGweiterl_an.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGweiterl_an.Location = New System.Drawing.Point(316, 461)
        Me.txtMNGweiterl_an.MaxLength = 50
        Me.txtMNGweiterl_an.Name = "txtMNGweiterl_an"
        Me.txtMNGweiterl_an.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGweiterl_an.TabIndex = 19
        '
        'lblMNGweiterl_am
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMNGweiterl_am.Appearance = Appearance5
        Me.lblMNGweiterl_am.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGweiterl_am.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGweiterl_am.Location = New System.Drawing.Point(9, 461)
        Me.lblMNGweiterl_am.Name = "lblMNGweiterl_am"
        Me.lblMNGweiterl_am.Size = New System.Drawing.Size(160, 20)
        Me.lblMNGweiterl_am.TabIndex = 173
        Me.lblMNGweiterl_am.Text = "weitergeleitet am / an"
        '
        'txtMNGweiterl_am
        '
        Me.txtMNGweiterl_am.AutoSize = False
        Me.txtMNGweiterl_am.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGweiterl_am.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGweiterl_am.Location = New System.Drawing.Point(176, 461)
        Me.txtMNGweiterl_am.MaskInput = "{date}"
        Me.txtMNGweiterl_am.Name = "txtMNGweiterl_am"
        Me.txtMNGweiterl_am.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGweiterl_am.TabIndex = 18
        Me.txtMNGweiterl_am.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMNGweiterl_am.Value = Nothing
        '
        'txtADNR
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.txtADNR.Appearance = Appearance6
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
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance7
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
        Me.txtMNGadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGadnr.Location = New System.Drawing.Point(176, 108)
        Me.txtMNGadnr.MaskInput = "nnnnnn"
        Me.txtMNGadnr.Name = "txtMNGadnr"
        Me.txtMNGadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGadnr.Size = New System.Drawing.Size(94, 20)
        Me.txtMNGadnr.TabIndex = 0
        Me.txtMNGadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblMNGschaden2
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMNGschaden2.Appearance = Appearance8
        Me.lblMNGschaden2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGschaden2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGschaden2.Location = New System.Drawing.Point(288, 361)
        Me.lblMNGschaden2.Name = "lblMNGschaden2"
        Me.lblMNGschaden2.Size = New System.Drawing.Size(15, 20)
        Me.lblMNGschaden2.TabIndex = 167
        Me.lblMNGschaden2.Text = "/"
        '
        'Unternehmer
        '
        Me.Unternehmer.ContextMenu = Me.context_Unternehmer
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Unternehmer.DisplayLayout.Appearance = Appearance9
        UltraGridBand2.ColHeadersVisible = False
        UltraGridColumn2.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance10.TextHAlignAsString = "Right"
        UltraGridColumn2.CellAppearance = Appearance10
        UltraGridColumn2.DefaultCellValue = "0"
        UltraGridColumn2.EditorComponent = Me.TxtMNGadnrWV
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridColumn2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn2.Width = 94
        UltraGridColumn3.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.BackColor2 = System.Drawing.Color.Transparent
        Appearance11.TextHAlignAsString = "Center"
        UltraGridColumn3.CellAppearance = Appearance11
        UltraGridColumn3.Header.VisiblePosition = 1
        UltraGridColumn3.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn3.Width = 43
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance12.FontData.BoldAsString = "True"
        UltraGridColumn4.CellAppearance = Appearance12
        UltraGridColumn4.Header.VisiblePosition = 2
        UltraGridColumn4.Width = 335
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
        Me.Unternehmer.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.Unternehmer.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Unternehmer.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance13.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.Unternehmer.DisplayLayout.GroupByBox.Appearance = Appearance13
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Unternehmer.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance14
        Me.Unternehmer.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Unternehmer.DisplayLayout.GroupByBox.Hidden = True
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance15.BackColor2 = System.Drawing.SystemColors.Control
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Unternehmer.DisplayLayout.GroupByBox.PromptAppearance = Appearance15
        Me.Unternehmer.DisplayLayout.MaxColScrollRegions = 1
        Me.Unternehmer.DisplayLayout.MaxRowScrollRegions = 1
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.ActiveCellAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.ActiveRowAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.AddRowAppearance = Appearance18
        Me.Unternehmer.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.Unternehmer.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Unternehmer.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Unternehmer.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Unternehmer.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Me.Unternehmer.DisplayLayout.Override.CardAreaAppearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Black
        Appearance20.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Unternehmer.DisplayLayout.Override.CellAppearance = Appearance20
        Me.Unternehmer.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Unternehmer.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.Unternehmer.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Highlight
        Appearance22.BackColor2 = System.Drawing.SystemColors.Window
        Appearance22.FontData.Name = "Verdana"
        Appearance22.TextHAlignAsString = "Left"
        Me.Unternehmer.DisplayLayout.Override.HeaderAppearance = Appearance22
        Me.Unternehmer.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Unternehmer.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance23.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Unternehmer.DisplayLayout.Override.HotTrackRowAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.BorderColor = System.Drawing.Color.Black
        Appearance24.FontData.Name = "Verdana"
        Me.Unternehmer.DisplayLayout.Override.RowAppearance = Appearance24
        Me.Unternehmer.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.Highlight
        Me.Unternehmer.DisplayLayout.Override.SelectedCellAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.Window
        Appearance26.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.SelectedRowAppearance = Appearance26
        Me.Unternehmer.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Unternehmer.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Unternehmer.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Unternehmer.DisplayLayout.Override.TemplateAddRowAppearance = Appearance27
        Me.Unternehmer.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Unternehmer.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Unternehmer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unternehmer.Location = New System.Drawing.Point(176, 133)
        Me.Unternehmer.Name = "Unternehmer"
        Me.Unternehmer.Size = New System.Drawing.Size(500, 50)
        Me.Unternehmer.TabIndex = 1
        Me.Unternehmer.TabStop = False
        Me.Unternehmer.Text = "Unternehmer"
        '
        'lblCHKarchiviert
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblCHKarchiviert.Appearance = Appearance28
        Me.lblCHKarchiviert.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCHKarchiviert.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHKarchiviert.Location = New System.Drawing.Point(479, 16)
        Me.lblCHKarchiviert.Name = "lblCHKarchiviert"
        Me.lblCHKarchiviert.Size = New System.Drawing.Size(47, 20)
        Me.lblCHKarchiviert.TabIndex = 164
        Me.lblCHKarchiviert.Text = "Status"
        '
        'txtMNGversnr
        '
        Me.txtMNGversnr.AutoSize = False
        Me.txtMNGversnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGversnr.Location = New System.Drawing.Point(316, 361)
        Me.txtMNGversnr.MaxLength = 50
        Me.txtMNGversnr.Name = "txtMNGversnr"
        Me.txtMNGversnr.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGversnr.TabIndex = 11
        '
        'chkMNGgutachten
        '
        Me.chkMNGgutachten.BackColor = System.Drawing.Color.Transparent
        Me.chkMNGgutachten.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkMNGgutachten.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.chkMNGgutachten.Location = New System.Drawing.Point(662, 361)
        Me.chkMNGgutachten.Name = "chkMNGgutachten"
        Me.chkMNGgutachten.Size = New System.Drawing.Size(29, 20)
        Me.chkMNGgutachten.TabIndex = 70
        Me.chkMNGgutachten.TabStop = False
        '
        'lblCHKgutachten
        '
        Appearance29.TextHAlignAsString = "Left"
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblCHKgutachten.Appearance = Appearance29
        Me.lblCHKgutachten.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCHKgutachten.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHKgutachten.Location = New System.Drawing.Point(565, 361)
        Me.lblCHKgutachten.Name = "lblCHKgutachten"
        Me.lblCHKgutachten.Size = New System.Drawing.Size(74, 20)
        Me.lblCHKgutachten.TabIndex = 156
        Me.lblCHKgutachten.Text = "Gutachten ?"
        '
        'lblMNGschaden
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblMNGschaden.Appearance = Appearance30
        Me.lblMNGschaden.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGschaden.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGschaden.Location = New System.Drawing.Point(9, 361)
        Me.lblMNGschaden.Name = "lblMNGschaden"
        Me.lblMNGschaden.Size = New System.Drawing.Size(160, 20)
        Me.lblMNGschaden.TabIndex = 155
        Me.lblMNGschaden.Text = "Schaden: ca. Höhe / -Nr."
        '
        'TxtMNGschaden
        '
        Me.TxtMNGschaden.AutoSize = False
        Me.TxtMNGschaden.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGschaden.Location = New System.Drawing.Point(176, 361)
        Me.TxtMNGschaden.MaskInput = "n,nnn,nnn.nn"
        Me.TxtMNGschaden.Name = "TxtMNGschaden"
        Me.TxtMNGschaden.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtMNGschaden.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGschaden.Size = New System.Drawing.Size(95, 20)
        Me.TxtMNGschaden.TabIndex = 10
        Me.TxtMNGschaden.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMNGzustbereich
        '
        Me.txtMNGzustbereich.AutoSize = False
        Me.txtMNGzustbereich.ContextMenu = Me.context_Code
        Me.txtMNGzustbereich.DisplayMember = "CodeText"
        Me.txtMNGzustbereich.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGzustbereich.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtMNGzustbereich.LimitToList = True
        Me.txtMNGzustbereich.Location = New System.Drawing.Point(176, 386)
        Me.txtMNGzustbereich.MaxLength = 3
        Me.txtMNGzustbereich.Name = "txtMNGzustbereich"
        Me.txtMNGzustbereich.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGzustbereich.TabIndex = 12
        Me.txtMNGzustbereich.ValueMember = "Code"
        '
        'lblMNGfaellig
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblMNGfaellig.Appearance = Appearance31
        Me.lblMNGfaellig.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGfaellig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGfaellig.Location = New System.Drawing.Point(9, 486)
        Me.lblMNGfaellig.Name = "lblMNGfaellig"
        Me.lblMNGfaellig.Size = New System.Drawing.Size(160, 20)
        Me.lblMNGfaellig.TabIndex = 152
        Me.lblMNGfaellig.Text = "zu erledigen bis"
        '
        'txtMNGfaellig
        '
        Me.txtMNGfaellig.AutoSize = False
        Me.txtMNGfaellig.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGfaellig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfaellig.Location = New System.Drawing.Point(176, 486)
        Me.txtMNGfaellig.MaskInput = "{date}"
        Me.txtMNGfaellig.Name = "txtMNGfaellig"
        Me.txtMNGfaellig.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGfaellig.TabIndex = 20
        Me.txtMNGfaellig.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMNGfaellig.Value = Nothing
        '
        'txtERL
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.txtERL.Appearance = Appearance32
        Me.txtERL.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtERL.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtERL.Location = New System.Drawing.Point(316, 536)
        Me.txtERL.Name = "txtERL"
        Me.txtERL.Size = New System.Drawing.Size(360, 20)
        Me.txtERL.TabIndex = 151
        Me.txtERL.UseMnemonic = False
        '
        'txtMNGadnrERL
        '
        Me.txtMNGadnrERL.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtMNGadnrERL.ButtonsRight.Add(EditorButton3)
        Me.txtMNGadnrERL.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGadnrERL.Location = New System.Drawing.Point(196, 536)
        Me.txtMNGadnrERL.MaskInput = "nnnnnn"
        Me.txtMNGadnrERL.Name = "txtMNGadnrERL"
        Me.txtMNGadnrERL.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGadnrERL.Size = New System.Drawing.Size(75, 20)
        Me.txtMNGadnrERL.TabIndex = 23
        Me.txtMNGadnrERL.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblMNGerledigt
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.LblMNGerledigt.Appearance = Appearance33
        Me.LblMNGerledigt.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGerledigt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGerledigt.Location = New System.Drawing.Point(9, 536)
        Me.LblMNGerledigt.Name = "LblMNGerledigt"
        Me.LblMNGerledigt.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGerledigt.TabIndex = 148
        Me.LblMNGerledigt.Text = "erledigt / benachr."
        '
        'ChkMNGerledigt
        '
        Me.ChkMNGerledigt.BackColor = System.Drawing.Color.Transparent
        Me.ChkMNGerledigt.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkMNGerledigt.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.ChkMNGerledigt.Location = New System.Drawing.Point(176, 536)
        Me.ChkMNGerledigt.Name = "ChkMNGerledigt"
        Me.ChkMNGerledigt.Size = New System.Drawing.Size(29, 20)
        Me.ChkMNGerledigt.TabIndex = 62
        Me.ChkMNGerledigt.TabStop = False
        '
        'txtMNGzustaendig
        '
        Me.txtMNGzustaendig.AutoSize = False
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.txtMNGzustaendig.ButtonsRight.Add(EditorButton4)
        Me.txtMNGzustaendig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGzustaendig.Location = New System.Drawing.Point(316, 386)
        Me.txtMNGzustaendig.MaxLength = 25
        Me.txtMNGzustaendig.Name = "txtMNGzustaendig"
        Me.txtMNGzustaendig.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGzustaendig.TabIndex = 13
        '
        'UltraLabel6
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance34
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 386)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 146
        Me.UltraLabel6.Text = "Zuständigkeit"
        '
        'lblMNGabnahme_von
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblMNGabnahme_von.Appearance = Appearance35
        Me.lblMNGabnahme_von.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGabnahme_von.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGabnahme_von.Location = New System.Drawing.Point(288, 511)
        Me.lblMNGabnahme_von.Name = "lblMNGabnahme_von"
        Me.lblMNGabnahme_von.Size = New System.Drawing.Size(15, 20)
        Me.lblMNGabnahme_von.TabIndex = 135
        Me.lblMNGabnahme_von.Text = "/"
        '
        'UltraLabel3
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance36
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(288, 436)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(15, 20)
        Me.UltraLabel3.TabIndex = 134
        Me.UltraLabel3.Text = "/"
        '
        'UltraLabel2
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance37
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(288, 411)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(15, 20)
        Me.UltraLabel2.TabIndex = 133
        Me.UltraLabel2.Text = "/"
        '
        'txtMNGabnahme_von
        '
        Me.txtMNGabnahme_von.AutoSize = False
        Me.txtMNGabnahme_von.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGabnahme_von.Location = New System.Drawing.Point(316, 511)
        Me.txtMNGabnahme_von.MaxLength = 50
        Me.txtMNGabnahme_von.Name = "txtMNGabnahme_von"
        Me.txtMNGabnahme_von.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGabnahme_von.TabIndex = 22
        '
        'txtMNGgemeldet_von
        '
        Me.txtMNGgemeldet_von.AutoSize = False
        Me.txtMNGgemeldet_von.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGgemeldet_von.Location = New System.Drawing.Point(316, 436)
        Me.txtMNGgemeldet_von.MaxLength = 50
        Me.txtMNGgemeldet_von.Name = "txtMNGgemeldet_von"
        Me.txtMNGgemeldet_von.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGgemeldet_von.TabIndex = 17
        '
        'LblMNGmangelart
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.LblMNGmangelart.Appearance = Appearance38
        Me.LblMNGmangelart.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGmangelart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGmangelart.Location = New System.Drawing.Point(9, 215)
        Me.LblMNGmangelart.Name = "LblMNGmangelart"
        Me.LblMNGmangelart.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGmangelart.TabIndex = 32
        Me.LblMNGmangelart.Text = "Mängelart / Gewerk"
        '
        'TxtMNGmangelart
        '
        Me.TxtMNGmangelart.AutoSize = False
        Me.TxtMNGmangelart.ContextMenu = Me.context_Code
        Me.TxtMNGmangelart.DisplayMember = "CodeText"
        Me.TxtMNGmangelart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGmangelart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.TxtMNGmangelart.LimitToList = True
        Me.TxtMNGmangelart.Location = New System.Drawing.Point(176, 215)
        Me.TxtMNGmangelart.MaxLength = 3
        Me.TxtMNGmangelart.Name = "TxtMNGmangelart"
        Me.TxtMNGmangelart.Size = New System.Drawing.Size(200, 20)
        Me.TxtMNGmangelart.TabIndex = 5
        Me.TxtMNGmangelart.ValueMember = "Code"
        '
        'LblMNGadnrWV
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.LblMNGadnrWV.Appearance = Appearance39
        Me.LblMNGadnrWV.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGadnrWV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGadnrWV.Location = New System.Drawing.Point(9, 133)
        Me.LblMNGadnrWV.Name = "LblMNGadnrWV"
        Me.LblMNGadnrWV.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGadnrWV.TabIndex = 29
        Me.LblMNGadnrWV.Text = "Unternehmer"
        '
        'txtPJNAME
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance40
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(316, 41)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(282, 20)
        Me.txtPJNAME.TabIndex = 26
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtSUBE1
        '
        Me.txtSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE1.Location = New System.Drawing.Point(316, 70)
        Me.txtSUBE1.Name = "txtSUBE1"
        Me.txtSUBE1.Size = New System.Drawing.Size(360, 30)
        Me.txtSUBE1.TabIndex = 25
        Me.txtSUBE1.UseMnemonic = False
        '
        'TxtMNGid
        '
        Me.TxtMNGid.AutoSize = False
        Me.TxtMNGid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGid.Location = New System.Drawing.Point(176, 16)
        Me.TxtMNGid.MaskInput = "nnnnnn"
        Me.TxtMNGid.Name = "TxtMNGid"
        Me.TxtMNGid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGid.Size = New System.Drawing.Size(80, 20)
        Me.TxtMNGid.TabIndex = 0
        Me.TxtMNGid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblMNGprojektnr
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.LblMNGprojektnr.Appearance = Appearance41
        Me.LblMNGprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGprojektnr.Location = New System.Drawing.Point(9, 41)
        Me.LblMNGprojektnr.Name = "LblMNGprojektnr"
        Me.LblMNGprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGprojektnr.TabIndex = 1
        Me.LblMNGprojektnr.Text = "Projekt / fertiggestellt"
        '
        'TxtMNGprojektnr
        '
        Me.TxtMNGprojektnr.AutoSize = False
        Me.TxtMNGprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGprojektnr.Location = New System.Drawing.Point(176, 41)
        Me.TxtMNGprojektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtMNGprojektnr.Name = "TxtMNGprojektnr"
        Me.TxtMNGprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.TxtMNGprojektnr.TabIndex = 1
        Me.TxtMNGprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblMNGeinheitennr
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.LblMNGeinheitennr.Appearance = Appearance42
        Me.LblMNGeinheitennr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGeinheitennr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGeinheitennr.Location = New System.Drawing.Point(9, 66)
        Me.LblMNGeinheitennr.Name = "LblMNGeinheitennr"
        Me.LblMNGeinheitennr.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGeinheitennr.TabIndex = 1
        Me.LblMNGeinheitennr.Text = "Einheitennummer"
        '
        'TxtMNGeinheitennr
        '
        Me.TxtMNGeinheitennr.AutoSize = False
        EditorButton5.Text = ".."
        EditorButton5.Width = 14
        Me.TxtMNGeinheitennr.ButtonsRight.Add(EditorButton5)
        Me.TxtMNGeinheitennr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGeinheitennr.Location = New System.Drawing.Point(176, 66)
        Me.TxtMNGeinheitennr.MaxLength = 10
        Me.TxtMNGeinheitennr.Name = "TxtMNGeinheitennr"
        Me.TxtMNGeinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.TxtMNGeinheitennr.TabIndex = 2
        '
        'LblMNGbeschreibung
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.LblMNGbeschreibung.Appearance = Appearance43
        Me.LblMNGbeschreibung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGbeschreibung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGbeschreibung.Location = New System.Drawing.Point(9, 240)
        Me.LblMNGbeschreibung.Name = "LblMNGbeschreibung"
        Me.LblMNGbeschreibung.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGbeschreibung.TabIndex = 1
        Me.LblMNGbeschreibung.Text = "Beschreibung"
        '
        'TxtMNGbeschreibung
        '
        Me.TxtMNGbeschreibung.AcceptsReturn = True
        Me.TxtMNGbeschreibung.AcceptsTab = True
        Me.TxtMNGbeschreibung.AlwaysInEditMode = True
        Me.TxtMNGbeschreibung.AutoSize = False
        Me.TxtMNGbeschreibung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGbeschreibung.Location = New System.Drawing.Point(176, 240)
        Me.TxtMNGbeschreibung.Multiline = True
        Me.TxtMNGbeschreibung.Name = "TxtMNGbeschreibung"
        Me.TxtMNGbeschreibung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMNGbeschreibung.ShowOverflowIndicator = True
        Me.TxtMNGbeschreibung.Size = New System.Drawing.Size(500, 48)
        Me.TxtMNGbeschreibung.TabIndex = 7
        '
        'LblMNGfestgest_am
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.LblMNGfestgest_am.Appearance = Appearance44
        Me.LblMNGfestgest_am.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGfestgest_am.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGfestgest_am.Location = New System.Drawing.Point(9, 411)
        Me.LblMNGfestgest_am.Name = "LblMNGfestgest_am"
        Me.LblMNGfestgest_am.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGfestgest_am.TabIndex = 1
        Me.LblMNGfestgest_am.Text = "festgestellt am / von"
        '
        'TxtMNGfestgest_am
        '
        Me.TxtMNGfestgest_am.AutoSize = False
        Me.TxtMNGfestgest_am.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtMNGfestgest_am.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGfestgest_am.Location = New System.Drawing.Point(176, 411)
        Me.TxtMNGfestgest_am.MaskInput = "{date}"
        Me.TxtMNGfestgest_am.Name = "TxtMNGfestgest_am"
        Me.TxtMNGfestgest_am.Size = New System.Drawing.Size(95, 20)
        Me.TxtMNGfestgest_am.TabIndex = 14
        Me.TxtMNGfestgest_am.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtMNGfestgest_am.Value = Nothing
        '
        'TxtMNGfestgest_von
        '
        Me.TxtMNGfestgest_von.AutoSize = False
        Me.TxtMNGfestgest_von.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGfestgest_von.Location = New System.Drawing.Point(316, 411)
        Me.TxtMNGfestgest_von.MaxLength = 50
        Me.TxtMNGfestgest_von.Name = "TxtMNGfestgest_von"
        Me.TxtMNGfestgest_von.Size = New System.Drawing.Size(200, 20)
        Me.TxtMNGfestgest_von.TabIndex = 15
        '
        'LblMNGgemeldet_am
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.LblMNGgemeldet_am.Appearance = Appearance45
        Me.LblMNGgemeldet_am.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGgemeldet_am.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGgemeldet_am.Location = New System.Drawing.Point(9, 436)
        Me.LblMNGgemeldet_am.Name = "LblMNGgemeldet_am"
        Me.LblMNGgemeldet_am.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGgemeldet_am.TabIndex = 1
        Me.LblMNGgemeldet_am.Text = "gemeldet am / von"
        '
        'TxtMNGgemeldet_am
        '
        Me.TxtMNGgemeldet_am.AutoSize = False
        Me.TxtMNGgemeldet_am.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtMNGgemeldet_am.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGgemeldet_am.Location = New System.Drawing.Point(176, 436)
        Me.TxtMNGgemeldet_am.MaskInput = "{date}"
        Me.TxtMNGgemeldet_am.Name = "TxtMNGgemeldet_am"
        Me.TxtMNGgemeldet_am.Size = New System.Drawing.Size(95, 20)
        Me.TxtMNGgemeldet_am.TabIndex = 16
        Me.TxtMNGgemeldet_am.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtMNGgemeldet_am.Value = Nothing
        '
        'LblMNGabnahmedatum
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.LblMNGabnahmedatum.Appearance = Appearance46
        Me.LblMNGabnahmedatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGabnahmedatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGabnahmedatum.Location = New System.Drawing.Point(9, 511)
        Me.LblMNGabnahmedatum.Name = "LblMNGabnahmedatum"
        Me.LblMNGabnahmedatum.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGabnahmedatum.TabIndex = 1
        Me.LblMNGabnahmedatum.Text = "abgenommen am / von"
        '
        'TxtMNGabnahmedatum
        '
        Me.TxtMNGabnahmedatum.AutoSize = False
        Me.TxtMNGabnahmedatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.TxtMNGabnahmedatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGabnahmedatum.Location = New System.Drawing.Point(176, 511)
        Me.TxtMNGabnahmedatum.MaskInput = "{date}"
        Me.TxtMNGabnahmedatum.Name = "TxtMNGabnahmedatum"
        Me.TxtMNGabnahmedatum.Size = New System.Drawing.Size(95, 20)
        Me.TxtMNGabnahmedatum.TabIndex = 21
        Me.TxtMNGabnahmedatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtMNGabnahmedatum.Value = Nothing
        '
        'CHKmsgzustaendig
        '
        Me.CHKmsgzustaendig.BackColor = System.Drawing.Color.Transparent
        Me.CHKmsgzustaendig.BackColorInternal = System.Drawing.Color.Transparent
        Me.CHKmsgzustaendig.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.CHKmsgzustaendig.Location = New System.Drawing.Point(662, 386)
        Me.CHKmsgzustaendig.Name = "CHKmsgzustaendig"
        Me.CHKmsgzustaendig.Size = New System.Drawing.Size(29, 20)
        Me.CHKmsgzustaendig.TabIndex = 71
        Me.CHKmsgzustaendig.TabStop = False
        Me.CHKmsgzustaendig.Visible = False
        '
        'lblmsgzustaendig
        '
        Appearance47.TextHAlignAsString = "Left"
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblmsgzustaendig.Appearance = Appearance47
        Me.lblmsgzustaendig.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblmsgzustaendig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmsgzustaendig.Location = New System.Drawing.Point(565, 386)
        Me.lblmsgzustaendig.Name = "lblmsgzustaendig"
        Me.lblmsgzustaendig.Size = New System.Drawing.Size(85, 20)
        Me.lblmsgzustaendig.TabIndex = 147
        Me.lblmsgzustaendig.Text = "Email ?"
        Me.lblmsgzustaendig.Visible = False
        '
        'UltraLabel5
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance48
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel5.TabIndex = 136
        Me.UltraLabel5.Text = "Mängel-Id"
        '
        'txtMNGgewerk
        '
        Me.txtMNGgewerk.AutoSize = False
        Me.txtMNGgewerk.ContextMenu = Me.context_Code
        Me.txtMNGgewerk.DisplayMember = "Bezeichnung"
        Me.txtMNGgewerk.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGgewerk.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtMNGgewerk.LimitToList = True
        Me.txtMNGgewerk.Location = New System.Drawing.Point(387, 215)
        Me.txtMNGgewerk.MaxDropDownItems = 30
        Me.txtMNGgewerk.MaxLength = 50
        Me.txtMNGgewerk.Name = "txtMNGgewerk"
        Me.txtMNGgewerk.Size = New System.Drawing.Size(289, 20)
        Me.txtMNGgewerk.TabIndex = 6
        Me.txtMNGgewerk.ValueMember = "Gewerk"
        '
        'txtMNGarbeiten
        '
        Me.txtMNGarbeiten.AutoSize = False
        Me.txtMNGarbeiten.ContextMenu = Me.context_Code
        Me.txtMNGarbeiten.DisplayMember = "CodeText"
        Me.txtMNGarbeiten.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGarbeiten.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtMNGarbeiten.LimitToList = True
        Me.txtMNGarbeiten.Location = New System.Drawing.Point(387, 215)
        Me.txtMNGarbeiten.MaxDropDownItems = 30
        Me.txtMNGarbeiten.MaxLength = 50
        Me.txtMNGarbeiten.Name = "txtMNGarbeiten"
        Me.txtMNGarbeiten.Size = New System.Drawing.Size(289, 20)
        Me.txtMNGarbeiten.TabIndex = 11
        Me.txtMNGarbeiten.ValueMember = "Code"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel23)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfa7)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel21)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel22)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfd8)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfu8)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel20)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfd7)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfu7)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel19)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGgwl)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel13)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel14)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfd6)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfu6)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel15)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel16)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfd5)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfu5)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel17)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel18)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfd4)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfu4)
        Me.UltraTabPageControl2.Controls.Add(Me.lblMNGfu3)
        Me.UltraTabPageControl2.Controls.Add(Me.lblMNGfd3)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfd3)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfu3)
        Me.UltraTabPageControl2.Controls.Add(Me.lblMNGfr2)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfr2)
        Me.UltraTabPageControl2.Controls.Add(Me.lblMNGfu2)
        Me.UltraTabPageControl2.Controls.Add(Me.lblMNGfd2)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfd2)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfu2)
        Me.UltraTabPageControl2.Controls.Add(Me.lblMNGfr1)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfr1)
        Me.UltraTabPageControl2.Controls.Add(Me.lblMNGfu1)
        Me.UltraTabPageControl2.Controls.Add(Me.lblMNGfd1)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfd1)
        Me.UltraTabPageControl2.Controls.Add(Me.txtMNGfu1)
        Me.UltraTabPageControl2.Controls.Add(Me.Gfall_LST_GFmngid2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 564)
        '
        'UltraLabel23
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel23.Appearance = Appearance49
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel23.Location = New System.Drawing.Point(501, 42)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(39, 20)
        Me.UltraLabel23.TabIndex = 189
        Me.UltraLabel23.Text = "an"
        '
        'txtMNGfa7
        '
        Me.txtMNGfa7.AutoSize = False
        Me.txtMNGfa7.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfa7.Location = New System.Drawing.Point(546, 42)
        Me.txtMNGfa7.MaxLength = 50
        Me.txtMNGfa7.Name = "txtMNGfa7"
        Me.txtMNGfa7.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGfa7.TabIndex = 5
        '
        'UltraLabel21
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance50
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(247, 16)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(39, 20)
        Me.UltraLabel21.TabIndex = 187
        Me.UltraLabel21.Text = "von"
        '
        'UltraLabel22
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance51
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel22.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel22.TabIndex = 186
        Me.UltraLabel22.Text = "Kundeninformation"
        '
        'txtMNGfd8
        '
        Me.txtMNGfd8.AutoSize = False
        Me.txtMNGfd8.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGfd8.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfd8.Location = New System.Drawing.Point(138, 16)
        Me.txtMNGfd8.MaskInput = "{date}"
        Me.txtMNGfd8.Name = "txtMNGfd8"
        Me.txtMNGfd8.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGfd8.TabIndex = 1
        Me.txtMNGfd8.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMNGfd8.Value = Nothing
        '
        'txtMNGfu8
        '
        Me.txtMNGfu8.AutoSize = False
        Me.txtMNGfu8.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfu8.Location = New System.Drawing.Point(286, 16)
        Me.txtMNGfu8.MaxLength = 25
        Me.txtMNGfu8.Name = "txtMNGfu8"
        Me.txtMNGfu8.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGfu8.TabIndex = 2
        '
        'UltraLabel8
        '
        Appearance52.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance52
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(247, 42)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(39, 20)
        Me.UltraLabel8.TabIndex = 183
        Me.UltraLabel8.Text = "von"
        '
        'UltraLabel20
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance53
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(9, 42)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel20.TabIndex = 182
        Me.UltraLabel20.Text = "Weiterleitung"
        '
        'txtMNGfd7
        '
        Me.txtMNGfd7.AutoSize = False
        Me.txtMNGfd7.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGfd7.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfd7.Location = New System.Drawing.Point(138, 42)
        Me.txtMNGfd7.MaskInput = "{date}"
        Me.txtMNGfd7.Name = "txtMNGfd7"
        Me.txtMNGfd7.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGfd7.TabIndex = 3
        Me.txtMNGfd7.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMNGfd7.Value = Nothing
        '
        'txtMNGfu7
        '
        Me.txtMNGfu7.AutoSize = False
        Me.txtMNGfu7.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfu7.Location = New System.Drawing.Point(286, 42)
        Me.txtMNGfu7.MaxLength = 25
        Me.txtMNGfu7.Name = "txtMNGfu7"
        Me.txtMNGfu7.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGfu7.TabIndex = 4
        '
        'UltraLabel19
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance54
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel19.Location = New System.Drawing.Point(9, 224)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel19.TabIndex = 179
        Me.UltraLabel19.Text = "Gewährleistung"
        '
        'txtMNGgwl
        '
        Me.txtMNGgwl.AutoSize = False
        Me.txtMNGgwl.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGgwl.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGgwl.Location = New System.Drawing.Point(138, 224)
        Me.txtMNGgwl.MaskInput = "{date}"
        Me.txtMNGgwl.Name = "txtMNGgwl"
        Me.txtMNGgwl.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGgwl.TabIndex = 27
        Me.txtMNGgwl.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMNGgwl.Value = Nothing
        '
        'UltraLabel13
        '
        Appearance55.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance55
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(247, 198)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(39, 20)
        Me.UltraLabel13.TabIndex = 177
        Me.UltraLabel13.Text = "von"
        '
        'UltraLabel14
        '
        Appearance56.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance56
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel14.Location = New System.Drawing.Point(9, 198)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel14.TabIndex = 176
        Me.UltraLabel14.Text = "Freimeldung AG"
        '
        'txtMNGfd6
        '
        Me.txtMNGfd6.AutoSize = False
        Me.txtMNGfd6.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGfd6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfd6.Location = New System.Drawing.Point(138, 198)
        Me.txtMNGfd6.MaskInput = "{date}"
        Me.txtMNGfd6.Name = "txtMNGfd6"
        Me.txtMNGfd6.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGfd6.TabIndex = 25
        Me.txtMNGfd6.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMNGfd6.Value = Nothing
        '
        'txtMNGfu6
        '
        Me.txtMNGfu6.AutoSize = False
        Me.txtMNGfu6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfu6.Location = New System.Drawing.Point(286, 198)
        Me.txtMNGfu6.MaxLength = 25
        Me.txtMNGfu6.Name = "txtMNGfu6"
        Me.txtMNGfu6.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGfu6.TabIndex = 26
        '
        'UltraLabel15
        '
        Appearance57.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance57
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(247, 172)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(39, 20)
        Me.UltraLabel15.TabIndex = 175
        Me.UltraLabel15.Text = "von"
        '
        'UltraLabel16
        '
        Appearance58.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance58
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel16.Location = New System.Drawing.Point(9, 172)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel16.TabIndex = 174
        Me.UltraLabel16.Text = "Freigabe Kunde"
        '
        'txtMNGfd5
        '
        Me.txtMNGfd5.AutoSize = False
        Me.txtMNGfd5.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGfd5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfd5.Location = New System.Drawing.Point(138, 174)
        Me.txtMNGfd5.MaskInput = "{date}"
        Me.txtMNGfd5.Name = "txtMNGfd5"
        Me.txtMNGfd5.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGfd5.TabIndex = 23
        Me.txtMNGfd5.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMNGfd5.Value = Nothing
        '
        'txtMNGfu5
        '
        Me.txtMNGfu5.AutoSize = False
        Me.txtMNGfu5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfu5.Location = New System.Drawing.Point(286, 172)
        Me.txtMNGfu5.MaxLength = 25
        Me.txtMNGfu5.Name = "txtMNGfu5"
        Me.txtMNGfu5.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGfu5.TabIndex = 24
        '
        'UltraLabel17
        '
        Appearance59.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance59
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel17.Location = New System.Drawing.Point(247, 146)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(39, 20)
        Me.UltraLabel17.TabIndex = 173
        Me.UltraLabel17.Text = "von"
        '
        'UltraLabel18
        '
        Appearance60.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance60
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel18.Location = New System.Drawing.Point(9, 146)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel18.TabIndex = 172
        Me.UltraLabel18.Text = "Freimeldung AN"
        '
        'txtMNGfd4
        '
        Me.txtMNGfd4.AutoSize = False
        Me.txtMNGfd4.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGfd4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfd4.Location = New System.Drawing.Point(138, 146)
        Me.txtMNGfd4.MaskInput = "{date}"
        Me.txtMNGfd4.Name = "txtMNGfd4"
        Me.txtMNGfd4.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGfd4.TabIndex = 21
        Me.txtMNGfd4.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMNGfd4.Value = Nothing
        '
        'txtMNGfu4
        '
        Me.txtMNGfu4.AutoSize = False
        Me.txtMNGfu4.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfu4.Location = New System.Drawing.Point(286, 146)
        Me.txtMNGfu4.MaxLength = 25
        Me.txtMNGfu4.Name = "txtMNGfu4"
        Me.txtMNGfu4.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGfu4.TabIndex = 22
        '
        'lblMNGfu3
        '
        Appearance61.TextVAlignAsString = "Middle"
        Me.lblMNGfu3.Appearance = Appearance61
        Me.lblMNGfu3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGfu3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGfu3.Location = New System.Drawing.Point(247, 120)
        Me.lblMNGfu3.Name = "lblMNGfu3"
        Me.lblMNGfu3.Size = New System.Drawing.Size(39, 20)
        Me.lblMNGfu3.TabIndex = 165
        Me.lblMNGfu3.Text = "von"
        '
        'lblMNGfd3
        '
        Appearance62.TextVAlignAsString = "Middle"
        Me.lblMNGfd3.Appearance = Appearance62
        Me.lblMNGfd3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGfd3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGfd3.Location = New System.Drawing.Point(9, 120)
        Me.lblMNGfd3.Name = "lblMNGfd3"
        Me.lblMNGfd3.Size = New System.Drawing.Size(126, 20)
        Me.lblMNGfd3.TabIndex = 162
        Me.lblMNGfd3.Text = "Teilkündigung "
        '
        'txtMNGfd3
        '
        Me.txtMNGfd3.AutoSize = False
        Me.txtMNGfd3.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGfd3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfd3.Location = New System.Drawing.Point(138, 120)
        Me.txtMNGfd3.MaskInput = "{date}"
        Me.txtMNGfd3.Name = "txtMNGfd3"
        Me.txtMNGfd3.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGfd3.TabIndex = 16
        Me.txtMNGfd3.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMNGfd3.Value = Nothing
        '
        'txtMNGfu3
        '
        Me.txtMNGfu3.AutoSize = False
        Me.txtMNGfu3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfu3.Location = New System.Drawing.Point(286, 120)
        Me.txtMNGfu3.MaxLength = 25
        Me.txtMNGfu3.Name = "txtMNGfu3"
        Me.txtMNGfu3.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGfu3.TabIndex = 17
        '
        'lblMNGfr2
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.lblMNGfr2.Appearance = Appearance63
        Me.lblMNGfr2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGfr2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGfr2.Location = New System.Drawing.Point(501, 94)
        Me.lblMNGfr2.Name = "lblMNGfr2"
        Me.lblMNGfr2.Size = New System.Drawing.Size(39, 20)
        Me.lblMNGfr2.TabIndex = 161
        Me.lblMNGfr2.Text = "Frist"
        '
        'txtMNGfr2
        '
        Me.txtMNGfr2.AutoSize = False
        Me.txtMNGfr2.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGfr2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfr2.Location = New System.Drawing.Point(546, 94)
        Me.txtMNGfr2.MaskInput = "{date}"
        Me.txtMNGfr2.Name = "txtMNGfr2"
        Me.txtMNGfr2.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGfr2.TabIndex = 15
        Me.txtMNGfr2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMNGfr2.Value = Nothing
        '
        'lblMNGfu2
        '
        Appearance64.TextVAlignAsString = "Middle"
        Me.lblMNGfu2.Appearance = Appearance64
        Me.lblMNGfu2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGfu2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGfu2.Location = New System.Drawing.Point(247, 94)
        Me.lblMNGfu2.Name = "lblMNGfu2"
        Me.lblMNGfu2.Size = New System.Drawing.Size(39, 20)
        Me.lblMNGfu2.TabIndex = 159
        Me.lblMNGfu2.Text = "von"
        '
        'lblMNGfd2
        '
        Appearance65.TextVAlignAsString = "Middle"
        Me.lblMNGfd2.Appearance = Appearance65
        Me.lblMNGfd2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGfd2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGfd2.Location = New System.Drawing.Point(9, 94)
        Me.lblMNGfd2.Name = "lblMNGfd2"
        Me.lblMNGfd2.Size = New System.Drawing.Size(126, 20)
        Me.lblMNGfd2.TabIndex = 156
        Me.lblMNGfd2.Text = "Nachfristsetzung"
        '
        'txtMNGfd2
        '
        Me.txtMNGfd2.AutoSize = False
        Me.txtMNGfd2.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGfd2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfd2.Location = New System.Drawing.Point(138, 94)
        Me.txtMNGfd2.MaskInput = "{date}"
        Me.txtMNGfd2.Name = "txtMNGfd2"
        Me.txtMNGfd2.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGfd2.TabIndex = 13
        Me.txtMNGfd2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMNGfd2.Value = Nothing
        '
        'txtMNGfu2
        '
        Me.txtMNGfu2.AutoSize = False
        Me.txtMNGfu2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfu2.Location = New System.Drawing.Point(286, 94)
        Me.txtMNGfu2.MaxLength = 25
        Me.txtMNGfu2.Name = "txtMNGfu2"
        Me.txtMNGfu2.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGfu2.TabIndex = 14
        '
        'lblMNGfr1
        '
        Appearance66.TextVAlignAsString = "Middle"
        Me.lblMNGfr1.Appearance = Appearance66
        Me.lblMNGfr1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGfr1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGfr1.Location = New System.Drawing.Point(501, 68)
        Me.lblMNGfr1.Name = "lblMNGfr1"
        Me.lblMNGfr1.Size = New System.Drawing.Size(39, 20)
        Me.lblMNGfr1.TabIndex = 155
        Me.lblMNGfr1.Text = "Frist"
        '
        'txtMNGfr1
        '
        Me.txtMNGfr1.AutoSize = False
        Me.txtMNGfr1.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGfr1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfr1.Location = New System.Drawing.Point(546, 68)
        Me.txtMNGfr1.MaskInput = "{date}"
        Me.txtMNGfr1.Name = "txtMNGfr1"
        Me.txtMNGfr1.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGfr1.TabIndex = 12
        Me.txtMNGfr1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMNGfr1.Value = Nothing
        '
        'lblMNGfu1
        '
        Appearance67.TextVAlignAsString = "Middle"
        Me.lblMNGfu1.Appearance = Appearance67
        Me.lblMNGfu1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGfu1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGfu1.Location = New System.Drawing.Point(247, 68)
        Me.lblMNGfu1.Name = "lblMNGfu1"
        Me.lblMNGfu1.Size = New System.Drawing.Size(39, 20)
        Me.lblMNGfu1.TabIndex = 153
        Me.lblMNGfu1.Text = "von"
        '
        'lblMNGfd1
        '
        Appearance68.TextVAlignAsString = "Middle"
        Me.lblMNGfd1.Appearance = Appearance68
        Me.lblMNGfd1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGfd1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGfd1.Location = New System.Drawing.Point(9, 68)
        Me.lblMNGfd1.Name = "lblMNGfd1"
        Me.lblMNGfd1.Size = New System.Drawing.Size(126, 20)
        Me.lblMNGfd1.TabIndex = 150
        Me.lblMNGfd1.Text = "Mängelanzeige"
        '
        'txtMNGfd1
        '
        Me.txtMNGfd1.AutoSize = False
        Me.txtMNGfd1.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGfd1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfd1.Location = New System.Drawing.Point(138, 68)
        Me.txtMNGfd1.MaskInput = "{date}"
        Me.txtMNGfd1.Name = "txtMNGfd1"
        Me.txtMNGfd1.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGfd1.TabIndex = 10
        Me.txtMNGfd1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtMNGfd1.Value = Nothing
        '
        'txtMNGfu1
        '
        Me.txtMNGfu1.AutoSize = False
        Me.txtMNGfu1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGfu1.Location = New System.Drawing.Point(286, 68)
        Me.txtMNGfu1.MaxLength = 25
        Me.txtMNGfu1.Name = "txtMNGfu1"
        Me.txtMNGfu1.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGfu1.TabIndex = 11
        '
        'Gfall_LST_GFmngid2
        '
        Me.Gfall_LST_GFmngid2.AllowDrop = True
        Me.Gfall_LST_GFmngid2.AutoScroll = True
        Me.Gfall_LST_GFmngid2.BackColor = System.Drawing.Color.White
        Me.Gfall_LST_GFmngid2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_LST_GFmngid2.Location = New System.Drawing.Point(9, 260)
        Me.Gfall_LST_GFmngid2.Name = "Gfall_LST_GFmngid2"
        Me.Gfall_LST_GFmngid2.Size = New System.Drawing.Size(695, 295)
        Me.Gfall_LST_GFmngid2.TabIndex = 100
        Me.Gfall_LST_GFmngid2.TabStop = False
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.txtMNGabrechnung)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl3.Controls.Add(Me.ER_VERR_LST1)
        Me.UltraTabPageControl3.Controls.Add(Me.lblER_VERR_LST)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(713, 564)
        '
        'txtMNGabrechnung
        '
        Me.txtMNGabrechnung.AcceptsReturn = True
        Me.txtMNGabrechnung.AcceptsTab = True
        Me.txtMNGabrechnung.AlwaysInEditMode = True
        Me.txtMNGabrechnung.AutoSize = False
        Me.txtMNGabrechnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGabrechnung.Location = New System.Drawing.Point(9, 372)
        Me.txtMNGabrechnung.Multiline = True
        Me.txtMNGabrechnung.Name = "txtMNGabrechnung"
        Me.txtMNGabrechnung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMNGabrechnung.ShowOverflowIndicator = True
        Me.txtMNGabrechnung.Size = New System.Drawing.Size(695, 173)
        Me.txtMNGabrechnung.TabIndex = 196
        '
        'UltraLabel4
        '
        Appearance69.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance69
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 346)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel4.TabIndex = 197
        Me.UltraLabel4.Text = "Anmerkungen"
        '
        'ER_VERR_LST1
        '
        Me.ER_VERR_LST1.AutoScroll = True
        Me.ER_VERR_LST1.BackColor = System.Drawing.Color.White
        Me.ER_VERR_LST1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ER_VERR_LST1.Location = New System.Drawing.Point(9, 44)
        Me.ER_VERR_LST1.Name = "ER_VERR_LST1"
        Me.ER_VERR_LST1.Size = New System.Drawing.Size(695, 274)
        Me.ER_VERR_LST1.TabIndex = 195
        '
        'lblER_VERR_LST
        '
        Appearance70.TextVAlignAsString = "Middle"
        Me.lblER_VERR_LST.Appearance = Appearance70
        Me.lblER_VERR_LST.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblER_VERR_LST.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblER_VERR_LST.Location = New System.Drawing.Point(9, 16)
        Me.lblER_VERR_LST.Name = "lblER_VERR_LST"
        Me.lblER_VERR_LST.Size = New System.Drawing.Size(144, 20)
        Me.lblER_VERR_LST.TabIndex = 193
        Me.lblER_VERR_LST.Text = "Eingangsrechnungen"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Dokument_Anhänge)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 564)
        '
        'Dokument_Anhänge
        '
        Me.Dokument_Anhänge.AllowDrop = True
        Me.Dokument_Anhänge.AutoScroll = True
        Me.Dokument_Anhänge.BackColor = System.Drawing.Color.White
        Me.Dokument_Anhänge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dokument_Anhänge.Location = New System.Drawing.Point(9, 16)
        Me.Dokument_Anhänge.Name = "Dokument_Anhänge"
        Me.Dokument_Anhänge.Size = New System.Drawing.Size(695, 535)
        Me.Dokument_Anhänge.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.chkMNGkdbrief)
        Me.TabPage2.Controls.Add(Me.UltraLabel10)
        Me.TabPage2.Controls.Add(Me.txtMNGformblatt)
        Me.TabPage2.Controls.Add(Me.LblMNGwvnr)
        Me.TabPage2.Controls.Add(Me.TxtMNGwvnr)
        Me.TabPage2.Controls.Add(Me.lblMNGweitere)
        Me.TabPage2.Controls.Add(Me.txtMNGweitere)
        Me.TabPage2.Controls.Add(Me.TxtMNGadnrWV)
        Me.TabPage2.Controls.Add(Me.txtLIEF)
        Me.TabPage2.Controls.Add(Me.RTFbeschreibung)
        Me.TabPage2.Controls.Add(Me.txtMNGmailto)
        Me.TabPage2.Controls.Add(Me.UltraLabel1)
        Me.TabPage2.Controls.Add(Me.txtMNGgfnrpos)
        Me.TabPage2.Controls.Add(Me.txtMNGgfnummer)
        Me.TabPage2.Controls.Add(Me.LblMNGloek)
        Me.TabPage2.Controls.Add(Me.TxtMNGloek)
        Me.TabPage2.Controls.Add(Me.LblMNGadnrEH)
        Me.TabPage2.Controls.Add(Me.TxtMNGadnrEH)
        Me.TabPage2.Controls.Add(Me.LblMNGadnr2EH)
        Me.TabPage2.Controls.Add(Me.TxtMNGadnr2EH)
        Me.TabPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(713, 564)
        '
        'chkMNGkdbrief
        '
        Me.chkMNGkdbrief.BackColor = System.Drawing.Color.Transparent
        Me.chkMNGkdbrief.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkMNGkdbrief.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.chkMNGkdbrief.Location = New System.Drawing.Point(129, 173)
        Me.chkMNGkdbrief.Name = "chkMNGkdbrief"
        Me.chkMNGkdbrief.Size = New System.Drawing.Size(29, 20)
        Me.chkMNGkdbrief.TabIndex = 172
        Me.chkMNGkdbrief.TabStop = False
        Me.chkMNGkdbrief.Visible = False
        '
        'UltraLabel10
        '
        Appearance71.TextHAlignAsString = "Left"
        Appearance71.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance71
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(32, 173)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(89, 20)
        Me.UltraLabel10.TabIndex = 173
        Me.UltraLabel10.Text = "Kundenbrief ?"
        Me.UltraLabel10.Visible = False
        '
        'txtMNGformblatt
        '
        Me.txtMNGformblatt.AutoSize = False
        EditorButton6.Text = ".."
        EditorButton6.Width = 14
        Me.txtMNGformblatt.ButtonsRight.Add(EditorButton6)
        Me.txtMNGformblatt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGformblatt.Location = New System.Drawing.Point(323, 272)
        Me.txtMNGformblatt.MaskInput = "nnnnnnn"
        Me.txtMNGformblatt.Name = "txtMNGformblatt"
        Me.txtMNGformblatt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGformblatt.Size = New System.Drawing.Size(66, 20)
        Me.txtMNGformblatt.TabIndex = 171
        Me.txtMNGformblatt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblMNGwvnr
        '
        Appearance72.TextVAlignAsString = "Middle"
        Me.LblMNGwvnr.Appearance = Appearance72
        Me.LblMNGwvnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGwvnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGwvnr.Location = New System.Drawing.Point(138, 364)
        Me.LblMNGwvnr.Name = "LblMNGwvnr"
        Me.LblMNGwvnr.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGwvnr.TabIndex = 169
        Me.LblMNGwvnr.Text = "Werkvertrag"
        Me.LblMNGwvnr.Visible = False
        '
        'TxtMNGwvnr
        '
        Me.TxtMNGwvnr.AutoSize = False
        EditorButton7.Text = ".."
        EditorButton7.Width = 14
        Me.TxtMNGwvnr.ButtonsRight.Add(EditorButton7)
        Me.TxtMNGwvnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGwvnr.Location = New System.Drawing.Point(305, 364)
        Me.TxtMNGwvnr.MaskInput = "nnnnnn"
        Me.TxtMNGwvnr.Name = "TxtMNGwvnr"
        Me.TxtMNGwvnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGwvnr.Size = New System.Drawing.Size(66, 20)
        Me.TxtMNGwvnr.TabIndex = 170
        Me.TxtMNGwvnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtMNGwvnr.Visible = False
        '
        'lblMNGweitere
        '
        Appearance73.TextVAlignAsString = "Middle"
        Me.lblMNGweitere.Appearance = Appearance73
        Me.lblMNGweitere.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGweitere.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGweitere.Location = New System.Drawing.Point(19, 46)
        Me.lblMNGweitere.Name = "lblMNGweitere"
        Me.lblMNGweitere.Size = New System.Drawing.Size(160, 20)
        Me.lblMNGweitere.TabIndex = 168
        Me.lblMNGweitere.Text = "Unternehmer (weitere)"
        '
        'txtMNGweitere
        '
        Me.txtMNGweitere.AutoSize = False
        Me.txtMNGweitere.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGweitere.Location = New System.Drawing.Point(187, 46)
        Me.txtMNGweitere.MaxLength = 200
        Me.txtMNGweitere.Multiline = True
        Me.txtMNGweitere.Name = "txtMNGweitere"
        Me.txtMNGweitere.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMNGweitere.ShowOverflowIndicator = True
        Me.txtMNGweitere.Size = New System.Drawing.Size(500, 20)
        Me.txtMNGweitere.TabIndex = 165
        '
        'txtLIEF
        '
        Appearance74.TextVAlignAsString = "Middle"
        Me.txtLIEF.Appearance = Appearance74
        Me.txtLIEF.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtLIEF.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLIEF.Location = New System.Drawing.Point(327, 18)
        Me.txtLIEF.Name = "txtLIEF"
        Me.txtLIEF.Size = New System.Drawing.Size(360, 20)
        Me.txtLIEF.TabIndex = 166
        '
        'RTFbeschreibung
        '
        Me.RTFbeschreibung.Location = New System.Drawing.Point(439, 85)
        Me.RTFbeschreibung.Name = "RTFbeschreibung"
        Me.RTFbeschreibung.Size = New System.Drawing.Size(194, 45)
        Me.RTFbeschreibung.TabIndex = 34
        Me.RTFbeschreibung.Text = "RichTextBox1"
        '
        'txtMNGmailto
        '
        Me.txtMNGmailto.AutoSize = False
        EditorButton8.Text = ".."
        EditorButton8.Width = 14
        Me.txtMNGmailto.ButtonsRight.Add(EditorButton8)
        Me.txtMNGmailto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGmailto.Location = New System.Drawing.Point(61, 245)
        Me.txtMNGmailto.MaxLength = 100
        Me.txtMNGmailto.Name = "txtMNGmailto"
        Me.txtMNGmailto.Size = New System.Drawing.Size(500, 20)
        Me.txtMNGmailto.TabIndex = 33
        '
        'UltraLabel1
        '
        Appearance75.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance75
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(19, 312)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 32
        Me.UltraLabel1.Text = "Kurzbeschreibung"
        '
        'txtMNGgfnrpos
        '
        Me.txtMNGgfnrpos.AutoSize = False
        EditorButton9.Text = ".."
        EditorButton9.Width = 14
        Me.txtMNGgfnrpos.ButtonsRight.Add(EditorButton9)
        Me.txtMNGgfnrpos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGgfnrpos.Location = New System.Drawing.Point(405, 198)
        Me.txtMNGgfnrpos.MaskInput = "nnnnnn"
        Me.txtMNGgfnrpos.Name = "txtMNGgfnrpos"
        Me.txtMNGgfnrpos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGgfnrpos.Size = New System.Drawing.Size(66, 20)
        Me.txtMNGgfnrpos.TabIndex = 16
        Me.txtMNGgfnrpos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtMNGgfnummer
        '
        Me.txtMNGgfnummer.AutoSize = False
        EditorButton10.Text = ".."
        EditorButton10.Width = 14
        Me.txtMNGgfnummer.ButtonsRight.Add(EditorButton10)
        Me.txtMNGgfnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtMNGgfnummer.Location = New System.Drawing.Point(323, 197)
        Me.txtMNGgfnummer.MaskInput = "nnnnnnn"
        Me.txtMNGgfnummer.Name = "txtMNGgfnummer"
        Me.txtMNGgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGgfnummer.Size = New System.Drawing.Size(66, 20)
        Me.txtMNGgfnummer.TabIndex = 15
        Me.txtMNGgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblMNGloek
        '
        Appearance76.TextVAlignAsString = "Middle"
        Me.LblMNGloek.Appearance = Appearance76
        Me.LblMNGloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGloek.Location = New System.Drawing.Point(23, 147)
        Me.LblMNGloek.Name = "LblMNGloek"
        Me.LblMNGloek.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGloek.TabIndex = 9
        Me.LblMNGloek.Text = "Löschkennzeichen"
        '
        'TxtMNGloek
        '
        Me.TxtMNGloek.AutoSize = False
        Me.TxtMNGloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGloek.Location = New System.Drawing.Point(199, 147)
        Me.TxtMNGloek.MaxLength = 1
        Me.TxtMNGloek.Name = "TxtMNGloek"
        Me.TxtMNGloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtMNGloek.TabIndex = 8
        '
        'LblMNGadnrEH
        '
        Appearance77.TextVAlignAsString = "Middle"
        Me.LblMNGadnrEH.Appearance = Appearance77
        Me.LblMNGadnrEH.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGadnrEH.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGadnrEH.Location = New System.Drawing.Point(32, 87)
        Me.LblMNGadnrEH.Name = "LblMNGadnrEH"
        Me.LblMNGadnrEH.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGadnrEH.TabIndex = 6
        Me.LblMNGadnrEH.Text = "Adressnummer Einheit"
        '
        'TxtMNGadnrEH
        '
        Me.TxtMNGadnrEH.AutoSize = False
        EditorButton11.Text = ".."
        EditorButton11.Width = 14
        Me.TxtMNGadnrEH.ButtonsRight.Add(EditorButton11)
        Me.TxtMNGadnrEH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGadnrEH.Location = New System.Drawing.Point(199, 87)
        Me.TxtMNGadnrEH.MaskInput = "nnnnnn"
        Me.TxtMNGadnrEH.Name = "TxtMNGadnrEH"
        Me.TxtMNGadnrEH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGadnrEH.Size = New System.Drawing.Size(66, 20)
        Me.TxtMNGadnrEH.TabIndex = 7
        Me.TxtMNGadnrEH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblMNGadnr2EH
        '
        Appearance78.TextVAlignAsString = "Middle"
        Me.LblMNGadnr2EH.Appearance = Appearance78
        Me.LblMNGadnr2EH.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGadnr2EH.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGadnr2EH.Location = New System.Drawing.Point(32, 115)
        Me.LblMNGadnr2EH.Name = "LblMNGadnr2EH"
        Me.LblMNGadnr2EH.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGadnr2EH.TabIndex = 4
        Me.LblMNGadnr2EH.Text = "Adressnummer Einheit 2"
        '
        'TxtMNGadnr2EH
        '
        Me.TxtMNGadnr2EH.AutoSize = False
        EditorButton12.Text = ".."
        EditorButton12.Width = 14
        Me.TxtMNGadnr2EH.ButtonsRight.Add(EditorButton12)
        Me.TxtMNGadnr2EH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtMNGadnr2EH.Location = New System.Drawing.Point(199, 115)
        Me.TxtMNGadnr2EH.MaskInput = "nnnnnn"
        Me.TxtMNGadnr2EH.Name = "TxtMNGadnr2EH"
        Me.TxtMNGadnr2EH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGadnr2EH.Size = New System.Drawing.Size(66, 20)
        Me.TxtMNGadnr2EH.TabIndex = 5
        Me.TxtMNGadnr2EH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblMNGaeda
        '
        Appearance79.ForeColor = System.Drawing.Color.Gray
        Appearance79.TextVAlignAsString = "Middle"
        Me.LblMNGaeda.Appearance = Appearance79
        Me.LblMNGaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGaeda.Location = New System.Drawing.Point(240, 676)
        Me.LblMNGaeda.Name = "LblMNGaeda"
        Me.LblMNGaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblMNGaeda.TabIndex = 131
        Me.LblMNGaeda.Text = "am"
        '
        'lblMNGaeuser
        '
        Appearance80.ForeColor = System.Drawing.Color.Gray
        Appearance80.TextVAlignAsString = "Middle"
        Me.lblMNGaeuser.Appearance = Appearance80
        Me.lblMNGaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGaeuser.Location = New System.Drawing.Point(21, 676)
        Me.lblMNGaeuser.Name = "lblMNGaeuser"
        Me.lblMNGaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblMNGaeuser.TabIndex = 130
        Me.lblMNGaeuser.Text = "geändert von"
        '
        'LblMNGerda
        '
        Appearance81.ForeColor = System.Drawing.Color.Gray
        Appearance81.TextVAlignAsString = "Middle"
        Me.LblMNGerda.Appearance = Appearance81
        Me.LblMNGerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGerda.Location = New System.Drawing.Point(240, 662)
        Me.LblMNGerda.Name = "LblMNGerda"
        Me.LblMNGerda.Size = New System.Drawing.Size(24, 16)
        Me.LblMNGerda.TabIndex = 128
        Me.LblMNGerda.Text = "am"
        '
        'LblMNGeruser
        '
        Appearance82.ForeColor = System.Drawing.Color.Gray
        Appearance82.TextVAlignAsString = "Middle"
        Me.LblMNGeruser.Appearance = Appearance82
        Me.LblMNGeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGeruser.Location = New System.Drawing.Point(21, 662)
        Me.LblMNGeruser.Name = "LblMNGeruser"
        Me.LblMNGeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblMNGeruser.TabIndex = 1000
        Me.LblMNGeruser.Text = "erstellt von"
        '
        'TxtMNGaeda
        '
        Appearance83.ForeColor = System.Drawing.Color.Gray
        Appearance83.TextVAlignAsString = "Middle"
        Me.TxtMNGaeda.Appearance = Appearance83
        Me.TxtMNGaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMNGaeda.Location = New System.Drawing.Point(267, 676)
        Me.TxtMNGaeda.Name = "TxtMNGaeda"
        Me.TxtMNGaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtMNGaeda.TabIndex = 133
        Me.TxtMNGaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtMNGaeuser
        '
        Appearance84.ForeColor = System.Drawing.Color.Gray
        Appearance84.TextVAlignAsString = "Middle"
        Me.TxtMNGaeuser.Appearance = Appearance84
        Me.TxtMNGaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMNGaeuser.Location = New System.Drawing.Point(101, 676)
        Me.TxtMNGaeuser.Name = "TxtMNGaeuser"
        Me.TxtMNGaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtMNGaeuser.TabIndex = 132
        Me.TxtMNGaeuser.Text = "Benutzer"
        '
        'TxtMNGerda
        '
        Appearance85.ForeColor = System.Drawing.Color.Gray
        Appearance85.TextVAlignAsString = "Middle"
        Me.TxtMNGerda.Appearance = Appearance85
        Me.TxtMNGerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMNGerda.Location = New System.Drawing.Point(267, 662)
        Me.TxtMNGerda.Name = "TxtMNGerda"
        Me.TxtMNGerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtMNGerda.TabIndex = 129
        Me.TxtMNGerda.Text = "01.01.0001 00:00:00"
        '
        'TxtMNGeruser
        '
        Appearance86.ForeColor = System.Drawing.Color.Gray
        Appearance86.TextVAlignAsString = "Middle"
        Me.TxtMNGeruser.Appearance = Appearance86
        Me.TxtMNGeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMNGeruser.Location = New System.Drawing.Point(101, 662)
        Me.TxtMNGeruser.Name = "TxtMNGeruser"
        Me.TxtMNGeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtMNGeruser.TabIndex = 128
        Me.TxtMNGeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance87.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance87.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance87.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance87
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Seamless75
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
        Appearance88.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance88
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
        Appearance89.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance89.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance89.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance89
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Seamless75
        Me.grpBottom.Controls.Add(Me.cmdFormblatt)
        Me.grpBottom.Controls.Add(Me.lblCHKweitere)
        Me.grpBottom.Controls.Add(Me.CHKweitere)
        Me.grpBottom.Controls.Add(Me.cmdWVcreate)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 694)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdFormblatt
        '
        Me.cmdFormblatt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance90.Image = CType(resources.GetObject("Appearance90.Image"), Object)
        Me.cmdFormblatt.Appearance = Appearance90
        Me.cmdFormblatt.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdFormblatt.ContextMenu = Me.context_cmdFormblatt
        Me.cmdFormblatt.Location = New System.Drawing.Point(156, 8)
        Me.cmdFormblatt.Name = "cmdFormblatt"
        Me.cmdFormblatt.Size = New System.Drawing.Size(98, 24)
        Me.cmdFormblatt.TabIndex = 1
        Me.cmdFormblatt.Text = "Formblatt"
        Me.cmdFormblatt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdFormblatt.Visible = False
        '
        'context_cmdFormblatt
        '
        Me.context_cmdFormblatt.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdFormblatt_ersetzen, Me.MenuItem1, Me.cmdFormblatt_delete})
        '
        'cmdFormblatt_ersetzen
        '
        Me.cmdFormblatt_ersetzen.Index = 0
        Me.cmdFormblatt_ersetzen.Text = "Formblatt neu zuordnen"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 1
        Me.MenuItem1.Text = "-"
        '
        'cmdFormblatt_delete
        '
        Me.cmdFormblatt_delete.Index = 2
        Me.cmdFormblatt_delete.Text = "Formblatt löschen"
        '
        'lblCHKweitere
        '
        Appearance91.TextHAlignAsString = "Right"
        Appearance91.TextVAlignAsString = "Middle"
        Me.lblCHKweitere.Appearance = Appearance91
        Me.lblCHKweitere.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCHKweitere.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHKweitere.Location = New System.Drawing.Point(260, 10)
        Me.lblCHKweitere.Name = "lblCHKweitere"
        Me.lblCHKweitere.Size = New System.Drawing.Size(166, 20)
        Me.lblCHKweitere.TabIndex = 157
        Me.lblCHKweitere.Text = "Weiteren Mangel eingeben"
        '
        'CHKweitere
        '
        Me.CHKweitere.BackColor = System.Drawing.Color.Transparent
        Me.CHKweitere.BackColorInternal = System.Drawing.Color.Transparent
        Me.CHKweitere.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.CHKweitere.Location = New System.Drawing.Point(441, 10)
        Me.CHKweitere.Name = "CHKweitere"
        Me.CHKweitere.Size = New System.Drawing.Size(29, 20)
        Me.CHKweitere.TabIndex = 2
        Me.CHKweitere.TabStop = False
        '
        'cmdWVcreate
        '
        Me.cmdWVcreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance92.Image = CType(resources.GetObject("Appearance92.Image"), Object)
        Me.cmdWVcreate.Appearance = Appearance92
        Me.cmdWVcreate.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdWVcreate.Location = New System.Drawing.Point(23, 8)
        Me.cmdWVcreate.Name = "cmdWVcreate"
        Me.cmdWVcreate.Size = New System.Drawing.Size(120, 24)
        Me.cmdWVcreate.TabIndex = 0
        Me.cmdWVcreate.Text = "Wiedervorlage"
        Me.cmdWVcreate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance93.Image = CType(resources.GetObject("Appearance93.Image"), Object)
        Me.cmdExit.Appearance = Appearance93
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance94.Image = CType(resources.GetObject("Appearance94.Image"), Object)
        Me.cmdOK.Appearance = Appearance94
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance95.BackColor = System.Drawing.SystemColors.Window
        Appearance95.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance95.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance95.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance95
        Appearance96.BackColor = System.Drawing.SystemColors.Window
        Appearance96.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance96.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance96.BorderColor = System.Drawing.Color.Transparent
        Appearance96.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance96
        Appearance97.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance97.BackColor2 = System.Drawing.SystemColors.Window
        Appearance97.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance97.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance97.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance97
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance98.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance98
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 585)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "Mangel"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Mangel"
        UltraTab2.Key = "Bearbeitung"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Bearbeitung"
        UltraTab3.Key = "Anlagen"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Anlagen"
        UltraTab4.Key = "Verrechnung"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Verrechnung"
        UltraTab5.Key = "unsichtbar"
        UltraTab5.TabPage = Me.TabPage2
        UltraTab5.Text = "unsichtbar"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 564)
        '
        'MAENGEL_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblMNGaeda)
        Me.Controls.Add(Me.TxtMNGaeda)
        Me.Controls.Add(Me.lblMNGaeuser)
        Me.Controls.Add(Me.TxtMNGaeuser)
        Me.Controls.Add(Me.LblMNGerda)
        Me.Controls.Add(Me.TxtMNGerda)
        Me.Controls.Add(Me.LblMNGeruser)
        Me.Controls.Add(Me.TxtMNGeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "MAENGEL_DTL"
        Me.Size = New System.Drawing.Size(735, 733)
        CType(Me.TxtMNGadnrWV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtMNGgeschoss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGlage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGraum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGweiterv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGkurztext, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGarchiviert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGweiterl_an, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGweiterl_am, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Unternehmer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGversnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMNGgutachten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGschaden, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGzustbereich, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfaellig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGadnrERL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkMNGerledigt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGzustaendig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGabnahme_von, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGgemeldet_von, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGmangelart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGbeschreibung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGfestgest_am, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGfestgest_von, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGgemeldet_am, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGabnahmedatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CHKmsgzustaendig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGgewerk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGarbeiten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.txtMNGfa7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfd8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfu8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfd7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfu7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGgwl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfd6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfu6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfd5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfu5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfd4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfu4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfd3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfu3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfd2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfu2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfd1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGfu1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.txtMNGabrechnung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        CType(Me.chkMNGkdbrief, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGformblatt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGwvnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGweitere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGmailto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGgfnrpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGadnrEH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtMNGadnr2EH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.CHKweitere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
