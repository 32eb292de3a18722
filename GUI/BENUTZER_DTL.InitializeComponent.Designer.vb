Partial Class BENUTZER_DTL
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Auswahl")
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem7 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem17 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem18 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem28 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem29 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem30 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem31 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem32 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem33 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem5 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem9 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim ValueListItem10 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ec_Folder = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ec_Projekt = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TabPageAllgemein = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.groupTAPI = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtUSOtap3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtUSRtapiline = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblUSRtapiline = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOtap1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOtap2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel33 = New Infragistics.Win.Misc.UltraLabel()
        Me.groupVKM = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtUSOvkm2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel37 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOvkm1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel()
        Me.groupCRM = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtUSOcrm6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel53 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOcrm5 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel38 = New Infragistics.Win.Misc.UltraLabel()
        Me.Ultralabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOcrm3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOcrm2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtUSOcrm4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOcrm1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.TabPageOutlook = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.groupOL2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel50 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOols3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel36 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRcontactFolder = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtUSOout3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel56 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOols2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtUSOols1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel35 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRmailsig = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblUSRmailsig = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRmailsubject = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkUSRwvoutlook = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRwvctl = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtUSOout2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel42 = New Infragistics.Win.Misc.UltraLabel()
        Me.groupOL1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel52 = New Infragistics.Win.Misc.UltraLabel()
        Me.AddInConfig2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel43 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtCFGout3button = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtCFGout3 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtCFGout2button = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtCFGout2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtCFGout1button = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtCFGout1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel41 = New Infragistics.Win.Misc.UltraLabel()
        Me.AddInConfig1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOout4button = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtUSOout4 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOout1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel55 = New Infragistics.Win.Misc.UltraLabel()
        Me.groupOL3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.ProjektFolder = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.AccessNotSupported = New Infragistics.Win.Misc.UltraLabel()
        Me.OutlookNotResponding = New Infragistics.Win.Misc.UltraLabel()
        Me.TabPageFunktionstasten = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.groupFT = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOft12 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOft11 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOft10 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOft09 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOft08 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOft07 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOft06 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOft05 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOft04 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOft03 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOft02 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSOft01 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ShowPassword = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.txtUSRbereichStd = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblADemail = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRemail = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtUSRunterschrift = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel34 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRbereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRdokklasse = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSTklasse = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRkategorie = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.LblADland = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRland = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblSelBrutto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRpdf = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblUSRinaktiv = New Infragistics.Win.Misc.UltraLabel()
        Me.chkUSRinaktiv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtUSRinfo = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblUSRinfo = New Infragistics.Win.Misc.UltraLabel()
        Me.lblUSRkurzz = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRkurzz = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtUSRdrucker = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblUSRdrucker = New Infragistics.Win.Misc.UltraLabel()
        Me.LblUSRbenutzer = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRbenutzer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblUSRname = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRname = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblUSRpassword = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRpassword = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblUSRloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtUSRberportal = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel47 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblUSRbersperrePR = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRbererbuch = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel51 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRberreport = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtUSRberdb1 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel48 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel49 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRbersperrePR = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtUSRbersperreVK = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel46 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel44 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRberERfrei = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel40 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRberERctl = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel39 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRberelba = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRvertraulich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRbermietverwaltung = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblUSRbermaengel = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRbermaengel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblUSRbersystem = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRbersystem = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblUSRberbenutzer = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRberbenutzer = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblUSRberbasis = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRberbasis = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblUSRberadresse = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRberadresse = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblUSRbercrm = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRbercrm = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblUSRberkvertrag = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRberkvertrag = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblUSRberar = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRberar = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblUSRberprojekt = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRberprojekt = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblUSRberwvertrag = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRberwvertrag = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblUSRberer = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRberer = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblPROJEKT_USR = New Infragistics.Win.Misc.UltraLabel()
        Me.Projekt_usr_LST_PJUbenutzer2 = New GUI.Projekt_usr_LST_PJUbenutzer()
        Me.TabPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.grpMaskColor = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LblUSRctab1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRctaba2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.TxtUSRctaba1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.LblUSRctaba1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRctab2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.TxtUSRctab1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.TxtUSRctabc2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.TxtUSRctabc1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.LblUSRctabc1 = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeaderColor = New Infragistics.Win.Misc.UltraGroupBox()
        Me.LblUSRchdr1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRcbot2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.TxtUSRcbot1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.LblUSRcbot1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRcgridr = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.LblUSRcgridr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRcgridh2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.TxtUSRcgridh1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.LblUSRcgridh1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRchdr2 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.TxtUSRchdr1 = New Infragistics.Win.UltraWinEditors.UltraColorPicker()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtColorDefault = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.VStab = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.VSbot = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraButton1 = New Infragistics.Win.Misc.UltraButton()
        Me.VShdr = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtListAnfang = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblListanfang = New Infragistics.Win.Misc.UltraLabel()
        Me.VSgrid = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.cmdColorTest = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtUSRlastlogin = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel54 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRlickey2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtUSRabteilung = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel45 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblUSRlickey = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRlickey = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblUSReruser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblUSRerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblUSRaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblUSRaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSReruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtUSRaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdAllprojects = New Infragistics.Win.Misc.UltraButton()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.ec_Folder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_Projekt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageAllgemein.SuspendLayout()
        CType(Me.groupTAPI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupTAPI.SuspendLayout()
        CType(Me.txtUSOtap3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRtapiline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOtap1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOtap2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupVKM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupVKM.SuspendLayout()
        CType(Me.txtUSOvkm2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOvkm1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupCRM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupCRM.SuspendLayout()
        CType(Me.txtUSOcrm6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOcrm5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOcrm3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOcrm2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOcrm4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOcrm1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageOutlook.SuspendLayout()
        CType(Me.groupOL2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupOL2.SuspendLayout()
        CType(Me.txtUSOols3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRcontactFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOout3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOols2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOols1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRmailsig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRmailsubject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkUSRwvoutlook, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRwvctl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOout2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.groupOL1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupOL1.SuspendLayout()
        CType(Me.AddInConfig2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCFGout3button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCFGout3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCFGout2button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCFGout2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCFGout1button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCFGout1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddInConfig1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOout4button, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOout4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOout1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.groupOL3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupOL3.SuspendLayout()
        CType(Me.ProjektFolder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageFunktionstasten.SuspendLayout()
        CType(Me.groupFT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupFT.SuspendLayout()
        CType(Me.txtUSOft12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOft11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOft10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOft09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOft08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOft07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOft06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOft05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOft04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOft03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOft02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSOft01, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtUSRbereichStd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRemail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRunterschrift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRbereich, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRdokklasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRkategorie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRland, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRpdf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUSRinaktiv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRkurzz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRdrucker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRbenutzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRpassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRloek, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.txtUSRberportal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRbererbuch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRberreport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRberdb1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRbersperrePR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRbersperreVK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRberERfrei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRberERctl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRberelba, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRvertraulich, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRbermietverwaltung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRbermaengel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRbersystem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRberbenutzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRberbasis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRberadresse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRbercrm, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRberkvertrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRberar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRberprojekt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRberwvertrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRberer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.grpMaskColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMaskColor.SuspendLayout()
        CType(Me.TxtUSRctaba2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRctaba1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRctab2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRctab1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRctabc2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRctabc1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeaderColor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeaderColor.SuspendLayout()
        CType(Me.TxtUSRcbot2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRcbot1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRcgridr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRcgridh2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRcgridh1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRchdr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtUSRchdr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColorDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VStab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VStab.SuspendLayout()
        CType(Me.VSbot, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VSbot.SuspendLayout()
        CType(Me.VShdr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VShdr.SuspendLayout()
        CType(Me.txtListAnfang, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VSgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.txtUSRlickey2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRabteilung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRlickey, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ec_Folder
        '
        Me.ec_Folder.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.ec_Folder.AutoSize = False
        EditorButton1.Key = "Auswahl"
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.ec_Folder.ButtonsRight.Add(EditorButton1)
        Me.ec_Folder.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.ec_Folder.Location = New System.Drawing.Point(153, 177)
        Me.ec_Folder.MaxLength = 50
        Me.ec_Folder.Name = "ec_Folder"
        Me.ec_Folder.Size = New System.Drawing.Size(281, 16)
        Me.ec_Folder.TabIndex = 153
        Me.ec_Folder.Visible = False
        '
        'ec_Projekt
        '
        Me.ec_Projekt.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.ec_Projekt.ButtonsRight.Add(EditorButton2)
        Me.ec_Projekt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.ec_Projekt.Location = New System.Drawing.Point(254, 121)
        Me.ec_Projekt.MaskInput = "nnnnnnnnnn"
        Me.ec_Projekt.Name = "ec_Projekt"
        Me.ec_Projekt.Nullable = True
        Me.ec_Projekt.NullText = "0"
        Me.ec_Projekt.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ec_Projekt.Size = New System.Drawing.Size(94, 16)
        Me.ec_Projekt.TabIndex = 9
        Me.ec_Projekt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.ec_Projekt.Visible = False
        '
        'TabPageAllgemein
        '
        Me.TabPageAllgemein.Controls.Add(Me.groupTAPI)
        Me.TabPageAllgemein.Controls.Add(Me.groupVKM)
        Me.TabPageAllgemein.Controls.Add(Me.groupCRM)
        Me.TabPageAllgemein.Location = New System.Drawing.Point(1, 20)
        Me.TabPageAllgemein.Name = "TabPageAllgemein"
        Me.TabPageAllgemein.Size = New System.Drawing.Size(565, 375)
        '
        'groupTAPI
        '
        Appearance21.BackColor = System.Drawing.Color.Transparent
        Me.groupTAPI.Appearance = Appearance21
        Me.groupTAPI.Controls.Add(Me.txtUSOtap3)
        Me.groupTAPI.Controls.Add(Me.txtUSRtapiline)
        Me.groupTAPI.Controls.Add(Me.lblUSRtapiline)
        Me.groupTAPI.Controls.Add(Me.txtUSOtap1)
        Me.groupTAPI.Controls.Add(Me.UltraLabel32)
        Me.groupTAPI.Controls.Add(Me.txtUSOtap2)
        Me.groupTAPI.Controls.Add(Me.UltraLabel33)
        Me.groupTAPI.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.Black
        Me.groupTAPI.HeaderAppearance = Appearance27
        Me.groupTAPI.Location = New System.Drawing.Point(8, 278)
        Me.groupTAPI.Name = "groupTAPI"
        Me.groupTAPI.Size = New System.Drawing.Size(540, 99)
        Me.groupTAPI.TabIndex = 3
        Me.groupTAPI.Text = "Telefonintegration"
        Me.groupTAPI.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'txtUSOtap3
        '
        Me.txtUSOtap3.AutoSize = False
        Me.txtUSOtap3.DisplayMember = ""
        Me.txtUSOtap3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtUSOtap3.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem1.DataValue = "N"
        ValueListItem1.DisplayText = "Standard"
        ValueListItem2.DataValue = "M"
        ValueListItem2.DisplayText = "Minimiert"
        ValueListItem3.DataValue = "K"
        ValueListItem3.DisplayText = "Nein"
        Me.txtUSOtap3.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2, ValueListItem3})
        Me.txtUSOtap3.LimitToList = True
        Me.txtUSOtap3.Location = New System.Drawing.Point(350, 69)
        Me.txtUSOtap3.MaxLength = 3
        Me.txtUSOtap3.Name = "txtUSOtap3"
        Me.txtUSOtap3.Size = New System.Drawing.Size(98, 20)
        Me.txtUSOtap3.TabIndex = 65
        Me.txtUSOtap3.ValueMember = "Ausgabe"
        '
        'txtUSRtapiline
        '
        Me.txtUSRtapiline.AutoSize = False
        Me.txtUSRtapiline.DisplayMember = "Tapiline"
        Me.txtUSRtapiline.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtUSRtapiline.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtUSRtapiline.LimitToList = True
        Me.txtUSRtapiline.Location = New System.Drawing.Point(350, 45)
        Me.txtUSRtapiline.MaxLength = 3
        Me.txtUSRtapiline.Name = "txtUSRtapiline"
        Me.txtUSRtapiline.Size = New System.Drawing.Size(182, 20)
        Me.txtUSRtapiline.TabIndex = 1
        Me.txtUSRtapiline.ValueMember = "Tapiline"
        '
        'lblUSRtapiline
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.lblUSRtapiline.Appearance = Appearance31
        Me.lblUSRtapiline.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblUSRtapiline.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUSRtapiline.Location = New System.Drawing.Point(9, 45)
        Me.lblUSRtapiline.Name = "lblUSRtapiline"
        Me.lblUSRtapiline.Size = New System.Drawing.Size(332, 20)
        Me.lblUSRtapiline.TabIndex = 64
        Me.lblUSRtapiline.Text = "Nebenstelle für CTI"
        '
        'txtUSOtap1
        '
        Me.txtUSOtap1.AutoSize = False
        Me.txtUSOtap1.DisplayMember = ""
        Me.txtUSOtap1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtUSOtap1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem7.DataValue = "J"
        ValueListItem7.DisplayText = "Ja"
        ValueListItem8.DataValue = "N"
        ValueListItem8.DisplayText = "Nein"
        Me.txtUSOtap1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem7, ValueListItem8})
        Me.txtUSOtap1.LimitToList = True
        Me.txtUSOtap1.Location = New System.Drawing.Point(350, 21)
        Me.txtUSOtap1.MaxLength = 3
        Me.txtUSOtap1.Name = "txtUSOtap1"
        Me.txtUSOtap1.Size = New System.Drawing.Size(66, 20)
        Me.txtUSOtap1.TabIndex = 0
        Me.txtUSOtap1.ValueMember = "Ausgabe"
        '
        'UltraLabel32
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel32.Appearance = Appearance32
        Me.UltraLabel32.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel32.Location = New System.Drawing.Point(9, 21)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel32.TabIndex = 61
        Me.UltraLabel32.Text = "Telefonintegration aktivieren ?"
        '
        'txtUSOtap2
        '
        Me.txtUSOtap2.AutoSize = False
        Me.txtUSOtap2.DisplayMember = ""
        Me.txtUSOtap2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtUSOtap2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        ValueListItem17.DataValue = "J"
        ValueListItem17.DisplayText = "Ja"
        ValueListItem18.DataValue = "N"
        ValueListItem18.DisplayText = "Nein"
        Me.txtUSOtap2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem17, ValueListItem18})
        Me.txtUSOtap2.LimitToList = True
        Me.txtUSOtap2.Location = New System.Drawing.Point(466, 69)
        Me.txtUSOtap2.MaxLength = 3
        Me.txtUSOtap2.Name = "txtUSOtap2"
        Me.txtUSOtap2.Size = New System.Drawing.Size(66, 20)
        Me.txtUSOtap2.TabIndex = 2
        Me.txtUSOtap2.ValueMember = "Ausgabe"
        '
        'UltraLabel33
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.UltraLabel33.Appearance = Appearance37
        Me.UltraLabel33.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel33.Location = New System.Drawing.Point(9, 69)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel33.TabIndex = 62
        Me.UltraLabel33.Text = "Anruffenster / nicht erkannte Anrufe anzeigen?"
        '
        'groupVKM
        '
        Appearance41.BackColor = System.Drawing.Color.Transparent
        Me.groupVKM.Appearance = Appearance41
        Me.groupVKM.Controls.Add(Me.txtUSOvkm2)
        Me.groupVKM.Controls.Add(Me.UltraLabel37)
        Me.groupVKM.Controls.Add(Me.txtUSOvkm1)
        Me.groupVKM.Controls.Add(Me.UltraLabel30)
        Me.groupVKM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.ForeColor = System.Drawing.Color.Black
        Me.groupVKM.HeaderAppearance = Appearance42
        Me.groupVKM.Location = New System.Drawing.Point(8, 196)
        Me.groupVKM.Name = "groupVKM"
        Me.groupVKM.Size = New System.Drawing.Size(540, 75)
        Me.groupVKM.TabIndex = 2
        Me.groupVKM.Text = "Verkaufsmanagement"
        Me.groupVKM.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'txtUSOvkm2
        '
        Me.txtUSOvkm2.AutoSize = False
        Me.txtUSOvkm2.DisplayMember = ""
        Me.txtUSOvkm2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtUSOvkm2.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtUSOvkm2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem28.DataValue = "0"
        ValueListItem28.DisplayText = "Nein"
        ValueListItem29.DataValue = "1"
        ValueListItem29.DisplayText = "Ja"
        Me.txtUSOvkm2.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem28, ValueListItem29})
        Me.txtUSOvkm2.LimitToList = True
        Me.txtUSOvkm2.Location = New System.Drawing.Point(350, 46)
        Me.txtUSOvkm2.MaxLength = 3
        Me.txtUSOvkm2.Name = "txtUSOvkm2"
        Me.txtUSOvkm2.Size = New System.Drawing.Size(66, 20)
        Me.txtUSOvkm2.TabIndex = 1
        Me.txtUSOvkm2.ValueMember = "Ausgabe"
        '
        'UltraLabel37
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.UltraLabel37.Appearance = Appearance45
        Me.UltraLabel37.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel37.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel37.Location = New System.Drawing.Point(9, 46)
        Me.UltraLabel37.Name = "UltraLabel37"
        Me.UltraLabel37.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel37.TabIndex = 78
        Me.UltraLabel37.Text = "Dokumente zu Einheit anzeigen ?"
        '
        'txtUSOvkm1
        '
        Me.txtUSOvkm1.AutoSize = False
        Me.txtUSOvkm1.DisplayMember = ""
        Me.txtUSOvkm1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtUSOvkm1.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtUSOvkm1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem30.DataValue = "0"
        ValueListItem30.DisplayText = "Nein"
        ValueListItem31.DataValue = "1"
        ValueListItem31.DisplayText = "in Übersicht"
        ValueListItem32.DataValue = "2"
        ValueListItem32.DisplayText = "im Detailfenster"
        ValueListItem33.DataValue = "3"
        ValueListItem33.DisplayText = "Beides"
        Me.txtUSOvkm1.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem30, ValueListItem31, ValueListItem32, ValueListItem33})
        Me.txtUSOvkm1.LimitToList = True
        Me.txtUSOvkm1.Location = New System.Drawing.Point(350, 21)
        Me.txtUSOvkm1.MaxLength = 3
        Me.txtUSOvkm1.Name = "txtUSOvkm1"
        Me.txtUSOvkm1.Size = New System.Drawing.Size(130, 20)
        Me.txtUSOvkm1.TabIndex = 0
        Me.txtUSOvkm1.ValueMember = "Ausgabe"
        '
        'UltraLabel30
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.UltraLabel30.Appearance = Appearance48
        Me.UltraLabel30.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel30.Location = New System.Drawing.Point(9, 21)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel30.TabIndex = 76
        Me.UltraLabel30.Text = "Geschäftsfallübersicht zu Adresse anzeigen ?"
        '
        'groupCRM
        '
        Appearance52.BackColor = System.Drawing.Color.Transparent
        Me.groupCRM.Appearance = Appearance52
        Me.groupCRM.Controls.Add(Me.txtUSOcrm6)
        Me.groupCRM.Controls.Add(Me.UltraLabel53)
        Me.groupCRM.Controls.Add(Me.txtUSOcrm5)
        Me.groupCRM.Controls.Add(Me.UltraLabel38)
        Me.groupCRM.Controls.Add(Me.Ultralabel15)
        Me.groupCRM.Controls.Add(Me.txtUSOcrm3)
        Me.groupCRM.Controls.Add(Me.UltraLabel18)
        Me.groupCRM.Controls.Add(Me.txtUSOcrm2)
        Me.groupCRM.Controls.Add(Me.txtUSOcrm4)
        Me.groupCRM.Controls.Add(Me.UltraLabel21)
        Me.groupCRM.Controls.Add(Me.txtUSOcrm1)
        Me.groupCRM.Controls.Add(Me.UltraLabel20)
        Me.groupCRM.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.ForeColor = System.Drawing.Color.Black
        Me.groupCRM.HeaderAppearance = Appearance43
        Me.groupCRM.Location = New System.Drawing.Point(8, 16)
        Me.groupCRM.Name = "groupCRM"
        Me.groupCRM.Size = New System.Drawing.Size(540, 174)
        Me.groupCRM.TabIndex = 1
        Me.groupCRM.Text = "CRM"
        Me.groupCRM.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'txtUSOcrm6
        '
        Me.txtUSOcrm6.AutoSize = False
        Me.txtUSOcrm6.DisplayMember = ""
        Me.txtUSOcrm6.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtUSOcrm6.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtUSOcrm6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem5.DataValue = "0"
        ValueListItem5.DisplayText = "Nein"
        ValueListItem6.DataValue = "1"
        ValueListItem6.DisplayText = "ER"
        ValueListItem9.DataValue = "2"
        ValueListItem9.DisplayText = "WV"
        ValueListItem10.DataValue = "3"
        ValueListItem10.DisplayText = "ER+WV"
        Me.txtUSOcrm6.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6, ValueListItem9, ValueListItem10})
        Me.txtUSOcrm6.LimitToList = True
        Me.txtUSOcrm6.Location = New System.Drawing.Point(350, 145)
        Me.txtUSOcrm6.MaxLength = 3
        Me.txtUSOcrm6.Name = "txtUSOcrm6"
        Me.txtUSOcrm6.Size = New System.Drawing.Size(66, 20)
        Me.txtUSOcrm6.TabIndex = 5
        Me.txtUSOcrm6.ValueMember = "Ausgabe"
        '
        'UltraLabel53
        '
        Appearance57.TextVAlignAsString = "Middle"
        Me.UltraLabel53.Appearance = Appearance57
        Me.UltraLabel53.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel53.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel53.Location = New System.Drawing.Point(9, 145)
        Me.UltraLabel53.Name = "UltraLabel53"
        Me.UltraLabel53.Size = New System.Drawing.Size(332, 20)
        Me.UltraLabel53.TabIndex = 80
        Me.UltraLabel53.Text = "Email-Benachrichtigung für Wiedervorlage / ER ?"
        '
        'txtUSOcrm5
        '
        Me.txtUSOcrm5.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtUSOcrm5.ButtonsRight.Add(EditorButton3)
        Me.txtUSOcrm5.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtUSOcrm5.Location = New System.Drawing.Point(350, 121)
        Me.txtUSOcrm5.MaxLength = 25
        Me.txtUSOcrm5.Name = "txtUSOcrm5"
        Me.txtUSOcrm5.Size = New System.Drawing.Size(180, 20)
        Me.txtUSOcrm5.TabIndex = 4
        '
        'UltraLabel38
        '
        Appearance58.TextVAlignAsString = "Middle"
        Me.UltraLabel38.Appearance = Appearance58
        Me.UltraLabel38.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel38.Location = New System.Drawing.Point(9, 121)
        Me.UltraLabel38.Name = "UltraLabel38"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()

    End Sub

End Class
