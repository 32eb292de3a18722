Partial Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl


    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Info")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("alt")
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
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ADRESSE_DTL))
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.xxxKontaktart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtADsprache = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADbriefa = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtADtitelB = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Kontaktinfos = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lblADfunktion = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADfunktion = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.LblADzuskennz = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADzuskennz = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblADfadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADfadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblADemail = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADemail = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.LblADtelp = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADtelp = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtADfaxp = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADtelf = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADtelf = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtADfaxf = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADmobil1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADmobil1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtADmobil2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtADadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtADanrede = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblADtitel = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADtitel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblADznf1 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADznf1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADvnf2 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADvnf2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADsube = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADsube = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADstrasse = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADstrasse = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADstrobjekt = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADstrobjekt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADland = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADland = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtADplz = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtADort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TabPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtADzustaendig = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADzustaendig = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADxname = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADxid = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADxid = New Infragistics.Win.Misc.UltraLabel()
        Me.lblADquelle = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADquelle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TxtADbankbic = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtADbankiban = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADbemerkung = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADfinummer = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADfinummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtADuid = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.TxtADbankblz = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADbank = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADbank = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADbankkonto = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADbankkonto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADloek = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADnomail = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkADnomail = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.LblADinternet = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADinternet = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADsipnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADsipnr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Gruppe_mbr_LST_GRMadnr1 = New ValneRex.Gruppe_mbr_LST_GRMadnr()
        Me.TabPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblADledname = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADledname = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADberuf = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADberuf = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADgebdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADgebdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblADfamstand = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADfamstand = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblADstaatsb = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADstaatsb = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblADadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.LblADbankblz = New Infragistics.Win.Misc.UltraLabel()
        Me.LblADbankiban = New Infragistics.Win.Misc.UltraLabel()
        Me.LblADadtype = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADadtype = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblADfoto = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADfoto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblADaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblADaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblADerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblADeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADerda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtADeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        CType(Me.xxxKontaktart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtADsprache, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADbriefa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADtitelB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kontaktinfos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADfunktion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADzuskennz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADfadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADemail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADtelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADfaxp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADtelf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADfaxf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADmobil1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADmobil2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADanrede, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADtitel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADznf1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADvnf2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADsube, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADstrasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADstrobjekt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADland, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADplz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.txtADzustaendig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADxname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADxid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADquelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADbankbic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADbankiban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADfinummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADuid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADbankblz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADbank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADbankkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkADnomail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADinternet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADsipnr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.TxtADledname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADberuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADgebdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADfamstand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADstaatsb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.TxtADadtype, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtADfoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'xxxKontaktart
        '
        Me.xxxKontaktart.AutoSize = False
        Me.xxxKontaktart.DisplayMember = "CodeText"
        Me.xxxKontaktart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.xxxKontaktart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.xxxKontaktart.LimitToList = True
        Me.xxxKontaktart.Location = New System.Drawing.Point(294, 222)
        Me.xxxKontaktart.MaxLength = 3
        Me.xxxKontaktart.Name = "xxxKontaktart"
        Me.xxxKontaktart.Size = New System.Drawing.Size(125, 20)
        Me.xxxKontaktart.TabIndex = 39
        Me.xxxKontaktart.TabStop = False
        Me.xxxKontaktart.ValueMember = "Code"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtADsprache)
        Me.TabPage1.Controls.Add(Me.UltraLabel5)
        Me.TabPage1.Controls.Add(Me.TxtADbriefa)
        Me.TabPage1.Controls.Add(Me.TxtADtitelB)
        Me.TabPage1.Controls.Add(Me.Kontaktinfos)
        Me.TabPage1.Controls.Add(Me.lblADfunktion)
        Me.TabPage1.Controls.Add(Me.txtADfunktion)
        Me.TabPage1.Controls.Add(Me.txtSUBE)
        Me.TabPage1.Controls.Add(Me.LblADzuskennz)
        Me.TabPage1.Controls.Add(Me.TxtADzuskennz)
        Me.TabPage1.Controls.Add(Me.LblADfadnr)
        Me.TabPage1.Controls.Add(Me.TxtADfadnr)
        Me.TabPage1.Controls.Add(Me.LblADemail)
        Me.TabPage1.Controls.Add(Me.TxtADemail)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.LblADtelp)
        Me.TabPage1.Controls.Add(Me.TxtADtelp)
        Me.TabPage1.Controls.Add(Me.TxtADfaxp)
        Me.TabPage1.Controls.Add(Me.LblADtelf)
        Me.TabPage1.Controls.Add(Me.TxtADtelf)
        Me.TabPage1.Controls.Add(Me.TxtADfaxf)
        Me.TabPage1.Controls.Add(Me.LblADmobil1)
        Me.TabPage1.Controls.Add(Me.TxtADmobil1)
        Me.TabPage1.Controls.Add(Me.TxtADmobil2)
        Me.TabPage1.Controls.Add(Me.TxtADadnr)
        Me.TabPage1.Controls.Add(Me.TxtADanrede)
        Me.TabPage1.Controls.Add(Me.LblADtitel)
        Me.TabPage1.Controls.Add(Me.TxtADtitel)
        Me.TabPage1.Controls.Add(Me.LblADznf1)
        Me.TabPage1.Controls.Add(Me.TxtADznf1)
        Me.TabPage1.Controls.Add(Me.LblADvnf2)
        Me.TabPage1.Controls.Add(Me.TxtADvnf2)
        Me.TabPage1.Controls.Add(Me.LblADsube)
        Me.TabPage1.Controls.Add(Me.TxtADsube)
        Me.TabPage1.Controls.Add(Me.LblADstrasse)
        Me.TabPage1.Controls.Add(Me.TxtADstrasse)
        Me.TabPage1.Controls.Add(Me.LblADstrobjekt)
        Me.TabPage1.Controls.Add(Me.TxtADstrobjekt)
        Me.TabPage1.Controls.Add(Me.LblADland)
        Me.TabPage1.Controls.Add(Me.TxtADland)
        Me.TabPage1.Controls.Add(Me.TxtADplz)
        Me.TabPage1.Controls.Add(Me.TxtADort)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 464)
        '
        'txtADsprache
        '
        Me.txtADsprache.AutoSize = False
        Me.txtADsprache.DisplayMember = "CodeText"
        Me.txtADsprache.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtADsprache.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtADsprache.LimitToList = True
        Me.txtADsprache.Location = New System.Drawing.Point(593, 16)
        Me.txtADsprache.MaxDropDownItems = 20
        Me.txtADsprache.MaxLength = 3
        Me.txtADsprache.Name = "txtADsprache"
        Me.txtADsprache.Size = New System.Drawing.Size(45, 20)
        Me.txtADsprache.TabIndex = 1005
        Me.txtADsprache.TabStop = False
        Me.txtADsprache.ValueMember = "Code"
        '
        'UltraLabel5
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance1
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 185)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel5.TabIndex = 1004
        Me.UltraLabel5.Text = "Briefanrede"
        '
        'TxtADbriefa
        '
        Me.TxtADbriefa.AutoSize = False
        Me.TxtADbriefa.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADbriefa.Location = New System.Drawing.Point(176, 185)
        Me.TxtADbriefa.MaxLength = 100
        Me.TxtADbriefa.Name = "TxtADbriefa"
        Me.TxtADbriefa.Size = New System.Drawing.Size(390, 20)
        Me.TxtADbriefa.TabIndex = 11
        '
        'TxtADtitelB
        '
        Me.TxtADtitelB.AutoSize = False
        Me.TxtADtitelB.DisplayMember = "CodeText"
        Me.TxtADtitelB.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADtitelB.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtADtitelB.LimitToList = True
        Me.TxtADtitelB.Location = New System.Drawing.Point(267, 16)
        Me.TxtADtitelB.MaxDropDownItems = 20
        Me.TxtADtitelB.MaxLength = 3
        Me.TxtADtitelB.Name = "TxtADtitelB"
        Me.TxtADtitelB.Size = New System.Drawing.Size(147, 20)
        Me.TxtADtitelB.TabIndex = 2
        Me.TxtADtitelB.TabStop = False
        Me.TxtADtitelB.ValueMember = "Code"
        '
        'Kontaktinfos
        '
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Kontaktinfos.DisplayLayout.Appearance = Appearance2
        UltraGridBand1.ColHeadersVisible = False
        UltraGridColumn1.AutoSizeEdit = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn1.EditorComponent = Me.xxxKontaktart
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 167
        UltraGridColumn2.AutoSizeEdit = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 371
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
        Me.Kontaktinfos.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Kontaktinfos.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Kontaktinfos.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.Kontaktinfos.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Kontaktinfos.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance4
        Me.Kontaktinfos.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Kontaktinfos.DisplayLayout.GroupByBox.Hidden = True
        Appearance5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance5.BackColor2 = System.Drawing.SystemColors.Control
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Kontaktinfos.DisplayLayout.GroupByBox.PromptAppearance = Appearance5
        Me.Kontaktinfos.DisplayLayout.MaxColScrollRegions = 1
        Me.Kontaktinfos.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.Color.Black
        Me.Kontaktinfos.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.Color.Black
        Me.Kontaktinfos.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.Color.Black
        Me.Kontaktinfos.DisplayLayout.Override.AddRowAppearance = Appearance8
        Me.Kontaktinfos.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.Kontaktinfos.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Kontaktinfos.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Kontaktinfos.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Kontaktinfos.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Me.Kontaktinfos.DisplayLayout.Override.CardAreaAppearance = Appearance9
        Appearance10.BorderColor = System.Drawing.Color.Black
        Appearance10.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Kontaktinfos.DisplayLayout.Override.CellAppearance = Appearance10
        Me.Kontaktinfos.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Kontaktinfos.DisplayLayout.Override.CellPadding = 0
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Appearance11.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance11.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance11.BorderColor = System.Drawing.SystemColors.Window
        Me.Kontaktinfos.DisplayLayout.Override.GroupByRowAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.BackColor2 = System.Drawing.SystemColors.Window
        Appearance12.FontData.Name = "Verdana"
        Appearance12.TextHAlignAsString = "Left"
        Me.Kontaktinfos.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.Kontaktinfos.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Kontaktinfos.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Kontaktinfos.DisplayLayout.Override.HotTrackRowAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Black
        Appearance14.FontData.Name = "Verdana"
        Me.Kontaktinfos.DisplayLayout.Override.RowAppearance = Appearance14
        Me.Kontaktinfos.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.Highlight
        Me.Kontaktinfos.DisplayLayout.Override.SelectedCellAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.Color.Black
        Me.Kontaktinfos.DisplayLayout.Override.SelectedRowAppearance = Appearance16
        Me.Kontaktinfos.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Kontaktinfos.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Kontaktinfos.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Kontaktinfos.DisplayLayout.Override.TemplateAddRowAppearance = Appearance17
        Me.Kontaktinfos.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Kontaktinfos.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Kontaktinfos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Kontaktinfos.Location = New System.Drawing.Point(9, 403)
        Me.Kontaktinfos.Name = "Kontaktinfos"
        Me.Kontaktinfos.Size = New System.Drawing.Size(559, 57)
        Me.Kontaktinfos.TabIndex = 55
        Me.Kontaktinfos.TabStop = False
        Me.Kontaktinfos.Text = "Kontaktinfos"
        '
        'lblADfunktion
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblADfunktion.Appearance = Appearance18
        Me.lblADfunktion.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADfunktion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADfunktion.Location = New System.Drawing.Point(9, 265)
        Me.lblADfunktion.Name = "lblADfunktion"
        Me.lblADfunktion.Size = New System.Drawing.Size(160, 20)
        Me.lblADfunktion.TabIndex = 54
        Me.lblADfunktion.Text = "Funktion"
        '
        'txtADfunktion
        '
        Me.txtADfunktion.AutoSize = False
        Me.txtADfunktion.DisplayMember = "CodeText"
        Me.txtADfunktion.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtADfunktion.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtADfunktion.LimitToList = True
        Me.txtADfunktion.Location = New System.Drawing.Point(176, 265)
        Me.txtADfunktion.MaxDropDownItems = 20
        Me.txtADfunktion.MaxLength = 3
        Me.txtADfunktion.Name = "txtADfunktion"
        Me.txtADfunktion.Size = New System.Drawing.Size(371, 20)
        Me.txtADfunktion.TabIndex = 13
        Me.txtADfunktion.ValueMember = "Code"
        '
        'txtSUBE
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.txtSUBE.Appearance = Appearance19
        Me.txtSUBE.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE.Location = New System.Drawing.Point(323, 217)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(355, 20)
        Me.txtSUBE.TabIndex = 50
        Me.txtSUBE.UseMnemonic = False
        '
        'LblADzuskennz
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.LblADzuskennz.Appearance = Appearance20
        Me.LblADzuskennz.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADzuskennz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADzuskennz.Location = New System.Drawing.Point(9, 241)
        Me.LblADzuskennz.Name = "LblADzuskennz"
        Me.LblADzuskennz.Size = New System.Drawing.Size(160, 20)
        Me.LblADzuskennz.TabIndex = 51
        Me.LblADzuskennz.Text = "Zusendekennzeichen"
        '
        'TxtADzuskennz
        '
        Me.TxtADzuskennz.AutoSize = False
        Me.TxtADzuskennz.DisplayMember = "CodeText"
        Me.TxtADzuskennz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADzuskennz.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtADzuskennz.LimitToList = True
        Me.TxtADzuskennz.Location = New System.Drawing.Point(176, 241)
        Me.TxtADzuskennz.MaxDropDownItems = 20
        Me.TxtADzuskennz.MaxLength = 3
        Me.TxtADzuskennz.Name = "TxtADzuskennz"
        Me.TxtADzuskennz.Size = New System.Drawing.Size(150, 20)
        Me.TxtADzuskennz.TabIndex = 12
        Me.TxtADzuskennz.ValueMember = "Code"
        '
        'LblADfadnr
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.LblADfadnr.Appearance = Appearance21
        Me.LblADfadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADfadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADfadnr.Location = New System.Drawing.Point(9, 217)
        Me.LblADfadnr.Name = "LblADfadnr"
        Me.LblADfadnr.Size = New System.Drawing.Size(160, 20)
        Me.LblADfadnr.TabIndex = 52
        Me.LblADfadnr.Text = "Firma"
        '
        'TxtADfadnr
        '
        Me.TxtADfadnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.TxtADfadnr.ButtonsRight.Add(EditorButton1)
        Me.TxtADfadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADfadnr.Location = New System.Drawing.Point(176, 217)
        Me.TxtADfadnr.MaskInput = "nnnnnn"
        Me.TxtADfadnr.Name = "TxtADfadnr"
        Me.TxtADfadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtADfadnr.Size = New System.Drawing.Size(66, 20)
        Me.TxtADfadnr.TabIndex = 11
        Me.TxtADfadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblADemail
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.LblADemail.Appearance = Appearance22
        Me.LblADemail.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADemail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADemail.Location = New System.Drawing.Point(9, 378)
        Me.LblADemail.Name = "LblADemail"
        Me.LblADemail.Size = New System.Drawing.Size(160, 20)
        Me.LblADemail.TabIndex = 34
        Me.LblADemail.Text = "eMail Adresse"
        '
        'TxtADemail
        '
        Me.TxtADemail.AutoSize = False
        Me.TxtADemail.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADemail.Location = New System.Drawing.Point(176, 378)
        Me.TxtADemail.MaxLength = 80
        Me.TxtADemail.Name = "TxtADemail"
        Me.TxtADemail.Size = New System.Drawing.Size(371, 20)
        Me.TxtADemail.TabIndex = 20
        '
        'UltraLabel2
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance23
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 355)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 32
        Me.UltraLabel2.Text = "Telefax"
        '
        'UltraLabel1
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance24
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 309)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 31
        Me.UltraLabel1.Text = "Telefon"
        '
        'LblADtelp
        '
        Appearance25.TextHAlignAsString = "Center"
        Appearance25.TextVAlignAsString = "Middle"
        Me.LblADtelp.Appearance = Appearance25
        Me.LblADtelp.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADtelp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADtelp.Location = New System.Drawing.Point(176, 288)
        Me.LblADtelp.Name = "LblADtelp"
        Me.LblADtelp.Size = New System.Drawing.Size(160, 20)
        Me.LblADtelp.TabIndex = 29
        Me.LblADtelp.Text = "Privat"
        '
        'TxtADtelp
        '
        Me.TxtADtelp.AutoSize = False
        Me.TxtADtelp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADtelp.Location = New System.Drawing.Point(176, 309)
        Me.TxtADtelp.MaxLength = 30
        Me.TxtADtelp.Name = "TxtADtelp"
        Me.TxtADtelp.Size = New System.Drawing.Size(160, 20)
        Me.TxtADtelp.TabIndex = 14
        '
        'TxtADfaxp
        '
        Me.TxtADfaxp.AutoSize = False
        Me.TxtADfaxp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADfaxp.Location = New System.Drawing.Point(176, 355)
        Me.TxtADfaxp.MaxLength = 30
        Me.TxtADfaxp.Name = "TxtADfaxp"
        Me.TxtADfaxp.Size = New System.Drawing.Size(160, 20)
        Me.TxtADfaxp.TabIndex = 16
        '
        'LblADtelf
        '
        Appearance26.TextHAlignAsString = "Center"
        Appearance26.TextVAlignAsString = "Middle"
        Me.LblADtelf.Appearance = Appearance26
        Me.LblADtelf.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADtelf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADtelf.Location = New System.Drawing.Point(388, 288)
        Me.LblADtelf.Name = "LblADtelf"
        Me.LblADtelf.Size = New System.Drawing.Size(160, 20)
        Me.LblADtelf.TabIndex = 30
        Me.LblADtelf.Text = "Firma"
        '
        'TxtADtelf
        '
        Me.TxtADtelf.AutoSize = False
        Me.TxtADtelf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADtelf.Location = New System.Drawing.Point(388, 309)
        Me.TxtADtelf.MaxLength = 30
        Me.TxtADtelf.Name = "TxtADtelf"
        Me.TxtADtelf.Size = New System.Drawing.Size(160, 20)
        Me.TxtADtelf.TabIndex = 17
        '
        'TxtADfaxf
        '
        Me.TxtADfaxf.AutoSize = False
        Me.TxtADfaxf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADfaxf.Location = New System.Drawing.Point(388, 355)
        Me.TxtADfaxf.MaxLength = 30
        Me.TxtADfaxf.Name = "TxtADfaxf"
        Me.TxtADfaxf.Size = New System.Drawing.Size(160, 20)
        Me.TxtADfaxf.TabIndex = 19
        '
        'LblADmobil1
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.LblADmobil1.Appearance = Appearance27
        Me.LblADmobil1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADmobil1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADmobil1.Location = New System.Drawing.Point(9, 332)
        Me.LblADmobil1.Name = "LblADmobil1"
        Me.LblADmobil1.Size = New System.Drawing.Size(160, 20)
        Me.LblADmobil1.TabIndex = 27
        Me.LblADmobil1.Text = "Mobiltelefon"
        '
        'TxtADmobil1
        '
        Me.TxtADmobil1.AutoSize = False
        Me.TxtADmobil1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADmobil1.Location = New System.Drawing.Point(176, 332)
        Me.TxtADmobil1.MaxLength = 30
        Me.TxtADmobil1.Name = "TxtADmobil1"
        Me.TxtADmobil1.Size = New System.Drawing.Size(160, 20)
        Me.TxtADmobil1.TabIndex = 15
        '
        'TxtADmobil2
        '
        Me.TxtADmobil2.AutoSize = False
        Me.TxtADmobil2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADmobil2.Location = New System.Drawing.Point(388, 332)
        Me.TxtADmobil2.MaxLength = 30
        Me.TxtADmobil2.Name = "TxtADmobil2"
        Me.TxtADmobil2.Size = New System.Drawing.Size(160, 20)
        Me.TxtADmobil2.TabIndex = 18
        '
        'TxtADadnr
        '
        Appearance28.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance28.BackColor2 = System.Drawing.SystemColors.Window
        Appearance28.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance28.BorderColor = System.Drawing.Color.Transparent
        Appearance28.ForeColor = System.Drawing.Color.Black
        Appearance28.ForeColorDisabled = System.Drawing.Color.Black
        Me.TxtADadnr.Appearance = Appearance28
        Me.TxtADadnr.AutoSize = False
        Me.TxtADadnr.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.TxtADadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADadnr.Enabled = False
        Me.TxtADadnr.Location = New System.Drawing.Point(641, 16)
        Me.TxtADadnr.MaskInput = "nnnnnn"
        Me.TxtADadnr.Name = "TxtADadnr"
        Me.TxtADadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtADadnr.Size = New System.Drawing.Size(52, 20)
        Me.TxtADadnr.TabIndex = 1
        Me.TxtADadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'TxtADanrede
        '
        Me.TxtADanrede.AutoSize = False
        Me.TxtADanrede.DisplayMember = "CodeText"
        Me.TxtADanrede.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADanrede.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtADanrede.LimitToList = True
        Me.TxtADanrede.Location = New System.Drawing.Point(176, 16)
        Me.TxtADanrede.MaxDropDownItems = 20
        Me.TxtADanrede.MaxLength = 3
        Me.TxtADanrede.Name = "TxtADanrede"
        Me.TxtADanrede.Size = New System.Drawing.Size(88, 20)
        Me.TxtADanrede.TabIndex = 1
        Me.TxtADanrede.ValueMember = "Code"
        '
        'LblADtitel
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.LblADtitel.Appearance = Appearance29
        Me.LblADtitel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADtitel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADtitel.Location = New System.Drawing.Point(9, 16)
        Me.LblADtitel.Name = "LblADtitel"
        Me.LblADtitel.Size = New System.Drawing.Size(160, 20)
        Me.LblADtitel.TabIndex = 1
        Me.LblADtitel.Text = "Anrede / Titel / Sprache"
        '
        'TxtADtitel
        '
        Me.TxtADtitel.AutoSize = False
        Me.TxtADtitel.DisplayMember = "CodeText"
        Me.TxtADtitel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADtitel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtADtitel.LimitToList = True
        Me.TxtADtitel.Location = New System.Drawing.Point(418, 16)
        Me.TxtADtitel.MaxDropDownItems = 20
        Me.TxtADtitel.MaxLength = 3
        Me.TxtADtitel.Name = "TxtADtitel"
        Me.TxtADtitel.Size = New System.Drawing.Size(148, 20)
        Me.TxtADtitel.TabIndex = 2
        Me.TxtADtitel.TabStop = False
        Me.TxtADtitel.ValueMember = "Code"
        '
        'LblADznf1
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.LblADznf1.Appearance = Appearance30
        Me.LblADznf1.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADznf1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADznf1.Location = New System.Drawing.Point(9, 39)
        Me.LblADznf1.Name = "LblADznf1"
        Me.LblADznf1.Size = New System.Drawing.Size(160, 20)
        Me.LblADznf1.TabIndex = 1
        Me.LblADznf1.Text = "Zuname, Firmenname1"
        '
        'TxtADznf1
        '
        Me.TxtADznf1.AutoSize = False
        Me.TxtADznf1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADznf1.Location = New System.Drawing.Point(176, 39)
        Me.TxtADznf1.MaxLength = 50
        Me.TxtADznf1.Name = "TxtADznf1"
        Me.TxtADznf1.Size = New System.Drawing.Size(390, 20)
        Me.TxtADznf1.TabIndex = 3
        '
        'LblADvnf2
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.LblADvnf2.Appearance = Appearance31
        Me.LblADvnf2.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADvnf2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADvnf2.Location = New System.Drawing.Point(9, 62)
        Me.LblADvnf2.Name = "LblADvnf2"
        Me.LblADvnf2.Size = New System.Drawing.Size(160, 20)
        Me.LblADvnf2.TabIndex = 1
        Me.LblADvnf2.Text = "Vorname, Firmenname 2"
        '
        'TxtADvnf2
        '
        Me.TxtADvnf2.AutoSize = False
        Me.TxtADvnf2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADvnf2.Location = New System.Drawing.Point(176, 62)
        Me.TxtADvnf2.MaxLength = 50
        Me.TxtADvnf2.Name = "TxtADvnf2"
        Me.TxtADvnf2.Size = New System.Drawing.Size(390, 20)
        Me.TxtADvnf2.TabIndex = 4
        '
        'LblADsube
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.LblADsube.Appearance = Appearance32
        Me.LblADsube.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADsube.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADsube.Location = New System.Drawing.Point(9, 85)
        Me.LblADsube.Name = "LblADsube"
        Me.LblADsube.Size = New System.Drawing.Size(160, 20)
        Me.LblADsube.TabIndex = 1
        Me.LblADsube.Text = "Suchbegriff"
        '
        'TxtADsube
        '
        Me.TxtADsube.AutoSize = False
        Me.TxtADsube.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADsube.Location = New System.Drawing.Point(176, 85)
        Me.TxtADsube.MaxLength = 50
        Me.TxtADsube.Name = "TxtADsube"
        Me.TxtADsube.Size = New System.Drawing.Size(390, 20)
        Me.TxtADsube.TabIndex = 5
        '
        'LblADstrasse
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.LblADstrasse.Appearance = Appearance33
        Me.LblADstrasse.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADstrasse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADstrasse.Location = New System.Drawing.Point(9, 108)
        Me.LblADstrasse.Name = "LblADstrasse"
        Me.LblADstrasse.Size = New System.Drawing.Size(160, 20)
        Me.LblADstrasse.TabIndex = 1
        Me.LblADstrasse.Text = "Anschrift 1, Strasse"
        '
        'TxtADstrasse
        '
        Me.TxtADstrasse.AutoSize = False
        Me.TxtADstrasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADstrasse.Location = New System.Drawing.Point(176, 108)
        Me.TxtADstrasse.MaxLength = 50
        Me.TxtADstrasse.Name = "TxtADstrasse"
        Me.TxtADstrasse.Size = New System.Drawing.Size(390, 20)
        Me.TxtADstrasse.TabIndex = 6
        '
        'LblADstrobjekt
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.LblADstrobjekt.Appearance = Appearance34
        Me.LblADstrobjekt.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADstrobjekt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADstrobjekt.Location = New System.Drawing.Point(9, 131)
        Me.LblADstrobjekt.Name = "LblADstrobjekt"
        Me.LblADstrobjekt.Size = New System.Drawing.Size(160, 20)
        Me.LblADstrobjekt.TabIndex = 1
        Me.LblADstrobjekt.Text = "Anschrift 2, Objekt"
        '
        'TxtADstrobjekt
        '
        Me.TxtADstrobjekt.AutoSize = False
        Me.TxtADstrobjekt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADstrobjekt.Location = New System.Drawing.Point(176, 131)
        Me.TxtADstrobjekt.MaxLength = 50
        Me.TxtADstrobjekt.Name = "TxtADstrobjekt"
        Me.TxtADstrobjekt.Size = New System.Drawing.Size(390, 20)
        Me.TxtADstrobjekt.TabIndex = 7
        '
        'LblADland
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.LblADland.Appearance = Appearance35
        Me.LblADland.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADland.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADland.Location = New System.Drawing.Point(9, 154)
        Me.LblADland.Name = "LblADland"
        Me.LblADland.Size = New System.Drawing.Size(160, 20)
        Me.LblADland.TabIndex = 1
        Me.LblADland.Text = "Land / Plz / Ort"
        '
        'TxtADland
        '
        Me.TxtADland.AutoSize = False
        Me.TxtADland.DisplayMember = "CodeText"
        Me.TxtADland.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADland.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtADland.LimitToList = True
        Me.TxtADland.Location = New System.Drawing.Point(176, 154)
        Me.TxtADland.MaxDropDownItems = 20
        Me.TxtADland.MaxLength = 3
        Me.TxtADland.Name = "TxtADland"
        Me.TxtADland.Size = New System.Drawing.Size(60, 20)
        Me.TxtADland.TabIndex = 8
        Me.TxtADland.ValueMember = "Code"
        '
        'TxtADplz
        '
        Me.TxtADplz.AutoSize = False
        Me.TxtADplz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADplz.Location = New System.Drawing.Point(239, 154)
        Me.TxtADplz.MaxLength = 10
        Me.TxtADplz.Name = "TxtADplz"
        Me.TxtADplz.Size = New System.Drawing.Size(81, 20)
        Me.TxtADplz.TabIndex = 9
        '
        'TxtADort
        '
        Me.TxtADort.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.TxtADort.ButtonsRight.Add(EditorButton2)
        Me.TxtADort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADort.Location = New System.Drawing.Point(323, 154)
        Me.TxtADort.MaxLength = 40
        Me.TxtADort.Name = "TxtADort"
        Me.TxtADort.Size = New System.Drawing.Size(243, 20)
        Me.TxtADort.TabIndex = 10
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtADzustaendig)
        Me.TabPage2.Controls.Add(Me.lblADzustaendig)
        Me.TabPage2.Controls.Add(Me.txtADxname)
        Me.TabPage2.Controls.Add(Me.txtADxid)
        Me.TabPage2.Controls.Add(Me.lblADxid)
        Me.TabPage2.Controls.Add(Me.lblADquelle)
        Me.TabPage2.Controls.Add(Me.txtADquelle)
        Me.TabPage2.Controls.Add(Me.TxtADbankbic)
        Me.TabPage2.Controls.Add(Me.TxtADbankiban)
        Me.TabPage2.Controls.Add(Me.LblADbemerkung)
        Me.TabPage2.Controls.Add(Me.TxtADbemerkung)
        Me.TabPage2.Controls.Add(Me.LblADfinummer)
        Me.TabPage2.Controls.Add(Me.TxtADfinummer)
        Me.TabPage2.Controls.Add(Me.TxtADuid)
        Me.TabPage2.Controls.Add(Me.TxtADbankblz)
        Me.TabPage2.Controls.Add(Me.LblADbank)
        Me.TabPage2.Controls.Add(Me.TxtADbank)
        Me.TabPage2.Controls.Add(Me.LblADbankkonto)
        Me.TabPage2.Controls.Add(Me.TxtADbankkonto)
        Me.TabPage2.Controls.Add(Me.LblADloek)
        Me.TabPage2.Controls.Add(Me.TxtADloek)
        Me.TabPage2.Controls.Add(Me.LblADnomail)
        Me.TabPage2.Controls.Add(Me.ChkADnomail)
        Me.TabPage2.Controls.Add(Me.LblADinternet)
        Me.TabPage2.Controls.Add(Me.TxtADinternet)
        Me.TabPage2.Controls.Add(Me.LblADsipnr)
        Me.TabPage2.Controls.Add(Me.TxtADsipnr)
        Me.TabPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(713, 464)
        '
        'txtADzustaendig
        '
        Me.txtADzustaendig.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtADzustaendig.ButtonsRight.Add(EditorButton3)
        Me.txtADzustaendig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtADzustaendig.Location = New System.Drawing.Point(176, 44)
        Me.txtADzustaendig.MaxLength = 25
        Me.txtADzustaendig.Name = "txtADzustaendig"
        Me.txtADzustaendig.Size = New System.Drawing.Size(210, 20)
        Me.txtADzustaendig.TabIndex = 2
        '
        'lblADzustaendig
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblADzustaendig.Appearance = Appearance36
        Me.lblADzustaendig.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADzustaendig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADzustaendig.Location = New System.Drawing.Point(9, 44)
        Me.lblADzustaendig.Name = "lblADzustaendig"
        Me.lblADzustaendig.Size = New System.Drawing.Size(160, 20)
        Me.lblADzustaendig.TabIndex = 63
        Me.lblADzustaendig.Text = "Zuständig"
        '
        'txtADxname
        '
        Me.txtADxname.AutoSize = False
        Me.txtADxname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtADxname.Location = New System.Drawing.Point(176, 339)
        Me.txtADxname.MaxLength = 50
        Me.txtADxname.Name = "txtADxname"
        Me.txtADxname.Size = New System.Drawing.Size(248, 20)
        Me.txtADxname.TabIndex = 13
        Me.txtADxname.Visible = False
        '
        'txtADxid
        '
        Me.txtADxid.AutoSize = False
        Me.txtADxid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtADxid.Location = New System.Drawing.Point(428, 339)
        Me.txtADxid.MaxLength = 100
        Me.txtADxid.Name = "txtADxid"
        Me.txtADxid.Size = New System.Drawing.Size(248, 20)
        Me.txtADxid.TabIndex = 14
        Me.txtADxid.Visible = False
        '
        'lblADxid
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblADxid.Appearance = Appearance37
        Me.lblADxid.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADxid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADxid.Location = New System.Drawing.Point(9, 339)
        Me.lblADxid.Name = "lblADxid"
        Me.lblADxid.Size = New System.Drawing.Size(160, 20)
        Me.lblADxid.TabIndex = 60
        Me.lblADxid.Text = "Outlookname / ExchangeId"
        Me.lblADxid.Visible = False
        '
        'lblADquelle
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblADquelle.Appearance = Appearance38
        Me.lblADquelle.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADquelle.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADquelle.Location = New System.Drawing.Point(9, 16)
        Me.lblADquelle.Name = "lblADquelle"
        Me.lblADquelle.Size = New System.Drawing.Size(160, 20)
        Me.lblADquelle.TabIndex = 59
        Me.lblADquelle.Text = "Adressherkunft"
        '
        'txtADquelle
        '
        Me.txtADquelle.AutoSize = False
        Me.txtADquelle.DisplayMember = "CodeText"
        Me.txtADquelle.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtADquelle.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtADquelle.LimitToList = True
        Me.txtADquelle.Location = New System.Drawing.Point(176, 16)
        Me.txtADquelle.MaxDropDownItems = 20
        Me.txtADquelle.MaxLength = 3
        Me.txtADquelle.Name = "txtADquelle"
        Me.txtADquelle.Size = New System.Drawing.Size(335, 20)
        Me.txtADquelle.TabIndex = 1
        Me.txtADquelle.ValueMember = "Code"
        '
        'TxtADbankbic
        '
        Me.TxtADbankbic.AutoSize = False
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.TxtADbankbic.ButtonsRight.Add(EditorButton4)
        Me.TxtADbankbic.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADbankbic.Location = New System.Drawing.Point(176, 156)
        Me.TxtADbankbic.MaxLength = 11
        Me.TxtADbankbic.Name = "TxtADbankbic"
        Me.TxtADbankbic.Size = New System.Drawing.Size(110, 20)
        Me.TxtADbankbic.TabIndex = 6
        '
        'TxtADbankiban
        '
        Me.TxtADbankiban.AutoSize = False
        Me.TxtADbankiban.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADbankiban.Location = New System.Drawing.Point(301, 156)
        Me.TxtADbankiban.MaxLength = 34
        Me.TxtADbankiban.Name = "TxtADbankiban"
        Me.TxtADbankiban.Size = New System.Drawing.Size(210, 20)
        Me.TxtADbankiban.TabIndex = 7
        '
        'LblADbemerkung
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.LblADbemerkung.Appearance = Appearance39
        Me.LblADbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADbemerkung.Location = New System.Drawing.Point(9, 222)
        Me.LblADbemerkung.Name = "LblADbemerkung"
        Me.LblADbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.LblADbemerkung.TabIndex = 55
        Me.LblADbemerkung.Text = "Bemerkungen"
        '
        'TxtADbemerkung
        '
        Me.TxtADbemerkung.AutoSize = False
        Me.TxtADbemerkung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADbemerkung.Location = New System.Drawing.Point(176, 222)
        Me.TxtADbemerkung.Multiline = True
        Me.TxtADbemerkung.Name = "TxtADbemerkung"
        Me.TxtADbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtADbemerkung.ShowOverflowIndicator = True
        Me.TxtADbemerkung.Size = New System.Drawing.Size(500, 80)
        Me.TxtADbemerkung.TabIndex = 12
        '
        'LblADfinummer
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.LblADfinummer.Appearance = Appearance40
        Me.LblADfinummer.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADfinummer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADfinummer.Location = New System.Drawing.Point(9, 184)
        Me.LblADfinummer.Name = "LblADfinummer"
        Me.LblADfinummer.Size = New System.Drawing.Size(160, 20)
        Me.LblADfinummer.TabIndex = 52
        Me.LblADfinummer.Text = "Firmenbuch-Nr / UID-Nr."
        '
        'TxtADfinummer
        '
        Me.TxtADfinummer.AutoSize = False
        Me.TxtADfinummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADfinummer.Location = New System.Drawing.Point(176, 184)
        Me.TxtADfinummer.MaxLength = 10
        Me.TxtADfinummer.Name = "TxtADfinummer"
        Me.TxtADfinummer.Size = New System.Drawing.Size(110, 20)
        Me.TxtADfinummer.TabIndex = 10
        '
        'TxtADuid
        '
        Me.TxtADuid.AutoSize = False
        Me.TxtADuid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADuid.Location = New System.Drawing.Point(301, 184)
        Me.TxtADuid.MaxLength = 20
        Me.TxtADuid.Name = "TxtADuid"
        Me.TxtADuid.Size = New System.Drawing.Size(210, 20)
        Me.TxtADuid.TabIndex = 11
        '
        'TxtADbankblz
        '
        Me.TxtADbankblz.AutoSize = False
        EditorButton5.Text = ".."
        EditorButton5.Width = 14
        Me.TxtADbankblz.ButtonsRight.Add(EditorButton5)
        Me.TxtADbankblz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADbankblz.Location = New System.Drawing.Point(600, 151)
        Me.TxtADbankblz.MaxLength = 10
        Me.TxtADbankblz.Name = "TxtADbankblz"
        Me.TxtADbankblz.Size = New System.Drawing.Size(110, 20)
        Me.TxtADbankblz.TabIndex = 6
        Me.TxtADbankblz.Visible = False
        '
        'LblADbank
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.LblADbank.Appearance = Appearance41
        Me.LblADbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADbank.Location = New System.Drawing.Point(9, 128)
        Me.LblADbank.Name = "LblADbank"
        Me.LblADbank.Size = New System.Drawing.Size(160, 20)
        Me.LblADbank.TabIndex = 47
        Me.LblADbank.Text = "Bankverbindung"
        '
        'TxtADbank
        '
        Me.TxtADbank.AutoSize = False
        EditorButton6.Text = ".."
        EditorButton6.Width = 14
        Me.TxtADbank.ButtonsRight.Add(EditorButton6)
        Me.TxtADbank.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADbank.Location = New System.Drawing.Point(176, 128)
        Me.TxtADbank.MaxLength = 50
        Me.TxtADbank.Name = "TxtADbank"
        Me.TxtADbank.Size = New System.Drawing.Size(335, 20)
        Me.TxtADbank.TabIndex = 5
        '
        'LblADbankkonto
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.LblADbankkonto.Appearance = Appearance42
        Me.LblADbankkonto.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADbankkonto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADbankkonto.Location = New System.Drawing.Point(9, 156)
        Me.LblADbankkonto.Name = "LblADbankkonto"
        Me.LblADbankkonto.Size = New System.Drawing.Size(160, 20)
        Me.LblADbankkonto.TabIndex = 48
        Me.LblADbankkonto.Text = "Konto BIC / IBAN"
        '
        'TxtADbankkonto
        '
        Me.TxtADbankkonto.AutoSize = False
        Me.TxtADbankkonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADbankkonto.Location = New System.Drawing.Point(600, 203)
        Me.TxtADbankkonto.MaxLength = 20
        Me.TxtADbankkonto.Name = "TxtADbankkonto"
        Me.TxtADbankkonto.Size = New System.Drawing.Size(110, 20)
        Me.TxtADbankkonto.TabIndex = 8
        Me.TxtADbankkonto.Visible = False
        '
        'LblADloek
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.LblADloek.Appearance = Appearance43
        Me.LblADloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADloek.Location = New System.Drawing.Point(9, 368)
        Me.LblADloek.Name = "LblADloek"
        Me.LblADloek.Size = New System.Drawing.Size(160, 20)
        Me.LblADloek.TabIndex = 41
        Me.LblADloek.Text = "Löschkennzeichen (*)"
        '
        'TxtADloek
        '
        Me.TxtADloek.AutoSize = False
        Me.TxtADloek.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.TxtADloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADloek.Location = New System.Drawing.Point(176, 368)
        Me.TxtADloek.MaxLength = 1
        Me.TxtADloek.Name = "TxtADloek"
        Me.TxtADloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtADloek.TabIndex = 15
        '
        'LblADnomail
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.LblADnomail.Appearance = Appearance44
        Me.LblADnomail.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADnomail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADnomail.Location = New System.Drawing.Point(9, 72)
        Me.LblADnomail.Name = "LblADnomail"
        Me.LblADnomail.Size = New System.Drawing.Size(160, 20)
        Me.LblADnomail.TabIndex = 35
        Me.LblADnomail.Text = "NoMail-Kennzeichen"
        '
        'ChkADnomail
        '
        Me.ChkADnomail.BackColor = System.Drawing.Color.Transparent
        Me.ChkADnomail.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkADnomail.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.ChkADnomail.Location = New System.Drawing.Point(176, 72)
        Me.ChkADnomail.Name = "ChkADnomail"
        Me.ChkADnomail.Size = New System.Drawing.Size(29, 20)
        Me.ChkADnomail.TabIndex = 3
        Me.ChkADnomail.TabStop = False
        '
        'LblADinternet
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.LblADinternet.Appearance = Appearance45
        Me.LblADinternet.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADinternet.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADinternet.Location = New System.Drawing.Point(9, 100)
        Me.LblADinternet.Name = "LblADinternet"
        Me.LblADinternet.Size = New System.Drawing.Size(160, 20)
        Me.LblADinternet.TabIndex = 16
        Me.LblADinternet.Text = "Homepage"
        '
        'TxtADinternet
        '
        Me.TxtADinternet.AutoSize = False
        Me.TxtADinternet.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADinternet.Location = New System.Drawing.Point(176, 100)
        Me.TxtADinternet.MaxLength = 150
        Me.TxtADinternet.Name = "TxtADinternet"
        Me.TxtADinternet.Size = New System.Drawing.Size(335, 20)
        Me.TxtADinternet.TabIndex = 4
        '
        'LblADsipnr
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.LblADsipnr.Appearance = Appearance46
        Me.LblADsipnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADsipnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADsipnr.Location = New System.Drawing.Point(536, 185)
        Me.LblADsipnr.Name = "LblADsipnr"
        Me.LblADsipnr.Size = New System.Drawing.Size(160, 20)
        Me.LblADsipnr.TabIndex = 3
        Me.LblADsipnr.Text = "SIP-Nummer (VoIP)"
        Me.LblADsipnr.Visible = False
        '
        'TxtADsipnr
        '
        Me.TxtADsipnr.AutoSize = False
        Me.TxtADsipnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADsipnr.Location = New System.Drawing.Point(668, 177)
        Me.TxtADsipnr.MaxLength = 30
        Me.TxtADsipnr.Name = "TxtADsipnr"
        Me.TxtADsipnr.Size = New System.Drawing.Size(160, 20)
        Me.TxtADsipnr.TabIndex = 3
        Me.TxtADsipnr.Visible = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 464)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Gruppe_mbr_LST_GRMadnr1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 464)
        '
        'Gruppe_mbr_LST_GRMadnr1
        '
        Me.Gruppe_mbr_LST_GRMadnr1.AutoScroll = True
        Me.Gruppe_mbr_LST_GRMadnr1.BackColor = System.Drawing.Color.White
        Me.Gruppe_mbr_LST_GRMadnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gruppe_mbr_LST_GRMadnr1.Location = New System.Drawing.Point(9, 16)
        Me.Gruppe_mbr_LST_GRMadnr1.Name = "Gruppe_mbr_LST_GRMadnr1"
        Me.Gruppe_mbr_LST_GRMadnr1.Size = New System.Drawing.Size(703, 385)
        Me.Gruppe_mbr_LST_GRMadnr1.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.LblADledname)
        Me.TabPage4.Controls.Add(Me.TxtADledname)
        Me.TabPage4.Controls.Add(Me.LblADberuf)
        Me.TabPage4.Controls.Add(Me.TxtADberuf)
        Me.TabPage4.Controls.Add(Me.LblADgebdatum)
        Me.TabPage4.Controls.Add(Me.TxtADgebdatum)
        Me.TabPage4.Controls.Add(Me.LblADfamstand)
        Me.TabPage4.Controls.Add(Me.TxtADfamstand)
        Me.TabPage4.Controls.Add(Me.LblADstaatsb)
        Me.TabPage4.Controls.Add(Me.TxtADstaatsb)
        Me.TabPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(713, 464)
        '
        'LblADledname
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.LblADledname.Appearance = Appearance47
        Me.LblADledname.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADledname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADledname.Location = New System.Drawing.Point(9, 16)
        Me.LblADledname.Name = "LblADledname"
        Me.LblADledname.Size = New System.Drawing.Size(160, 20)
        Me.LblADledname.TabIndex = 10
        Me.LblADledname.Text = "Mädchenname"
        '
        'TxtADledname
        '
        Me.TxtADledname.AutoSize = False
        Me.TxtADledname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADledname.Location = New System.Drawing.Point(176, 16)
        Me.TxtADledname.MaxLength = 50
        Me.TxtADledname.Name = "TxtADledname"
        Me.TxtADledname.Size = New System.Drawing.Size(260, 20)
        Me.TxtADledname.TabIndex = 1
        '
        'LblADberuf
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.LblADberuf.Appearance = Appearance48
        Me.LblADberuf.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADberuf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADberuf.Location = New System.Drawing.Point(9, 44)
        Me.LblADberuf.Name = "LblADberuf"
        Me.LblADberuf.Size = New System.Drawing.Size(160, 20)
        Me.LblADberuf.TabIndex = 8
        Me.LblADberuf.Text = "Beruf"
        '
        'TxtADberuf
        '
        Me.TxtADberuf.AutoSize = False
        Me.TxtADberuf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADberuf.Location = New System.Drawing.Point(176, 44)
        Me.TxtADberuf.MaxLength = 50
        Me.TxtADberuf.Name = "TxtADberuf"
        Me.TxtADberuf.Size = New System.Drawing.Size(260, 20)
        Me.TxtADberuf.TabIndex = 2
        '
        'LblADgebdatum
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.LblADgebdatum.Appearance = Appearance49
        Me.LblADgebdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADgebdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADgebdatum.Location = New System.Drawing.Point(9, 72)
        Me.LblADgebdatum.Name = "LblADgebdatum"
        Me.LblADgebdatum.Size = New System.Drawing.Size(160, 20)
        Me.LblADgebdatum.TabIndex = 5
        Me.LblADgebdatum.Text = "Geburtsdatum"
        '
        'TxtADgebdatum
        '
        Me.TxtADgebdatum.AutoSize = False
        Me.TxtADgebdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADgebdatum.Location = New System.Drawing.Point(176, 72)
        Me.TxtADgebdatum.MaskInput = "{date}"
        Me.TxtADgebdatum.Name = "TxtADgebdatum"
        Me.TxtADgebdatum.Size = New System.Drawing.Size(95, 20)
        Me.TxtADgebdatum.TabIndex = 3
        Me.TxtADgebdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtADgebdatum.Value = Nothing
        '
        'LblADfamstand
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.LblADfamstand.Appearance = Appearance50
        Me.LblADfamstand.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADfamstand.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADfamstand.Location = New System.Drawing.Point(9, 100)
        Me.LblADfamstand.Name = "LblADfamstand"
        Me.LblADfamstand.Size = New System.Drawing.Size(160, 20)
        Me.LblADfamstand.TabIndex = 7
        Me.LblADfamstand.Text = "Familienstand"
        '
        'TxtADfamstand
        '
        Me.TxtADfamstand.AutoSize = False
        Me.TxtADfamstand.DisplayMember = "CodeText"
        Me.TxtADfamstand.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADfamstand.Location = New System.Drawing.Point(176, 100)
        Me.TxtADfamstand.MaxLength = 3
        Me.TxtADfamstand.Name = "TxtADfamstand"
        Me.TxtADfamstand.Size = New System.Drawing.Size(150, 20)
        Me.TxtADfamstand.TabIndex = 4
        Me.TxtADfamstand.ValueMember = "Code"
        '
        'LblADstaatsb
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.LblADstaatsb.Appearance = Appearance51
        Me.LblADstaatsb.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADstaatsb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADstaatsb.Location = New System.Drawing.Point(9, 128)
        Me.LblADstaatsb.Name = "LblADstaatsb"
        Me.LblADstaatsb.Size = New System.Drawing.Size(160, 20)
        Me.LblADstaatsb.TabIndex = 3
        Me.LblADstaatsb.Text = "Staatsbürgerschaft"
        '
        'TxtADstaatsb
        '
        Me.TxtADstaatsb.AutoSize = False
        Me.TxtADstaatsb.DisplayMember = "CodeText"
        Me.TxtADstaatsb.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADstaatsb.Location = New System.Drawing.Point(176, 128)
        Me.TxtADstaatsb.MaxLength = 3
        Me.TxtADstaatsb.Name = "TxtADstaatsb"
        Me.TxtADstaatsb.Size = New System.Drawing.Size(150, 20)
        Me.TxtADstaatsb.TabIndex = 5
        Me.TxtADstaatsb.ValueMember = "Code"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.xxxKontaktart)
        Me.UltraTabPageControl3.Controls.Add(Me.LblADadnr)
        Me.UltraTabPageControl3.Controls.Add(Me.LblADbankblz)
        Me.UltraTabPageControl3.Controls.Add(Me.LblADbankiban)
        Me.UltraTabPageControl3.Controls.Add(Me.LblADadtype)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtADadtype)
        Me.UltraTabPageControl3.Controls.Add(Me.LblADfoto)
        Me.UltraTabPageControl3.Controls.Add(Me.TxtADfoto)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(713, 464)
        '
        'LblADadnr
        '
        Appearance52.TextVAlignAsString = "Middle"
        Me.LblADadnr.Appearance = Appearance52
        Me.LblADadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADadnr.Location = New System.Drawing.Point(334, 85)
        Me.LblADadnr.Name = "LblADadnr"
        Me.LblADadnr.Size = New System.Drawing.Size(160, 20)
        Me.LblADadnr.TabIndex = 37
        Me.LblADadnr.Text = "Adressnummer"
        '
        'LblADbankblz
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.LblADbankblz.Appearance = Appearance53
        Me.LblADbankblz.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADbankblz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADbankblz.Location = New System.Drawing.Point(372, 357)
        Me.LblADbankblz.Name = "LblADbankblz"
        Me.LblADbankblz.Size = New System.Drawing.Size(160, 20)
        Me.LblADbankblz.TabIndex = 34
        Me.LblADbankblz.Text = "Bankleitzahl"
        '
        'LblADbankiban
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.LblADbankiban.Appearance = Appearance54
        Me.LblADbankiban.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADbankiban.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADbankiban.Location = New System.Drawing.Point(366, 327)
        Me.LblADbankiban.Name = "LblADbankiban"
        Me.LblADbankiban.Size = New System.Drawing.Size(160, 20)
        Me.LblADbankiban.TabIndex = 33
        Me.LblADbankiban.Text = "IBAN-Nummer"
        '
        'LblADadtype
        '
        Appearance55.TextVAlignAsString = "Middle"
        Me.LblADadtype.Appearance = Appearance55
        Me.LblADadtype.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADadtype.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADadtype.Location = New System.Drawing.Point(18, 54)
        Me.LblADadtype.Name = "LblADadtype"
        Me.LblADadtype.Size = New System.Drawing.Size(160, 20)
        Me.LblADadtype.TabIndex = 22
        Me.LblADadtype.Text = "Adressart"
        Me.LblADadtype.Visible = False
        '
        'TxtADadtype
        '
        Me.TxtADadtype.AutoSize = False
        Me.TxtADadtype.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADadtype.Location = New System.Drawing.Point(185, 54)
        Me.TxtADadtype.MaxLength = 1
        Me.TxtADadtype.Name = "TxtADadtype"
        Me.TxtADadtype.Size = New System.Drawing.Size(18, 20)
        Me.TxtADadtype.TabIndex = 21
        Me.TxtADadtype.Visible = False
        '
        'LblADfoto
        '
        Appearance56.TextVAlignAsString = "Middle"
        Me.LblADfoto.Appearance = Appearance56
        Me.LblADfoto.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADfoto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADfoto.Location = New System.Drawing.Point(17, 22)
        Me.LblADfoto.Name = "LblADfoto"
        Me.LblADfoto.Size = New System.Drawing.Size(160, 20)
        Me.LblADfoto.TabIndex = 23
        Me.LblADfoto.Text = "Adresse-Fotofeld"
        Me.LblADfoto.Visible = False
        '
        'TxtADfoto
        '
        Me.TxtADfoto.AutoSize = False
        Me.TxtADfoto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtADfoto.Location = New System.Drawing.Point(202, 22)
        Me.TxtADfoto.MaskInput = "nnnnnn"
        Me.TxtADfoto.Name = "TxtADfoto"
        Me.TxtADfoto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtADfoto.Size = New System.Drawing.Size(52, 20)
        Me.TxtADfoto.TabIndex = 20
        Me.TxtADfoto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtADfoto.Visible = False
        '
        'lblADaeda
        '
        Me.lblADaeda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance57.ForeColor = System.Drawing.Color.Gray
        Appearance57.TextVAlignAsString = "Middle"
        Me.lblADaeda.Appearance = Appearance57
        Me.lblADaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADaeda.Location = New System.Drawing.Point(239, 576)
        Me.lblADaeda.Name = "lblADaeda"
        Me.lblADaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblADaeda.TabIndex = 131
        Me.lblADaeda.Text = "am"
        '
        'LblADaeuser
        '
        Me.LblADaeuser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance58.ForeColor = System.Drawing.Color.Gray
        Appearance58.TextVAlignAsString = "Middle"
        Me.LblADaeuser.Appearance = Appearance58
        Me.LblADaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADaeuser.Location = New System.Drawing.Point(21, 576)
        Me.LblADaeuser.Name = "LblADaeuser"
        Me.LblADaeuser.Size = New System.Drawing.Size(72, 16)
        Me.LblADaeuser.TabIndex = 130
        Me.LblADaeuser.Text = "geändert von"
        '
        'LblADerda
        '
        Me.LblADerda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance59.ForeColor = System.Drawing.Color.Gray
        Appearance59.TextVAlignAsString = "Middle"
        Me.LblADerda.Appearance = Appearance59
        Me.LblADerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADerda.Location = New System.Drawing.Point(239, 562)
        Me.LblADerda.Name = "LblADerda"
        Me.LblADerda.Size = New System.Drawing.Size(24, 16)
        Me.LblADerda.TabIndex = 128
        Me.LblADerda.Text = "am"
        '
        'LblADeruser
        '
        Me.LblADeruser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance60.ForeColor = System.Drawing.Color.Gray
        Appearance60.TextVAlignAsString = "Middle"
        Me.LblADeruser.Appearance = Appearance60
        Me.LblADeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblADeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblADeruser.Location = New System.Drawing.Point(21, 562)
        Me.LblADeruser.Name = "LblADeruser"
        Me.LblADeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblADeruser.TabIndex = 1000
        Me.LblADeruser.Text = "erstellt von"
        '
        'TxtADaeda
        '
        Me.TxtADaeda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance61.ForeColor = System.Drawing.Color.Gray
        Appearance61.TextVAlignAsString = "Middle"
        Me.TxtADaeda.Appearance = Appearance61
        Me.TxtADaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtADaeda.Location = New System.Drawing.Point(267, 576)
        Me.TxtADaeda.Name = "TxtADaeda"
        Me.TxtADaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtADaeda.TabIndex = 133
        Me.TxtADaeda.Text = "01.01.2006 08:30:54"
        '
        'TxtADaeuser
        '
        Me.TxtADaeuser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance62.ForeColor = System.Drawing.Color.Gray
        Appearance62.TextVAlignAsString = "Middle"
        Me.TxtADaeuser.Appearance = Appearance62
        Me.TxtADaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtADaeuser.Location = New System.Drawing.Point(101, 576)
        Me.TxtADaeuser.Name = "TxtADaeuser"
        Me.TxtADaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtADaeuser.TabIndex = 132
        Me.TxtADaeuser.Text = "Benutzer"
        '
        'TxtADerda
        '
        Me.TxtADerda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance63.ForeColor = System.Drawing.Color.Gray
        Appearance63.TextVAlignAsString = "Middle"
        Me.TxtADerda.Appearance = Appearance63
        Me.TxtADerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtADerda.Location = New System.Drawing.Point(267, 562)
        Me.TxtADerda.Name = "TxtADerda"
        Me.TxtADerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtADerda.TabIndex = 129
        Me.TxtADerda.Text = "01.01.2006 08:30:54"
        '
        'TxtADeruser
        '
        Me.TxtADeruser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance64.ForeColor = System.Drawing.Color.Gray
        Appearance64.TextVAlignAsString = "Middle"
        Me.TxtADeruser.Appearance = Appearance64
        Me.TxtADeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtADeruser.Location = New System.Drawing.Point(101, 562)
        Me.TxtADeruser.Name = "TxtADeruser"
        Me.TxtADeruser.Size = New System.Drawing.Size(128, 16)
        Me.TxtADeruser.TabIndex = 128
        Me.TxtADeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance65.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance65.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance65
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(735, 64)
        Me.grpHeader.TabIndex = 113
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
        Appearance66.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance66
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
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance67.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance67.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance67
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 594)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance68.Image = CType(resources.GetObject("Appearance68.Image"), Object)
        Me.cmdExit.Appearance = Appearance68
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 0
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance69.Image = CType(resources.GetObject("Appearance69.Image"), Object)
        Me.cmdOK.Appearance = Appearance69
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance70.BackColor = System.Drawing.SystemColors.Window
        Appearance70.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance70.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance70.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance70
        Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance71.BackColor = System.Drawing.SystemColors.Window
        Appearance71.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance71.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance71.BorderColor = System.Drawing.Color.Transparent
        Appearance71.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance71
        Appearance72.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance72.BackColor2 = System.Drawing.SystemColors.Window
        Appearance72.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance72.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance72.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance72
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance73.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance73
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 485)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.TabControl.TabIndex = 1
        UltraTab6.TabPage = Me.TabPage1
        UltraTab6.Text = "Adresse"
        UltraTab7.TabPage = Me.TabPage2
        UltraTab7.Text = "Zusatzinformationen"
        UltraTab8.Key = "Kontaktpersonen"
        UltraTab8.TabPage = Me.UltraTabPageControl1
        UltraTab8.Text = "Kontaktpersonen"
        UltraTab8.Visible = False
        UltraTab9.TabPage = Me.UltraTabPageControl2
        UltraTab9.Text = "Gruppen"
        UltraTab10.TabPage = Me.TabPage4
        UltraTab10.Text = "Vertragsinformationen"
        UltraTab10.Visible = False
        UltraTab11.Key = "unsichtbar"
        UltraTab11.TabPage = Me.UltraTabPageControl3
        UltraTab11.Text = "unsichtbar"
        UltraTab11.Visible = False
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab7, UltraTab8, UltraTab9, UltraTab10, UltraTab11})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 464)
        '
        'ADRESSE_DTL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblADaeda)
        Me.Controls.Add(Me.TxtADaeda)
        Me.Controls.Add(Me.LblADaeuser)
        Me.Controls.Add(Me.TxtADaeuser)
        Me.Controls.Add(Me.LblADerda)
        Me.Controls.Add(Me.TxtADerda)
        Me.Controls.Add(Me.LblADeruser)
        Me.Controls.Add(Me.TxtADeruser)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Name = "ADRESSE_DTL"
        Me.Size = New System.Drawing.Size(735, 634)
        CType(Me.xxxKontaktart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtADsprache, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADbriefa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADtitelB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kontaktinfos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADfunktion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADzuskennz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADfadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADemail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADtelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADfaxp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADtelf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADfaxf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADmobil1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADmobil2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADanrede, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADtitel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADznf1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADvnf2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADsube, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADstrasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADstrobjekt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADland, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADplz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.txtADzustaendig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADxname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADxid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADquelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADbankbic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADbankiban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADfinummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADuid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADbankblz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADbank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADbankkonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkADnomail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADinternet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADsipnr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        CType(Me.TxtADledname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADberuf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADgebdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADfamstand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADstaatsb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.TxtADadtype, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtADfoto, System.ComponentModel.ISupportInitialize).EndInit()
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
