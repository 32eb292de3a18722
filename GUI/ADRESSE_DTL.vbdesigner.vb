Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class ADRESSE_DTL
    Inherits System.Windows.Forms.UserControl

#Region " Vom Windows Form Designer generierter Code "

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich
    'Kann mit dem Windows Form-Designer modifiziert werden.  
    'Die Verwendung des Code-Editors ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance266 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand23 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn36 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art")
        Dim UltraGridColumn37 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Info")
        Dim UltraGridColumn38 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("alt")
        Dim Appearance278 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance99 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance100 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance246 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance247 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance248 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance249 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance250 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance251 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance252 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance253 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance254 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance255 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance256 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance265 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance267 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance257 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance258 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton8 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("TEL")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ADRESSE_DTL))
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton9 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("TEL")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance259 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton10 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("TEL")
        Dim Appearance260 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton11 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("TEL")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton12 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance206 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance207 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton13 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance209 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance210 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton14 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance270 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance271 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton15 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance268 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton16 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance269 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance261 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance272 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance273 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance274 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton17 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance275 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance276 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance277 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance262 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance263 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance279 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance280 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance281 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance282 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance264 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance283 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Feldtyp")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Feldname")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Feldpos")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Feldwert")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance287 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance288 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance289 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance284 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance285 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance286 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance290 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance291 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance96 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance97 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.ec_Kontaktart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_Feldname = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtADsprache = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE = New System.Windows.Forms.MenuItem()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADbriefa = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADtitelB = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Kontaktinfos = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.lblADfunktion = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADfunktion = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.lblADzuskennz = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADzuskennz = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblADfadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADfadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblADemail = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADemail = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblADtelp = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADtelp = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADfaxp = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADtelf = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADtelf = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADfaxf = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADmobil1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADmobil1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADmobil2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtADanrede = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblADtitel = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADtitel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblADznf1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADznf1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADvnf2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADvnf2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADsube = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADsube = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADstrasse = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADstrasse = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADstrobjekt = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADstrobjekt = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADland = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADland = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtADplz = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Fotobox = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.TabPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkADdsgvo = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtADkontoDeb = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblADdsgvo = New Infragistics.Win.Misc.UltraLabel()
        Me.chkADrevCharge = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.cmdDGNRchk = New Infragistics.Win.Misc.UltraButton()
        Me.txtADdgnr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADkonto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADzustaendig = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADzustaendig = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADxname = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADxid = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADxid = New Infragistics.Win.Misc.UltraLabel()
        Me.lblADquelle = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADquelle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtADbankbic = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADbankiban = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADbemerkung = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADfinummer = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADfinummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADuid = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADbankblz = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADbank = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADbank = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADbankbic = New Infragistics.Win.Misc.UltraLabel()
        Me.lblADbankkonto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADbankkonto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADloek = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADnomail = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkADnomail = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblADinternet = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADinternet = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADsipnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADsipnr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lbl_projekt_ad = New Infragistics.Win.Misc.UltraLabel()
        Me.TabPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Vertragsdaten = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblADsvnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADsvnr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADgebort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADdoklink = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADledname = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADledname = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtADberuf = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADgebdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADgebdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblADfamstand = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADfamstand = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblADstaatsb = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADstaatsb = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblDokumente = New Infragistics.Win.Misc.UltraLabel()
        Me.TabPage6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TabPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ZusatzFelder = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.context_Code_Zusatzfelder = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE_Z = New System.Windows.Forms.MenuItem()
        Me.ec_datum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.ec_combo = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_text = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ec_numerisch = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblADadtype = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADadtype = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblADfoto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADfoto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblADaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblADaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblADerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblADeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtADeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdADIremove = New Infragistics.Win.Misc.UltraButton()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.cmdPrintInt = New Infragistics.Win.Misc.UltraButton()
        Me.cmdPrint = New Infragistics.Win.Misc.UltraButton()
        Me.cmdDokLink = New Infragistics.Win.Misc.UltraButton()
        Me.context_cmdDokLink = New System.Windows.Forms.ContextMenu()
        Me.cmdFotoDir_neu = New System.Windows.Forms.MenuItem()
        Me.cmdEFremoveALL = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.Dokument_Anhänge = New GUI.Dokument_Anhänge()
        Me.Adresse_LST_ADfadnr2 = New GUI.Adresse_LST_ADfadnr()
        Me.Gruppe_mbr_LST_GRMadnr2 = New GUI.Gruppe_mbr_LST_GRMadnr()
        Me.Projekt_ad_LST_PJAadnr2 = New GUI.Projekt_ad_LST_PJAadnr()
        Me.Adresse_INT11 = New GUI.Adresse_INT1()
        CType(Me.ec_Kontaktart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_Feldname, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtADsprache, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADbriefa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADtitelB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kontaktinfos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADfunktion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADzuskennz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADfadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADemail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADtelp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADfaxp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADtelf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADfaxf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADmobil1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADmobil2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADanrede, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADtitel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADznf1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADvnf2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADsube, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADstrasse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADstrobjekt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADland, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADplz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.chkADdsgvo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADkontoDeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkADrevCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADdgnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADzustaendig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADxname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADxid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADquelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADbankbic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADbankiban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADfinummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADuid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADbankblz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADbank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADbankkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkADnomail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADinternet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADsipnr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.Vertragsdaten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Vertragsdaten.SuspendLayout()
        CType(Me.txtADsvnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADgebort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADdoklink, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADledname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADberuf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADgebdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADfamstand, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADstaatsb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.ZusatzFelder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_combo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_text, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_numerisch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADadtype, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtADfoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'ec_Kontaktart
        '
        Me.ec_Kontaktart.AutoSize = False
        Me.ec_Kontaktart.DisplayMember = "CodeText"
        Me.ec_Kontaktart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.ec_Kontaktart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ec_Kontaktart.LimitToList = True
        Me.ec_Kontaktart.Location = New System.Drawing.Point(581, 251)
        Me.ec_Kontaktart.MaxLength = 3
        Me.ec_Kontaktart.Name = "ec_Kontaktart"
        Me.ec_Kontaktart.Size = New System.Drawing.Size(125, 20)
        Me.ec_Kontaktart.TabIndex = 38
        Me.ec_Kontaktart.TabStop = False
        Me.ec_Kontaktart.ValueMember = "Code"
        Me.ec_Kontaktart.Visible = False
        '
        'ec_Feldname
        '
        Me.ec_Feldname.AutoSize = False
        Me.ec_Feldname.DisplayMember = "CodeText"
        Me.ec_Feldname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.ec_Feldname.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ec_Feldname.LimitToList = True
        Me.ec_Feldname.Location = New System.Drawing.Point(589, 96)
        Me.ec_Feldname.MaxDropDownItems = 20
        Me.ec_Feldname.MaxLength = 3
        Me.ec_Feldname.Name = "ec_Feldname"
        Me.ec_Feldname.Size = New System.Drawing.Size(125, 20)
        Me.ec_Feldname.TabIndex = 45
        Me.ec_Feldname.TabStop = False
        Me.ec_Feldname.ValueMember = "Code"
        Me.ec_Feldname.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtADsprache)
        Me.TabPage1.Controls.Add(Me.UltraLabel5)
        Me.TabPage1.Controls.Add(Me.txtADbriefa)
        Me.TabPage1.Controls.Add(Me.txtADtitelB)
        Me.TabPage1.Controls.Add(Me.Kontaktinfos)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.lblADfunktion)
        Me.TabPage1.Controls.Add(Me.txtADfunktion)
        Me.TabPage1.Controls.Add(Me.txtSUBE)
        Me.TabPage1.Controls.Add(Me.lblADzuskennz)
        Me.TabPage1.Controls.Add(Me.txtADzuskennz)
        Me.TabPage1.Controls.Add(Me.lblADfadnr)
        Me.TabPage1.Controls.Add(Me.txtADfadnr)
        Me.TabPage1.Controls.Add(Me.lblADemail)
        Me.TabPage1.Controls.Add(Me.txtADemail)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.lblADtelp)
        Me.TabPage1.Controls.Add(Me.txtADtelp)
        Me.TabPage1.Controls.Add(Me.txtADfaxp)
        Me.TabPage1.Controls.Add(Me.lblADtelf)
        Me.TabPage1.Controls.Add(Me.txtADtelf)
        Me.TabPage1.Controls.Add(Me.txtADfaxf)
        Me.TabPage1.Controls.Add(Me.lblADmobil1)
        Me.TabPage1.Controls.Add(Me.txtADmobil1)
        Me.TabPage1.Controls.Add(Me.txtADmobil2)
        Me.TabPage1.Controls.Add(Me.txtADadnr)
        Me.TabPage1.Controls.Add(Me.txtADanrede)
        Me.TabPage1.Controls.Add(Me.lblADtitel)
        Me.TabPage1.Controls.Add(Me.txtADtitel)
        Me.TabPage1.Controls.Add(Me.lblADznf1)
        Me.TabPage1.Controls.Add(Me.txtADznf1)
        Me.TabPage1.Controls.Add(Me.lblADvnf2)
        Me.TabPage1.Controls.Add(Me.txtADvnf2)
        Me.TabPage1.Controls.Add(Me.lblADsube)
        Me.TabPage1.Controls.Add(Me.txtADsube)
        Me.TabPage1.Controls.Add(Me.lblADstrasse)
        Me.TabPage1.Controls.Add(Me.txtADstrasse)
        Me.TabPage1.Controls.Add(Me.lblADstrobjekt)
        Me.TabPage1.Controls.Add(Me.txtADstrobjekt)
        Me.TabPage1.Controls.Add(Me.lblADland)
        Me.TabPage1.Controls.Add(Me.txtADland)
        Me.TabPage1.Controls.Add(Me.txtADplz)
        Me.TabPage1.Controls.Add(Me.txtADort)
        Me.TabPage1.Controls.Add(Me.Fotobox)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 464)
        '
        'txtADsprache
        '
        Me.txtADsprache.AutoSize = False
        Me.txtADsprache.ContextMenu = Me.context_Code
        Me.txtADsprache.DisplayMember = "CodeText"
        Me.txtADsprache.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADsprache.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtADsprache.LimitToList = True
        Me.txtADsprache.Location = New System.Drawing.Point(593, 16)
        Me.txtADsprache.MaxDropDownItems = 20
        Me.txtADsprache.MaxLength = 3
        Me.txtADsprache.Name = "txtADsprache"
        Me.txtADsprache.Size = New System.Drawing.Size(38, 20)
        Me.txtADsprache.TabIndex = 1003
        Me.txtADsprache.TabStop = False
        Me.txtADsprache.ValueMember = "Code"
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
        'UltraLabel5
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance1
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 185)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel5.TabIndex = 1002
        Me.UltraLabel5.Text = "Briefanrede"
        '
        'txtADbriefa
        '
        Me.txtADbriefa.AutoSize = False
        Me.txtADbriefa.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADbriefa.Location = New System.Drawing.Point(176, 185)
        Me.txtADbriefa.MaxLength = 100
        Me.txtADbriefa.Name = "txtADbriefa"
        Me.txtADbriefa.Size = New System.Drawing.Size(390, 20)
        Me.txtADbriefa.TabIndex = 11
        '
        'txtADtitelB
        '
        Me.txtADtitelB.AutoSize = False
        Me.txtADtitelB.ContextMenu = Me.context_Code
        Me.txtADtitelB.DisplayMember = "CodeText"
        Me.txtADtitelB.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADtitelB.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtADtitelB.LimitToList = True
        Me.txtADtitelB.Location = New System.Drawing.Point(267, 16)
        Me.txtADtitelB.MaxDropDownItems = 20
        Me.txtADtitelB.MaxLength = 3
        Me.txtADtitelB.Name = "txtADtitelB"
        Me.txtADtitelB.Size = New System.Drawing.Size(147, 20)
        Me.txtADtitelB.TabIndex = 2
        Me.txtADtitelB.TabStop = False
        Me.txtADtitelB.ValueMember = "Code"
        '
        'Kontaktinfos
        '
        Me.Kontaktinfos.ContextMenu = Me.context_Code
        Appearance266.BackColor = System.Drawing.SystemColors.Window
        Appearance266.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Kontaktinfos.DisplayLayout.Appearance = Appearance266
        UltraGridBand23.ColHeadersVisible = False
        UltraGridColumn36.AutoSizeEdit = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn36.EditorComponent = Me.ec_Kontaktart
        UltraGridColumn36.Header.VisiblePosition = 0
        UltraGridColumn36.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownValidate
        UltraGridColumn36.Width = 167
        UltraGridColumn37.AutoSizeEdit = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn37.Header.VisiblePosition = 1
        UltraGridColumn37.Width = 371
        UltraGridColumn38.Header.VisiblePosition = 2
        UltraGridColumn38.Hidden = True
        UltraGridBand23.Columns.AddRange(New Object() {UltraGridColumn36, UltraGridColumn37, UltraGridColumn38})
        Me.Kontaktinfos.DisplayLayout.BandsSerializer.Add(UltraGridBand23)
        Me.Kontaktinfos.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Kontaktinfos.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance278.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance278.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance278.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance278.BorderColor = System.Drawing.SystemColors.Window
        Me.Kontaktinfos.DisplayLayout.GroupByBox.Appearance = Appearance278
        Appearance99.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Kontaktinfos.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance99
        Me.Kontaktinfos.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Kontaktinfos.DisplayLayout.GroupByBox.Hidden = True
        Appearance100.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance100.BackColor2 = System.Drawing.SystemColors.Control
        Appearance100.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance100.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Kontaktinfos.DisplayLayout.GroupByBox.PromptAppearance = Appearance100
        Me.Kontaktinfos.DisplayLayout.MaxColScrollRegions = 1
        Me.Kontaktinfos.DisplayLayout.MaxRowScrollRegions = 1
        Appearance101.BackColor = System.Drawing.SystemColors.Window
        Appearance101.BorderColor = System.Drawing.Color.Black
        Me.Kontaktinfos.DisplayLayout.Override.ActiveCellAppearance = Appearance101
        Appearance246.BackColor = System.Drawing.SystemColors.Window
        Appearance246.BorderColor = System.Drawing.Color.Black
        Me.Kontaktinfos.DisplayLayout.Override.ActiveRowAppearance = Appearance246
        Appearance247.BackColor = System.Drawing.SystemColors.Window
        Appearance247.BorderColor = System.Drawing.Color.Black
        Me.Kontaktinfos.DisplayLayout.Override.AddRowAppearance = Appearance247
        Me.Kontaktinfos.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.Kontaktinfos.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Kontaktinfos.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Kontaktinfos.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Kontaktinfos.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance248.BackColor = System.Drawing.SystemColors.Window
        Me.Kontaktinfos.DisplayLayout.Override.CardAreaAppearance = Appearance248
        Appearance249.BorderColor = System.Drawing.Color.Black
        Appearance249.TextTrimming = Infragistics.Win.TextTrimming.Word
        Me.Kontaktinfos.DisplayLayout.Override.CellAppearance = Appearance249
        Me.Kontaktinfos.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Kontaktinfos.DisplayLayout.Override.CellPadding = 0
        Appearance250.BackColor = System.Drawing.SystemColors.Control
        Appearance250.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance250.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance250.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance250.BorderColor = System.Drawing.SystemColors.Window
        Me.Kontaktinfos.DisplayLayout.Override.GroupByRowAppearance = Appearance250
        Appearance251.BackColor = System.Drawing.SystemColors.Highlight
        Appearance251.BackColor2 = System.Drawing.SystemColors.Window
        Appearance251.FontData.Name = "Verdana"
        Appearance251.TextHAlignAsString = "Left"
        Me.Kontaktinfos.DisplayLayout.Override.HeaderAppearance = Appearance251
        Me.Kontaktinfos.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Kontaktinfos.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance252.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Kontaktinfos.DisplayLayout.Override.HotTrackRowAppearance = Appearance252
        Appearance253.BackColor = System.Drawing.SystemColors.Window
        Appearance253.BorderColor = System.Drawing.Color.Black
        Appearance253.FontData.Name = "Verdana"
        Me.Kontaktinfos.DisplayLayout.Override.RowAppearance = Appearance253
        Me.Kontaktinfos.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance254.BackColor = System.Drawing.SystemColors.Highlight
        Me.Kontaktinfos.DisplayLayout.Override.SelectedCellAppearance = Appearance254
        Appearance255.BackColor = System.Drawing.SystemColors.Window
        Appearance255.BorderColor = System.Drawing.Color.Black
        Me.Kontaktinfos.DisplayLayout.Override.SelectedRowAppearance = Appearance255
        Me.Kontaktinfos.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Kontaktinfos.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Kontaktinfos.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance256.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Kontaktinfos.DisplayLayout.Override.TemplateAddRowAppearance = Appearance256
        Me.Kontaktinfos.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Kontaktinfos.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Kontaktinfos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Kontaktinfos.Location = New System.Drawing.Point(9, 403)
        Me.Kontaktinfos.Name = "Kontaktinfos"
        Me.Kontaktinfos.Size = New System.Drawing.Size(559, 57)
        Me.Kontaktinfos.TabIndex = 21
        Me.Kontaktinfos.TabStop = False
        Me.Kontaktinfos.Text = "Kontaktinfos"
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(106, 217)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 1000
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblADfunktion
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblADfunktion.Appearance = Appearance27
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
        Me.txtADfunktion.ContextMenu = Me.context_Code
        Me.txtADfunktion.DisplayMember = "CodeText"
        Me.txtADfunktion.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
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
        Appearance8.TextVAlignAsString = "Middle"
        Me.txtSUBE.Appearance = Appearance8
        Me.txtSUBE.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE.Location = New System.Drawing.Point(323, 217)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(355, 20)
        Me.txtSUBE.TabIndex = 50
        Me.txtSUBE.UseMnemonic = False
        '
        'lblADzuskennz
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblADzuskennz.Appearance = Appearance30
        Me.lblADzuskennz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADzuskennz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADzuskennz.Location = New System.Drawing.Point(9, 241)
        Me.lblADzuskennz.Name = "lblADzuskennz"
        Me.lblADzuskennz.Size = New System.Drawing.Size(160, 20)
        Me.lblADzuskennz.TabIndex = 51
        Me.lblADzuskennz.Text = "Zusendekennzeichen"
        '
        'txtADzuskennz
        '
        Me.txtADzuskennz.AutoSize = False
        Me.txtADzuskennz.DisplayMember = "CodeText"
        Me.txtADzuskennz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADzuskennz.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtADzuskennz.LimitToList = True
        Me.txtADzuskennz.Location = New System.Drawing.Point(176, 241)
        Me.txtADzuskennz.MaxLength = 3
        Me.txtADzuskennz.Name = "txtADzuskennz"
        Me.txtADzuskennz.Size = New System.Drawing.Size(150, 20)
        Me.txtADzuskennz.TabIndex = 12
        Me.txtADzuskennz.ValueMember = "Code"
        '
        'lblADfadnr
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblADfadnr.Appearance = Appearance32
        Me.lblADfadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADfadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADfadnr.Location = New System.Drawing.Point(9, 217)
        Me.lblADfadnr.Name = "lblADfadnr"
        Me.lblADfadnr.Size = New System.Drawing.Size(160, 20)
        Me.lblADfadnr.TabIndex = 52
        Me.lblADfadnr.Text = "Firma"
        '
        'txtADfadnr
        '
        Me.txtADfadnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtADfadnr.ButtonsRight.Add(EditorButton1)
        Me.txtADfadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADfadnr.Location = New System.Drawing.Point(176, 217)
        Me.txtADfadnr.MaskInput = "nnnnnn"
        Me.txtADfadnr.Name = "txtADfadnr"
        Me.txtADfadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtADfadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtADfadnr.TabIndex = 11
        Me.txtADfadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblADemail
        '
        Appearance265.TextVAlignAsString = "Middle"
        Me.lblADemail.Appearance = Appearance265
        Me.lblADemail.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADemail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADemail.Location = New System.Drawing.Point(9, 378)
        Me.lblADemail.Name = "lblADemail"
        Me.lblADemail.Size = New System.Drawing.Size(160, 20)
        Me.lblADemail.TabIndex = 34
        Me.lblADemail.Text = "eMail Adresse"
        '
        'txtADemail
        '
        Me.txtADemail.AutoSize = False
        Me.txtADemail.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADemail.Location = New System.Drawing.Point(176, 378)
        Me.txtADemail.MaxLength = 100
        Me.txtADemail.Name = "txtADemail"
        Me.txtADemail.ShowOverflowIndicator = True
        Me.txtADemail.Size = New System.Drawing.Size(371, 20)
        Me.txtADemail.TabIndex = 20
        '
        'UltraLabel2
        '
        Appearance267.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance267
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
        Appearance257.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance257
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 309)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 31
        Me.UltraLabel1.Text = "Telefon"
        '
        'lblADtelp
        '
        Appearance258.TextHAlignAsString = "Center"
        Appearance258.TextVAlignAsString = "Middle"
        Me.lblADtelp.Appearance = Appearance258
        Me.lblADtelp.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADtelp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADtelp.Location = New System.Drawing.Point(175, 288)
        Me.lblADtelp.Name = "lblADtelp"
        Me.lblADtelp.Size = New System.Drawing.Size(180, 20)
        Me.lblADtelp.TabIndex = 29
        Me.lblADtelp.Text = "Privat"
        '
        'txtADtelp
        '
        Me.txtADtelp.AutoSize = False
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.BackColor2 = System.Drawing.Color.Transparent
        Appearance26.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        Appearance26.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance26.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton8.Appearance = Appearance26
        EditorButton8.Key = "TEL"
        EditorButton8.Width = 20
        Me.txtADtelp.ButtonsRight.Add(EditorButton8)
        Me.txtADtelp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADtelp.Location = New System.Drawing.Point(176, 309)
        Me.txtADtelp.MaxLength = 30
        Me.txtADtelp.Name = "txtADtelp"
        Me.txtADtelp.Size = New System.Drawing.Size(180, 20)
        Me.txtADtelp.TabIndex = 14
        '
        'txtADfaxp
        '
        Me.txtADfaxp.AutoSize = False
        Me.txtADfaxp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADfaxp.Location = New System.Drawing.Point(176, 355)
        Me.txtADfaxp.MaxLength = 30
        Me.txtADfaxp.Name = "txtADfaxp"
        Me.txtADfaxp.Size = New System.Drawing.Size(180, 20)
        Me.txtADfaxp.TabIndex = 16
        '
        'lblADtelf
        '
        Appearance29.TextHAlignAsString = "Center"
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblADtelf.Appearance = Appearance29
        Me.lblADtelf.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADtelf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADtelf.Location = New System.Drawing.Point(367, 288)
        Me.lblADtelf.Name = "lblADtelf"
        Me.lblADtelf.Size = New System.Drawing.Size(180, 20)
        Me.lblADtelf.TabIndex = 30
        Me.lblADtelf.Text = "Firma"
        '
        'txtADtelf
        '
        Me.txtADtelf.AutoSize = False
        Appearance28.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance28.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton9.Appearance = Appearance28
        EditorButton9.Key = "TEL"
        EditorButton9.Width = 20
        Me.txtADtelf.ButtonsRight.Add(EditorButton9)
        Me.txtADtelf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADtelf.Location = New System.Drawing.Point(368, 309)
        Me.txtADtelf.MaxLength = 30
        Me.txtADtelf.Name = "txtADtelf"
        Me.txtADtelf.Size = New System.Drawing.Size(180, 20)
        Me.txtADtelf.TabIndex = 17
        '
        'txtADfaxf
        '
        Me.txtADfaxf.AutoSize = False
        Me.txtADfaxf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADfaxf.Location = New System.Drawing.Point(368, 355)
        Me.txtADfaxf.MaxLength = 30
        Me.txtADfaxf.Name = "txtADfaxf"
        Me.txtADfaxf.Size = New System.Drawing.Size(180, 20)
        Me.txtADfaxf.TabIndex = 19
        '
        'lblADmobil1
        '
        Appearance259.TextVAlignAsString = "Middle"
        Me.lblADmobil1.Appearance = Appearance259
        Me.lblADmobil1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADmobil1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADmobil1.Location = New System.Drawing.Point(9, 332)
        Me.lblADmobil1.Name = "lblADmobil1"
        Me.lblADmobil1.Size = New System.Drawing.Size(160, 20)
        Me.lblADmobil1.TabIndex = 27
        Me.lblADmobil1.Text = "Mobiltelefon"
        '
        'txtADmobil1
        '
        Me.txtADmobil1.AutoSize = False
        Appearance260.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        Appearance260.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance260.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton10.Appearance = Appearance260
        EditorButton10.Key = "TEL"
        EditorButton10.Width = 20
        Me.txtADmobil1.ButtonsRight.Add(EditorButton10)
        Me.txtADmobil1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADmobil1.Location = New System.Drawing.Point(176, 332)
        Me.txtADmobil1.MaxLength = 30
        Me.txtADmobil1.Name = "txtADmobil1"
        Me.txtADmobil1.Size = New System.Drawing.Size(180, 20)
        Me.txtADmobil1.TabIndex = 15
        '
        'txtADmobil2
        '
        Me.txtADmobil2.AutoSize = False
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance31.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton11.Appearance = Appearance31
        EditorButton11.Key = "TEL"
        EditorButton11.Width = 20
        Me.txtADmobil2.ButtonsRight.Add(EditorButton11)
        Me.txtADmobil2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADmobil2.Location = New System.Drawing.Point(368, 332)
        Me.txtADmobil2.MaxLength = 30
        Me.txtADmobil2.Name = "txtADmobil2"
        Me.txtADmobil2.Size = New System.Drawing.Size(180, 20)
        Me.txtADmobil2.TabIndex = 18
        '
        'txtADadnr
        '
        Appearance20.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance20.BackColor2 = System.Drawing.SystemColors.Window
        Appearance20.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance20.BorderColor = System.Drawing.Color.Transparent
        Appearance20.ForeColor = System.Drawing.Color.Black
        Appearance20.ForeColorDisabled = System.Drawing.Color.Black
        Me.txtADadnr.Appearance = Appearance20
        Me.txtADadnr.AutoSize = False
        Me.txtADadnr.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.txtADadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADadnr.Enabled = False
        Me.txtADadnr.Location = New System.Drawing.Point(634, 16)
        Me.txtADadnr.MaskInput = "nnnnnnn"
        Me.txtADadnr.Name = "txtADadnr"
        Me.txtADadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtADadnr.Size = New System.Drawing.Size(59, 20)
        Me.txtADadnr.TabIndex = 1
        Me.txtADadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtADanrede
        '
        Me.txtADanrede.AutoSize = False
        Me.txtADanrede.ContextMenu = Me.context_Code
        Me.txtADanrede.DisplayMember = "CodeText"
        Me.txtADanrede.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADanrede.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtADanrede.LimitToList = True
        Me.txtADanrede.Location = New System.Drawing.Point(176, 16)
        Me.txtADanrede.MaxDropDownItems = 20
        Me.txtADanrede.MaxLength = 3
        Me.txtADanrede.Name = "txtADanrede"
        Me.txtADanrede.Size = New System.Drawing.Size(88, 20)
        Me.txtADanrede.TabIndex = 1
        Me.txtADanrede.ValueMember = "Code"
        '
        'lblADtitel
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblADtitel.Appearance = Appearance33
        Me.lblADtitel.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADtitel.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADtitel.Location = New System.Drawing.Point(9, 16)
        Me.lblADtitel.Name = "lblADtitel"
        Me.lblADtitel.Size = New System.Drawing.Size(160, 20)
        Me.lblADtitel.TabIndex = 1
        Me.lblADtitel.Text = "Anrede / Titel / Sprache"
        '
        'txtADtitel
        '
        Me.txtADtitel.AutoSize = False
        Me.txtADtitel.ContextMenu = Me.context_Code
        Me.txtADtitel.DisplayMember = "CodeText"
        Me.txtADtitel.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADtitel.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtADtitel.LimitToList = True
        Me.txtADtitel.Location = New System.Drawing.Point(418, 16)
        Me.txtADtitel.MaxDropDownItems = 20
        Me.txtADtitel.MaxLength = 3
        Me.txtADtitel.Name = "txtADtitel"
        Me.txtADtitel.Size = New System.Drawing.Size(148, 20)
        Me.txtADtitel.TabIndex = 2
        Me.txtADtitel.TabStop = False
        Me.txtADtitel.ValueMember = "Code"
        '
        'lblADznf1
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblADznf1.Appearance = Appearance34
        Me.lblADznf1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADznf1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADznf1.Location = New System.Drawing.Point(9, 39)
        Me.lblADznf1.Name = "lblADznf1"
        Me.lblADznf1.Size = New System.Drawing.Size(160, 20)
        Me.lblADznf1.TabIndex = 1
        Me.lblADznf1.Text = "Zuname, Firmenname1"
        '
        'txtADznf1
        '
        Me.txtADznf1.AutoSize = False
        Me.txtADznf1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADznf1.Location = New System.Drawing.Point(176, 39)
        Me.txtADznf1.MaxLength = 50
        Me.txtADznf1.Name = "txtADznf1"
        Me.txtADznf1.Size = New System.Drawing.Size(390, 20)
        Me.txtADznf1.TabIndex = 3
        '
        'lblADvnf2
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.lblADvnf2.Appearance = Appearance35
        Me.lblADvnf2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADvnf2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADvnf2.Location = New System.Drawing.Point(9, 62)
        Me.lblADvnf2.Name = "lblADvnf2"
        Me.lblADvnf2.Size = New System.Drawing.Size(160, 20)
        Me.lblADvnf2.TabIndex = 1
        Me.lblADvnf2.Text = "Vorname, Firmenname 2"
        '
        'txtADvnf2
        '
        Me.txtADvnf2.AutoSize = False
        Me.txtADvnf2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADvnf2.Location = New System.Drawing.Point(176, 62)
        Me.txtADvnf2.MaxLength = 50
        Me.txtADvnf2.Name = "txtADvnf2"
        Me.txtADvnf2.Size = New System.Drawing.Size(390, 20)
        Me.txtADvnf2.TabIndex = 4
        '
        'lblADsube
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblADsube.Appearance = Appearance36
        Me.lblADsube.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADsube.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADsube.Location = New System.Drawing.Point(9, 85)
        Me.lblADsube.Name = "lblADsube"
        Me.lblADsube.Size = New System.Drawing.Size(160, 20)
        Me.lblADsube.TabIndex = 1
        Me.lblADsube.Text = "Suchbegriff"
        '
        'txtADsube
        '
        Me.txtADsube.AutoSize = False
        Me.txtADsube.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADsube.Location = New System.Drawing.Point(176, 85)
        Me.txtADsube.MaxLength = 50
        Me.txtADsube.Name = "txtADsube"
        Me.txtADsube.Size = New System.Drawing.Size(390, 20)
        Me.txtADsube.TabIndex = 5
        '
        'lblADstrasse
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblADstrasse.Appearance = Appearance37
        Me.lblADstrasse.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADstrasse.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADstrasse.Location = New System.Drawing.Point(9, 108)
        Me.lblADstrasse.Name = "lblADstrasse"
        Me.lblADstrasse.Size = New System.Drawing.Size(160, 20)
        Me.lblADstrasse.TabIndex = 1
        Me.lblADstrasse.Text = "Anschrift 1, Strasse"
        '
        'txtADstrasse
        '
        Me.txtADstrasse.AutoSize = False
        Me.txtADstrasse.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADstrasse.Location = New System.Drawing.Point(176, 108)
        Me.txtADstrasse.MaxLength = 50
        Me.txtADstrasse.Name = "txtADstrasse"
        Me.txtADstrasse.Size = New System.Drawing.Size(390, 20)
        Me.txtADstrasse.TabIndex = 6
        '
        'lblADstrobjekt
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblADstrobjekt.Appearance = Appearance38
        Me.lblADstrobjekt.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADstrobjekt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADstrobjekt.Location = New System.Drawing.Point(9, 131)
        Me.lblADstrobjekt.Name = "lblADstrobjekt"
        Me.lblADstrobjekt.Size = New System.Drawing.Size(160, 20)
        Me.lblADstrobjekt.TabIndex = 1
        Me.lblADstrobjekt.Text = "Anschrift 2, Objekt"
        '
        'txtADstrobjekt
        '
        Me.txtADstrobjekt.AutoSize = False
        Me.txtADstrobjekt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADstrobjekt.Location = New System.Drawing.Point(176, 131)
        Me.txtADstrobjekt.MaxLength = 50
        Me.txtADstrobjekt.Name = "txtADstrobjekt"
        Me.txtADstrobjekt.Size = New System.Drawing.Size(390, 20)
        Me.txtADstrobjekt.TabIndex = 7
        '
        'lblADland
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.lblADland.Appearance = Appearance39
        Me.lblADland.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADland.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADland.Location = New System.Drawing.Point(9, 154)
        Me.lblADland.Name = "lblADland"
        Me.lblADland.Size = New System.Drawing.Size(160, 20)
        Me.lblADland.TabIndex = 1
        Me.lblADland.Text = "Land / Plz / Ort"
        '
        'txtADland
        '
        Me.txtADland.AutoSize = False
        Me.txtADland.ContextMenu = Me.context_Code
        Me.txtADland.DisplayMember = "CodeText"
        Me.txtADland.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADland.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtADland.LimitToList = True
        Me.txtADland.Location = New System.Drawing.Point(176, 154)
        Me.txtADland.MaxDropDownItems = 20
        Me.txtADland.MaxLength = 3
        Me.txtADland.Name = "txtADland"
        Me.txtADland.Size = New System.Drawing.Size(60, 20)
        Me.txtADland.TabIndex = 8
        Me.txtADland.ValueMember = "Code"
        '
        'txtADplz
        '
        Me.txtADplz.AutoSize = False
        Me.txtADplz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADplz.Location = New System.Drawing.Point(239, 154)
        Me.txtADplz.MaxLength = 10
        Me.txtADplz.Name = "txtADplz"
        Me.txtADplz.Size = New System.Drawing.Size(81, 20)
        Me.txtADplz.TabIndex = 9
        '
        'txtADort
        '
        Me.txtADort.AutoSize = False
        EditorButton12.Text = ".."
        EditorButton12.Width = 14
        Me.txtADort.ButtonsRight.Add(EditorButton12)
        Me.txtADort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADort.Location = New System.Drawing.Point(323, 154)
        Me.txtADort.MaxLength = 40
        Me.txtADort.Name = "txtADort"
        Me.txtADort.Size = New System.Drawing.Size(243, 20)
        Me.txtADort.TabIndex = 10
        '
        'Fotobox
        '
        Me.Fotobox.BackColor = System.Drawing.Color.Transparent
        Me.Fotobox.BorderShadowColor = System.Drawing.Color.Empty
        Me.Fotobox.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.Fotobox.Location = New System.Drawing.Point(593, 53)
        Me.Fotobox.Name = "Fotobox"
        Me.Fotobox.Size = New System.Drawing.Size(100, 121)
        Me.Fotobox.TabIndex = 1001
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.chkADdsgvo)
        Me.TabPage2.Controls.Add(Me.txtADkontoDeb)
        Me.TabPage2.Controls.Add(Me.UltraLabel9)
        Me.TabPage2.Controls.Add(Me.lblADdsgvo)
        Me.TabPage2.Controls.Add(Me.chkADrevCharge)
        Me.TabPage2.Controls.Add(Me.cmdDGNRchk)
        Me.TabPage2.Controls.Add(Me.txtADdgnr)
        Me.TabPage2.Controls.Add(Me.UltraLabel6)
        Me.TabPage2.Controls.Add(Me.txtADkonto)
        Me.TabPage2.Controls.Add(Me.txtADzustaendig)
        Me.TabPage2.Controls.Add(Me.lblADzustaendig)
        Me.TabPage2.Controls.Add(Me.txtADxname)
        Me.TabPage2.Controls.Add(Me.txtADxid)
        Me.TabPage2.Controls.Add(Me.lblADxid)
        Me.TabPage2.Controls.Add(Me.lblADquelle)
        Me.TabPage2.Controls.Add(Me.txtADquelle)
        Me.TabPage2.Controls.Add(Me.txtADbankbic)
        Me.TabPage2.Controls.Add(Me.txtADbankiban)
        Me.TabPage2.Controls.Add(Me.lblADbemerkung)
        Me.TabPage2.Controls.Add(Me.txtADbemerkung)
        Me.TabPage2.Controls.Add(Me.lblADfinummer)
        Me.TabPage2.Controls.Add(Me.txtADfinummer)
        Me.TabPage2.Controls.Add(Me.txtADuid)
        Me.TabPage2.Controls.Add(Me.txtADbankblz)
        Me.TabPage2.Controls.Add(Me.lblADbank)
        Me.TabPage2.Controls.Add(Me.txtADbank)
        Me.TabPage2.Controls.Add(Me.lblADbankbic)
        Me.TabPage2.Controls.Add(Me.lblADbankkonto)
        Me.TabPage2.Controls.Add(Me.txtADbankkonto)
        Me.TabPage2.Controls.Add(Me.lblADloek)
        Me.TabPage2.Controls.Add(Me.txtADloek)
        Me.TabPage2.Controls.Add(Me.lblADnomail)
        Me.TabPage2.Controls.Add(Me.ChkADnomail)
        Me.TabPage2.Controls.Add(Me.lblADinternet)
        Me.TabPage2.Controls.Add(Me.txtADinternet)
        Me.TabPage2.Controls.Add(Me.lblADsipnr)
        Me.TabPage2.Controls.Add(Me.txtADsipnr)
        Me.TabPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(713, 464)
        '
        'chkADdsgvo
        '
        Me.chkADdsgvo.BackColor = System.Drawing.Color.Transparent
        Me.chkADdsgvo.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkADdsgvo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.chkADdsgvo.Location = New System.Drawing.Point(496, 70)
        Me.chkADdsgvo.Name = "chkADdsgvo"
        Me.chkADdsgvo.Size = New System.Drawing.Size(29, 20)
        Me.chkADdsgvo.TabIndex = 142
        Me.chkADdsgvo.TabStop = False
        Me.chkADdsgvo.Visible = False
        '
        'txtADkontoDeb
        '
        Me.txtADkontoDeb.AutoSize = False
        Me.txtADkontoDeb.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADkontoDeb.Location = New System.Drawing.Point(301, 212)
        Me.txtADkontoDeb.MaxLength = 20
        Me.txtADkontoDeb.Name = "txtADkontoDeb"
        Me.txtADkontoDeb.Size = New System.Drawing.Size(110, 20)
        Me.txtADkontoDeb.TabIndex = 13
        '
        'UltraLabel9
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance47
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(9, 240)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel9.TabIndex = 141
        Me.UltraLabel9.Text = "Dienstgebernummer DGNR"
        '
        'lblADdsgvo
        '
        Appearance206.TextVAlignAsString = "Middle"
        Me.lblADdsgvo.Appearance = Appearance206
        Me.lblADdsgvo.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADdsgvo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADdsgvo.Location = New System.Drawing.Point(362, 70)
        Me.lblADdsgvo.Name = "lblADdsgvo"
        Me.lblADdsgvo.Size = New System.Drawing.Size(129, 20)
        Me.lblADdsgvo.TabIndex = 140
        Me.lblADdsgvo.Text = "DSGVO-Info erhalten"
        Me.lblADdsgvo.Visible = False
        '
        'chkADrevCharge
        '
        Me.chkADrevCharge.BackColor = System.Drawing.Color.Transparent
        Me.chkADrevCharge.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkADrevCharge.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.chkADrevCharge.Location = New System.Drawing.Point(667, 268)
        Me.chkADrevCharge.Name = "chkADrevCharge"
        Me.chkADrevCharge.Size = New System.Drawing.Size(29, 20)
        Me.chkADrevCharge.TabIndex = 15
        Me.chkADrevCharge.TabStop = False
        Me.chkADrevCharge.Visible = False
        '
        'cmdDGNRchk
        '
        Me.cmdDGNRchk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDGNRchk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdDGNRchk.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDGNRchk.Location = New System.Drawing.Point(408, 242)
        Me.cmdDGNRchk.Name = "cmdDGNRchk"
        Me.cmdDGNRchk.Size = New System.Drawing.Size(103, 20)
        Me.cmdDGNRchk.TabIndex = 14
        Me.cmdDGNRchk.Text = "DGNR prüfen"
        Me.cmdDGNRchk.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtADdgnr
        '
        Me.txtADdgnr.AutoSize = False
        Me.txtADdgnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADdgnr.Location = New System.Drawing.Point(175, 242)
        Me.txtADdgnr.MaxLength = 20
        Me.txtADdgnr.Name = "txtADdgnr"
        Me.txtADdgnr.Size = New System.Drawing.Size(210, 20)
        Me.txtADdgnr.TabIndex = 14
        '
        'UltraLabel6
        '
        Appearance207.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance207
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 212)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 63
        Me.UltraLabel6.Text = "Konto FIBU Kred. / Deb."
        '
        'txtADkonto
        '
        Me.txtADkonto.AutoSize = False
        Me.txtADkonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADkonto.Location = New System.Drawing.Point(176, 212)
        Me.txtADkonto.MaxLength = 20
        Me.txtADkonto.Name = "txtADkonto"
        Me.txtADkonto.Size = New System.Drawing.Size(110, 20)
        Me.txtADkonto.TabIndex = 12
        '
        'txtADzustaendig
        '
        Me.txtADzustaendig.AutoSize = False
        EditorButton13.Text = ".."
        EditorButton13.Width = 14
        Me.txtADzustaendig.ButtonsRight.Add(EditorButton13)
        Me.txtADzustaendig.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADzustaendig.Location = New System.Drawing.Point(176, 44)
        Me.txtADzustaendig.MaxLength = 25
        Me.txtADzustaendig.Name = "txtADzustaendig"
        Me.txtADzustaendig.Size = New System.Drawing.Size(210, 20)
        Me.txtADzustaendig.TabIndex = 2
        '
        'lblADzustaendig
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblADzustaendig.Appearance = Appearance44
        Me.lblADzustaendig.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADzustaendig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADzustaendig.Location = New System.Drawing.Point(9, 44)
        Me.lblADzustaendig.Name = "lblADzustaendig"
        Me.lblADzustaendig.Size = New System.Drawing.Size(160, 20)
        Me.lblADzustaendig.TabIndex = 61
        Me.lblADzustaendig.Text = "Zuständig"
        '
        'txtADxname
        '
        Me.txtADxname.AutoSize = False
        Me.txtADxname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADxname.Location = New System.Drawing.Point(671, 185)
        Me.txtADxname.MaxLength = 50
        Me.txtADxname.Name = "txtADxname"
        Me.txtADxname.Size = New System.Drawing.Size(248, 20)
        Me.txtADxname.TabIndex = 14
        Me.txtADxname.Visible = False
        '
        'txtADxid
        '
        Me.txtADxid.AutoSize = False
        Me.txtADxid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADxid.Location = New System.Drawing.Point(796, 396)
        Me.txtADxid.MaxLength = 100
        Me.txtADxid.Name = "txtADxid"
        Me.txtADxid.Size = New System.Drawing.Size(248, 20)
        Me.txtADxid.TabIndex = 15
        Me.txtADxid.Visible = False
        '
        'lblADxid
        '
        Appearance209.TextVAlignAsString = "Middle"
        Me.lblADxid.Appearance = Appearance209
        Me.lblADxid.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADxid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADxid.Location = New System.Drawing.Point(550, 172)
        Me.lblADxid.Name = "lblADxid"
        Me.lblADxid.Size = New System.Drawing.Size(160, 20)
        Me.lblADxid.TabIndex = 60
        Me.lblADxid.Text = "Outlookname / ExchangeId"
        Me.lblADxid.Visible = False
        '
        'lblADquelle
        '
        Appearance210.TextVAlignAsString = "Middle"
        Me.lblADquelle.Appearance = Appearance210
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
        Me.txtADquelle.ContextMenu = Me.context_Code
        Me.txtADquelle.DisplayMember = "CodeText"
        Me.txtADquelle.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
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
        'txtADbankbic
        '
        Me.txtADbankbic.AutoSize = False
        EditorButton14.Text = ".."
        EditorButton14.Width = 14
        Me.txtADbankbic.ButtonsRight.Add(EditorButton14)
        Me.txtADbankbic.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADbankbic.Location = New System.Drawing.Point(176, 156)
        Me.txtADbankbic.MaxLength = 11
        Me.txtADbankbic.Name = "txtADbankbic"
        Me.txtADbankbic.Size = New System.Drawing.Size(110, 20)
        Me.txtADbankbic.TabIndex = 6
        '
        'txtADbankiban
        '
        Me.txtADbankiban.AutoSize = False
        Me.txtADbankiban.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADbankiban.Location = New System.Drawing.Point(301, 156)
        Me.txtADbankiban.MaxLength = 34
        Me.txtADbankiban.Name = "txtADbankiban"
        Me.txtADbankiban.Size = New System.Drawing.Size(210, 20)
        Me.txtADbankiban.TabIndex = 7
        '
        'lblADbemerkung
        '
        Appearance270.TextVAlignAsString = "Middle"
        Me.lblADbemerkung.Appearance = Appearance270
        Me.lblADbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADbemerkung.Location = New System.Drawing.Point(9, 296)
        Me.lblADbemerkung.Name = "lblADbemerkung"
        Me.lblADbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.lblADbemerkung.TabIndex = 55
        Me.lblADbemerkung.Text = "Bemerkungen"
        '
        'txtADbemerkung
        '
        Me.txtADbemerkung.AcceptsReturn = True
        Me.txtADbemerkung.AcceptsTab = True
        Me.txtADbemerkung.AlwaysInEditMode = True
        Me.txtADbemerkung.AutoSize = False
        Me.txtADbemerkung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADbemerkung.Location = New System.Drawing.Point(176, 296)
        Me.txtADbemerkung.Multiline = True
        Me.txtADbemerkung.Name = "txtADbemerkung"
        Me.txtADbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtADbemerkung.ShowOverflowIndicator = True
        Me.txtADbemerkung.Size = New System.Drawing.Size(500, 122)
        Me.txtADbemerkung.TabIndex = 16
        '
        'lblADfinummer
        '
        Appearance271.TextVAlignAsString = "Middle"
        Me.lblADfinummer.Appearance = Appearance271
        Me.lblADfinummer.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADfinummer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADfinummer.Location = New System.Drawing.Point(9, 184)
        Me.lblADfinummer.Name = "lblADfinummer"
        Me.lblADfinummer.Size = New System.Drawing.Size(160, 20)
        Me.lblADfinummer.TabIndex = 52
        Me.lblADfinummer.Text = "Firmenbuch-Nr / UID-Nr."
        '
        'txtADfinummer
        '
        Me.txtADfinummer.AutoSize = False
        Me.txtADfinummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADfinummer.Location = New System.Drawing.Point(176, 184)
        Me.txtADfinummer.MaxLength = 10
        Me.txtADfinummer.Name = "txtADfinummer"
        Me.txtADfinummer.Size = New System.Drawing.Size(110, 20)
        Me.txtADfinummer.TabIndex = 10
        '
        'txtADuid
        '
        Me.txtADuid.AutoSize = False
        Me.txtADuid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADuid.Location = New System.Drawing.Point(301, 184)
        Me.txtADuid.MaxLength = 20
        Me.txtADuid.Name = "txtADuid"
        Me.txtADuid.Size = New System.Drawing.Size(210, 20)
        Me.txtADuid.TabIndex = 11
        '
        'txtADbankblz
        '
        Me.txtADbankblz.AutoSize = False
        EditorButton15.Text = ".."
        EditorButton15.Width = 14
        Me.txtADbankblz.ButtonsRight.Add(EditorButton15)
        Me.txtADbankblz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADbankblz.Location = New System.Drawing.Point(566, 211)
        Me.txtADbankblz.MaxLength = 10
        Me.txtADbankblz.Name = "txtADbankblz"
        Me.txtADbankblz.Size = New System.Drawing.Size(110, 20)
        Me.txtADbankblz.TabIndex = 6
        Me.txtADbankblz.Visible = False
        '
        'lblADbank
        '
        Appearance268.TextVAlignAsString = "Middle"
        Me.lblADbank.Appearance = Appearance268
        Me.lblADbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADbank.Location = New System.Drawing.Point(9, 128)
        Me.lblADbank.Name = "lblADbank"
        Me.lblADbank.Size = New System.Drawing.Size(160, 20)
        Me.lblADbank.TabIndex = 47
        Me.lblADbank.Text = "Bankverbindung"
        '
        'txtADbank
        '
        Me.txtADbank.AutoSize = False
        EditorButton16.Text = ".."
        EditorButton16.Width = 14
        Me.txtADbank.ButtonsRight.Add(EditorButton16)
        Me.txtADbank.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADbank.Location = New System.Drawing.Point(176, 128)
        Me.txtADbank.MaxLength = 50
        Me.txtADbank.Name = "txtADbank"
        Me.txtADbank.Size = New System.Drawing.Size(335, 20)
        Me.txtADbank.TabIndex = 5
        '
        'lblADbankbic
        '
        Appearance269.TextVAlignAsString = "Middle"
        Me.lblADbankbic.Appearance = Appearance269
        Me.lblADbankbic.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADbankbic.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADbankbic.Location = New System.Drawing.Point(536, 200)
        Me.lblADbankbic.Name = "lblADbankbic"
        Me.lblADbankbic.Size = New System.Drawing.Size(160, 20)
        Me.lblADbankbic.TabIndex = 49
        Me.lblADbankbic.Text = "Bankleitzahl / BIC"
        Me.lblADbankbic.Visible = False
        '
        'lblADbankkonto
        '
        Appearance261.TextVAlignAsString = "Middle"
        Me.lblADbankkonto.Appearance = Appearance261
        Me.lblADbankkonto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADbankkonto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADbankkonto.Location = New System.Drawing.Point(9, 156)
        Me.lblADbankkonto.Name = "lblADbankkonto"
        Me.lblADbankkonto.Size = New System.Drawing.Size(160, 20)
        Me.lblADbankkonto.TabIndex = 48
        Me.lblADbankkonto.Text = "Konto BIC / IBAN"
        '
        'txtADbankkonto
        '
        Me.txtADbankkonto.AutoSize = False
        Me.txtADbankkonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADbankkonto.Location = New System.Drawing.Point(600, 237)
        Me.txtADbankkonto.MaxLength = 20
        Me.txtADbankkonto.Name = "txtADbankkonto"
        Me.txtADbankkonto.Size = New System.Drawing.Size(110, 20)
        Me.txtADbankkonto.TabIndex = 8
        Me.txtADbankkonto.Visible = False
        '
        'lblADloek
        '
        Appearance272.TextVAlignAsString = "Middle"
        Me.lblADloek.Appearance = Appearance272
        Me.lblADloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADloek.Location = New System.Drawing.Point(9, 428)
        Me.lblADloek.Name = "lblADloek"
        Me.lblADloek.Size = New System.Drawing.Size(160, 20)
        Me.lblADloek.TabIndex = 41
        Me.lblADloek.Text = "Löschkennzeichen (*)"
        '
        'txtADloek
        '
        Me.txtADloek.AutoSize = False
        Me.txtADloek.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtADloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADloek.Location = New System.Drawing.Point(176, 428)
        Me.txtADloek.MaxLength = 1
        Me.txtADloek.Name = "txtADloek"
        Me.txtADloek.Size = New System.Drawing.Size(18, 20)
        Me.txtADloek.TabIndex = 90
        '
        'lblADnomail
        '
        Appearance273.TextVAlignAsString = "Middle"
        Me.lblADnomail.Appearance = Appearance273
        Me.lblADnomail.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADnomail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADnomail.Location = New System.Drawing.Point(9, 72)
        Me.lblADnomail.Name = "lblADnomail"
        Me.lblADnomail.Size = New System.Drawing.Size(160, 20)
        Me.lblADnomail.TabIndex = 35
        Me.lblADnomail.Text = "NoMail-Kennzeichen"
        '
        'ChkADnomail
        '
        Me.ChkADnomail.BackColor = System.Drawing.Color.Transparent
        Me.ChkADnomail.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkADnomail.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.ChkADnomail.Location = New System.Drawing.Point(176, 72)
        Me.ChkADnomail.Name = "ChkADnomail"
        Me.ChkADnomail.Size = New System.Drawing.Size(29, 20)
        Me.ChkADnomail.TabIndex = 3
        Me.ChkADnomail.TabStop = False
        '
        'lblADinternet
        '
        Appearance274.TextVAlignAsString = "Middle"
        Me.lblADinternet.Appearance = Appearance274
        Me.lblADinternet.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADinternet.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADinternet.Location = New System.Drawing.Point(9, 100)
        Me.lblADinternet.Name = "lblADinternet"
        Me.lblADinternet.Size = New System.Drawing.Size(160, 20)
        Me.lblADinternet.TabIndex = 16
        Me.lblADinternet.Text = "Homepage"
        '
        'txtADinternet
        '
        Me.txtADinternet.AutoSize = False
        Appearance275.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance275.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton17.Appearance = Appearance275
        EditorButton17.Width = 20
        Me.txtADinternet.ButtonsRight.Add(EditorButton17)
        Me.txtADinternet.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADinternet.Location = New System.Drawing.Point(176, 100)
        Me.txtADinternet.MaxLength = 150
        Me.txtADinternet.Name = "txtADinternet"
        Me.txtADinternet.Size = New System.Drawing.Size(335, 20)
        Me.txtADinternet.TabIndex = 4
        '
        'lblADsipnr
        '
        Appearance276.TextVAlignAsString = "Middle"
        Me.lblADsipnr.Appearance = Appearance276
        Me.lblADsipnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADsipnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADsipnr.Location = New System.Drawing.Point(478, 146)
        Me.lblADsipnr.Name = "lblADsipnr"
        Me.lblADsipnr.Size = New System.Drawing.Size(160, 20)
        Me.lblADsipnr.TabIndex = 3
        Me.lblADsipnr.Text = "SIP-Nummer (VoIP)"
        Me.lblADsipnr.Visible = False
        '
        'txtADsipnr
        '
        Me.txtADsipnr.AutoSize = False
        Me.txtADsipnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADsipnr.Location = New System.Drawing.Point(645, 146)
        Me.txtADsipnr.MaxLength = 30
        Me.txtADsipnr.Name = "txtADsipnr"
        Me.txtADsipnr.Size = New System.Drawing.Size(160, 20)
        Me.txtADsipnr.TabIndex = 3
        Me.txtADsipnr.Visible = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Adresse_LST_ADfadnr2)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 464)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Gruppe_mbr_LST_GRMadnr2)
        Me.UltraTabPageControl2.Controls.Add(Me.lbl_projekt_ad)
        Me.UltraTabPageControl2.Controls.Add(Me.Projekt_ad_LST_PJAadnr2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 464)
        '
        'lbl_projekt_ad
        '
        Appearance277.TextVAlignAsString = "Middle"
        Me.lbl_projekt_ad.Appearance = Appearance277
        Me.lbl_projekt_ad.BackColorInternal = System.Drawing.Color.Transparent
        Me.lbl_projekt_ad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl_projekt_ad.Location = New System.Drawing.Point(9, 226)
        Me.lbl_projekt_ad.Name = "lbl_projekt_ad"
        Me.lbl_projekt_ad.Size = New System.Drawing.Size(229, 20)
        Me.lbl_projekt_ad.TabIndex = 14
        Me.lbl_projekt_ad.Text = "Projekte"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Vertragsdaten)
        Me.TabPage4.Controls.Add(Me.Dokument_Anhänge)
        Me.TabPage4.Controls.Add(Me.lblDokumente)
        Me.TabPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(713, 464)
        '
        'Vertragsdaten
        '
        Appearance262.BackColor = System.Drawing.Color.Transparent
        Me.Vertragsdaten.Appearance = Appearance262
        Me.Vertragsdaten.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.Vertragsdaten.Controls.Add(Me.lblADsvnr)
        Me.Vertragsdaten.Controls.Add(Me.txtADsvnr)
        Me.Vertragsdaten.Controls.Add(Me.txtADgebort)
        Me.Vertragsdaten.Controls.Add(Me.txtADdoklink)
        Me.Vertragsdaten.Controls.Add(Me.lblADledname)
        Me.Vertragsdaten.Controls.Add(Me.txtADledname)
        Me.Vertragsdaten.Controls.Add(Me.txtADberuf)
        Me.Vertragsdaten.Controls.Add(Me.lblADgebdatum)
        Me.Vertragsdaten.Controls.Add(Me.txtADgebdatum)
        Me.Vertragsdaten.Controls.Add(Me.lblADfamstand)
        Me.Vertragsdaten.Controls.Add(Me.txtADfamstand)
        Me.Vertragsdaten.Controls.Add(Me.lblADstaatsb)
        Me.Vertragsdaten.Controls.Add(Me.txtADstaatsb)
        Me.Vertragsdaten.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Vertragsdaten.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Vertragsdaten.Location = New System.Drawing.Point(0, 0)
        Me.Vertragsdaten.Name = "Vertragsdaten"
        Me.Vertragsdaten.Size = New System.Drawing.Size(705, 154)
        Me.Vertragsdaten.TabIndex = 78
        Me.Vertragsdaten.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        '
        'lblADsvnr
        '
        Appearance263.TextVAlignAsString = "Middle"
        Me.lblADsvnr.Appearance = Appearance263
        Me.lblADsvnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADsvnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADsvnr.Location = New System.Drawing.Point(9, 128)
        Me.lblADsvnr.Name = "lblADsvnr"
        Me.lblADsvnr.Size = New System.Drawing.Size(160, 20)
        Me.lblADsvnr.TabIndex = 27
        Me.lblADsvnr.Text = "SV-Nummer"
        '
        'txtADsvnr
        '
        Me.txtADsvnr.AutoSize = False
        Me.txtADsvnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADsvnr.Location = New System.Drawing.Point(176, 128)
        Me.txtADsvnr.MaxLength = 25
        Me.txtADsvnr.Name = "txtADsvnr"
        Me.txtADsvnr.Size = New System.Drawing.Size(217, 20)
        Me.txtADsvnr.TabIndex = 7
        '
        'txtADgebort
        '
        Me.txtADgebort.AutoSize = False
        Me.txtADgebort.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADgebort.Location = New System.Drawing.Point(176, 44)
        Me.txtADgebort.MaxLength = 50
        Me.txtADgebort.Name = "txtADgebort"
        Me.txtADgebort.Size = New System.Drawing.Size(217, 20)
        Me.txtADgebort.TabIndex = 3
        '
        'txtADdoklink
        '
        Me.txtADdoklink.AutoSize = False
        Me.txtADdoklink.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADdoklink.Enabled = False
        Me.txtADdoklink.Location = New System.Drawing.Point(538, 121)
        Me.txtADdoklink.MaxLength = 50
        Me.txtADdoklink.Name = "txtADdoklink"
        Me.txtADdoklink.Size = New System.Drawing.Size(120, 20)
        Me.txtADdoklink.TabIndex = 24
        Me.txtADdoklink.Visible = False
        '
        'lblADledname
        '
        Appearance279.TextVAlignAsString = "Middle"
        Me.lblADledname.Appearance = Appearance279
        Me.lblADledname.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADledname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADledname.Location = New System.Drawing.Point(9, 16)
        Me.lblADledname.Name = "lblADledname"
        Me.lblADledname.Size = New System.Drawing.Size(160, 20)
        Me.lblADledname.TabIndex = 23
        Me.lblADledname.Text = "Beruf / Mädchenname"
        '
        'txtADledname
        '
        Me.txtADledname.AutoSize = False
        Me.txtADledname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADledname.Location = New System.Drawing.Point(405, 16)
        Me.txtADledname.MaxLength = 50
        Me.txtADledname.Name = "txtADledname"
        Me.txtADledname.Size = New System.Drawing.Size(217, 20)
        Me.txtADledname.TabIndex = 2
        '
        'txtADberuf
        '
        Me.txtADberuf.AutoSize = False
        Me.txtADberuf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADberuf.Location = New System.Drawing.Point(176, 16)
        Me.txtADberuf.MaxLength = 50
        Me.txtADberuf.Name = "txtADberuf"
        Me.txtADberuf.Size = New System.Drawing.Size(217, 20)
        Me.txtADberuf.TabIndex = 1
        '
        'lblADgebdatum
        '
        Appearance280.TextVAlignAsString = "Middle"
        Me.lblADgebdatum.Appearance = Appearance280
        Me.lblADgebdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADgebdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADgebdatum.Location = New System.Drawing.Point(9, 44)
        Me.lblADgebdatum.Name = "lblADgebdatum"
        Me.lblADgebdatum.Size = New System.Drawing.Size(160, 20)
        Me.lblADgebdatum.TabIndex = 20
        Me.lblADgebdatum.Text = "Geburtsort /-Datum"
        '
        'txtADgebdatum
        '
        Me.txtADgebdatum.AutoSize = False
        Me.txtADgebdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtADgebdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADgebdatum.Location = New System.Drawing.Point(405, 44)
        Me.txtADgebdatum.MaskInput = "{date}"
        Me.txtADgebdatum.Name = "txtADgebdatum"
        Me.txtADgebdatum.Size = New System.Drawing.Size(95, 20)
        Me.txtADgebdatum.TabIndex = 4
        Me.txtADgebdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtADgebdatum.Value = Nothing
        '
        'lblADfamstand
        '
        Appearance281.TextVAlignAsString = "Middle"
        Me.lblADfamstand.Appearance = Appearance281
        Me.lblADfamstand.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADfamstand.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADfamstand.Location = New System.Drawing.Point(9, 72)
        Me.lblADfamstand.Name = "lblADfamstand"
        Me.lblADfamstand.Size = New System.Drawing.Size(160, 20)
        Me.lblADfamstand.TabIndex = 21
        Me.lblADfamstand.Text = "Familienstand"
        '
        'txtADfamstand
        '
        Me.txtADfamstand.AutoSize = False
        Me.txtADfamstand.ContextMenu = Me.context_Code
        Me.txtADfamstand.DisplayMember = "CodeText"
        Me.txtADfamstand.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADfamstand.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtADfamstand.LimitToList = True
        Me.txtADfamstand.Location = New System.Drawing.Point(176, 72)
        Me.txtADfamstand.MaxLength = 3
        Me.txtADfamstand.Name = "txtADfamstand"
        Me.txtADfamstand.Size = New System.Drawing.Size(217, 20)
        Me.txtADfamstand.TabIndex = 5
        Me.txtADfamstand.ValueMember = "Code"
        '
        'lblADstaatsb
        '
        Appearance282.TextVAlignAsString = "Middle"
        Me.lblADstaatsb.Appearance = Appearance282
        Me.lblADstaatsb.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADstaatsb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADstaatsb.Location = New System.Drawing.Point(9, 100)
        Me.lblADstaatsb.Name = "lblADstaatsb"
        Me.lblADstaatsb.Size = New System.Drawing.Size(160, 20)
        Me.lblADstaatsb.TabIndex = 17
        Me.lblADstaatsb.Text = "Staatsbürgerschaft"
        '
        'txtADstaatsb
        '
        Me.txtADstaatsb.AutoSize = False
        Me.txtADstaatsb.ContextMenu = Me.context_Code
        Me.txtADstaatsb.DisplayMember = "CodeText"
        Me.txtADstaatsb.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADstaatsb.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtADstaatsb.LimitToList = True
        Me.txtADstaatsb.Location = New System.Drawing.Point(176, 100)
        Me.txtADstaatsb.MaxLength = 3
        Me.txtADstaatsb.Name = "txtADstaatsb"
        Me.txtADstaatsb.Size = New System.Drawing.Size(217, 20)
        Me.txtADstaatsb.TabIndex = 6
        Me.txtADstaatsb.ValueMember = "Code"
        '
        'lblDokumente
        '
        Appearance264.TextVAlignAsString = "Middle"
        Me.lblDokumente.Appearance = Appearance264
        Me.lblDokumente.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDokumente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDokumente.Location = New System.Drawing.Point(9, 156)
        Me.lblDokumente.Name = "lblDokumente"
        Me.lblDokumente.Size = New System.Drawing.Size(160, 20)
        Me.lblDokumente.TabIndex = 12
        Me.lblDokumente.Text = "Anlagen"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Adresse_INT11)
        Me.TabPage6.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(713, 464)
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.ZusatzFelder)
        Me.TabPage5.Controls.Add(Me.ec_Feldname)
        Me.TabPage5.Controls.Add(Me.ec_datum)
        Me.TabPage5.Controls.Add(Me.ec_combo)
        Me.TabPage5.Controls.Add(Me.ec_text)
        Me.TabPage5.Controls.Add(Me.ec_numerisch)
        Me.TabPage5.Controls.Add(Me.ec_Kontaktart)
        Me.TabPage5.Controls.Add(Me.lblADadtype)
        Me.TabPage5.Controls.Add(Me.txtADadtype)
        Me.TabPage5.Controls.Add(Me.lblADfoto)
        Me.TabPage5.Controls.Add(Me.txtADfoto)
        Me.TabPage5.Controls.Add(Me.UltraLabel4)
        Me.TabPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(713, 464)
        '
        'ZusatzFelder
        '
        Me.ZusatzFelder.ContextMenu = Me.context_Code_Zusatzfelder
        Appearance283.BackColor = System.Drawing.SystemColors.Window
        Appearance283.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ZusatzFelder.DisplayLayout.Appearance = Appearance283
        UltraGridBand2.ColHeadersVisible = False
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.Width = 14
        Appearance3.TextVAlignAsString = "Middle"
        UltraGridColumn2.CellAppearance = Appearance3
        UltraGridColumn2.EditorComponent = Me.ec_Feldname
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownValidate
        UltraGridColumn2.UseEditorMaskSettings = True
        UltraGridColumn2.Width = 167
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Hidden = True
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        UltraGridColumn4.CellAppearance = Appearance4
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.UseEditorMaskSettings = True
        UltraGridColumn4.Width = 450
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
        Me.ZusatzFelder.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.ZusatzFelder.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ZusatzFelder.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.ZusatzFelder.DisplayLayout.GroupByBox.Appearance = Appearance5
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ZusatzFelder.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance6
        Me.ZusatzFelder.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ZusatzFelder.DisplayLayout.GroupByBox.Hidden = True
        Appearance7.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance7.BackColor2 = System.Drawing.SystemColors.Control
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ZusatzFelder.DisplayLayout.GroupByBox.PromptAppearance = Appearance7
        Me.ZusatzFelder.DisplayLayout.MaxColScrollRegions = 1
        Me.ZusatzFelder.DisplayLayout.MaxRowScrollRegions = 1
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BorderColor = System.Drawing.Color.Black
        Me.ZusatzFelder.DisplayLayout.Override.ActiveCellAppearance = Appearance9
        Me.ZusatzFelder.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.ZusatzFelder.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ZusatzFelder.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.ZusatzFelder.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ZusatzFelder.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.ZusatzFelder.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance11.BorderColor = System.Drawing.Color.Black
        Me.ZusatzFelder.DisplayLayout.Override.CellAppearance = Appearance11
        Me.ZusatzFelder.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ZusatzFelder.DisplayLayout.Override.CellPadding = 0
        Appearance12.BackColor = System.Drawing.SystemColors.Control
        Appearance12.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance12.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.BorderColor = System.Drawing.SystemColors.Window
        Me.ZusatzFelder.DisplayLayout.Override.GroupByRowAppearance = Appearance12
        Appearance13.BackColor = System.Drawing.SystemColors.Highlight
        Appearance13.BackColor2 = System.Drawing.SystemColors.Window
        Appearance13.FontData.Name = "Verdana"
        Appearance13.TextHAlignAsString = "Left"
        Me.ZusatzFelder.DisplayLayout.Override.HeaderAppearance = Appearance13
        Me.ZusatzFelder.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ZusatzFelder.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance14.BorderColor = System.Drawing.Color.Black
        Me.ZusatzFelder.DisplayLayout.Override.HotTrackRowAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BorderColor = System.Drawing.Color.Black
        Appearance15.FontData.Name = "Verdana"
        Me.ZusatzFelder.DisplayLayout.Override.RowAppearance = Appearance15
        Me.ZusatzFelder.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.BackColor = System.Drawing.SystemColors.Highlight
        Me.ZusatzFelder.DisplayLayout.Override.SelectedCellAppearance = Appearance16
        Me.ZusatzFelder.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ZusatzFelder.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ZusatzFelder.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.Color.Black
        Appearance17.TextVAlignAsString = "Middle"
        Me.ZusatzFelder.DisplayLayout.Override.TemplateAddRowAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.Color.Black
        Appearance18.TextVAlignAsString = "Middle"
        Me.ZusatzFelder.DisplayLayout.Override.TemplateAddRowPromptAppearance = Appearance18
        Me.ZusatzFelder.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ZusatzFelder.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ZusatzFelder.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZusatzFelder.Location = New System.Drawing.Point(9, 16)
        Me.ZusatzFelder.Name = "ZusatzFelder"
        Me.ZusatzFelder.Size = New System.Drawing.Size(672, 407)
        Me.ZusatzFelder.TabIndex = 39
        Me.ZusatzFelder.Text = "UltraGrid1"
        '
        'context_Code_Zusatzfelder
        '
        Me.context_Code_Zusatzfelder.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmd_CODE_Z})
        '
        'cmd_CODE_Z
        '
        Me.cmd_CODE_Z.Index = 0
        Me.cmd_CODE_Z.Text = "Auswahlliste verwalten"
        Me.cmd_CODE_Z.Visible = False
        '
        'ec_datum
        '
        Me.ec_datum.AutoSize = False
        Me.ec_datum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.ec_datum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.ec_datum.Location = New System.Drawing.Point(595, 155)
        Me.ec_datum.MaskInput = "{date}"
        Me.ec_datum.Name = "ec_datum"
        Me.ec_datum.Size = New System.Drawing.Size(95, 20)
        Me.ec_datum.TabIndex = 44
        Me.ec_datum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.ec_datum.Value = Nothing
        Me.ec_datum.Visible = False
        '
        'ec_combo
        '
        Me.ec_combo.AutoSize = False
        Me.ec_combo.DisplayMember = "CodeText"
        Me.ec_combo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.ec_combo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ec_combo.LimitToList = True
        Me.ec_combo.Location = New System.Drawing.Point(596, 129)
        Me.ec_combo.MaxDropDownItems = 20
        Me.ec_combo.MaxLength = 0
        Me.ec_combo.Name = "ec_combo"
        Me.ec_combo.Size = New System.Drawing.Size(125, 20)
        Me.ec_combo.TabIndex = 43
        Me.ec_combo.TabStop = False
        Me.ec_combo.ValueMember = "Code"
        Me.ec_combo.Visible = False
        '
        'ec_text
        '
        Me.ec_text.AcceptsReturn = True
        Me.ec_text.AcceptsTab = True
        Me.ec_text.AutoSize = False
        Me.ec_text.Location = New System.Drawing.Point(591, 211)
        Me.ec_text.Name = "ec_text"
        Me.ec_text.ShowOverflowIndicator = True
        Me.ec_text.Size = New System.Drawing.Size(100, 30)
        Me.ec_text.TabIndex = 42
        Me.ec_text.Text = "UltraTextEditor1"
        Me.ec_text.Visible = False
        '
        'ec_numerisch
        '
        Me.ec_numerisch.FormatString = "nnnnnnnn"
        Me.ec_numerisch.Location = New System.Drawing.Point(592, 182)
        Me.ec_numerisch.MaskInput = "nnnnnnnn"
        Me.ec_numerisch.Name = "ec_numerisch"
        Me.ec_numerisch.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.ec_numerisch.Size = New System.Drawing.Size(100, 22)
        Me.ec_numerisch.TabIndex = 41
        Me.ec_numerisch.Visible = False
        '
        'lblADadtype
        '
        Appearance287.TextVAlignAsString = "Middle"
        Me.lblADadtype.Appearance = Appearance287
        Me.lblADadtype.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADadtype.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADadtype.Location = New System.Drawing.Point(547, 353)
        Me.lblADadtype.Name = "lblADadtype"
        Me.lblADadtype.Size = New System.Drawing.Size(160, 20)
        Me.lblADadtype.TabIndex = 22
        Me.lblADadtype.Text = "Adressart"
        Me.lblADadtype.Visible = False
        '
        'txtADadtype
        '
        Me.txtADadtype.AutoSize = False
        Me.txtADadtype.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADadtype.Location = New System.Drawing.Point(668, 374)
        Me.txtADadtype.MaxLength = 1
        Me.txtADadtype.Name = "txtADadtype"
        Me.txtADadtype.Size = New System.Drawing.Size(18, 20)
        Me.txtADadtype.TabIndex = 21
        Me.txtADadtype.Visible = False
        '
        'lblADfoto
        '
        Appearance288.TextVAlignAsString = "Middle"
        Me.lblADfoto.Appearance = Appearance288
        Me.lblADfoto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADfoto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADfoto.Location = New System.Drawing.Point(555, 284)
        Me.lblADfoto.Name = "lblADfoto"
        Me.lblADfoto.Size = New System.Drawing.Size(160, 20)
        Me.lblADfoto.TabIndex = 23
        Me.lblADfoto.Text = "Adresse-Fotofeld"
        Me.lblADfoto.Visible = False
        '
        'txtADfoto
        '
        Me.txtADfoto.AutoSize = False
        Me.txtADfoto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtADfoto.Location = New System.Drawing.Point(644, 315)
        Me.txtADfoto.MaskInput = "nnnnnnn"
        Me.txtADfoto.Name = "txtADfoto"
        Me.txtADfoto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtADfoto.Size = New System.Drawing.Size(52, 20)
        Me.txtADfoto.TabIndex = 20
        Me.txtADfoto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtADfoto.Visible = False
        '
        'UltraLabel4
        '
        Me.UltraLabel4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance289.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance289
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(40, 63)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(632, 48)
        Me.UltraLabel4.TabIndex = 46
        Me.UltraLabel4.Text = "Die Programmfunktion ""Eigene Datenfelder"" ist nicht lizenziert."
        '
        'lblADaeda
        '
        Appearance284.ForeColor = System.Drawing.Color.Gray
        Appearance284.TextVAlignAsString = "Middle"
        Me.lblADaeda.Appearance = Appearance284
        Me.lblADaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADaeda.Location = New System.Drawing.Point(239, 576)
        Me.lblADaeda.Name = "lblADaeda"
        Me.lblADaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblADaeda.TabIndex = 131
        Me.lblADaeda.Text = "am"
        '
        'lblADaeuser
        '
        Appearance285.ForeColor = System.Drawing.Color.Gray
        Appearance285.TextVAlignAsString = "Middle"
        Me.lblADaeuser.Appearance = Appearance285
        Me.lblADaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADaeuser.Location = New System.Drawing.Point(21, 576)
        Me.lblADaeuser.Name = "lblADaeuser"
        Me.lblADaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblADaeuser.TabIndex = 130
        Me.lblADaeuser.Text = "geändert von"
        '
        'lblADerda
        '
        Appearance286.ForeColor = System.Drawing.Color.Gray
        Appearance286.TextVAlignAsString = "Middle"
        Me.lblADerda.Appearance = Appearance286
        Me.lblADerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADerda.Location = New System.Drawing.Point(239, 562)
        Me.lblADerda.Name = "lblADerda"
        Me.lblADerda.Size = New System.Drawing.Size(24, 16)
        Me.lblADerda.TabIndex = 128
        Me.lblADerda.Text = "am"
        '
        'lblADeruser
        '
        Appearance40.ForeColor = System.Drawing.Color.Gray
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblADeruser.Appearance = Appearance40
        Me.lblADeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblADeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADeruser.Location = New System.Drawing.Point(21, 562)
        Me.lblADeruser.Name = "lblADeruser"
        Me.lblADeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblADeruser.TabIndex = 1000
        Me.lblADeruser.Text = "erstellt von"
        '
        'txtADaeda
        '
        Appearance41.ForeColor = System.Drawing.Color.Gray
        Appearance41.TextVAlignAsString = "Middle"
        Me.txtADaeda.Appearance = Appearance41
        Me.txtADaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADaeda.Location = New System.Drawing.Point(267, 576)
        Me.txtADaeda.Name = "txtADaeda"
        Me.txtADaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtADaeda.TabIndex = 133
        Me.txtADaeda.Text = "01.01.0001 00:00:00"
        '
        'txtADaeuser
        '
        Appearance42.ForeColor = System.Drawing.Color.Gray
        Appearance42.TextVAlignAsString = "Middle"
        Me.txtADaeuser.Appearance = Appearance42
        Me.txtADaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADaeuser.Location = New System.Drawing.Point(101, 576)
        Me.txtADaeuser.Name = "txtADaeuser"
        Me.txtADaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtADaeuser.TabIndex = 132
        Me.txtADaeuser.Text = "Benutzer"
        '
        'txtADerda
        '
        Appearance43.ForeColor = System.Drawing.Color.Gray
        Appearance43.TextVAlignAsString = "Middle"
        Me.txtADerda.Appearance = Appearance43
        Me.txtADerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADerda.Location = New System.Drawing.Point(267, 562)
        Me.txtADerda.Name = "txtADerda"
        Me.txtADerda.Size = New System.Drawing.Size(128, 16)
        Me.txtADerda.TabIndex = 129
        Me.txtADerda.Text = "01.01.0001 00:00:00"
        '
        'txtADeruser
        '
        Appearance290.ForeColor = System.Drawing.Color.Gray
        Appearance290.TextVAlignAsString = "Middle"
        Me.txtADeruser.Appearance = Appearance290
        Me.txtADeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADeruser.Location = New System.Drawing.Point(101, 562)
        Me.txtADeruser.Name = "txtADeruser"
        Me.txtADeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtADeruser.TabIndex = 128
        Me.txtADeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance45.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance45.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpHeader.Appearance = Appearance45
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularInsetSoft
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
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance46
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
        Appearance291.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance291.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance291.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpBottom.Appearance = Appearance291
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularInsetSoft
        Me.grpBottom.Controls.Add(Me.cmdADIremove)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Controls.Add(Me.cmdPrintInt)
        Me.grpBottom.Controls.Add(Me.cmdPrint)
        Me.grpBottom.Controls.Add(Me.cmdDokLink)
        Me.grpBottom.Controls.Add(Me.cmdEFremoveALL)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 594)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdADIremove
        '
        Me.cmdADIremove.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdADIremove.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cmdADIremove.ImageSize = New System.Drawing.Size(0, 0)
        Me.cmdADIremove.Location = New System.Drawing.Point(12, 8)
        Me.cmdADIremove.Name = "cmdADIremove"
        Me.cmdADIremove.Size = New System.Drawing.Size(127, 24)
        Me.cmdADIremove.TabIndex = 106
        Me.cmdADIremove.Text = "Suchprofil löschen"
        Me.cmdADIremove.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.cmdADIremove.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance94.Image = CType(resources.GetObject("Appearance94.Image"), Object)
        Me.cmdExit.Appearance = Appearance94
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance95.Image = CType(resources.GetObject("Appearance95.Image"), Object)
        Me.cmdOK.Appearance = Appearance95
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdPrintInt
        '
        Me.cmdPrintInt.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance96.Image = CType(resources.GetObject("Appearance96.Image"), Object)
        Me.cmdPrintInt.Appearance = Appearance96
        Me.cmdPrintInt.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdPrintInt.Location = New System.Drawing.Point(12, 8)
        Me.cmdPrintInt.Name = "cmdPrintInt"
        Me.cmdPrintInt.Size = New System.Drawing.Size(104, 24)
        Me.cmdPrintInt.TabIndex = 105
        Me.cmdPrintInt.TabStop = False
        Me.cmdPrintInt.Text = "Bedarfsblatt"
        Me.cmdPrintInt.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdPrint
        '
        Me.cmdPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPrint.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdPrint.Location = New System.Drawing.Point(12, 8)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(117, 24)
        Me.cmdPrint.TabIndex = 104
        Me.cmdPrint.TabStop = False
        Me.cmdPrint.Text = "Kontaktdetails"
        Me.cmdPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdDokLink
        '
        Appearance97.Image = CType(resources.GetObject("Appearance97.Image"), Object)
        Me.cmdDokLink.Appearance = Appearance97
        Me.cmdDokLink.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdDokLink.ContextMenu = Me.context_cmdDokLink
        Me.cmdDokLink.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cmdDokLink.ImageSize = New System.Drawing.Size(0, 0)
        Me.cmdDokLink.Location = New System.Drawing.Point(12, 8)
        Me.cmdDokLink.Name = "cmdDokLink"
        Me.cmdDokLink.Size = New System.Drawing.Size(148, 24)
        Me.cmdDokLink.TabIndex = 5
        Me.cmdDokLink.Text = "Externe Dokumente"
        Me.cmdDokLink.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'context_cmdDokLink
        '
        Me.context_cmdDokLink.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdFotoDir_neu})
        '
        'cmdFotoDir_neu
        '
        Me.cmdFotoDir_neu.Index = 0
        Me.cmdFotoDir_neu.Text = "Verzeichnis neu angeben"
        '
        'cmdEFremoveALL
        '
        Me.cmdEFremoveALL.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        Me.cmdEFremoveALL.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.cmdEFremoveALL.ImageSize = New System.Drawing.Size(0, 0)
        Me.cmdEFremoveALL.Location = New System.Drawing.Point(12, 8)
        Me.cmdEFremoveALL.Name = "cmdEFremoveALL"
        Me.cmdEFremoveALL.Size = New System.Drawing.Size(137, 24)
        Me.cmdEFremoveALL.TabIndex = 6
        Me.cmdEFremoveALL.Text = "Eigene Daten löschen"
        Me.cmdEFremoveALL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Appearance48.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance48.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance48.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance48
        Appearance49.BackColor = System.Drawing.SystemColors.Window
        Appearance49.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance49.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance49.BorderColor = System.Drawing.Color.Transparent
        Appearance49.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance49
        Appearance50.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance50.BackColor2 = System.Drawing.SystemColors.Window
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance50.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance50.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance50
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.TabPage5)
        Me.TabControl.Controls.Add(Me.TabPage6)
        Me.TabControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance51.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance51
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 485)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2010
        Me.TabControl.TabIndex = 1
        UltraTab11.Key = "Adresse"
        UltraTab11.TabPage = Me.TabPage1
        UltraTab11.Text = "Adresse"
        UltraTab12.Key = "Zusatzinformationen"
        UltraTab12.TabPage = Me.TabPage2
        UltraTab12.Text = "Zusatzinformationen"
        UltraTab13.Key = "Kontaktpersonen"
        UltraTab13.TabPage = Me.UltraTabPageControl1
        UltraTab13.Text = "Kontaktpersonen"
        UltraTab14.Key = "Gruppen"
        UltraTab14.TabPage = Me.UltraTabPageControl2
        UltraTab14.Text = "Gruppen"
        UltraTab15.Key = "Anlagen"
        UltraTab15.TabPage = Me.TabPage4
        UltraTab15.Text = "Vertrag / Anlagen"
        UltraTab16.Key = "Interessent"
        UltraTab16.TabPage = Me.TabPage6
        UltraTab16.Text = "Interessent"
        UltraTab17.Key = "Eigene Daten"
        UltraTab17.TabPage = Me.TabPage5
        UltraTab17.Text = "Eigene Daten"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab11, UltraTab12, UltraTab13, UltraTab14, UltraTab15, UltraTab16, UltraTab17})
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
        'FolderBrowser
        '
        Me.FolderBrowser.Description = "Bitte Verzeichnis für externe Dokumente zuordnen:"
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.RestoreDirectory = True
        Me.OpenFileDialog.Title = "Bild auswählen"
        '
        'Dokument_Anhänge
        '
        Me.Dokument_Anhänge.AllowDrop = True
        Me.Dokument_Anhänge.AutoScroll = True
        Me.Dokument_Anhänge.BackColor = System.Drawing.Color.White
        Me.Dokument_Anhänge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dokument_Anhänge.Location = New System.Drawing.Point(9, 177)
        Me.Dokument_Anhänge.Name = "Dokument_Anhänge"
        Me.Dokument_Anhänge.Size = New System.Drawing.Size(695, 278)
        Me.Dokument_Anhänge.TabIndex = 14
        '
        'Adresse_LST_ADfadnr2
        '
        Me.Adresse_LST_ADfadnr2.AutoScroll = True
        Me.Adresse_LST_ADfadnr2.BackColor = System.Drawing.Color.White
        Me.Adresse_LST_ADfadnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Adresse_LST_ADfadnr2.Location = New System.Drawing.Point(9, 16)
        Me.Adresse_LST_ADfadnr2.Name = "Adresse_LST_ADfadnr2"
        Me.Adresse_LST_ADfadnr2.Size = New System.Drawing.Size(695, 439)
        Me.Adresse_LST_ADfadnr2.TabIndex = 0
        '
        'Gruppe_mbr_LST_GRMadnr2
        '
        Me.Gruppe_mbr_LST_GRMadnr2.AutoScroll = True
        Me.Gruppe_mbr_LST_GRMadnr2.BackColor = System.Drawing.Color.White
        Me.Gruppe_mbr_LST_GRMadnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gruppe_mbr_LST_GRMadnr2.Location = New System.Drawing.Point(9, 16)
        Me.Gruppe_mbr_LST_GRMadnr2.Name = "Gruppe_mbr_LST_GRMadnr2"
        Me.Gruppe_mbr_LST_GRMadnr2.Size = New System.Drawing.Size(695, 203)
        Me.Gruppe_mbr_LST_GRMadnr2.TabIndex = 0
        '
        'Projekt_ad_LST_PJAadnr2
        '
        Me.Projekt_ad_LST_PJAadnr2.AutoScroll = True
        Me.Projekt_ad_LST_PJAadnr2.BackColor = System.Drawing.Color.White
        Me.Projekt_ad_LST_PJAadnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Projekt_ad_LST_PJAadnr2.Location = New System.Drawing.Point(9, 251)
        Me.Projekt_ad_LST_PJAadnr2.Name = "Projekt_ad_LST_PJAadnr2"
        Me.Projekt_ad_LST_PJAadnr2.Size = New System.Drawing.Size(695, 204)
        Me.Projekt_ad_LST_PJAadnr2.TabIndex = 1
        '
        'Adresse_INT11
        '
        Me.Adresse_INT11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Adresse_INT11.Location = New System.Drawing.Point(12, 12)
        Me.Adresse_INT11.Name = "Adresse_INT11"
        Me.Adresse_INT11.Size = New System.Drawing.Size(689, 440)
        Me.Adresse_INT11.TabIndex = 1
        '
        'ADRESSE_DTL
        '
        Me.AllowDrop = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblADaeda)
        Me.Controls.Add(Me.txtADaeda)
        Me.Controls.Add(Me.lblADaeuser)
        Me.Controls.Add(Me.txtADaeuser)
        Me.Controls.Add(Me.lblADerda)
        Me.Controls.Add(Me.txtADerda)
        Me.Controls.Add(Me.lblADeruser)
        Me.Controls.Add(Me.txtADeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ADRESSE_DTL"
        Me.Size = New System.Drawing.Size(735, 633)
        CType(Me.ec_Kontaktart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_Feldname, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtADsprache, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADbriefa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADtitelB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kontaktinfos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADfunktion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADzuskennz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADfadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADemail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADtelp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADfaxp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADtelf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADfaxf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADmobil1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADmobil2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADanrede, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADtitel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADznf1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADvnf2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADsube, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADstrasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADstrobjekt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADland, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADplz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        CType(Me.chkADdsgvo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADkontoDeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkADrevCharge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADdgnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADkonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADzustaendig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADxname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADxid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADquelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADbankbic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADbankiban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADfinummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADuid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADbankblz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADbank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADbankkonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkADnomail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADinternet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADsipnr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        CType(Me.Vertragsdaten, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Vertragsdaten.ResumeLayout(False)
        CType(Me.txtADsvnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADgebort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADdoklink, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADledname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADberuf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADgebdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADfamstand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADstaatsb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.ZusatzFelder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_combo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_text, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_numerisch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADadtype, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtADfoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
