Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win

Partial Public Class WVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()

        Dim Appearance1 As New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()

        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Wvertrag_ea_LST_WVEwvnr2 = New GUI.Wvertrag_ea_LST_WVEwvnr()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Wvertrag_nachtrag_LST_WVNwvnr2 = New GUI.Wvertrag_nachtrag_LST_WVNwvnr()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Dokument_Anhänge = New GUI.Dokument_Anhänge()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWVrevCharge = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtWVwcode = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.xxxWcode2 = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxWcode1 = New Infragistics.Win.Misc.UltraLabel()
        Me.chkWVdgnrchk = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.lblWVarbeiten = New Infragistics.Win.Misc.UltraLabel()
        Me.ChkWVstatus = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.TabControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.cmdGEWshow = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGEWks_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.TxtGEWvs_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGEWks_netto = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGEWks_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGEWvs_netto = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGEWvs_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtWVgewerknr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtWVeavorlagenr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtWVgewgruppe = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtWVbaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWVwvnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVwvnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVbaulos = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWVgewgruppe = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWVgewerknr = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWVadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVvs_netto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVvs_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVustproz = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVustproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVvs_brutto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVvs_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVreermittlung = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVreermittlung = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblWVeavorlagenr = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWVnt_netto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVnt_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVnt_brutto = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVnt_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtWVarbeitenCode = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.context_Code = New System.Windows.Forms.ContextMenu()
        Me.cmd_CODE = New System.Windows.Forms.MenuItem()
        Me.txtWVarbeiten = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVhaftrldat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.cmdBGshow = New Infragistics.Win.Misc.UltraButton()
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVmemo2 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.chkWVintern = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVeinbehalte = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWVvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVvertragsdat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtWVvertragsnr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVmemo1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtWVhaftrlbez = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWVhaftrl = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVhaftrl = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtWVzahlzielTR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdADshowBank = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBEbank = New Infragistics.Win.Misc.UltraLabel()
        Me.LblKVBadnrbank = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVBadnrbank = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVBbetrag = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVBbetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblKVBdatausgestellt = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVBdatausgestellt = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.LblKVBdatablauf = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVBdatablauf = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVbauleiter = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVfertigstellung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVarbbeginn = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtWVsrfrist = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtWVtrfrist = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVvergabe = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWVangebotnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVangebotnr = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblWVangebotdat = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVangebotdat = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblWVabnahmedatum = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVabnahmedatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblWVgarantie = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVgarantie = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblWVzahlziel = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVzahlziel = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVBadnrbankP = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdADshowbankP = New Infragistics.Win.Misc.UltraButton()
        Me.txtWVBadnrbankP = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtSUBEbankP = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ER_VERR_LST2 = New GUI.ER_VERR_LST()
        Me.lblER_VERR_LST = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtWVre_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtWVre_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVBdatrueckgabe = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVBdatrueckgabe = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtWVgfnummer2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtWVgfnrpos2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGEWpr_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGEWpr_netto = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGEWpr_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWVskontotage1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVskontotage1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVskonto1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVskonto1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVskontotage2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVskontotage2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVskonto2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVskonto2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVvertragsdat = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWVgfnummer = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVgfnummer = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVgfnrpos = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVgfnrpos = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblWVloek = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblWVaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWVaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWVerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblWVeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtWVeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdNachtragEdit = New Infragistics.Win.Misc.UltraButton()
        Me.context_cmdNachtragEdit = New System.Windows.Forms.ContextMenu()
        Me.cmdNachtragNeu = New System.Windows.Forms.MenuItem()
        Me.cmdNachtragUpdate = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.cmdNachtragLoad = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.cmdNachtragDelete = New System.Windows.Forms.MenuItem()
        Me.cmdVertragEdit = New Infragistics.Win.Misc.UltraButton()
        Me.context_cmdVertragEdit = New System.Windows.Forms.ContextMenu()
        Me.cmdVertragNeu = New System.Windows.Forms.MenuItem()
        Me.cmdVertragUpdate = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.cmdVertragLoad = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.cmdVertragDelete = New System.Windows.Forms.MenuItem()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.chkWVrevCharge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVwcode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWVdgnrchk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkWVstatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl2.SuspendLayout()
        CType(Me.TxtGEWks_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGEWvs_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGEWks_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGEWvs_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVgewerknr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVeavorlagenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVgewgruppe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVwvnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVvs_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVustproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVvs_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVreermittlung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVnt_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVnt_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVarbeitenCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVarbeiten, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtWVhaftrldat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVmemo2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkWVintern, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVeinbehalte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVvertragsdat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVmemo1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVhaftrlbez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVhaftrl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVzahlzielTR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVBadnrbank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVBbetrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVBdatausgestellt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVBdatablauf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVbauleiter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVfertigstellung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVarbbeginn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVsrfrist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVtrfrist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVvergabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVangebotnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVangebotdat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVabnahmedatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVgarantie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVzahlziel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVBadnrbankP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.txtWVre_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVre_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVBdatrueckgabe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVgfnummer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVgfnrpos2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGEWpr_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtGEWpr_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVskontotage1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVskonto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVskontotage2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVskonto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVgfnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVgfnrpos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtWVloek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.Wvertrag_ea_LST_WVEwvnr2)
        Me.UltraTabPageControl2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(688, 172)
        '
        'Wvertrag_ea_LST_WVEwvnr2
        '
        Me.Wvertrag_ea_LST_WVEwvnr2.AutoScroll = True
        Me.Wvertrag_ea_LST_WVEwvnr2.BackColor = System.Drawing.Color.White
        Me.Wvertrag_ea_LST_WVEwvnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Wvertrag_ea_LST_WVEwvnr2.Location = New System.Drawing.Point(0, 0)
        Me.Wvertrag_ea_LST_WVEwvnr2.Name = "Wvertrag_ea_LST_WVEwvnr2"
        Me.Wvertrag_ea_LST_WVEwvnr2.Size = New System.Drawing.Size(688, 173)
        Me.Wvertrag_ea_LST_WVEwvnr2.TabIndex = 0
        Me.Wvertrag_ea_LST_WVEwvnr2.TabStop = False
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Wvertrag_nachtrag_LST_WVNwvnr2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(688, 172)
        '
        'Wvertrag_nachtrag_LST_WVNwvnr2
        '
        Me.Wvertrag_nachtrag_LST_WVNwvnr2.AutoScroll = True
        Me.Wvertrag_nachtrag_LST_WVNwvnr2.BackColor = System.Drawing.Color.White
        Me.Wvertrag_nachtrag_LST_WVNwvnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Wvertrag_nachtrag_LST_WVNwvnr2.Location = New System.Drawing.Point(0, 0)
        Me.Wvertrag_nachtrag_LST_WVNwvnr2.Name = "Wvertrag_nachtrag_LST_WVNwvnr2"
        Me.Wvertrag_nachtrag_LST_WVNwvnr2.Size = New System.Drawing.Size(688, 173)
        Me.Wvertrag_nachtrag_LST_WVNwvnr2.TabIndex = 4
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Controls.Add(Me.Dokument_Anhänge)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(688, 172)
        '
        'Dokument_Anhänge
        '
        Me.Dokument_Anhänge.AllowDrop = True
        Me.Dokument_Anhänge.AutoScroll = True
        Me.Dokument_Anhänge.BackColor = System.Drawing.Color.White
        Me.Dokument_Anhänge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dokument_Anhänge.Location = New System.Drawing.Point(0, 0)
        Me.Dokument_Anhänge.Name = "Dokument_Anhänge"
        Me.Dokument_Anhänge.Size = New System.Drawing.Size(688, 173)
        Me.Dokument_Anhänge.TabIndex = 7
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.UltraLabel22)
        Me.TabPage1.Controls.Add(Me.chkWVrevCharge)
        Me.TabPage1.Controls.Add(Me.txtWVwcode)
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Controls.Add(Me.xxxWcode2)
        Me.TabPage1.Controls.Add(Me.xxxWcode1)
        Me.TabPage1.Controls.Add(Me.chkWVdgnrchk)
        Me.TabPage1.Controls.Add(Me.UltraLabel19)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.lblWVarbeiten)
        Me.TabPage1.Controls.Add(Me.ChkWVstatus)
        Me.TabPage1.Controls.Add(Me.UltraLabel6)
        Me.TabPage1.Controls.Add(Me.TabControl2)
        Me.TabPage1.Controls.Add(Me.cmdGEWshow)
        Me.TabPage1.Controls.Add(Me.UltraLabel4)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.TxtGEWks_brutto)
        Me.TabPage1.Controls.Add(Me.TxtGEWvs_brutto)
        Me.TabPage1.Controls.Add(Me.LblGEWks_netto)
        Me.TabPage1.Controls.Add(Me.TxtGEWks_netto)
        Me.TabPage1.Controls.Add(Me.LblGEWvs_netto)
        Me.TabPage1.Controls.Add(Me.TxtGEWvs_netto)
        Me.TabPage1.Controls.Add(Me.txtWVgewerknr)
        Me.TabPage1.Controls.Add(Me.txtWVeavorlagenr)
        Me.TabPage1.Controls.Add(Me.txtWVgewgruppe)
        Me.TabPage1.Controls.Add(Me.txtWVbaulos)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtSUBE)
        Me.TabPage1.Controls.Add(Me.lblWVwvnr)
        Me.TabPage1.Controls.Add(Me.txtWVwvnr)
        Me.TabPage1.Controls.Add(Me.lblWVprojektnr)
        Me.TabPage1.Controls.Add(Me.txtWVprojektnr)
        Me.TabPage1.Controls.Add(Me.lblWVbaulos)
        Me.TabPage1.Controls.Add(Me.lblWVgewgruppe)
        Me.TabPage1.Controls.Add(Me.lblWVgewerknr)
        Me.TabPage1.Controls.Add(Me.lblWVadnr)
        Me.TabPage1.Controls.Add(Me.txtWVadnr)
        Me.TabPage1.Controls.Add(Me.lblWVvs_netto)
        Me.TabPage1.Controls.Add(Me.txtWVvs_netto)
        Me.TabPage1.Controls.Add(Me.lblWVustproz)
        Me.TabPage1.Controls.Add(Me.txtWVustproz)
        Me.TabPage1.Controls.Add(Me.lblWVvs_brutto)
        Me.TabPage1.Controls.Add(Me.txtWVvs_brutto)
        Me.TabPage1.Controls.Add(Me.lblWVreermittlung)
        Me.TabPage1.Controls.Add(Me.txtWVreermittlung)
        Me.TabPage1.Controls.Add(Me.lblWVeavorlagenr)
        Me.TabPage1.Controls.Add(Me.lblWVnt_netto)
        Me.TabPage1.Controls.Add(Me.txtWVnt_netto)
        Me.TabPage1.Controls.Add(Me.lblWVnt_brutto)
        Me.TabPage1.Controls.Add(Me.txtWVnt_brutto)
        Me.TabPage1.Controls.Add(Me.txtWVarbeitenCode)
        Me.TabPage1.Controls.Add(Me.txtWVarbeiten)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 564)
        '
        'UltraLabel22
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance1
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel22.Location = New System.Drawing.Point(403, 308)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(107, 20)
        Me.UltraLabel22.TabIndex = 142
        Me.UltraLabel22.Text = "Reverse Charge"
        '
        'chkWVrevCharge
        '
        Me.chkWVrevCharge.BackColor = System.Drawing.Color.Transparent
        Me.chkWVrevCharge.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWVrevCharge.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.chkWVrevCharge.Location = New System.Drawing.Point(538, 308)
        Me.chkWVrevCharge.Name = "chkWVrevCharge"
        Me.chkWVrevCharge.Size = New System.Drawing.Size(29, 20)
        Me.chkWVrevCharge.TabIndex = 18
        Me.chkWVrevCharge.TabStop = False
        '
        'txtWVwcode
        '
        Me.txtWVwcode.AutoSize = False
        Me.txtWVwcode.DisplayMember = "CodeText"
        Me.txtWVwcode.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWVwcode.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtWVwcode.LimitToList = True
        Me.txtWVwcode.Location = New System.Drawing.Point(119, 250)
        Me.txtWVwcode.MaxLength = 3
        Me.txtWVwcode.Name = "txtWVwcode"
        Me.txtWVwcode.Size = New System.Drawing.Size(50, 20)
        Me.txtWVwcode.TabIndex = 138
        Me.txtWVwcode.TabStop = False
        Me.txtWVwcode.ValueMember = "Code"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(10, 183)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(684, 1)
        Me.Panel1.TabIndex = 137
        '
        'xxxWcode2
        '
        Appearance9.TextHAlignAsString = "Right"
        Appearance9.TextVAlignAsString = "Middle"
        Me.xxxWcode2.Appearance = Appearance9
        Me.xxxWcode2.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxWcode2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxWcode2.Location = New System.Drawing.Point(124, 154)
        Me.xxxWcode2.Name = "xxxWcode2"
        Me.xxxWcode2.Size = New System.Drawing.Size(46, 20)
        Me.xxxWcode2.TabIndex = 136
        '
        'xxxWcode1
        '
        Appearance10.TextHAlignAsString = "Right"
        Appearance10.TextVAlignAsString = "Middle"
        Me.xxxWcode1.Appearance = Appearance10
        Me.xxxWcode1.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxWcode1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxWcode1.Location = New System.Drawing.Point(124, 131)
        Me.xxxWcode1.Name = "xxxWcode1"
        Me.xxxWcode1.Size = New System.Drawing.Size(46, 20)
        Me.xxxWcode1.TabIndex = 135
        '
        'chkWVdgnrchk
        '
        Me.chkWVdgnrchk.BackColor = System.Drawing.Color.Transparent
        Me.chkWVdgnrchk.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkWVdgnrchk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.chkWVdgnrchk.Location = New System.Drawing.Point(538, 334)
        Me.chkWVdgnrchk.Name = "chkWVdgnrchk"
        Me.chkWVdgnrchk.Size = New System.Drawing.Size(29, 20)
        Me.chkWVdgnrchk.TabIndex = 19
        Me.chkWVdgnrchk.TabStop = False
        '
        'UltraLabel19
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance11
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel19.Location = New System.Drawing.Point(403, 334)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(107, 20)
        Me.UltraLabel19.TabIndex = 133
        Me.UltraLabel19.Text = "DGNR prüfen?"
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(107, 195)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 129
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblWVarbeiten
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblWVarbeiten.Appearance = Appearance2
        Me.lblWVarbeiten.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblWVarbeiten.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWVarbeiten.Location = New System.Drawing.Point(9, 223)
        Me.lblWVarbeiten.Name = "lblWVarbeiten"
        Me.lblWVarbeiten.Size = New System.Drawing.Size(160, 20)
        Me.lblWVarbeiten.TabIndex = 128
        Me.lblWVarbeiten.Text = "auszuführende Arbeiten"
        '
        'ChkWVstatus
        '
        Me.ChkWVstatus.BackColor = System.Drawing.Color.Transparent
        Me.ChkWVstatus.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkWVstatus.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.ChkWVstatus.Location = New System.Drawing.Point(538, 88)
        Me.ChkWVstatus.Name = "ChkWVstatus"
        Me.ChkWVstatus.Size = New System.Drawing.Size(29, 20)
        Me.ChkWVstatus.TabIndex = 113
        Me.ChkWVstatus.TabStop = False
        '
        'UltraLabel6
        '
        Appearance3.TextHAlignAsString = "Left"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance3
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(403, 88)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(82, 20)
        Me.UltraLabel6.TabIndex = 112
        Me.UltraLabel6.Text = "abgerechnet"
        '
        'TabControl2
        '
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance4.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance4.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl2.ActiveTabAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance5.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance5.BorderColor = System.Drawing.Color.Transparent
        Appearance5.FontData.Name = "Verdana"
        Me.TabControl2.Appearance = Appearance5
        Appearance6.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance6.BackColor2 = System.Drawing.SystemColors.Window
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl2.ClientAreaAppearance = Appearance6
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl2.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl2.Controls.Add(Me.UltraTabPageControl8)
        Me.TabControl2.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl2.Location = New System.Drawing.Point(9, 364)
        Me.TabControl2.Name = "TabControl2"
        Appearance7.FontData.BoldAsString = "True"
        Me.TabControl2.SelectedTabAppearance = Appearance7
        Me.TabControl2.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabControl2.Size = New System.Drawing.Size(690, 193)
        Me.TabControl2.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TabControl2.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OutlookGroup
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TabControl2.TabHeaderAreaAppearance = Appearance8
        Me.TabControl2.TabIndex = 109
        UltraTab2.Key = "EA"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Einbehalte/Abzüge"
        UltraTab3.Key = "NT"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Nachträge"
        UltraTab8.Key = "Anlagen"
        UltraTab8.TabPage = Me.UltraTabPageControl8
        UltraTab8.Text = "Anlagen"
        Me.TabControl2.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3, UltraTab8})
        Me.TabControl2.TabsPerRow = 8
        Me.TabControl2.TabStop = False
        Me.TabControl2.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(688, 172)
        '
        'cmdGEWshow
        '
        Me.cmdGEWshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdGEWshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPToolbarButton
        Me.cmdGEWshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGEWshow.Location = New System.Drawing.Point(107, 108)
        Me.cmdGEWshow.Name = "cmdGEWshow"
        Me.cmdGEWshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdGEWshow.TabIndex = 104
        Me.cmdGEWshow.TabStop = False
        Me.cmdGEWshow.Text = "anzeigen"
        Me.cmdGEWshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel4
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance13
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(403, 154)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(43, 20)
        Me.UltraLabel4.TabIndex = 46
        Me.UltraLabel4.Text = "Brutto"
        '
        'UltraLabel2
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance14
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(403, 131)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(43, 20)
        Me.UltraLabel2.TabIndex = 44
        Me.UltraLabel2.Text = "Brutto"
        '
        'TxtGEWks_brutto
        '
        Me.TxtGEWks_brutto.AutoSize = False
        Me.TxtGEWks_brutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGEWks_brutto.Location = New System.Drawing.Point(451, 131)
        Me.TxtGEWks_brutto.MaskInput = "-nn,nnn,nnn.nn"
        Me.TxtGEWks_brutto.Name = "TxtGEWks_brutto"
        Me.TxtGEWks_brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtGEWks_brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtGEWks_brutto.Size = New System.Drawing.Size(100, 20)
        Me.TxtGEWks_brutto.TabIndex = 6
        Me.TxtGEWks_brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'TxtGEWvs_brutto
        '
        Me.TxtGEWvs_brutto.AutoSize = False
        Me.TxtGEWvs_brutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGEWvs_brutto.Location = New System.Drawing.Point(451, 154)
        Me.TxtGEWvs_brutto.MaskInput = "-nn,nnn,nnn.nn"
        Me.TxtGEWvs_brutto.Name = "TxtGEWvs_brutto"
        Me.TxtGEWvs_brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtGEWvs_brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtGEWvs_brutto.Size = New System.Drawing.Size(100, 20)
        Me.TxtGEWvs_brutto.TabIndex = 8
        Me.TxtGEWvs_brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblGEWks_netto
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.LblGEWks_netto.Appearance = Appearance17
        Me.LblGEWks_netto.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGEWks_netto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGEWks_netto.Location = New System.Drawing.Point(9, 131)
        Me.LblGEWks_netto.Name = "LblGEWks_netto"
        Me.LblGEWks_netto.Size = New System.Drawing.Size(107, 20)
        Me.LblGEWks_netto.TabIndex = 33
        Me.LblGEWks_netto.Text = "Kostenschätzung"
        '
        'TxtGEWks_netto
        '
        Me.TxtGEWks_netto.AutoSize = False
        Me.TxtGEWks_netto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGEWks_netto.Location = New System.Drawing.Point(176, 131)
        Me.TxtGEWks_netto.MaskInput = "nn,nnn,nnn.nn"
        Me.TxtGEWks_netto.Name = "TxtGEWks_netto"
        Me.TxtGEWks_netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtGEWks_netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtGEWks_netto.Size = New System.Drawing.Size(100, 20)
        Me.TxtGEWks_netto.TabIndex = 5
        Me.TxtGEWks_netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblGEWvs_netto
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.LblGEWvs_netto.Appearance = Appearance18
        Me.LblGEWvs_netto.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGEWvs_netto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGEWvs_netto.Location = New System.Drawing.Point(9, 154)
        Me.LblGEWvs_netto.Name = "LblGEWvs_netto"
        Me.LblGEWvs_netto.Size = New System.Drawing.Size(107, 20)
        Me.LblGEWvs_netto.TabIndex = 32
        Me.LblGEWvs_netto.Text = "noch zu vergeben"
        '
        'TxtGEWvs_netto
        '
        Me.TxtGEWvs_netto.AutoSize = False
        Me.TxtGEWvs_netto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtGEWvs_netto.Location = New System.Drawing.Point(176, 154)
        Me.TxtGEWvs_netto.MaskInput = "-nn,nnn,nnn.nn"
        Me.TxtGEWvs_netto.Name = "TxtGEWvs_netto"
        Me.TxtGEWvs_netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.TxtGEWvs_netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtGEWvs_netto.Size = New System.Drawing.Size(100, 20)
        Me.TxtGEWvs_netto.TabIndex = 7
        Me.TxtGEWvs_netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtWVgewerknr
        '
        Me.txtWVgewerknr.AutoSize = False
        Me.txtWVgewerknr.DisplayMember = "Bezeichnung"
        Me.txtWVgewerknr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWVgewerknr.Location = New System.Drawing.Point(176, 108)
        Me.txtWVgewerknr.MaxDropDownItems = 20
        Me.txtWVgewerknr.MaxLength = 3
        Me.txtWVgewerknr.Name = "txtWVgewerknr"
        Me.txtWVgewerknr.Size = New System.Drawing.Size(200, 20)
        Me.txtWVgewerknr.TabIndex = 4
        Me.txtWVgewerknr.ValueMember = "Gewerk"
        '
        'txtWVeavorlagenr
        '
        Me.txtWVeavorlagenr.AutoSize = False
        Me.txtWVeavorlagenr.DisplayMember = "Bezeichnung"
        Me.txtWVeavorlagenr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWVeavorlagenr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtWVeavorlagenr.LimitToList = True
        Me.txtWVeavorlagenr.Location = New System.Drawing.Point(176, 334)
        Me.txtWVeavorlagenr.MaxLength = 3
        Me.txtWVeavorlagenr.Name = "txtWVeavorlagenr"
        Me.txtWVeavorlagenr.Size = New System.Drawing.Size(200, 20)
        Me.txtWVeavorlagenr.TabIndex = 17
        Me.txtWVeavorlagenr.ValueMember = "Vorlage"
        '
        'txtWVgewgruppe
        '
        Me.txtWVgewgruppe.AutoSize = False
        Me.txtWVgewgruppe.DisplayMember = "CodeText"
        Me.txtWVgewgruppe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtWVgewgruppe.LimitToList = True
        Me.txtWVgewgruppe.Location = New System.Drawing.Point(176, 88)
        Me.txtWVgewgruppe.MaxDropDownItems = 15
        Me.txtWVgewgruppe.MaxLength = 3
        Me.txtWVgewgruppe.Name = "txtWVgewgruppe"
        Me.txtWVgewgruppe.Size = New System.Drawing.Size(200, 20)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
