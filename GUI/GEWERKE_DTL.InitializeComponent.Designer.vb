Partial Class GEWERKE_DTL
    Inherits System.Windows.Forms.UserControl

    ' NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Band0 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim KZneu As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("KZneu")
        Dim Datum As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
        Dim Prozent As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Prozent")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GEWERKE_DTL))
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim TabPage6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UnsichtbarerTab As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance87 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Dim ButtonToolLöschen1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance

        Me.ec_datum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.ec_numerisch = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkGEWkzprks = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblGEWkzprks = New Infragistics.Win.Misc.UltraLabel
        Me.lblGEWHSTpage1 = New Infragistics.Win.Misc.UltraLabel
        Me.boxKZ1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.lblGEWkzvergeben = New Infragistics.Win.Misc.UltraLabel
        Me.lblGEWkzabgerechnet = New Infragistics.Win.Misc.UltraLabel
        Me.boxKZ2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.chkGEWangebot = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkGEWkzvergeben = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.chkGEWkzabgerechnet = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txtGEWgewgruppeU = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblGEWintern = New Infragistics.Win.Misc.UltraLabel
        Me.chkGEWintern = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.xxxBruttoText = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.xxxNettoText = New Infragistics.Win.Misc.UltraLabel
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWbaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblGEWprojektnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblGEWbaulos = New Infragistics.Win.Misc.UltraLabel
        Me.lblGEWgewgruppe = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWgewgruppe = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblGEWgewerknr = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWgewerknr = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblGEWbezeichnung = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblGEWustproz = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWustproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.boxKAPS = New Infragistics.Win.Misc.UltraGroupBox
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWsolldb = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblGEWaufschlag = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWaufschlag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWps_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWps_ust = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblGEWps_netto = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWps_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWka_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWka_ust = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblVorkalkulation = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWka_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.boxREST = New Infragistics.Win.Misc.UltraGroupBox
        Me.txtGEWvp_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWvp_ust = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWvp_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWre_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWza_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWks_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWvs_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWpr_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWks_ust = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWvs_ust = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWpr_ust = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWre_ust = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWza_ust = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblPrognose = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWpr_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblKostenschätzung = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWks_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblGEWvs_netto = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWvs_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblGEWre_netto = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWre_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblGEWza_netto = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWza_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWfb_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWfb_ust = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWfb_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblGEWHSTpage2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWkosttr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblGEWkosttr = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWkostst = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWkonto = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWwert = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWberechnung = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblGEWbemerkung = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWbemerkung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.Dokument_Anhänge = New GUI.Dokument_Anhänge
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.Fertigstellung = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.txtGEWnt_brutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWnt_ust = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtGEWnt_netto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel
        Me.lblGWPkostenart = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWkostenart = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblGEWgwvorlage = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWgwvorlage = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblGEWstoreid = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWstoreid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblGEWloek = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWloek = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblGEWaeda = New Infragistics.Win.Misc.UltraLabel
        Me.lblGEWaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.lblGEWerda = New Infragistics.Win.Misc.UltraLabel
        Me.lblGEWeruser = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWaeda = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWerda = New Infragistics.Win.Misc.UltraLabel
        Me.txtGEWeruser = New Infragistics.Win.Misc.UltraLabel
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdNext = New Infragistics.Win.Misc.UltraButton
        Me.cmdLast = New Infragistics.Win.Misc.UltraButton
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Gewhst_LST_GWHprojektnr1 = New GUI.GEWHST_LST_GWHprojektnr
        CType(Me.ec_datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_numerisch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.chkGEWkzprks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.boxKZ1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxKZ1.SuspendLayout()
        CType(Me.boxKZ2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxKZ2.SuspendLayout()
        CType(Me.chkGEWangebot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGEWkzvergeben, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGEWkzabgerechnet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWgewgruppeU, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGEWintern, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWgewgruppe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWgewerknr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWustproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.boxKAPS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxKAPS.SuspendLayout()
        CType(Me.txtGEWsolldb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWaufschlag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWps_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWps_ust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWps_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWka_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWka_ust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWka_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.boxREST, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxREST.SuspendLayout()
        CType(Me.txtGEWvp_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWvp_ust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWvp_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWre_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWza_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWks_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWvs_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWpr_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWks_ust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWvs_ust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWpr_ust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWre_ust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWza_ust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWpr_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWks_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWvs_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWre_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWza_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWfb_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWfb_ust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWfb_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtGEWkosttr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWkostst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWwert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWberechnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWbemerkung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Fertigstellung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWnt_brutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWnt_ust, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWnt_netto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWkostenart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWgwvorlage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWstoreid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGEWloek, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'ec_datum
        '
        Me.ec_datum.AutoSize = False
        Me.ec_datum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.ec_datum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ec_datum.Location = New System.Drawing.Point(507, 91)
        Me.ec_datum.MaskInput = "yyyy.mm"
        Me.ec_datum.Name = "ec_datum"
        Me.ec_datum.Size = New System.Drawing.Size(95, 20)
        Me.ec_datum.TabIndex = 54
        Me.ec_datum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.ec_datum.Value = Nothing
        Me.ec_datum.Visible = False
        '
        'ec_numerisch
        '
        Me.ec_numerisch.AutoSize = False
        Me.ec_numerisch.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ec_numerisch.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ec_numerisch.Location = New System.Drawing.Point(577, 184)
        Me.ec_numerisch.MaskInput = "nnn.nn %"
        Me.ec_numerisch.MaxValue = 100
        Me.ec_numerisch.MinValue = 0.01
        Me.ec_numerisch.Name = "ec_numerisch"
        Me.ec_numerisch.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.ec_numerisch.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ec_numerisch.Size = New System.Drawing.Size(70, 20)
        Me.ec_numerisch.TabIndex = 55
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkGEWkzprks)
        Me.TabPage1.Controls.Add(Me.lblGEWkzprks)
        Me.TabPage1.Controls.Add(Me.lblGEWHSTpage1)
        Me.TabPage1.Controls.Add(Me.boxKZ1)
        Me.TabPage1.Controls.Add(Me.boxKZ2)
        Me.TabPage1.Controls.Add(Me.txtGEWgewgruppeU)
        Me.TabPage1.Controls.Add(Me.lblGEWintern)
        Me.TabPage1.Controls.Add(Me.chkGEWintern)
        Me.TabPage1.Controls.Add(Me.xxxBruttoText)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.xxxNettoText)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtGEWbaulos)
        Me.TabPage1.Controls.Add(Me.lblGEWprojektnr)
        Me.TabPage1.Controls.Add(Me.txtGEWprojektnr)
        Me.TabPage1.Controls.Add(Me.lblGEWbaulos)
        Me.TabPage1.Controls.Add(Me.lblGEWgewgruppe)
        Me.TabPage1.Controls.Add(Me.txtGEWgewgruppe)
        Me.TabPage1.Controls.Add(Me.lblGEWgewerknr)
        Me.TabPage1.Controls.Add(Me.txtGEWgewerknr)
        Me.TabPage1.Controls.Add(Me.lblGEWbezeichnung)
        Me.TabPage1.Controls.Add(Me.txtGEWbezeichnung)
        Me.TabPage1.Controls.Add(Me.lblGEWustproz)
        Me.TabPage1.Controls.Add(Me.txtGEWustproz)
        Me.TabPage1.Controls.Add(Me.boxKAPS)
        Me.TabPage1.Controls.Add(Me.boxREST)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 564)
        '
        'chkGEWkzprks
        '
        Me.chkGEWkzprks.BackColor = System.Drawing.Color.Transparent
        Me.chkGEWkzprks.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkGEWkzprks.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chkGEWkzprks.Location = New System.Drawing.Point(664, 214)
        Me.chkGEWkzprks.Name = "chkGEWkzprks"
        Me.chkGEWkzprks.Size = New System.Drawing.Size(29, 20)
        Me.chkGEWkzprks.TabIndex = 166
        Me.chkGEWkzprks.Visible = False
        '
        'lblGEWkzprks
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblGEWkzprks.Appearance = Appearance1
        Me.lblGEWkzprks.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWkzprks.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWkzprks.Location = New System.Drawing.Point(515, 214)
        Me.lblGEWkzprks.Name = "lblGEWkzprks"
        Me.lblGEWkzprks.Size = New System.Drawing.Size(143, 20)
        Me.lblGEWkzprks.TabIndex = 165
        Me.lblGEWkzprks.Text = "= Prognose"
        Me.lblGEWkzprks.Visible = False
        '
        'lblGEWHSTpage1
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblGEWHSTpage1.Appearance = Appearance2
        Me.lblGEWHSTpage1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWHSTpage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWHSTpage1.Location = New System.Drawing.Point(243, 475)
        Me.lblGEWHSTpage1.Name = "lblGEWHSTpage1"
        Me.lblGEWHSTpage1.Size = New System.Drawing.Size(212, 20)
        Me.lblGEWHSTpage1.TabIndex = 164
        Me.lblGEWHSTpage1.Text = "Änderungen Kostenschätzung"
        Me.lblGEWHSTpage1.Visible = False
        '
        'boxKZ1
        '
        Me.boxKZ1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.boxKZ1.Controls.Add(Me.UltraLabel3)
        Me.boxKZ1.Controls.Add(Me.lblGEWkzvergeben)
        Me.boxKZ1.Controls.Add(Me.lblGEWkzabgerechnet)
        Me.boxKZ1.Location = New System.Drawing.Point(9, 475)
        Me.boxKZ1.Name = "boxKZ1"
        Me.boxKZ1.Size = New System.Drawing.Size(138, 80)
        Me.boxKZ1.TabIndex = 57
        '
        'UltraLabel3
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance3
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(144, 20)
        Me.UltraLabel3.TabIndex = 64
        Me.UltraLabel3.Text = "Angebote vorhanden"
        '
        'lblGEWkzvergeben
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblGEWkzvergeben.Appearance = Appearance4
        Me.lblGEWkzvergeben.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWkzvergeben.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWkzvergeben.Location = New System.Drawing.Point(0, 28)
        Me.lblGEWkzvergeben.Name = "lblGEWkzvergeben"
        Me.lblGEWkzvergeben.Size = New System.Drawing.Size(144, 20)
        Me.lblGEWkzvergeben.TabIndex = 58
        Me.lblGEWkzvergeben.Text = "Vergabe abgeschlossen"
        '
        'lblGEWkzabgerechnet
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblGEWkzabgerechnet.Appearance = Appearance5
        Me.lblGEWkzabgerechnet.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWkzabgerechnet.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWkzabgerechnet.Location = New System.Drawing.Point(0, 56)
        Me.lblGEWkzabgerechnet.Name = "lblGEWkzabgerechnet"
        Me.lblGEWkzabgerechnet.Size = New System.Drawing.Size(144, 20)
        Me.lblGEWkzabgerechnet.TabIndex = 59
        Me.lblGEWkzabgerechnet.Text = "Gewerk abgerechnet"
        '
        'boxKZ2
        '
        Me.boxKZ2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.boxKZ2.Controls.Add(Me.chkGEWangebot)
        Me.boxKZ2.Controls.Add(Me.chkGEWkzvergeben)
        Me.boxKZ2.Controls.Add(Me.chkGEWkzabgerechnet)
        Me.boxKZ2.Location = New System.Drawing.Point(172, 475)
        Me.boxKZ2.Name = "boxKZ2"
        Me.boxKZ2.Size = New System.Drawing.Size(27, 80)
        Me.boxKZ2.TabIndex = 65
        '
        'chkGEWangebot
        '
        Me.chkGEWangebot.BackColor = System.Drawing.Color.Transparent
        Me.chkGEWangebot.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkGEWangebot.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chkGEWangebot.Location = New System.Drawing.Point(4, 0)
        Me.chkGEWangebot.Name = "chkGEWangebot"
        Me.chkGEWangebot.Size = New System.Drawing.Size(29, 20)
        Me.chkGEWangebot.TabIndex = 55
        '
        'chkGEWkzvergeben
        '
        Me.chkGEWkzvergeben.BackColor = System.Drawing.Color.Transparent
        Me.chkGEWkzvergeben.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkGEWkzvergeben.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chkGEWkzvergeben.Location = New System.Drawing.Point(4, 28)
        Me.chkGEWkzvergeben.Name = "chkGEWkzvergeben"
        Me.chkGEWkzvergeben.Size = New System.Drawing.Size(29, 20)
        Me.chkGEWkzvergeben.TabIndex = 56
        '
        'chkGEWkzabgerechnet
        '
        Me.chkGEWkzabgerechnet.BackColor = System.Drawing.Color.Transparent
        Me.chkGEWkzabgerechnet.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkGEWkzabgerechnet.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chkGEWkzabgerechnet.Location = New System.Drawing.Point(4, 56)
        Me.chkGEWkzabgerechnet.Name = "chkGEWkzabgerechnet"
        Me.chkGEWkzabgerechnet.Size = New System.Drawing.Size(29, 20)
        Me.chkGEWkzabgerechnet.TabIndex = 57
        '
        'txtGEWgewgruppeU
        '
        Me.txtGEWgewgruppeU.AutoSize = False
        Me.txtGEWgewgruppeU.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWgewgruppeU.Location = New System.Drawing.Point(176, 100)
        Me.txtGEWgewgruppeU.MaxLength = 5
        Me.txtGEWgewgruppeU.Name = "txtGEWgewgruppeU"
        Me.txtGEWgewgruppeU.Size = New System.Drawing.Size(50, 20)
        Me.txtGEWgewgruppeU.TabIndex = 4
        '
        'lblGEWintern
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblGEWintern.Appearance = Appearance6
        Me.lblGEWintern.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWintern.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWintern.Location = New System.Drawing.Point(561, 128)
        Me.lblGEWintern.Name = "lblGEWintern"
        Me.lblGEWintern.Size = New System.Drawing.Size(101, 20)
        Me.lblGEWintern.TabIndex = 56
        Me.lblGEWintern.Text = "Interne Vergabe"
        '
        'chkGEWintern
        '
        Me.chkGEWintern.BackColor = System.Drawing.Color.Transparent
        Me.chkGEWintern.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkGEWintern.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.chkGEWintern.Location = New System.Drawing.Point(664, 128)
        Me.chkGEWintern.Name = "chkGEWintern"
        Me.chkGEWintern.Size = New System.Drawing.Size(29, 20)
        Me.chkGEWintern.TabIndex = 55
        Me.chkGEWintern.TabStop = False
        '
        'xxxBruttoText
        '
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.xxxBruttoText.Appearance = Appearance7
        Me.xxxBruttoText.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxBruttoText.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxBruttoText.Location = New System.Drawing.Point(404, 192)
        Me.xxxBruttoText.Name = "xxxBruttoText"
        Me.xxxBruttoText.Size = New System.Drawing.Size(100, 20)
        Me.xxxBruttoText.TabIndex = 33
        Me.xxxBruttoText.Text = "Brutto"
        '
        'UltraLabel2
        '
        Appearance8.TextHAlignAsString = "Center"
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance8
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(290, 192)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel2.TabIndex = 32
        Me.UltraLabel2.Text = "USt"
        '
        'xxxNettoText
        '
        Appearance9.TextHAlignAsString = "Center"
        Appearance9.TextVAlignAsString = "Middle"
        Me.xxxNettoText.Appearance = Appearance9
        Me.xxxNettoText.BackColorInternal = System.Drawing.Color.Transparent
        Me.xxxNettoText.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.xxxNettoText.Location = New System.Drawing.Point(177, 192)
        Me.xxxNettoText.Name = "xxxNettoText"
        Me.xxxNettoText.Size = New System.Drawing.Size(100, 20)
        Me.xxxNettoText.TabIndex = 19
        Me.xxxNettoText.Text = "Netto"
        '
        'txtPJNAME
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance10
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(390, 13)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(315, 20)
        Me.txtPJNAME.TabIndex = 18
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtGEWbaulos
        '
        Me.txtGEWbaulos.AutoSize = False
        Me.txtGEWbaulos.DisplayMember = "Bezeichnung"
        Me.txtGEWbaulos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWbaulos.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGEWbaulos.Location = New System.Drawing.Point(176, 44)
        Me.txtGEWbaulos.MaxLength = 3
        Me.txtGEWbaulos.Name = "txtGEWbaulos"
        Me.txtGEWbaulos.Size = New System.Drawing.Size(200, 20)
        Me.txtGEWbaulos.TabIndex = 2
        Me.txtGEWbaulos.ValueMember = "Baulos"
        '
        'lblGEWprojektnr
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblGEWprojektnr.Appearance = Appearance11
        Me.lblGEWprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.lblGEWprojektnr.Name = "lblGEWprojektnr"
        Me.lblGEWprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWprojektnr.TabIndex = 1
        Me.lblGEWprojektnr.Text = "Projektnummer"
        '
        'txtGEWprojektnr
        '
        Me.txtGEWprojektnr.AutoSize = False
        Me.txtGEWprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.txtGEWprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtGEWprojektnr.Name = "txtGEWprojektnr"
        Me.txtGEWprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.txtGEWprojektnr.TabIndex = 1
        Me.txtGEWprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblGEWbaulos
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblGEWbaulos.Appearance = Appearance12
        Me.lblGEWbaulos.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWbaulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWbaulos.Location = New System.Drawing.Point(9, 44)
        Me.lblGEWbaulos.Name = "lblGEWbaulos"
        Me.lblGEWbaulos.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWbaulos.TabIndex = 1
        Me.lblGEWbaulos.Text = "Baulos"
        '
        'lblGEWgewgruppe
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.lblGEWgewgruppe.Appearance = Appearance13
        Me.lblGEWgewgruppe.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWgewgruppe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWgewgruppe.Location = New System.Drawing.Point(9, 72)
        Me.lblGEWgewgruppe.Name = "lblGEWgewgruppe"
        Me.lblGEWgewgruppe.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWgewgruppe.TabIndex = 1
        Me.lblGEWgewgruppe.Text = "Gewerkgruppe"
        '
        'txtGEWgewgruppe
        '
        Me.txtGEWgewgruppe.AutoSize = False
        Me.txtGEWgewgruppe.DisplayMember = "CodeText"
        Me.txtGEWgewgruppe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWgewgruppe.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.txtGEWgewgruppe.LimitToList = True
        Me.txtGEWgewgruppe.Location = New System.Drawing.Point(176, 72)
        Me.txtGEWgewgruppe.MaxDropDownItems = 15
        Me.txtGEWgewgruppe.MaxLength = 3
        Me.txtGEWgewgruppe.Name = "txtGEWgewgruppe"
        Me.txtGEWgewgruppe.Size = New System.Drawing.Size(300, 20)
        Me.txtGEWgewgruppe.TabIndex = 3
        Me.txtGEWgewgruppe.ValueMember = "Code"
        '
        'lblGEWgewerknr
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblGEWgewerknr.Appearance = Appearance14
        Me.lblGEWgewerknr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWgewerknr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWgewerknr.Location = New System.Drawing.Point(9, 100)
        Me.lblGEWgewerknr.Name = "lblGEWgewerknr"
        Me.lblGEWgewerknr.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWgewerknr.TabIndex = 1
        Me.lblGEWgewerknr.Text = "Kostengruppe / Gewerknr."
        '
        'txtGEWgewerknr
        '
        Me.txtGEWgewerknr.AutoSize = False
        Me.txtGEWgewerknr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWgewerknr.Location = New System.Drawing.Point(232, 100)
        Me.txtGEWgewerknr.MaxLength = 5
        Me.txtGEWgewerknr.Name = "txtGEWgewerknr"
        Me.txtGEWgewerknr.Size = New System.Drawing.Size(50, 20)
        Me.txtGEWgewerknr.TabIndex = 5
        '
        'lblGEWbezeichnung
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblGEWbezeichnung.Appearance = Appearance15
        Me.lblGEWbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWbezeichnung.Location = New System.Drawing.Point(9, 128)
        Me.lblGEWbezeichnung.Name = "lblGEWbezeichnung"
        Me.lblGEWbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWbezeichnung.TabIndex = 1
        Me.lblGEWbezeichnung.Text = "Bezeichnung"
        '
        'txtGEWbezeichnung
        '
        Me.txtGEWbezeichnung.AutoSize = False
        Me.txtGEWbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWbezeichnung.Location = New System.Drawing.Point(176, 128)
        Me.txtGEWbezeichnung.MaxLength = 50
        Me.txtGEWbezeichnung.Name = "txtGEWbezeichnung"
        Me.txtGEWbezeichnung.Size = New System.Drawing.Size(360, 20)
        Me.txtGEWbezeichnung.TabIndex = 6
        '
        'lblGEWustproz
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblGEWustproz.Appearance = Appearance16
        Me.lblGEWustproz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWustproz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWustproz.Location = New System.Drawing.Point(9, 156)
        Me.lblGEWustproz.Name = "lblGEWustproz"
        Me.lblGEWustproz.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWustproz.TabIndex = 1
        Me.lblGEWustproz.Text = "USt-%"
        '
        'txtGEWustproz
        '
        Me.txtGEWustproz.AutoSize = False
        Me.txtGEWustproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWustproz.Location = New System.Drawing.Point(176, 156)
        Me.txtGEWustproz.MaskInput = "nn.nn"
        Me.txtGEWustproz.Name = "txtGEWustproz"
        Me.txtGEWustproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWustproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWustproz.Size = New System.Drawing.Size(43, 20)
        Me.txtGEWustproz.TabIndex = 7
        Me.txtGEWustproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'boxKAPS
        '
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Me.boxKAPS.Appearance = Appearance17
        Me.boxKAPS.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.boxKAPS.Controls.Add(Me.UltraLabel5)
        Me.boxKAPS.Controls.Add(Me.txtGEWsolldb)
        Me.boxKAPS.Controls.Add(Me.lblGEWaufschlag)
        Me.boxKAPS.Controls.Add(Me.txtGEWaufschlag)
        Me.boxKAPS.Controls.Add(Me.txtGEWps_brutto)
        Me.boxKAPS.Controls.Add(Me.txtGEWps_ust)
        Me.boxKAPS.Controls.Add(Me.lblGEWps_netto)
        Me.boxKAPS.Controls.Add(Me.txtGEWps_netto)
        Me.boxKAPS.Controls.Add(Me.txtGEWka_brutto)
        Me.boxKAPS.Controls.Add(Me.txtGEWka_ust)
        Me.boxKAPS.Controls.Add(Me.lblVorkalkulation)
        Me.boxKAPS.Controls.Add(Me.txtGEWka_netto)
        Me.boxKAPS.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.boxKAPS.Location = New System.Drawing.Point(9, 214)
        Me.boxKAPS.Name = "boxKAPS"
        Me.boxKAPS.Size = New System.Drawing.Size(500, 104)
        Me.boxKAPS.TabIndex = 10
        '
        'UltraLabel5
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance18
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 84)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel5.TabIndex = 61
        Me.UltraLabel5.Text = "Soll-DB %"
        '
        'txtGEWsolldb
        '
        Me.txtGEWsolldb.AutoSize = False
        Me.txtGEWsolldb.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWsolldb.Location = New System.Drawing.Point(167, 84)
        Me.txtGEWsolldb.MaskInput = "nn.nn"
        Me.txtGEWsolldb.Name = "txtGEWsolldb"
        Me.txtGEWsolldb.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWsolldb.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWsolldb.Size = New System.Drawing.Size(43, 20)
        Me.txtGEWsolldb.TabIndex = 54
        Me.txtGEWsolldb.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblGEWaufschlag
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.lblGEWaufschlag.Appearance = Appearance19
        Me.lblGEWaufschlag.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWaufschlag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWaufschlag.Location = New System.Drawing.Point(0, 28)
        Me.lblGEWaufschlag.Name = "lblGEWaufschlag"
        Me.lblGEWaufschlag.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWaufschlag.TabIndex = 60
        Me.lblGEWaufschlag.Text = "Aufschlag %"
        '
        'txtGEWaufschlag
        '
        Me.txtGEWaufschlag.AutoSize = False
        Me.txtGEWaufschlag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWaufschlag.Location = New System.Drawing.Point(167, 28)
        Me.txtGEWaufschlag.MaskInput = "nn.nn"
        Me.txtGEWaufschlag.Name = "txtGEWaufschlag"
        Me.txtGEWaufschlag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWaufschlag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWaufschlag.Size = New System.Drawing.Size(43, 20)
        Me.txtGEWaufschlag.TabIndex = 52
        Me.txtGEWaufschlag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWps_brutto
        '
        Me.txtGEWps_brutto.AutoSize = False
        Me.txtGEWps_brutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWps_brutto.Location = New System.Drawing.Point(395, 56)
        Me.txtGEWps_brutto.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWps_brutto.Name = "txtGEWps_brutto"
        Me.txtGEWps_brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWps_brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWps_brutto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWps_brutto.TabIndex = 59
        Me.txtGEWps_brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWps_ust
        '
        Me.txtGEWps_ust.AutoSize = False
        Me.txtGEWps_ust.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWps_ust.Location = New System.Drawing.Point(281, 56)
        Me.txtGEWps_ust.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWps_ust.Name = "txtGEWps_ust"
        Me.txtGEWps_ust.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWps_ust.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWps_ust.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWps_ust.TabIndex = 58
        Me.txtGEWps_ust.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblGEWps_netto
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblGEWps_netto.Appearance = Appearance20
        Me.lblGEWps_netto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWps_netto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWps_netto.Location = New System.Drawing.Point(0, 56)
        Me.lblGEWps_netto.Name = "lblGEWps_netto"
        Me.lblGEWps_netto.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWps_netto.TabIndex = 57
        Me.lblGEWps_netto.Text = "Preis"
        '
        'txtGEWps_netto
        '
        Me.txtGEWps_netto.AutoSize = False
        Me.txtGEWps_netto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWps_netto.Location = New System.Drawing.Point(167, 56)
        Me.txtGEWps_netto.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWps_netto.Name = "txtGEWps_netto"
        Me.txtGEWps_netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWps_netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWps_netto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWps_netto.TabIndex = 53
        Me.txtGEWps_netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWka_brutto
        '
        Me.txtGEWka_brutto.AutoSize = False
        Me.txtGEWka_brutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWka_brutto.Location = New System.Drawing.Point(395, 0)
        Me.txtGEWka_brutto.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWka_brutto.Name = "txtGEWka_brutto"
        Me.txtGEWka_brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWka_brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWka_brutto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWka_brutto.TabIndex = 56
        Me.txtGEWka_brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWka_ust
        '
        Me.txtGEWka_ust.AutoSize = False
        Me.txtGEWka_ust.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWka_ust.Location = New System.Drawing.Point(281, 0)
        Me.txtGEWka_ust.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWka_ust.Name = "txtGEWka_ust"
        Me.txtGEWka_ust.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWka_ust.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWka_ust.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWka_ust.TabIndex = 55
        Me.txtGEWka_ust.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblVorkalkulation
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblVorkalkulation.Appearance = Appearance21
        Me.lblVorkalkulation.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVorkalkulation.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVorkalkulation.Location = New System.Drawing.Point(0, 0)
        Me.lblVorkalkulation.Name = "lblVorkalkulation"
        Me.lblVorkalkulation.Size = New System.Drawing.Size(160, 20)
        Me.lblVorkalkulation.TabIndex = 50
        Me.lblVorkalkulation.Text = "Vorkalkulation"
        '
        'txtGEWka_netto
        '
        Me.txtGEWka_netto.AutoSize = False
        Me.txtGEWka_netto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWka_netto.Location = New System.Drawing.Point(167, 0)
        Me.txtGEWka_netto.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWka_netto.Name = "txtGEWka_netto"
        Me.txtGEWka_netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWka_netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWka_netto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWka_netto.TabIndex = 51
        Me.txtGEWka_netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'boxREST
        '
        Appearance22.BackColor = System.Drawing.Color.Transparent
        Me.boxREST.Appearance = Appearance22
        Me.boxREST.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.boxREST.Controls.Add(Me.txtGEWvp_brutto)
        Me.boxREST.Controls.Add(Me.txtGEWvp_ust)
        Me.boxREST.Controls.Add(Me.txtGEWvp_netto)
        Me.boxREST.Controls.Add(Me.txtGEWre_brutto)
        Me.boxREST.Controls.Add(Me.txtGEWza_brutto)
        Me.boxREST.Controls.Add(Me.txtGEWks_brutto)
        Me.boxREST.Controls.Add(Me.txtGEWvs_brutto)
        Me.boxREST.Controls.Add(Me.txtGEWpr_brutto)
        Me.boxREST.Controls.Add(Me.txtGEWks_ust)
        Me.boxREST.Controls.Add(Me.txtGEWvs_ust)
        Me.boxREST.Controls.Add(Me.txtGEWpr_ust)
        Me.boxREST.Controls.Add(Me.txtGEWre_ust)
        Me.boxREST.Controls.Add(Me.txtGEWza_ust)
        Me.boxREST.Controls.Add(Me.lblPrognose)
        Me.boxREST.Controls.Add(Me.txtGEWpr_netto)
        Me.boxREST.Controls.Add(Me.lblKostenschätzung)
        Me.boxREST.Controls.Add(Me.txtGEWks_netto)
        Me.boxREST.Controls.Add(Me.lblGEWvs_netto)
        Me.boxREST.Controls.Add(Me.txtGEWvs_netto)
        Me.boxREST.Controls.Add(Me.lblGEWre_netto)
        Me.boxREST.Controls.Add(Me.txtGEWre_netto)
        Me.boxREST.Controls.Add(Me.lblGEWza_netto)
        Me.boxREST.Controls.Add(Me.txtGEWza_netto)
        Me.boxREST.Controls.Add(Me.txtGEWfb_netto)
        Me.boxREST.Controls.Add(Me.txtGEWfb_ust)
        Me.boxREST.Controls.Add(Me.txtGEWfb_brutto)
        Me.boxREST.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.boxREST.Location = New System.Drawing.Point(9, 325)
        Me.boxREST.Name = "boxREST"
        Me.boxREST.Size = New System.Drawing.Size(500, 139)
        Me.boxREST.TabIndex = 11
        '
        'txtGEWvp_brutto
        '
        Me.txtGEWvp_brutto.AutoSize = False
        Me.txtGEWvp_brutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWvp_brutto.Location = New System.Drawing.Point(395, 28)
        Me.txtGEWvp_brutto.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWvp_brutto.Name = "txtGEWvp_brutto"
        Me.txtGEWvp_brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWvp_brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWvp_brutto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWvp_brutto.TabIndex = 62
        Me.txtGEWvp_brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtGEWvp_brutto.Visible = False
        '
        'txtGEWvp_ust
        '
        Me.txtGEWvp_ust.AutoSize = False
        Me.txtGEWvp_ust.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWvp_ust.Location = New System.Drawing.Point(281, 28)
        Me.txtGEWvp_ust.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWvp_ust.Name = "txtGEWvp_ust"
        Me.txtGEWvp_ust.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWvp_ust.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWvp_ust.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWvp_ust.TabIndex = 61
        Me.txtGEWvp_ust.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtGEWvp_ust.Visible = False
        '
        'txtGEWvp_netto
        '
        Me.txtGEWvp_netto.AutoSize = False
        Me.txtGEWvp_netto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWvp_netto.Location = New System.Drawing.Point(167, 28)
        Me.txtGEWvp_netto.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWvp_netto.Name = "txtGEWvp_netto"
        Me.txtGEWvp_netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWvp_netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWvp_netto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWvp_netto.TabIndex = 60
        Me.txtGEWvp_netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtGEWvp_netto.Visible = False
        '
        'txtGEWre_brutto
        '
        Me.txtGEWre_brutto.AutoSize = False
        Me.txtGEWre_brutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWre_brutto.Location = New System.Drawing.Point(395, 84)
        Me.txtGEWre_brutto.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWre_brutto.Name = "txtGEWre_brutto"
        Me.txtGEWre_brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWre_brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWre_brutto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWre_brutto.TabIndex = 55
        Me.txtGEWre_brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWza_brutto
        '
        Me.txtGEWza_brutto.AutoSize = False
        Me.txtGEWza_brutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWza_brutto.Location = New System.Drawing.Point(395, 112)
        Me.txtGEWza_brutto.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWza_brutto.Name = "txtGEWza_brutto"
        Me.txtGEWza_brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWza_brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWza_brutto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWza_brutto.TabIndex = 54
        Me.txtGEWza_brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWks_brutto
        '
        Me.txtGEWks_brutto.AutoSize = False
        Me.txtGEWks_brutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWks_brutto.Location = New System.Drawing.Point(395, 0)
        Me.txtGEWks_brutto.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWks_brutto.Name = "txtGEWks_brutto"
        Me.txtGEWks_brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWks_brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWks_brutto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWks_brutto.TabIndex = 53
        Me.txtGEWks_brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWvs_brutto
        '
        Me.txtGEWvs_brutto.AutoSize = False
        Me.txtGEWvs_brutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWvs_brutto.Location = New System.Drawing.Point(395, 28)
        Me.txtGEWvs_brutto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtGEWvs_brutto.Name = "txtGEWvs_brutto"
        Me.txtGEWvs_brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWvs_brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWvs_brutto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWvs_brutto.TabIndex = 51
        Me.txtGEWvs_brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWpr_brutto
        '
        Me.txtGEWpr_brutto.AutoSize = False
        Me.txtGEWpr_brutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWpr_brutto.Location = New System.Drawing.Point(395, 56)
        Me.txtGEWpr_brutto.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWpr_brutto.Name = "txtGEWpr_brutto"
        Me.txtGEWpr_brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWpr_brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWpr_brutto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWpr_brutto.TabIndex = 52
        Me.txtGEWpr_brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWks_ust
        '
        Me.txtGEWks_ust.AutoSize = False
        Me.txtGEWks_ust.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWks_ust.Location = New System.Drawing.Point(281, 0)
        Me.txtGEWks_ust.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWks_ust.Name = "txtGEWks_ust"
        Me.txtGEWks_ust.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWks_ust.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWks_ust.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWks_ust.TabIndex = 49
        Me.txtGEWks_ust.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWvs_ust
        '
        Me.txtGEWvs_ust.AutoSize = False
        Me.txtGEWvs_ust.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWvs_ust.Location = New System.Drawing.Point(281, 28)
        Me.txtGEWvs_ust.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtGEWvs_ust.Name = "txtGEWvs_ust"
        Me.txtGEWvs_ust.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWvs_ust.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWvs_ust.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWvs_ust.TabIndex = 50
        Me.txtGEWvs_ust.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWpr_ust
        '
        Me.txtGEWpr_ust.AutoSize = False
        Me.txtGEWpr_ust.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWpr_ust.Location = New System.Drawing.Point(281, 56)
        Me.txtGEWpr_ust.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWpr_ust.Name = "txtGEWpr_ust"
        Me.txtGEWpr_ust.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWpr_ust.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWpr_ust.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWpr_ust.TabIndex = 46
        Me.txtGEWpr_ust.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWre_ust
        '
        Me.txtGEWre_ust.AutoSize = False
        Me.txtGEWre_ust.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWre_ust.Location = New System.Drawing.Point(281, 84)
        Me.txtGEWre_ust.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWre_ust.Name = "txtGEWre_ust"
        Me.txtGEWre_ust.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWre_ust.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWre_ust.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWre_ust.TabIndex = 47
        Me.txtGEWre_ust.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWza_ust
        '
        Me.txtGEWza_ust.AutoSize = False
        Me.txtGEWza_ust.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWza_ust.Location = New System.Drawing.Point(281, 112)
        Me.txtGEWza_ust.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWza_ust.Name = "txtGEWza_ust"
        Me.txtGEWza_ust.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWza_ust.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWza_ust.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWza_ust.TabIndex = 48
        Me.txtGEWza_ust.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblPrognose
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblPrognose.Appearance = Appearance23
        Me.lblPrognose.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPrognose.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrognose.Location = New System.Drawing.Point(0, 56)
        Me.lblPrognose.Name = "lblPrognose"
        Me.lblPrognose.Size = New System.Drawing.Size(160, 20)
        Me.lblPrognose.TabIndex = 45
        Me.lblPrognose.Text = "Prognose"
        '
        'txtGEWpr_netto
        '
        Me.txtGEWpr_netto.AutoSize = False
        Me.txtGEWpr_netto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWpr_netto.Location = New System.Drawing.Point(167, 56)
        Me.txtGEWpr_netto.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWpr_netto.Name = "txtGEWpr_netto"
        Me.txtGEWpr_netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWpr_netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWpr_netto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWpr_netto.TabIndex = 41
        Me.txtGEWpr_netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblKostenschätzung
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblKostenschätzung.Appearance = Appearance24
        Me.lblKostenschätzung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKostenschätzung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKostenschätzung.Location = New System.Drawing.Point(0, 0)
        Me.lblKostenschätzung.Name = "lblKostenschätzung"
        Me.lblKostenschätzung.Size = New System.Drawing.Size(160, 20)
        Me.lblKostenschätzung.TabIndex = 38
        Me.lblKostenschätzung.Text = "Kostenschätzung"
        '
        'txtGEWks_netto
        '
        Me.txtGEWks_netto.AutoSize = False
        Me.txtGEWks_netto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWks_netto.Location = New System.Drawing.Point(167, 0)
        Me.txtGEWks_netto.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWks_netto.Name = "txtGEWks_netto"
        Me.txtGEWks_netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWks_netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWks_netto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWks_netto.TabIndex = 40
        Me.txtGEWks_netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblGEWvs_netto
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblGEWvs_netto.Appearance = Appearance25
        Me.lblGEWvs_netto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWvs_netto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWvs_netto.Location = New System.Drawing.Point(0, 28)
        Me.lblGEWvs_netto.Name = "lblGEWvs_netto"
        Me.lblGEWvs_netto.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWvs_netto.TabIndex = 37
        Me.lblGEWvs_netto.Text = "Vergabesumme"
        '
        'txtGEWvs_netto
        '
        Me.txtGEWvs_netto.AutoSize = False
        Me.txtGEWvs_netto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWvs_netto.Location = New System.Drawing.Point(167, 28)
        Me.txtGEWvs_netto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtGEWvs_netto.Name = "txtGEWvs_netto"
        Me.txtGEWvs_netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWvs_netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWvs_netto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWvs_netto.TabIndex = 42
        Me.txtGEWvs_netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblGEWre_netto
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblGEWre_netto.Appearance = Appearance26
        Me.lblGEWre_netto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWre_netto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWre_netto.Location = New System.Drawing.Point(0, 84)
        Me.lblGEWre_netto.Name = "lblGEWre_netto"
        Me.lblGEWre_netto.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWre_netto.TabIndex = 36
        Me.lblGEWre_netto.Text = "Rechnungssumme"
        '
        'txtGEWre_netto
        '
        Me.txtGEWre_netto.AutoSize = False
        Me.txtGEWre_netto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWre_netto.Location = New System.Drawing.Point(167, 84)
        Me.txtGEWre_netto.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWre_netto.Name = "txtGEWre_netto"
        Me.txtGEWre_netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWre_netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWre_netto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWre_netto.TabIndex = 43
        Me.txtGEWre_netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblGEWza_netto
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblGEWza_netto.Appearance = Appearance27
        Me.lblGEWza_netto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWza_netto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWza_netto.Location = New System.Drawing.Point(0, 112)
        Me.lblGEWza_netto.Name = "lblGEWza_netto"
        Me.lblGEWza_netto.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWza_netto.TabIndex = 39
        Me.lblGEWza_netto.Text = "Bezahlt"
        '
        'txtGEWza_netto
        '
        Me.txtGEWza_netto.AutoSize = False
        Me.txtGEWza_netto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWza_netto.Location = New System.Drawing.Point(167, 112)
        Me.txtGEWza_netto.MaskInput = "-nnn,nnn,nnn.nn"
        Me.txtGEWza_netto.Name = "txtGEWza_netto"
        Me.txtGEWza_netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWza_netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWza_netto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWza_netto.TabIndex = 44
        Me.txtGEWza_netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWfb_netto
        '
        Me.txtGEWfb_netto.AutoSize = False
        Me.txtGEWfb_netto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWfb_netto.Location = New System.Drawing.Point(167, 112)
        Me.txtGEWfb_netto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtGEWfb_netto.Name = "txtGEWfb_netto"
        Me.txtGEWfb_netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWfb_netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWfb_netto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWfb_netto.TabIndex = 65
        Me.txtGEWfb_netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWfb_ust
        '
        Me.txtGEWfb_ust.AutoSize = False
        Me.txtGEWfb_ust.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWfb_ust.Location = New System.Drawing.Point(281, 112)
        Me.txtGEWfb_ust.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtGEWfb_ust.Name = "txtGEWfb_ust"
        Me.txtGEWfb_ust.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWfb_ust.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWfb_ust.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWfb_ust.TabIndex = 66
        Me.txtGEWfb_ust.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWfb_brutto
        '
        Me.txtGEWfb_brutto.AutoSize = False
        Me.txtGEWfb_brutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWfb_brutto.Location = New System.Drawing.Point(395, 112)
        Me.txtGEWfb_brutto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtGEWfb_brutto.Name = "txtGEWfb_brutto"
        Me.txtGEWfb_brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWfb_brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWfb_brutto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWfb_brutto.TabIndex = 67
        Me.txtGEWfb_brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.lblGEWHSTpage2)
        Me.UltraTabPageControl2.Controls.Add(Me.txtGEWkosttr)
        Me.UltraTabPageControl2.Controls.Add(Me.lblGEWkosttr)
        Me.UltraTabPageControl2.Controls.Add(Me.txtGEWkostst)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl2.Controls.Add(Me.txtGEWkonto)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl2.Controls.Add(Me.txtGEWwert)
        Me.UltraTabPageControl2.Controls.Add(Me.txtGEWberechnung)
        Me.UltraTabPageControl2.Controls.Add(Me.lblGEWbemerkung)
        Me.UltraTabPageControl2.Controls.Add(Me.txtGEWbemerkung)
        Me.UltraTabPageControl2.Controls.Add(Me.Dokument_Anhänge)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 564)
        '
        'lblGEWHSTpage2
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblGEWHSTpage2.Appearance = Appearance28
        Me.lblGEWHSTpage2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWHSTpage2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWHSTpage2.Location = New System.Drawing.Point(9, 414)
        Me.lblGEWHSTpage2.Name = "lblGEWHSTpage2"
        Me.lblGEWHSTpage2.Size = New System.Drawing.Size(212, 20)
        Me.lblGEWHSTpage2.TabIndex = 163
        Me.lblGEWHSTpage2.Text = "Änderungen Kostenschätzung"
        Me.lblGEWHSTpage2.Visible = False
        '
        'txtGEWkosttr
        '
        Me.txtGEWkosttr.AutoSize = False
        Me.txtGEWkosttr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWkosttr.FormatString = "#####0###"
        Me.txtGEWkosttr.Location = New System.Drawing.Point(176, 182)
        Me.txtGEWkosttr.MaskInput = "nnnnnnnnn"
        Me.txtGEWkosttr.Name = "txtGEWkosttr"
        Me.txtGEWkosttr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWkosttr.Size = New System.Drawing.Size(85, 20)
        Me.txtGEWkosttr.TabIndex = 159
        Me.txtGEWkosttr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblGEWkosttr
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.lblGEWkosttr.Appearance = Appearance29
        Me.lblGEWkosttr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWkosttr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWkosttr.Location = New System.Drawing.Point(9, 182)
        Me.lblGEWkosttr.Name = "lblGEWkosttr"
        Me.lblGEWkosttr.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWkosttr.TabIndex = 158
        Me.lblGEWkosttr.Text = "BKP-Nummer MELLATRA"
        '
        'txtGEWkostst
        '
        Me.txtGEWkostst.AutoSize = False
        Me.txtGEWkostst.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWkostst.Location = New System.Drawing.Point(331, 64)
        Me.txtGEWkostst.MaxLength = 20
        Me.txtGEWkostst.Name = "txtGEWkostst"
        Me.txtGEWkostst.Size = New System.Drawing.Size(140, 20)
        Me.txtGEWkostst.TabIndex = 4
        '
        'UltraLabel1
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance30
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 64)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 53
        Me.UltraLabel1.Text = "Konto / Kostenstelle"
        '
        'txtGEWkonto
        '
        Me.txtGEWkonto.AutoSize = False
        Me.txtGEWkonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWkonto.Location = New System.Drawing.Point(176, 64)
        Me.txtGEWkonto.MaxLength = 20
        Me.txtGEWkonto.Name = "txtGEWkonto"
        Me.txtGEWkonto.Size = New System.Drawing.Size(140, 20)
        Me.txtGEWkonto.TabIndex = 3
        '
        'UltraLabel8
        '
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance31
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(9, 208)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel8.TabIndex = 50
        Me.UltraLabel8.Text = "Anlagen"
        '
        'UltraLabel6
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance32
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 48
        Me.UltraLabel6.Text = "autom. Kalkulation"
        '
        'UltraLabel4
        '
        Appearance33.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance33
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 36)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel4.TabIndex = 45
        Me.UltraLabel4.Text = "Wert / Berechnung"
        '
        'txtGEWwert
        '
        Me.txtGEWwert.AutoSize = False
        Me.txtGEWwert.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWwert.Location = New System.Drawing.Point(176, 36)
        Me.txtGEWwert.MaskInput = "nn,nnn,nnn.nn"
        Me.txtGEWwert.Name = "txtGEWwert"
        Me.txtGEWwert.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWwert.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWwert.Size = New System.Drawing.Size(85, 20)
        Me.txtGEWwert.TabIndex = 1
        Me.txtGEWwert.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtGEWberechnung
        '
        Me.txtGEWberechnung.AutoSize = False
        Me.txtGEWberechnung.DisplayMember = "CodeText"
        Me.txtGEWberechnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWberechnung.Location = New System.Drawing.Point(266, 36)
        Me.txtGEWberechnung.MaxDropDownItems = 20
        Me.txtGEWberechnung.MaxLength = 3
        Me.txtGEWberechnung.Name = "txtGEWberechnung"
        Me.txtGEWberechnung.Size = New System.Drawing.Size(270, 20)
        Me.txtGEWberechnung.TabIndex = 2
        Me.txtGEWberechnung.ValueMember = "Code"
        '
        'lblGEWbemerkung
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblGEWbemerkung.Appearance = Appearance34
        Me.lblGEWbemerkung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWbemerkung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWbemerkung.Location = New System.Drawing.Point(9, 95)
        Me.lblGEWbemerkung.Name = "lblGEWbemerkung"
        Me.lblGEWbemerkung.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWbemerkung.TabIndex = 13
        Me.lblGEWbemerkung.Text = "Bemerkungen"
        '
        'txtGEWbemerkung
        '
        Me.txtGEWbemerkung.AcceptsReturn = True
        Me.txtGEWbemerkung.AcceptsTab = True
        Me.txtGEWbemerkung.AlwaysInEditMode = True
        Me.txtGEWbemerkung.AutoSize = False
        Me.txtGEWbemerkung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWbemerkung.Location = New System.Drawing.Point(176, 95)
        Me.txtGEWbemerkung.Multiline = True
        Me.txtGEWbemerkung.Name = "txtGEWbemerkung"
        Me.txtGEWbemerkung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGEWbemerkung.ShowOverflowIndicator = True
        Me.txtGEWbemerkung.Size = New System.Drawing.Size(500, 76)
        Me.txtGEWbemerkung.TabIndex = 5
        '
        'Dokument_Anhänge
        '
        Me.Dokument_Anhänge.AllowDrop = True
        Me.Dokument_Anhänge.AutoScroll = True
        Me.Dokument_Anhänge.BackColor = System.Drawing.Color.White
        Me.Dokument_Anhänge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dokument_Anhänge.Location = New System.Drawing.Point(9, 233)
        Me.Dokument_Anhänge.Name = "Dokument_Anhänge"
        Me.Dokument_Anhänge.Size = New System.Drawing.Size(695, 154)
        Me.Dokument_Anhänge.TabIndex = 51
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl1.Controls.Add(Me.Fertigstellung)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGEWnt_brutto)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGEWnt_ust)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGEWnt_netto)
        Me.UltraTabPageControl1.Controls.Add(Me.ec_numerisch)
        Me.UltraTabPageControl1.Controls.Add(Me.ec_datum)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl1.Controls.Add(Me.lblGWPkostenart)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGEWkostenart)
        Me.UltraTabPageControl1.Controls.Add(Me.lblGEWgwvorlage)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGEWgwvorlage)
        Me.UltraTabPageControl1.Controls.Add(Me.lblGEWstoreid)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGEWstoreid)
        Me.UltraTabPageControl1.Controls.Add(Me.lblGEWloek)
        Me.UltraTabPageControl1.Controls.Add(Me.txtGEWloek)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 564)
        '
        'UltraLabel9
        '
        Appearance35.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance35
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(58, 33)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel9.TabIndex = 67
        Me.UltraLabel9.Text = "Abgrenzung Fertigstellung"
        Me.UltraLabel9.Visible = False
        '
        'Fertigstellung
        '
        Me.Toolbar.SetContextMenuUltra(Me.Fertigstellung, "PopupMenu")
        Appearance36.BackColor = System.Drawing.SystemColors.Window
        Appearance36.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Fertigstellung.DisplayLayout.Appearance = Appearance36
        Band0.ColHeadersVisible = False
        KZneu.Format = ""
        KZneu.Header.VisiblePosition = 0
        KZneu.Hidden = True
        KZneu.MaskInput = ""
        Datum.EditorComponent = Me.ec_datum
        Datum.Header.VisiblePosition = 1
        Datum.Width = 85
        Appearance37.TextHAlignAsString = "Right"
        Prozent.CellAppearance = Appearance37
        Prozent.EditorComponent = Me.ec_numerisch
        Prozent.Format = ""
        Prozent.Header.VisiblePosition = 2
        Prozent.MaskInput = ""
        Prozent.MaxValue = 100
        Prozent.MaxWidth = 70
        Prozent.MinValue = 0.01
        Prozent.UseEditorMaskSettings = True
        Prozent.Width = 70
        Band0.Columns.AddRange(New Object() {KZneu, Datum, Prozent})
        Me.Fertigstellung.DisplayLayout.BandsSerializer.Add(Band0)
        Me.Fertigstellung.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Fertigstellung.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance38.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance38.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance38.BorderColor = System.Drawing.SystemColors.Window
        Me.Fertigstellung.DisplayLayout.GroupByBox.Appearance = Appearance38
        Appearance39.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Fertigstellung.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance39
        Me.Fertigstellung.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Fertigstellung.DisplayLayout.GroupByBox.Hidden = True
        Appearance40.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance40.BackColor2 = System.Drawing.SystemColors.Control
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance40.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Fertigstellung.DisplayLayout.GroupByBox.PromptAppearance = Appearance40
        Me.Fertigstellung.DisplayLayout.MaxColScrollRegions = 1
        Me.Fertigstellung.DisplayLayout.MaxRowScrollRegions = 1
        Appearance45.BackColor = System.Drawing.SystemColors.Window
        Appearance45.BorderColor = System.Drawing.Color.Black
        Me.Fertigstellung.DisplayLayout.Override.ActiveCellAppearance = Appearance45
        Appearance46.BackColor = System.Drawing.SystemColors.Window
        Appearance46.BorderColor = System.Drawing.Color.Black
        Me.Fertigstellung.DisplayLayout.Override.ActiveRowAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.SystemColors.Window
        Appearance47.BorderColor = System.Drawing.Color.Black
        Me.Fertigstellung.DisplayLayout.Override.AddRowAppearance = Appearance47
        Me.Fertigstellung.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.Fertigstellung.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Fertigstellung.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Fertigstellung.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Fertigstellung.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance48.BackColor = System.Drawing.SystemColors.Window
        Me.Fertigstellung.DisplayLayout.Override.CardAreaAppearance = Appearance48
        Appearance49.BorderColor = System.Drawing.Color.Black
        Appearance49.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Fertigstellung.DisplayLayout.Override.CellAppearance = Appearance49
        Me.Fertigstellung.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Fertigstellung.DisplayLayout.Override.CellPadding = 0
        Appearance50.BackColor = System.Drawing.SystemColors.Control
        Appearance50.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance50.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance50.BorderColor = System.Drawing.SystemColors.Window
        Me.Fertigstellung.DisplayLayout.Override.GroupByRowAppearance = Appearance50
        Appearance51.BackColor = System.Drawing.SystemColors.Highlight
        Appearance51.BackColor2 = System.Drawing.SystemColors.Window
        Appearance51.FontData.Name = "Verdana"
        Appearance51.TextHAlignAsString = "Left"
        Me.Fertigstellung.DisplayLayout.Override.HeaderAppearance = Appearance51
        Me.Fertigstellung.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        Me.Fertigstellung.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance52.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Fertigstellung.DisplayLayout.Override.HotTrackRowAppearance = Appearance52
        Appearance53.BackColor = System.Drawing.SystemColors.Window
        Appearance53.BorderColor = System.Drawing.Color.Black
        Appearance53.FontData.Name = "Verdana"
        Me.Fertigstellung.DisplayLayout.Override.RowAppearance = Appearance53
        Me.Fertigstellung.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance54.BackColor = System.Drawing.SystemColors.Highlight
        Me.Fertigstellung.DisplayLayout.Override.SelectedCellAppearance = Appearance54
        Appearance55.BackColor = System.Drawing.SystemColors.Window
        Appearance55.BorderColor = System.Drawing.Color.Black
        Me.Fertigstellung.DisplayLayout.Override.SelectedRowAppearance = Appearance55
        Me.Fertigstellung.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Fertigstellung.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Fertigstellung.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance56.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Fertigstellung.DisplayLayout.Override.TemplateAddRowAppearance = Appearance56
        Me.Fertigstellung.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Fertigstellung.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Fertigstellung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fertigstellung.Location = New System.Drawing.Point(58, 54)
        Me.Fertigstellung.Name = "Fertigstellung"
        Me.Fertigstellung.Size = New System.Drawing.Size(176, 244)
        Me.Fertigstellung.TabIndex = 66
        Me.Fertigstellung.Visible = False
        '
        'txtGEWnt_brutto
        '
        Me.txtGEWnt_brutto.AutoSize = False
        Me.txtGEWnt_brutto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWnt_brutto.Location = New System.Drawing.Point(286, 77)
        Me.txtGEWnt_brutto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtGEWnt_brutto.Name = "txtGEWnt_brutto"
        Me.txtGEWnt_brutto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWnt_brutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWnt_brutto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWnt_brutto.TabIndex = 65
        Me.txtGEWnt_brutto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtGEWnt_brutto.Visible = False
        '
        'txtGEWnt_ust
        '
        Me.txtGEWnt_ust.AutoSize = False
        Me.txtGEWnt_ust.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWnt_ust.Location = New System.Drawing.Point(172, 77)
        Me.txtGEWnt_ust.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtGEWnt_ust.Name = "txtGEWnt_ust"
        Me.txtGEWnt_ust.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWnt_ust.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWnt_ust.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWnt_ust.TabIndex = 64
        Me.txtGEWnt_ust.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtGEWnt_ust.Visible = False
        '
        'txtGEWnt_netto
        '
        Me.txtGEWnt_netto.AutoSize = False
        Me.txtGEWnt_netto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWnt_netto.Location = New System.Drawing.Point(58, 77)
        Me.txtGEWnt_netto.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtGEWnt_netto.Name = "txtGEWnt_netto"
        Me.txtGEWnt_netto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtGEWnt_netto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWnt_netto.Size = New System.Drawing.Size(100, 20)
        Me.txtGEWnt_netto.TabIndex = 63
        Me.txtGEWnt_netto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtGEWnt_netto.Visible = False
        '
        'UltraLabel7
        '
        Appearance67.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance67
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(103, 342)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel7.TabIndex = 52
        Me.UltraLabel7.Text = "Summierung"
        Me.UltraLabel7.Visible = False
        '
        'lblGWPkostenart
        '
        Appearance68.TextVAlignAsString = "Middle"
        Me.lblGWPkostenart.Appearance = Appearance68
        Me.lblGWPkostenart.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGWPkostenart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGWPkostenart.Location = New System.Drawing.Point(103, 362)
        Me.lblGWPkostenart.Name = "lblGWPkostenart"
        Me.lblGWPkostenart.Size = New System.Drawing.Size(160, 20)
        Me.lblGWPkostenart.TabIndex = 51
        Me.lblGWPkostenart.Text = "Kostenart"
        Me.lblGWPkostenart.Visible = False
        '
        'txtGEWkostenart
        '
        Me.txtGEWkostenart.AutoSize = False
        Me.txtGEWkostenart.DisplayMember = "CodeText"
        Me.txtGEWkostenart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWkostenart.Location = New System.Drawing.Point(270, 362)
        Me.txtGEWkostenart.MaxDropDownItems = 20
        Me.txtGEWkostenart.MaxLength = 3
        Me.txtGEWkostenart.Name = "txtGEWkostenart"
        Me.txtGEWkostenart.Size = New System.Drawing.Size(300, 20)
        Me.txtGEWkostenart.TabIndex = 50
        Me.txtGEWkostenart.ValueMember = "Code"
        Me.txtGEWkostenart.Visible = False
        '
        'lblGEWgwvorlage
        '
        Appearance69.TextVAlignAsString = "Middle"
        Me.lblGEWgwvorlage.Appearance = Appearance69
        Me.lblGEWgwvorlage.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWgwvorlage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWgwvorlage.Location = New System.Drawing.Point(197, 255)
        Me.lblGEWgwvorlage.Name = "lblGEWgwvorlage"
        Me.lblGEWgwvorlage.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWgwvorlage.TabIndex = 8
        Me.lblGEWgwvorlage.Text = "Gewerkvorlage"
        Me.lblGEWgwvorlage.Visible = False
        '
        'txtGEWgwvorlage
        '
        Me.txtGEWgwvorlage.AutoSize = False
        Me.txtGEWgwvorlage.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWgwvorlage.Location = New System.Drawing.Point(364, 255)
        Me.txtGEWgwvorlage.MaxLength = 10
        Me.txtGEWgwvorlage.Name = "txtGEWgwvorlage"
        Me.txtGEWgwvorlage.Size = New System.Drawing.Size(90, 20)
        Me.txtGEWgwvorlage.TabIndex = 7
        Me.txtGEWgwvorlage.Visible = False
        '
        'lblGEWstoreid
        '
        Appearance70.TextVAlignAsString = "Middle"
        Me.lblGEWstoreid.Appearance = Appearance70
        Me.lblGEWstoreid.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWstoreid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWstoreid.Location = New System.Drawing.Point(200, 140)
        Me.lblGEWstoreid.Name = "lblGEWstoreid"
        Me.lblGEWstoreid.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWstoreid.TabIndex = 2
        Me.lblGEWstoreid.Text = "miviLor Ablageid für Excel-Tabelle"
        Me.lblGEWstoreid.Visible = False
        '
        'txtGEWstoreid
        '
        Me.txtGEWstoreid.AutoSize = False
        Me.txtGEWstoreid.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWstoreid.Location = New System.Drawing.Point(376, 140)
        Me.txtGEWstoreid.MaskInput = "nnnnnnnnn"
        Me.txtGEWstoreid.Name = "txtGEWstoreid"
        Me.txtGEWstoreid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGEWstoreid.Size = New System.Drawing.Size(73, 20)
        Me.txtGEWstoreid.TabIndex = 4
        Me.txtGEWstoreid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtGEWstoreid.Visible = False
        '
        'lblGEWloek
        '
        Appearance71.TextVAlignAsString = "Middle"
        Me.lblGEWloek.Appearance = Appearance71
        Me.lblGEWloek.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWloek.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWloek.Location = New System.Drawing.Point(200, 168)
        Me.lblGEWloek.Name = "lblGEWloek"
        Me.lblGEWloek.Size = New System.Drawing.Size(160, 20)
        Me.lblGEWloek.TabIndex = 6
        Me.lblGEWloek.Text = "Löschkennzeichen"
        Me.lblGEWloek.Visible = False
        '
        'txtGEWloek
        '
        Me.txtGEWloek.AutoSize = False
        Me.txtGEWloek.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtGEWloek.Location = New System.Drawing.Point(376, 168)
        Me.txtGEWloek.MaxLength = 1
        Me.txtGEWloek.Name = "txtGEWloek"
        Me.txtGEWloek.Size = New System.Drawing.Size(18, 20)
        Me.txtGEWloek.TabIndex = 5
        Me.txtGEWloek.Visible = False
        '
        'lblGEWaeda
        '
        Appearance72.ForeColor = System.Drawing.Color.Gray
        Appearance72.TextVAlignAsString = "Middle"
        Me.lblGEWaeda.Appearance = Appearance72
        Me.lblGEWaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWaeda.Location = New System.Drawing.Point(239, 676)
        Me.lblGEWaeda.Name = "lblGEWaeda"
        Me.lblGEWaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblGEWaeda.TabIndex = 131
        Me.lblGEWaeda.Text = "am"
        '
        'lblGEWaeuser
        '
        Appearance73.ForeColor = System.Drawing.Color.Gray
        Appearance73.TextVAlignAsString = "Middle"
        Me.lblGEWaeuser.Appearance = Appearance73
        Me.lblGEWaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWaeuser.Location = New System.Drawing.Point(21, 676)
        Me.lblGEWaeuser.Name = "lblGEWaeuser"
        Me.lblGEWaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblGEWaeuser.TabIndex = 130
        Me.lblGEWaeuser.Text = "geändert von"
        '
        'lblGEWerda
        '
        Appearance74.ForeColor = System.Drawing.Color.Gray
        Appearance74.TextVAlignAsString = "Middle"
        Me.lblGEWerda.Appearance = Appearance74
        Me.lblGEWerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWerda.Location = New System.Drawing.Point(239, 662)
        Me.lblGEWerda.Name = "lblGEWerda"
        Me.lblGEWerda.Size = New System.Drawing.Size(24, 16)
        Me.lblGEWerda.TabIndex = 128
        Me.lblGEWerda.Text = "am"
        '
        'lblGEWeruser
        '
        Appearance75.ForeColor = System.Drawing.Color.Gray
        Appearance75.TextVAlignAsString = "Middle"
        Me.lblGEWeruser.Appearance = Appearance75
        Me.lblGEWeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGEWeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGEWeruser.Location = New System.Drawing.Point(21, 662)
        Me.lblGEWeruser.Name = "lblGEWeruser"
        Me.lblGEWeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblGEWeruser.TabIndex = 1000
        Me.lblGEWeruser.Text = "erstellt von"
        '
        'txtGEWaeda
        '
        Appearance76.ForeColor = System.Drawing.Color.Gray
        Appearance76.TextVAlignAsString = "Middle"
        Me.txtGEWaeda.Appearance = Appearance76
        Me.txtGEWaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGEWaeda.Location = New System.Drawing.Point(267, 676)
        Me.txtGEWaeda.Name = "txtGEWaeda"
        Me.txtGEWaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtGEWaeda.TabIndex = 133
        Me.txtGEWaeda.Text = "01.01.0001 00:00:00"
        '
        'txtGEWaeuser
        '
        Appearance77.ForeColor = System.Drawing.Color.Gray
        Appearance77.TextVAlignAsString = "Middle"
        Me.txtGEWaeuser.Appearance = Appearance77
        Me.txtGEWaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGEWaeuser.Location = New System.Drawing.Point(101, 676)
        Me.txtGEWaeuser.Name = "txtGEWaeuser"
        Me.txtGEWaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtGEWaeuser.TabIndex = 132
        Me.txtGEWaeuser.Text = "Benutzer"
        '
        'txtGEWerda
        '
        Appearance78.ForeColor = System.Drawing.Color.Gray
        Appearance78.TextVAlignAsString = "Middle"
        Me.txtGEWerda.Appearance = Appearance78
        Me.txtGEWerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGEWerda.Location = New System.Drawing.Point(267, 662)
        Me.txtGEWerda.Name = "txtGEWerda"
        Me.txtGEWerda.Size = New System.Drawing.Size(128, 16)
        Me.txtGEWerda.TabIndex = 129
        Me.txtGEWerda.Text = "01.01.0001 00:00:00"
        '
        'txtGEWeruser
        '
        Appearance79.ForeColor = System.Drawing.Color.Gray
        Appearance79.TextVAlignAsString = "Middle"
        Me.txtGEWeruser.Appearance = Appearance79
        Me.txtGEWeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGEWeruser.Location = New System.Drawing.Point(101, 662)
        Me.txtGEWeruser.Name = "txtGEWeruser"
        Me.txtGEWeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtGEWeruser.TabIndex = 128
        Me.txtGEWeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance80.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance80.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance80.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.grpHeader.Appearance = Appearance80
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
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
        Appearance81.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance81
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
        Appearance82.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance82.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance82.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.grpBottom.Appearance = Appearance82
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded
        Me.grpBottom.Controls.Add(Me.cmdNext)
        Me.grpBottom.Controls.Add(Me.cmdLast)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 694)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdNext
        '
        Me.cmdNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        Me.cmdNext.Appearance = Appearance41
        Me.cmdNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdNext.Location = New System.Drawing.Point(139, 8)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(96, 24)
        Me.cmdNext.TabIndex = 99
        Me.cmdNext.Tag = "next"
        Me.cmdNext.Text = "&& nächster"
        Me.cmdNext.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdLast
        '
        Me.cmdLast.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance42.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        Me.cmdLast.Appearance = Appearance42
        Me.cmdLast.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdLast.Location = New System.Drawing.Point(23, 8)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(100, 24)
        Me.cmdLast.TabIndex = 98
        Me.cmdLast.Tag = "prev"
        Me.cmdLast.Text = "&& vorheriger"
        Me.cmdLast.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance43.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        Me.cmdExit.Appearance = Appearance43
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Tag = "exit"
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance44.Image = CType(resources.GetObject("Appearance44.Image"), Object)
        Me.cmdOK.Appearance = Appearance44
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Tag = "ok"
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance83.BackColor = System.Drawing.SystemColors.Window
        Appearance83.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance83.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance83.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance83
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Appearance84.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance84.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance84.BorderColor = System.Drawing.Color.Transparent
        Appearance84.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance84
        Appearance85.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance85.BackColor2 = System.Drawing.SystemColors.Window
        Appearance85.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalBump
        Appearance85.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance85.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance85
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance86.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance86
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 585)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Me.TabControl.TabIndex = 1
        TabPage1.TabPage = Me.TabPage1
        TabPage1.Text = "Gewerk"
        TabPage6.TabPage = Me.UltraTabPageControl2
        TabPage6.Text = "Zusatzdaten"
        UnsichtbarerTab.Key = "unsichtbar"
        UnsichtbarerTab.TabPage = Me.UltraTabPageControl1
        UnsichtbarerTab.Text = "unsichtbar"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {TabPage1, TabPage6, UnsichtbarerTab})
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
        '_Toolbars_Dock_Area_Top
        '
        Me._Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(735, 0)
        Me._Toolbars_Dock_Area_Top.ToolbarsManager = Me.Toolbar
        '
        'Toolbar
        '
        Me.Toolbar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Appearance87.FontData.Name = "Verdana"
        Me.Toolbar.Appearance = Appearance87
        Me.Toolbar.DesignerFlags = 0
        Appearance88.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance88.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance88.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.Toolbar.DockAreaAppearance = Appearance88
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.ShowQuickCustomizeButton = False
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        Toolbar.DockedColumn = 0
        Toolbar.DockedRow = 0
        Toolbar.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar.ShowInToolbarList = False
        Toolbar.Text = "Toolbar"
        Toolbar.Visible = False
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Toolbar})
        Appearance57.Image = CType(resources.GetObject("Appearance57.Image"), Object)
        CType(ButtonTool42.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).AppearancesLarge.Appearance = Appearance57
        Appearance58.Image = CType(resources.GetObject("Appearance58.Image"), Object)
        CType(ButtonTool42.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).AppearancesSmall.Appearance = Appearance58
        CType(ButtonTool42.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).Caption = "Neu"
        Appearance59.Image = CType(resources.GetObject("Appearance59.Image"), Object)
        CType(ButtonTool44.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).AppearancesLarge.Appearance = Appearance59
        Appearance60.Image = CType(resources.GetObject("Appearance60.Image"), Object)
        CType(ButtonTool44.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).AppearancesSmall.Appearance = Appearance60
        CType(ButtonTool44.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).Caption = "Ändern"
        Appearance61.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        CType(ButtonTool45.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).AppearancesLarge.Appearance = Appearance61
        Appearance62.Image = CType(resources.GetObject("Appearance62.Image"), Object)
        CType(ButtonTool45.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).AppearancesSmall.Appearance = Appearance62
        CType(ButtonTool45.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).Caption = "Löschen"
        Appearance63.Image = CType(resources.GetObject("Appearance63.Image"), Object)
        CType(ButtonTool48.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).AppearancesLarge.Appearance = Appearance63
        Appearance64.Image = CType(resources.GetObject("Appearance64.Image"), Object)
        CType(ButtonTool48.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).AppearancesSmall.Appearance = Appearance64
        CType(ButtonTool48.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).Caption = "Spalten auswählen"
        CType(PopupMenuTool1.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).Caption = "PopupMenu"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonToolLöschen1})
        Appearance65.Image = CType(resources.GetObject("Appearance65.Image"), Object)
        CType(ButtonTool1.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).AppearancesLarge.Appearance = Appearance65
        Appearance66.Image = CType(resources.GetObject("Appearance66.Image"), Object)
        CType(ButtonTool1.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).AppearancesSmall.Appearance = Appearance66
        CType(ButtonTool1.SharedPropsInternal, Infragistics.Win.UltraWinToolbars.SharedProps).Caption = "Toolbar anzeigen"
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool42, ButtonTool44, ButtonTool45, ButtonTool48, PopupMenuTool1, ButtonTool1})
        '
        '_Toolbars_Dock_Area_Bottom
        '
        Me._Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 733)
        Me._Toolbars_Dock_Area_Bottom.Name = "_Toolbars_Dock_Area_Bottom"
        Me._Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(735, 0)
        Me._Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Toolbar
        '
        '_Toolbars_Dock_Area_Left
        '
        Me._Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Toolbars_Dock_Area_Left.Name = "_Toolbars_Dock_Area_Left"
        Me._Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 733)
        Me._Toolbars_Dock_Area_Left.ToolbarsManager = Me.Toolbar
        '
        '_Toolbars_Dock_Area_Right
        '
        Me._Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(735, 0)
        Me._Toolbars_Dock_Area_Right.Name = "_Toolbars_Dock_Area_Right"
        Me._Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 733)
        Me._Toolbars_Dock_Area_Right.ToolbarsManager = Me.Toolbar
        '
        'Gewhst_LST_GWHprojektnr1
        '
        Me.Gewhst_LST_GWHprojektnr1.Location = New System.Drawing.Point(0, 0)
        Me.Gewhst_LST_GWHprojektnr1.Name = "Gewhst_LST_GWHprojektnr1"
        Me.Gewhst_LST_GWHprojektnr1.Size = New System.Drawing.Size(600, 250)
        Me.Gewhst_LST_GWHprojektnr1.TabIndex = 0
        '
        'GEWERKE_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblGEWaeda)
        Me.Controls.Add(Me.txtGEWaeda)
        Me.Controls.Add(Me.lblGEWaeuser)
        Me.Controls.Add(Me.txtGEWaeuser)
        Me.Controls.Add(Me.lblGEWerda)
        Me.Controls.Add(Me.txtGEWerda)
        Me.Controls.Add(Me.lblGEWeruser)
        Me.Controls.Add(Me.txtGEWeruser)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "GEWERKE_DTL"
        Me.Size = New System.Drawing.Size(735, 733)
        CType(Me.ec_datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_numerisch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.chkGEWkzprks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.boxKZ1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxKZ1.ResumeLayout(False)
        CType(Me.boxKZ2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxKZ2.ResumeLayout(False)
        CType(Me.chkGEWangebot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGEWkzvergeben, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGEWkzabgerechnet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWgewgruppeU, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGEWintern, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWgewgruppe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWgewerknr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWustproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.boxKAPS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxKAPS.ResumeLayout(False)
        CType(Me.txtGEWsolldb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWaufschlag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWps_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWps_ust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWps_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWka_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWka_ust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWka_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.boxREST, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxREST.ResumeLayout(False)
        CType(Me.txtGEWvp_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWvp_ust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWvp_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWre_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWza_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWks_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWvs_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWpr_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWks_ust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWvs_ust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWpr_ust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWre_ust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWza_ust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWpr_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWks_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWvs_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWre_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWza_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWfb_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWfb_ust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWfb_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.txtGEWkosttr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWkostst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWkonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWwert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWberechnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWbemerkung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.Fertigstellung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWnt_brutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWnt_ust, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWnt_netto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWkostenart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWgwvorlage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWstoreid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGEWloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
