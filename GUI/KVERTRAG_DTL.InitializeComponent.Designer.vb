Partial Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraButton1_AutoEditModeBtn As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem19 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem20 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem21 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem22 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblKVKverkaeufer = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKverkaeufer = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE = New System.Windows.Forms.MenuItem()
        Me.txtKVKfreikonv = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKVKfreikonv = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdADshow3 = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBE3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKadnr3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKVKgarantie = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtKVKobjadresse = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKbemerkungen = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.lbl3zinsen = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKzinsdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lbl2zinsen = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKzinssatz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVKwbf = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKwbf = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtKVKbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKbesonderes = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKpar40ra = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKpar40ra = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblKVKunterschrift = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKunterschrift = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.cmdADshow2 = New Infragistics.Win.Misc.UltraButton()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.lblKVKuebergabe = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKuebergabe = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblKVKgrundbuch = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKgrundbuch = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtSUBE2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVKvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVKvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVKadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVKadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVKadnr2 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVKadnr2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVKdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVKdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.TxtKVKzpname = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtKVKsteuertyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblKVKmwstproz = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVKmwstproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKVKgueterstand = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKVKgueterstand = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVKvertragsart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKVKgarantie = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKchkbefr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKchkbefr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lbl1zinsen = New Infragistics.Win.Misc.UltraLabel()
        Me.TabPageTH = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtKVKTHtbzahl = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKTHeigenmittelRE = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKTHeigenmittel = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHeigenmittel = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtKVKTHsonder = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel35 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel34 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHdatgrundbantrag = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel33 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHdatfinonline = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHausldatbewill = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHausldatantrag = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtKVKTHauslgv = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHdateinsw = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHdateingrest = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHpfandurkunde = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtKVKTHvollmacht = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHdatvertrag = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHdatanbot = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHdatentwurf = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHaktenzahl = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHdattreuhand = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtKVKTHtreuhand = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHdatgrundbzusage = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKTHdatRAK = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtKVKTHfinanzierung = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.TabPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblKäufer = New Infragistics.Win.Misc.UltraLabel()
        Me.Kvertrag_ad_LST2 = New GUI.Kvertrag_ad_LST()
        Me.Kvertrag_top_LST_KVTvertragsnr2 = New GUI.Kvertrag_top_LST_KVTvertragsnr()
        Me.Kvertrag_pos_LST_KVPvertragsnr2 = New GUI.Kvertrag_pos_LST_KVPvertragsnr()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Kvertrag_swp_LST_KSPvertragsnr2 = New GUI.Kvertrag_swp_LST_KSPvertragsnr()
        Me.lblSWPpositionen = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.Kvertrag_swk_LST_KSKvertragsnr2 = New GUI.Kvertrag_swk_LST_KSKvertragsnr()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblPJbank = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKthbankbez = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKkonto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVBnummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtKVKthkontobez = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKthiban = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblKVBeinmalerlag = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVBeinmalerlag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtSUBEbankP = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdADshowbankP = New Infragistics.Win.Misc.UltraButton()
        Me.lblKVBadnrbankP = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBadnrbankP = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.cmdADshowBank = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBEbank = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVBadnrbank = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBadnrbank = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVBbetrag = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBbetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVBdatausgestellt = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBdatausgestellt = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblKVBdatablauf = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBdatablauf = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblKVBdatrueckgabe = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVBdatrueckgabe = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKthbic = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TOPSNU_LST1 = New GUI.TOPSNU_LST()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Dokument_Anhänge = New GUI.Dokument_Anhänge()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKthbank = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtKVKthkonto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblKVKletztzahltermin = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVKkvgfnummer = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVKkvgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVKkvgfnrpos = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVKkvgfnrpos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtKVKletztzahltermin = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtKVKstatus = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtKVKprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVKvvgfnummer = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVKvvgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVKvvgfnrpos = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVKvvgfnrpos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVKloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVKloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblKVKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtKVKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdWVcreate = New Infragistics.Win.Misc.UltraButton()
        Me.cmdVertragEdit = New Infragistics.Win.Misc.UltraButton()
        Me.context_cmdVertragEdit = New System.Windows.Forms.ContextMenu()
        Me.cmdVertragNeu = New System.Windows.Forms.MenuItem()
        Me.cmdVertragUpdate = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.cmdVertragReplace = New System.Windows.Forms.MenuItem()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.lblKVKpauschRG2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKpauschRG = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVKpauschRG = New Infragistics.Win.Misc.UltraLabel()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtKVKverkaeufer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKfreikonv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKadnr3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKgarantie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKobjadresse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKbemerkungen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKzinsdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKzinssatz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKwbf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKbesonderes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKpar40ra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKunterschrift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKuebergabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKgrundbuch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKadnr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKzpname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKsteuertyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKmwstproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKgueterstand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKvertragsart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKchkbefr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageTH.SuspendLayout()
        CType(Me.txtKVKTHtbzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHeigenmittel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHsonder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHdatgrundbantrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHdatfinonline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHausldatbewill, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHausldatantrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHauslgv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHdateinsw, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHdateingrest, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHpfandurkunde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHvollmacht, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHdatvertrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHdatanbot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHdatentwurf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHaktenzahl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHdattreuhand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHtreuhand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHdatgrundbzusage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHdatRAK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKTHfinanzierung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtKVKthbankbez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVBnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKthkontobez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKthiban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVBeinmalerlag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBadnrbankP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBadnrbank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBbetrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBdatausgestellt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBdatablauf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVBdatrueckgabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKthbic, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.txtKVKthbank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKthkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKkvgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKkvgfnrpos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKletztzahltermin, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKvvgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKvvgfnrpos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKVKloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        CType(Me.txtKVKpauschRG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblKVKpauschRG2)
        Me.TabPage1.Controls.Add(Me.txtKVKpauschRG)
        Me.TabPage1.Controls.Add(Me.lblKVKpauschRG)
        Me.TabPage1.Controls.Add(Me.lblKVKverkaeufer)
        Me.TabPage1.Controls.Add(Me.txtKVKverkaeufer)
        Me.TabPage1.Controls.Add(Me.txtKVKfreikonv)
        Me.TabPage1.Controls.Add(Me.lblKVKfreikonv)
        Me.TabPage1.Controls.Add(Me.cmdADshow3)
        Me.TabPage1.Controls.Add(Me.txtSUBE3)
        Me.TabPage1.Controls.Add(Me.UltraLabel14)
        Me.TabPage1.Controls.Add(Me.txtKVKadnr3)
        Me.TabPage1.Controls.Add(Me.txtKVKgarantie)
        Me.TabPage1.Controls.Add(Me.txtKVKobjadresse)
        Me.TabPage1.Controls.Add(Me.UltraLabel13)
        Me.TabPage1.Controls.Add(Me.txtKVKbemerkungen)
        Me.TabPage1.Controls.Add(Me.UltraLabel12)
        Me.TabPage1.Controls.Add(Me.lbl3zinsen)
        Me.TabPage1.Controls.Add(Me.txtKVKzinsdatum)
        Me.TabPage1.Controls.Add(Me.lbl2zinsen)
        Me.TabPage1.Controls.Add(Me.txtKVKzinssatz)
        Me.TabPage1.Controls.Add(Me.lblKVKwbf)
        Me.TabPage1.Controls.Add(Me.txtKVKwbf)
        Me.TabPage1.Controls.Add(Me.txtKVKbezeichnung)
        Me.TabPage1.Controls.Add(Me.UltraLabel10)
        Me.TabPage1.Controls.Add(Me.txtKVKbesonderes)
        Me.TabPage1.Controls.Add(Me.UltraLabel9)
        Me.TabPage1.Controls.Add(Me.lblKVKpar40ra)
        Me.TabPage1.Controls.Add(Me.txtKVKpar40ra)
        Me.TabPage1.Controls.Add(Me.lblKVKunterschrift)
        Me.TabPage1.Controls.Add(Me.txtKVKunterschrift)
        Me.TabPage1.Controls.Add(Me.cmdADshow2)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.lblKVKuebergabe)
        Me.TabPage1.Controls.Add(Me.txtKVKuebergabe)
        Me.TabPage1.Controls.Add(Me.lblKVKgrundbuch)
        Me.TabPage1.Controls.Add(Me.txtKVKgrundbuch)
        Me.TabPage1.Controls.Add(Me.txtSUBE2)
        Me.TabPage1.Controls.Add(Me.txtSUBE1)
        Me.TabPage1.Controls.Add(Me.LblKVKvertragsnr)
        Me.TabPage1.Controls.Add(Me.TxtKVKvertragsnr)
        Me.TabPage1.Controls.Add(Me.LblKVKadnr)
        Me.TabPage1.Controls.Add(Me.TxtKVKadnr)
        Me.TabPage1.Controls.Add(Me.LblKVKadnr2)
        Me.TabPage1.Controls.Add(Me.TxtKVKadnr2)
        Me.TabPage1.Controls.Add(Me.LblKVKdatum)
        Me.TabPage1.Controls.Add(Me.TxtKVKdatum)
        Me.TabPage1.Controls.Add(Me.TxtKVKzpname)
        Me.TabPage1.Controls.Add(Me.TxtKVKsteuertyp)
        Me.TabPage1.Controls.Add(Me.LblKVKmwstproz)
        Me.TabPage1.Controls.Add(Me.TxtKVKmwstproz)
        Me.TabPage1.Controls.Add(Me.txtKVKgueterstand)
        Me.TabPage1.Controls.Add(Me.lblKVKgueterstand)
        Me.TabPage1.Controls.Add(Me.TxtKVKvertragsart)
        Me.TabPage1.Controls.Add(Me.lblKVKgarantie)
        Me.TabPage1.Controls.Add(Me.lblKVKchkbefr)
        Me.TabPage1.Controls.Add(Me.txtKVKchkbefr)
        Me.TabPage1.Controls.Add(Me.lbl1zinsen)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'lblKVKverkaeufer
        '
        Appearance122.TextVAlignAsString = "Middle"
        Me.lblKVKverkaeufer.Appearance = Appearance122
        Me.lblKVKverkaeufer.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKverkaeufer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKverkaeufer.Location = New System.Drawing.Point(344, 119)
        Me.lblKVKverkaeufer.Name = "lblKVKverkaeufer"
        Me.lblKVKverkaeufer.Size = New System.Drawing.Size(155, 20)
        Me.lblKVKverkaeufer.TabIndex = 215
        Me.lblKVKverkaeufer.Text = "Verkäufer"
        '
        'txtKVKverkaeufer
        '
        Appearance61.BackColor = System.Drawing.Color.White
        Me.txtKVKverkaeufer.Appearance = Appearance61
        Me.txtKVKverkaeufer.AutoSize = False
        Me.txtKVKverkaeufer.BackColor = System.Drawing.Color.White
        Me.txtKVKverkaeufer.ContextMenu = Me.context_Code
        Me.txtKVKverkaeufer.DisplayMember = "CodeText"
        Me.txtKVKverkaeufer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKverkaeufer.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKverkaeufer.LimitToList = True
        Me.txtKVKverkaeufer.Location = New System.Drawing.Point(505, 119)
        Me.txtKVKverkaeufer.MaxDropDownItems = 20
        Me.txtKVKverkaeufer.MaxLength = 20
        Me.txtKVKverkaeufer.Name = "txtKVKverkaeufer"
        Me.txtKVKverkaeufer.Size = New System.Drawing.Size(171, 20)
        Me.txtKVKverkaeufer.TabIndex = 9
        Me.txtKVKverkaeufer.ValueMember = "Code"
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
        'txtKVKfreikonv
        '
        Appearance123.BackColor = System.Drawing.Color.White
        Me.txtKVKfreikonv.Appearance = Appearance123
        Me.txtKVKfreikonv.AutoSize = False
        Me.txtKVKfreikonv.BackColor = System.Drawing.Color.White
        Me.txtKVKfreikonv.ContextMenu = Me.context_Code
        Me.txtKVKfreikonv.DisplayMember = "CodeText"
        Me.txtKVKfreikonv.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKfreikonv.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKfreikonv.LimitToList = True
        Me.txtKVKfreikonv.Location = New System.Drawing.Point(505, 243)
        Me.txtKVKfreikonv.MaxDropDownItems = 20
        Me.txtKVKfreikonv.MaxLength = 20
        Me.txtKVKfreikonv.Name = "txtKVKfreikonv"
        Me.txtKVKfreikonv.Size = New System.Drawing.Size(171, 20)
        Me.txtKVKfreikonv.TabIndex = 14
        Me.txtKVKfreikonv.ValueMember = "Code"
        Me.txtKVKfreikonv.Visible = False
        '
        'lblKVKfreikonv
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.lblKVKfreikonv.Appearance = Appearance63
        Me.lblKVKfreikonv.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKfreikonv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKfreikonv.Location = New System.Drawing.Point(344, 243)
        Me.lblKVKfreikonv.Name = "lblKVKfreikonv"
        Me.lblKVKfreikonv.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKfreikonv.TabIndex = 214
        Me.lblKVKfreikonv.Text = "Bindung"
        Me.lblKVKfreikonv.Visible = False
        '
        'cmdADshow3
        '
        Me.cmdADshow3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPCommandButton
        Me.cmdADshow3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow3.Location = New System.Drawing.Point(111, 94)
        Me.cmdADshow3.Name = "cmdADshow3"
        Me.cmdADshow3.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow3.TabIndex = 212
        Me.cmdADshow3.TabStop = False
        Me.cmdADshow3.Text = "anzeigen"
        Me.cmdADshow3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBE3
        '
        Appearance124.TextVAlignAsString = "Middle"
        Me.txtSUBE3.Appearance = Appearance124
        Me.txtSUBE3.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE3.Location = New System.Drawing.Point(344, 93)
        Me.txtSUBE3.Name = "txtSUBE3"
        Me.txtSUBE3.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE3.TabIndex = 211
        '
        'UltraLabel14
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.UltraLabel14.Appearance = Appearance4
        Me.UltraLabel14.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel14.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel14.Location = New System.Drawing.Point(9, 94)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel14.TabIndex = 210
        Me.UltraLabel14.Text = "Kontakt"
        '
        'txtKVKadnr3
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Me.txtKVKadnr3.Appearance = Appearance5
        Me.txtKVKadnr3.AutoSize = False
        Me.txtKVKadnr3.BackColor = System.Drawing.Color.White
        UltraButton1_AutoEditModeBtn.Text = ".."
        UltraButton1_AutoEditModeBtn.Width = 14
        Me.txtKVKadnr3.ButtonsRight.Add(UltraButton1_AutoEditModeBtn)
        Me.txtKVKadnr3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKadnr3.Location = New System.Drawing.Point(176, 94)
        Me.txtKVKadnr3.MaskInput = "nnnnnn"
        Me.txtKVKadnr3.Name = "txtKVKadnr3"
        Me.txtKVKadnr3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKadnr3.Size = New System.Drawing.Size(66, 20)
        Me.txtKVKadnr3.TabIndex = 2
        Me.txtKVKadnr3.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtKVKgarantie
        '
        Me.txtKVKgarantie.AutoSize = False
        Me.txtKVKgarantie.DisplayMember = ""
        Me.txtKVKgarantie.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKgarantie.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKgarantie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem9.DataValue = "J"
        ValueListItem9.DisplayText = "Ja"
        ValueListItem10.DataValue = "N"
        ValueListItem10.DisplayText = "Nein"
        Me.txtKVKgarantie.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem9, ValueListItem10})
        Me.txtKVKgarantie.LimitToList = True
        Me.txtKVKgarantie.Location = New System.Drawing.Point(505, 144)
        Me.txtKVKgarantie.MaxLength = 3
        Me.txtKVKgarantie.Name = "txtKVKgarantie"
        Me.txtKVKgarantie.Size = New System.Drawing.Size(66, 20)
        Me.txtKVKgarantie.TabIndex = 11
        Me.txtKVKgarantie.ValueMember = "Ausgabe"
        '
        'txtKVKobjadresse
        '
        Me.txtKVKobjadresse.AcceptsReturn = True
        Me.txtKVKobjadresse.AcceptsTab = True
        Me.txtKVKobjadresse.AlwaysInEditMode = True
        Me.txtKVKobjadresse.AutoSize = False
        Me.txtKVKobjadresse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKobjadresse.Location = New System.Drawing.Point(176, 269)
        Me.txtKVKobjadresse.Multiline = True
        Me.txtKVKobjadresse.Name = "txtKVKobjadresse"
        Me.txtKVKobjadresse.ShowOverflowIndicator = True
        Me.txtKVKobjadresse.Size = New System.Drawing.Size(257, 30)
        Me.txtKVKobjadresse.TabIndex = 14
        '
        'UltraLabel13
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance1
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(9, 269)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(160, 30)
        Me.UltraLabel13.TabIndex = 150
        Me.UltraLabel13.Text = "Objektadresse"
        '
        'txtKVKbemerkungen
        '
        Me.txtKVKbemerkungen.AcceptsReturn = True
        Me.txtKVKbemerkungen.AcceptsTab = True
        Me.txtKVKbemerkungen.AlwaysInEditMode = True
        Me.txtKVKbemerkungen.AutoSize = False
        Me.txtKVKbemerkungen.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKbemerkungen.Location = New System.Drawing.Point(176, 374)
        Me.txtKVKbemerkungen.Multiline = True
        Me.txtKVKbemerkungen.Name = "txtKVKbemerkungen"
        Me.txtKVKbemerkungen.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKVKbemerkungen.ShowOverflowIndicator = True
        Me.txtKVKbemerkungen.Size = New System.Drawing.Size(500, 30)
        Me.txtKVKbemerkungen.TabIndex = 17
        '
        'UltraLabel12
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance29
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(9, 374)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(160, 30)
        Me.UltraLabel12.TabIndex = 148
        Me.UltraLabel12.Text = "Bemerkungen"
        '
        'lbl3zinsen
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.lbl3zinsen.Appearance = Appearance30
        Me.lbl3zinsen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl3zinsen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3zinsen.Location = New System.Drawing.Point(344, 169)
        Me.lbl3zinsen.Name = "lbl3zinsen"
        Me.lbl3zinsen.Size = New System.Drawing.Size(155, 20)
        Me.lbl3zinsen.TabIndex = 146
        Me.lbl3zinsen.Text = "berechnen bis"
        Me.lbl3zinsen.Visible = False
        '
        'txtKVKzinsdatum
        '
        Me.txtKVKzinsdatum.AutoSize = False
        Me.txtKVKzinsdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKzinsdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKzinsdatum.Location = New System.Drawing.Point(505, 169)
        Me.txtKVKzinsdatum.MaskInput = "{date}"
        Me.txtKVKzinsdatum.Name = "txtKVKzinsdatum"
        Me.txtKVKzinsdatum.Size = New System.Drawing.Size(89, 20)
        Me.txtKVKzinsdatum.TabIndex = 12
        Me.txtKVKzinsdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtKVKzinsdatum.Value = Nothing
        Me.txtKVKzinsdatum.Visible = False
        '
        'lbl2zinsen
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.lbl2zinsen.Appearance = Appearance31
        Me.lbl2zinsen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl2zinsen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2zinsen.Location = New System.Drawing.Point(251, 169)
        Me.lbl2zinsen.Name = "lbl2zinsen"
        Me.lbl2zinsen.Size = New System.Drawing.Size(14, 20)
        Me.lbl2zinsen.TabIndex = 142
        Me.lbl2zinsen.Text = "%"
        Me.lbl2zinsen.Visible = False
        '
        'txtKVKzinssatz
        '
        Me.txtKVKzinssatz.AutoSize = False
        Me.txtKVKzinssatz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKzinssatz.Location = New System.Drawing.Point(176, 169)
        Me.txtKVKzinssatz.MaskInput = "nn.nn"
        Me.txtKVKzinssatz.Name = "txtKVKzinssatz"
        Me.txtKVKzinssatz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.Double
        Me.txtKVKzinssatz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKzinssatz.Size = New System.Drawing.Size(66, 20)
        Me.txtKVKzinssatz.TabIndex = 5
        Me.txtKVKzinssatz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKzinssatz.Visible = False
        '
        'lblKVKwbf
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblKVKwbf.Appearance = Appearance32
        Me.lblKVKwbf.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKwbf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKwbf.Location = New System.Drawing.Point(9, 144)
        Me.lblKVKwbf.Name = "lblKVKwbf"
        Me.lblKVKwbf.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKwbf.TabIndex = 141
        Me.lblKVKwbf.Text = "Wohnbauförderung"
        '
        'txtKVKwbf
        '
        Me.txtKVKwbf.AutoSize = False
        Me.txtKVKwbf.DisplayMember = ""
        Me.txtKVKwbf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKwbf.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKwbf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem19.DataValue = "N"
        ValueListItem19.DisplayText = "Nein"
        ValueListItem20.DataValue = "J"
        ValueListItem20.DisplayText = "Ja"
        ValueListItem21.DataValue = "A"
        ValueListItem21.DisplayText = "beantragt"
        ValueListItem22.DataValue = "B"
        ValueListItem22.DisplayText = "bestätigt"
        Me.txtKVKwbf.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem19, ValueListItem20, ValueListItem21, ValueListItem22})
        Me.txtKVKwbf.LimitToList = True
        Me.txtKVKwbf.Location = New System.Drawing.Point(176, 144)
        Me.txtKVKwbf.MaxLength = 3
        Me.txtKVKwbf.Name = "txtKVKwbf"
        Me.txtKVKwbf.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKwbf.TabIndex = 4
        Me.txtKVKwbf.ValueMember = "Ausgabe"
        '
        'txtKVKbezeichnung
        '
        Me.txtKVKbezeichnung.AcceptsReturn = True
        Me.txtKVKbezeichnung.AcceptsTab = True
        Me.txtKVKbezeichnung.AlwaysInEditMode = True
        Me.txtKVKbezeichnung.AutoSize = False
        Me.txtKVKbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKbezeichnung.Location = New System.Drawing.Point(176, 304)
        Me.txtKVKbezeichnung.Multiline = True
        Me.txtKVKbezeichnung.Name = "txtKVKbezeichnung"
        Me.txtKVKbezeichnung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKVKbezeichnung.ShowOverflowIndicator = True
        Me.txtKVKbezeichnung.Size = New System.Drawing.Size(500, 40)
        Me.txtKVKbezeichnung.TabIndex = 15
        '
        'UltraLabel10
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance13
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(9, 304)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(160, 40)
        Me.UltraLabel10.TabIndex = 139
        Me.UltraLabel10.Text = "Hinweis für RE-Druck"
        '
        'txtKVKbesonderes
        '
        Me.txtKVKbesonderes.AcceptsReturn = True
        Me.txtKVKbesonderes.AcceptsTab = True
        Me.txtKVKbesonderes.AlwaysInEditMode = True
        Me.txtKVKbesonderes.AutoSize = False
        Me.txtKVKbesonderes.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKbesonderes.Location = New System.Drawing.Point(176, 349)
        Me.txtKVKbesonderes.Multiline = True
        Me.txtKVKbesonderes.Name = "txtKVKbesonderes"
        Me.txtKVKbesonderes.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKVKbesonderes.ShowOverflowIndicator = True
        Me.txtKVKbesonderes.Size = New System.Drawing.Size(500, 20)
        Me.txtKVKbesonderes.TabIndex = 16
        '
        'UltraLabel9
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance18
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(9, 349)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel9.TabIndex = 137
        Me.UltraLabel9.Text = "Rechnungs-Endtext "
        '
        'lblKVKpar40ra
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblKVKpar40ra.Appearance = Appearance27
        Me.lblKVKpar40ra.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKpar40ra.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKpar40ra.Location = New System.Drawing.Point(344, 219)
        Me.lblKVKpar40ra.Name = "lblKVKpar40ra"
        Me.lblKVKpar40ra.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKpar40ra.TabIndex = 135
        Me.lblKVKpar40ra.Text = "Ranganmerkung §40a"
        '
        'txtKVKpar40ra
        '
        Me.txtKVKpar40ra.AutoSize = False
        Me.txtKVKpar40ra.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKpar40ra.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKpar40ra.Location = New System.Drawing.Point(505, 219)
        Me.txtKVKpar40ra.MaskInput = "{date}"
        Me.txtKVKpar40ra.Name = "txtKVKpar40ra"
        Me.txtKVKpar40ra.Size = New System.Drawing.Size(89, 20)
        Me.txtKVKpar40ra.TabIndex = 13
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
