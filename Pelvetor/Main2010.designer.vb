Partial Class Main2010
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim UltraStatusPanel3 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FIRMA")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EXIT")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FIRMA")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EXIT")
        Dim RibbonTab1 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Start")
        Dim RibbonGroup17 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("CRM")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool14 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ADR", "")
        Dim StateButtonTool15 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("GFL", "")
        Dim StateButtonTool16 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("WVL", "")
        Dim StateButtonTool17 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("GRP", "")
        Dim StateButtonTool19 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("KAMP", "")
        Dim ButtonTool104 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("REPA")
        Dim RibbonGroup18 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("PROJEKTE")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool20 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PST", "")
        Dim StateButtonTool21 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("EST", "")
        Dim StateButtonTool22 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PJD", "")
        Dim StateButtonTool89 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("MNG", "")
        Dim StateButtonTool93 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("BG", "")
        Dim ButtonTool107 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("REPP")
        Dim RibbonGroup19 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("VERKAUF")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool23 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PJV", "")
        Dim StateButtonTool24 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("KVT", "")
        Dim StateButtonTool25 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ARE", "")
        Dim StateButtonTool26 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("KTA", "")
        Dim StateButtonTool65 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AUF", "")
        Dim RibbonGroup10 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("MIETE")
        Dim StateButtonTool74 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PJM", "")
        Dim StateButtonTool75 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("MVT", "")
        Dim StateButtonTool142 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("MVZ", "")
        Dim StateButtonTool160 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("KTB", "")
        Dim RibbonGroup23 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("KOSTEN")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool61 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PJK", "")
        Dim StateButtonTool91 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("WVT", "")
        Dim StateButtonTool99 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ERE", "")
        Dim RibbonGroup24 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ERBUCH")
        Dim StateButtonTool100 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ERBview", "")
        Dim ButtonTool101 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ERBdruck")
        Dim RibbonTab2 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Optionen")
        Dim RibbonGroup25 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Optionen1")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool102 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OPTION")
        Dim ButtonTool109 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OLSYNCH")
        Dim ButtonTool110 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TAPISTART")
        Dim RibbonGroup29 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Optionen2")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool112 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SUPPORT")
        Dim ButtonTool113 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LOGPC")
        Dim ButtonTool111 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ADDINREFRESH")
        Dim ButtonTool114 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RESETLAYOUT")
        Dim RibbonTab3 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Vorlagen")
        Dim RibbonGroup31 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Vorlagen2")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool119 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VVZ")
        Dim RibbonGroup32 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Vorlagen1")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool60 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("VGF", "")
        Dim StateButtonTool80 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("VZP", "")
        Dim StateButtonTool94 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("VGW", "")
        Dim StateButtonTool95 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("VEB", "")
        Dim RibbonGroup33 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Vorlagen3")
        Dim StateButtonTool96 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("WCD", "")
        Dim ButtonTool120 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MIX")
        Dim RibbonTab4 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("System")
        Dim RibbonGroup35 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("System1")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool133 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PGMOPT")
        Dim StateButtonTool131 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("USER", "")
        Dim StateButtonTool132 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("CODE", "")
        Dim ButtonTool136 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FELDER")
        Dim ButtonTool137 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ORDNER")
        Dim StateButtonTool133 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("BNK", "")
        Dim StateButtonTool137 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ORT", "")
        Dim StateButtonTool138 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("FIR", "")
        Dim RibbonGroup34 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("System2")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool128 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ACTUSER")
        Dim ButtonTool129 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("REORG")
        Dim ButtonTool130 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LICKEY")
        Dim ButtonTool134 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SQL")
        Dim StateButtonTool130 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PGMLOG", "")
        Dim RibbonTab5 As Infragistics.Win.UltraWinToolbars.RibbonTab = New Infragistics.Win.UltraWinToolbars.RibbonTab("Schnittstellen")
        Dim RibbonGroup9 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Internet")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool122 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("WWW")
        Dim RibbonGroup36 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("Immo-Portale")
        Dim ButtonTool123 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IP-EXPORT")
        Dim ButtonTool124 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IP-LOG")
        Dim RibbonGroup37 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("FIBU")
        Dim ButtonTool125 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FIBUBATCH")
        Dim StateButtonTool134 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("FIBUDETAIL", "")
        Dim ButtonTool126 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FIBULOG")
        Dim ButtonTool131 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MELLATRA")
        Dim RibbonGroup38 As Infragistics.Win.UltraWinToolbars.RibbonGroup = New Infragistics.Win.UltraWinToolbars.RibbonGroup("ELBA")
        Dim StateButtonTool135 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ELBA", "")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NEWMAIL")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NEWGF")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Dokumentation")
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("System")
        Dim ButtonTool99 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SUPPORT")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TOP")
        Dim Appearance101 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance102 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NEWMAIL")
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NEWGF")
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PJSELECT")
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EXIT")
        Dim Appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FIRMA")
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("WWW")
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TAPISTART")
        Dim Appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SUPPORT")
        Dim Appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LOGPC")
        Dim Appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FELDER")
        Dim Appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ORDNER")
        Dim Appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VVZ")
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("System")
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Dokumentation")
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance130 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool115 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ACTUSER")
        Dim Appearance131 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance132 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool116 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("REORG")
        Dim Appearance133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool117 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LICKEY")
        Dim Appearance135 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance136 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool118 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("RESETLAYOUT")
        Dim Appearance137 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance138 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool108 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OLSYNCH")
        Dim Appearance139 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool100 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OPTION")
        Dim Appearance141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool138 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PGMOPT")
        Dim Appearance143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool103 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("REPA")
        Dim Appearance145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance146 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool105 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("REPP")
        Dim Appearance147 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance148 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool121 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ADDINREFRESH")
        Dim Appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance150 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool127 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FIBUBATCH")
        Dim Appearance151 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance152 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool132 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MELLATRA")
        Dim Appearance153 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance154 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool139 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FIBULOG")
        Dim Appearance155 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance156 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ADR", "")
        Dim Appearance157 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance158 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("GFL", "")
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("WVL", "")
        Dim Appearance161 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance162 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("GRP", "")
        Dim Appearance163 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance164 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool5 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("KAMP", "")
        Dim Appearance165 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance166 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool6 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PST", "")
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool7 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("EST", "")
        Dim Appearance169 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance170 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool8 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PJD", "")
        Dim Appearance171 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance172 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool9 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("MNG", "")
        Dim Appearance173 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool10 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("BG", "")
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance176 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool11 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PJV", "")
        Dim Appearance177 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance178 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool12 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("KVT", "")
        Dim Appearance179 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance180 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool13 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ARE", "")
        Dim Appearance181 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance182 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool35 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AUF", "")
        Dim Appearance183 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance184 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool36 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PJK", "")
        Dim Appearance185 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance186 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool37 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("WVT", "")
        Dim Appearance187 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance188 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool38 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ERE", "")
        Dim Appearance189 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance190 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool18 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("VGF", "")
        Dim Appearance191 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance192 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool39 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("VZP", "")
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance194 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool40 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("VGW", "")
        Dim Appearance195 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance196 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool41 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("VEB", "")
        Dim Appearance197 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance198 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool42 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("WCD", "")
        Dim Appearance199 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance200 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool43 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("USER", "")
        Dim Appearance201 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance202 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool44 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("CODE", "")
        Dim Appearance203 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance204 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool45 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("BNK", "")
        Dim Appearance205 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance206 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool46 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ORT", "")
        Dim Appearance207 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance208 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool27 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("FIR", "")
        Dim Appearance209 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance210 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool28 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("FIBUDETAIL", "")
        Dim Appearance211 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance212 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool29 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ELBA", "")
        Dim Appearance213 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SQL")
        Dim Appearance214 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("MIX")
        Dim Appearance215 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance216 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("REPM")
        Dim Appearance217 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance218 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool30 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PJM", "")
        Dim Appearance219 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance220 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool31 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("MVT", "")
        Dim Appearance221 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance222 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool135 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ERBdruck")
        Dim Appearance223 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance224 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool140 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ERBlog")
        Dim Appearance225 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance226 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool32 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("ERBview", "")
        Dim Appearance227 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance228 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool33 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("PGMLOG", "")
        Dim Appearance229 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance230 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IP-EXPORT")
        Dim Appearance231 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance232 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("IP-LOG")
        Dim Appearance233 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance234 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool34 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("MVZ", "")
        Dim Appearance235 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance236 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool47 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("KTA", "")
        Dim Appearance237 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance238 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StateButtonTool48 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("KTB", "")
        Dim Appearance239 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance240 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main2010))
        Me.SynchWiedervorlagen = New System.Windows.Forms.Timer(Me.components)
        Me.LogoutTimer = New System.Windows.Forms.Timer(Me.components)
        Me.SynchOutlook = New System.Windows.Forms.Timer(Me.components)
        Me.Main2010_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.CTL_Zahlungen = New Pelvetor.CTL_Zahlungen
        Me.UltraStatusBar = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar
        Me.BackGroundPicture = New Pelvetor.BackGroundPicture
        Me.CTL_Gewerk_Vorlage = New Pelvetor.CTL_Gewerk_Vorlage
        Me.CTL_Währungen = New Pelvetor.CTL_Währungen
        Me.CTL_Einbehalte = New Pelvetor.CTL_Einbehalte
        Me.CTL_Geschäftsfall_V = New Pelvetor.CTL_Geschäftsfall_V
        Me.CTL_Zahlplan = New Pelvetor.CTL_Zahlplan
        Me.CTL_Projekte_KM = New Pelvetor.CTL_Projekte_KM
        Me.CTL_Werkverträge = New Pelvetor.CTL_Werkverträge
        Me.CTL_Eingangsrechnungen = New Pelvetor.CTL_Eingangsrechnungen
        Me.CTL_Ausgangsrechnungen = New Pelvetor.CTL_Ausgangsrechnungen
        Me.CTL_Kaufverträge_GU = New Pelvetor.CTL_Kaufverträge_GU
        Me.CTL_Kaufverträge = New Pelvetor.CTL_Kaufverträge
        Me.CTL_Mietverträge = New Pelvetor.CTL_Mietverträge
        Me.CTL_Mieteingang = New Pelvetor.CTL_Mieteingang
        Me.CTL_Projekte_VM = New Pelvetor.CTL_Projekte_VM
        Me.CTL_Mängel = New Pelvetor.CTL_Mängel
        Me.CTL_Kampagnen = New Pelvetor.CTL_Kampagnen
        Me.CTL_Wiedervorlage = New Pelvetor.CTL_Wiedervorlage
        Me.CTL_Geschäftsfälle = New Pelvetor.CTL_Geschäftsfälle
        Me.CTL_Codetabelle = New Pelvetor.CTL_Codetabelle
        Me.CTL_Banken = New Pelvetor.CTL_Banken
        Me.CTL_Orte = New Pelvetor.CTL_Orte
        Me.CTL_Firmen = New Pelvetor.CTL_Firmen
        Me.CTL_Gruppen = New Pelvetor.CTL_Gruppen
        Me.CTL_Benutzer = New Pelvetor.CTL_Benutzer
        Me.CTL_Adressen = New Pelvetor.CTL_Adressen
        Me.CTL_Haftbriefe = New Pelvetor.CTL_Haftbriefe
        Me.CTL_Dokumente = New Pelvetor.CTL_Dokumente
        Me.CTL_Projekte = New Pelvetor.CTL_Projekte
        Me.CTL_FIBUdetail = New Pelvetor.CTL_FIBU_Detail
        Me.CTL_eBanking = New Pelvetor.CTL_eBanking
        Me.CTL_Projekte_MV = New Pelvetor.CTL_Projekte_MV
        Me.CTL_ER_BUCH = New Pelvetor.CTL_ER_BUCH
        Me.CTL_Logdatei = New Pelvetor.CTL_Logdatei
        Me.CTL_Immoportale = New Pelvetor.CTL_Immoportale
        Me._Main2010_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UltraToolbarsManager1 = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraRibbonCustomizationProvider1 = New Infragistics.Win.SupportDialogs.RibbonCustomizationProvider.UltraRibbonCustomizationProvider(Me.components)
        Me._Main2010_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Main2010_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Main2010_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.AppStylistRuntime1 = New Infragistics.Win.AppStyling.Runtime.AppStylistRuntime(Me.components)
        Me.Main2010_Fill_Panel.ClientArea.SuspendLayout()
        Me.Main2010_Fill_Panel.SuspendLayout()
        CType(Me.UltraStatusBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SynchWiedervorlagen
        '
        Me.SynchWiedervorlagen.Interval = 600000
        '
        'LogoutTimer
        '
        Me.LogoutTimer.Enabled = True
        Me.LogoutTimer.Interval = 300000
        '
        'SynchOutlook
        '
        Me.SynchOutlook.Interval = 600000
        '
        'Main2010_Fill_Panel
        '
        '
        'Main2010_Fill_Panel.ClientArea
        '
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Zahlungen)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.UltraStatusBar)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.BackGroundPicture)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Gewerk_Vorlage)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Währungen)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Einbehalte)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Geschäftsfall_V)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Zahlplan)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Projekte_KM)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Werkverträge)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Eingangsrechnungen)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Ausgangsrechnungen)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Kaufverträge_GU)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Kaufverträge)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Mietverträge)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Mieteingang)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Projekte_VM)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Mängel)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Kampagnen)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Wiedervorlage)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Geschäftsfälle)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Codetabelle)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Banken)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Orte)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Firmen)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Gruppen)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Benutzer)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Adressen)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Haftbriefe)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Dokumente)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Projekte)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_FIBUdetail)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_eBanking)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Projekte_MV)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_ER_BUCH)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Logdatei)
        Me.Main2010_Fill_Panel.ClientArea.Controls.Add(Me.CTL_Immoportale)
        Me.Main2010_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Main2010_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Main2010_Fill_Panel.Location = New System.Drawing.Point(8, 143)
        Me.Main2010_Fill_Panel.Name = "Main2010_Fill_Panel"
        Me.Main2010_Fill_Panel.Size = New System.Drawing.Size(886, 480)
        Me.Main2010_Fill_Panel.TabIndex = 0
        '
        'CTL_Zahlungen
        '
        Me.CTL_Zahlungen.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.CTL_Zahlungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Zahlungen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CTL_Zahlungen.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Zahlungen.Name = "CTL_Zahlungen"
        Me.CTL_Zahlungen.Size = New System.Drawing.Size(886, 457)
        Me.CTL_Zahlungen.TabIndex = 33
        '
        'UltraStatusBar
        '
        Appearance1.FontData.Name = "Verdana"
        Appearance1.FontData.SizeInPoints = 8.0!
        Me.UltraStatusBar.Appearance = Appearance1
        Me.UltraStatusBar.Location = New System.Drawing.Point(0, 457)
        Me.UltraStatusBar.Name = "UltraStatusBar"
        UltraStatusPanel1.Key = "Projekt"
        UltraStatusPanel1.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Spring
        UltraStatusPanel1.Width = 300
        UltraStatusPanel2.Key = "ER"
        UltraStatusPanel2.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        UltraStatusPanel2.Text = "Rechnungen prüfen/freigeben"
        UltraStatusPanel2.ToolTipText = "Es sind Rechnungen zur Prüfung bzw. Freigabe zu bearbeiten"
        UltraStatusPanel2.Visible = False
        Appearance4.TextHAlignAsString = "Right"
        UltraStatusPanel3.Appearance = Appearance4
        UltraStatusPanel3.Key = "User"
        UltraStatusPanel3.SizingMode = Infragistics.Win.UltraWinStatusBar.PanelSizingMode.Automatic
        Me.UltraStatusBar.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2, UltraStatusPanel3})
        Me.UltraStatusBar.Size = New System.Drawing.Size(886, 23)
        Me.UltraStatusBar.TabIndex = 0
        Me.UltraStatusBar.Text = "UltraStatusBar1"
        '
        'BackGroundPicture
        '
        Me.BackGroundPicture.BackColor = System.Drawing.Color.White
        Me.BackGroundPicture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BackGroundPicture.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.BackGroundPicture.Location = New System.Drawing.Point(0, 0)
        Me.BackGroundPicture.Name = "BackGroundPicture"
        Me.BackGroundPicture.Size = New System.Drawing.Size(886, 480)
        Me.BackGroundPicture.TabIndex = 1
        '
        'CTL_Gewerk_Vorlage
        '
        Me.CTL_Gewerk_Vorlage.BackColor = System.Drawing.Color.White
        Me.CTL_Gewerk_Vorlage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Gewerk_Vorlage.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Gewerk_Vorlage.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Gewerk_Vorlage.Name = "CTL_Gewerk_Vorlage"
        Me.CTL_Gewerk_Vorlage.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Gewerk_Vorlage.TabIndex = 26
        '
        'CTL_Währungen
        '
        Me.CTL_Währungen.BackColor = System.Drawing.Color.White
        Me.CTL_Währungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Währungen.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Währungen.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Währungen.Name = "CTL_Währungen"
        Me.CTL_Währungen.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Währungen.TabIndex = 25
        '
        'CTL_Einbehalte
        '
        Me.CTL_Einbehalte.BackColor = System.Drawing.Color.White
        Me.CTL_Einbehalte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Einbehalte.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Einbehalte.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Einbehalte.Name = "CTL_Einbehalte"
        Me.CTL_Einbehalte.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Einbehalte.TabIndex = 24
        '
        'CTL_Geschäftsfall_V
        '
        Me.CTL_Geschäftsfall_V.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Geschäftsfall_V.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Geschäftsfall_V.Name = "CTL_Geschäftsfall_V"
        Me.CTL_Geschäftsfall_V.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Geschäftsfall_V.TabIndex = 23
        '
        'CTL_Zahlplan
        '
        Me.CTL_Zahlplan.BackColor = System.Drawing.Color.White
        Me.CTL_Zahlplan.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Zahlplan.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Zahlplan.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Zahlplan.Name = "CTL_Zahlplan"
        Me.CTL_Zahlplan.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Zahlplan.TabIndex = 22
        '
        'CTL_Projekte_KM
        '
        Me.CTL_Projekte_KM.BackColor = System.Drawing.Color.White
        Me.CTL_Projekte_KM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Projekte_KM.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Projekte_KM.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Projekte_KM.Name = "CTL_Projekte_KM"
        Me.CTL_Projekte_KM.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Projekte_KM.TabIndex = 21
        '
        'CTL_Werkverträge
        '
        Me.CTL_Werkverträge.BackColor = System.Drawing.Color.White
        Me.CTL_Werkverträge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Werkverträge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Werkverträge.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Werkverträge.Name = "CTL_Werkverträge"
        Me.CTL_Werkverträge.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Werkverträge.TabIndex = 20
        '
        'CTL_Eingangsrechnungen
        '
        Me.CTL_Eingangsrechnungen.BackColor = System.Drawing.Color.White
        Me.CTL_Eingangsrechnungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Eingangsrechnungen.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Eingangsrechnungen.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Eingangsrechnungen.Name = "CTL_Eingangsrechnungen"
        Me.CTL_Eingangsrechnungen.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Eingangsrechnungen.TabIndex = 19
        '
        'CTL_Ausgangsrechnungen
        '
        Me.CTL_Ausgangsrechnungen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Ausgangsrechnungen.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Ausgangsrechnungen.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Ausgangsrechnungen.Name = "CTL_Ausgangsrechnungen"
        Me.CTL_Ausgangsrechnungen.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Ausgangsrechnungen.TabIndex = 18
        '
        'CTL_Kaufverträge_GU
        '
        Me.CTL_Kaufverträge_GU.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Kaufverträge_GU.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Kaufverträge_GU.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Kaufverträge_GU.Name = "CTL_Kaufverträge_GU"
        Me.CTL_Kaufverträge_GU.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Kaufverträge_GU.TabIndex = 17
        '
        'CTL_Kaufverträge
        '
        Me.CTL_Kaufverträge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Kaufverträge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Kaufverträge.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Kaufverträge.Name = "CTL_Kaufverträge"
        Me.CTL_Kaufverträge.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Kaufverträge.TabIndex = 16
        '
        'CTL_Mietverträge
        '
        Me.CTL_Mietverträge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Mietverträge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Mietverträge.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Mietverträge.Name = "CTL_Mietverträge"
        Me.CTL_Mietverträge.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Mietverträge.TabIndex = 16
        '
        'CTL_Mieteingang
        '
        Me.CTL_Mieteingang.BackColor = System.Drawing.Color.White
        Me.CTL_Mieteingang.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Mieteingang.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Mieteingang.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Mieteingang.Name = "CTL_Mieteingang"
        Me.CTL_Mieteingang.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Mieteingang.TabIndex = 16
        '
        'CTL_Projekte_VM
        '
        Me.CTL_Projekte_VM.BackColor = System.Drawing.Color.White
        Me.CTL_Projekte_VM.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Projekte_VM.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Projekte_VM.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Projekte_VM.Name = "CTL_Projekte_VM"
        Me.CTL_Projekte_VM.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Projekte_VM.TabIndex = 15
        '
        'CTL_Mängel
        '
        Me.CTL_Mängel.BackColor = System.Drawing.Color.White
        Me.CTL_Mängel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Mängel.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Mängel.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Mängel.Name = "CTL_Mängel"
        Me.CTL_Mängel.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Mängel.TabIndex = 11
        '
        'CTL_Kampagnen
        '
        Me.CTL_Kampagnen.BackColor = System.Drawing.Color.White
        Me.CTL_Kampagnen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Kampagnen.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Kampagnen.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Kampagnen.Name = "CTL_Kampagnen"
        Me.CTL_Kampagnen.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Kampagnen.TabIndex = 12
        '
        'CTL_Wiedervorlage
        '
        Me.CTL_Wiedervorlage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Wiedervorlage.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Wiedervorlage.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Wiedervorlage.Name = "CTL_Wiedervorlage"
        Me.CTL_Wiedervorlage.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Wiedervorlage.TabIndex = 10
        Me.CTL_Wiedervorlage.WiedervorlageLSTev = Nothing
        '
        'CTL_Geschäftsfälle
        '
        Me.CTL_Geschäftsfälle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Geschäftsfälle.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Geschäftsfälle.Name = "CTL_Geschäftsfälle"
        Me.CTL_Geschäftsfälle.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Geschäftsfälle.TabIndex = 9
        '
        'CTL_Codetabelle
        '
        Me.CTL_Codetabelle.BackColor = System.Drawing.Color.White
        Me.CTL_Codetabelle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Codetabelle.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Codetabelle.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Codetabelle.Name = "CTL_Codetabelle"
        Me.CTL_Codetabelle.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Codetabelle.TabIndex = 8
        '
        'CTL_Banken
        '
        Me.CTL_Banken.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Banken.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Banken.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Banken.Name = "CTL_Banken"
        Me.CTL_Banken.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Banken.TabIndex = 7
        '
        'CTL_Orte
        '
        Me.CTL_Orte.BackColor = System.Drawing.Color.White
        Me.CTL_Orte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Orte.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Orte.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Orte.Name = "CTL_Orte"
        Me.CTL_Orte.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Orte.TabIndex = 6
        '
        'CTL_Firmen
        '
        Me.CTL_Firmen.BackColor = System.Drawing.Color.White
        Me.CTL_Firmen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Firmen.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Firmen.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Firmen.Name = "CTL_Firmen"
        Me.CTL_Firmen.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Firmen.TabIndex = 5
        '
        'CTL_Gruppen
        '
        Me.CTL_Gruppen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Gruppen.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Gruppen.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Gruppen.Name = "CTL_Gruppen"
        Me.CTL_Gruppen.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Gruppen.TabIndex = 4
        '
        'CTL_Benutzer
        '
        Me.CTL_Benutzer.BackColor = System.Drawing.Color.White
        Me.CTL_Benutzer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Benutzer.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Benutzer.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Benutzer.Name = "CTL_Benutzer"
        Me.CTL_Benutzer.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Benutzer.TabIndex = 3
        '
        'CTL_Adressen
        '
        Me.CTL_Adressen.BackColor = System.Drawing.Color.White
        Me.CTL_Adressen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Adressen.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Adressen.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Adressen.Name = "CTL_Adressen"
        Me.CTL_Adressen.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Adressen.TabIndex = 2
        '
        'CTL_Haftbriefe
        '
        Me.CTL_Haftbriefe.BackColor = System.Drawing.Color.White
        Me.CTL_Haftbriefe.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Haftbriefe.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Haftbriefe.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Haftbriefe.Name = "CTL_Haftbriefe"
        Me.CTL_Haftbriefe.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Haftbriefe.TabIndex = 27
        '
        'CTL_Dokumente
        '
        Me.CTL_Dokumente.BackColor = System.Drawing.Color.White
        Me.CTL_Dokumente.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Dokumente.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Dokumente.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Dokumente.Name = "CTL_Dokumente"
        Me.CTL_Dokumente.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Dokumente.TabIndex = 28
        '
        'CTL_Projekte
        '
        Me.CTL_Projekte.BackColor = System.Drawing.Color.White
        Me.CTL_Projekte.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Projekte.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Projekte.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Projekte.Name = "CTL_Projekte"
        Me.CTL_Projekte.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Projekte.TabIndex = 29
        '
        'CTL_FIBUdetail
        '
        Me.CTL_FIBUdetail.BackColor = System.Drawing.Color.White
        Me.CTL_FIBUdetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_FIBUdetail.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_FIBUdetail.Location = New System.Drawing.Point(0, 0)
        Me.CTL_FIBUdetail.Name = "CTL_FIBUdetail"
        Me.CTL_FIBUdetail.Size = New System.Drawing.Size(886, 480)
        Me.CTL_FIBUdetail.TabIndex = 27
        '
        'CTL_eBanking
        '
        Me.CTL_eBanking.BackColor = System.Drawing.Color.White
        Me.CTL_eBanking.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_eBanking.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_eBanking.Location = New System.Drawing.Point(0, 0)
        Me.CTL_eBanking.Name = "CTL_eBanking"
        Me.CTL_eBanking.Size = New System.Drawing.Size(886, 480)
        Me.CTL_eBanking.TabIndex = 27
        '
        'CTL_Projekte_MV
        '
        Me.CTL_Projekte_MV.BackColor = System.Drawing.Color.White
        Me.CTL_Projekte_MV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Projekte_MV.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CTL_Projekte_MV.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Projekte_MV.Name = "CTL_Projekte_MV"
        Me.CTL_Projekte_MV.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Projekte_MV.TabIndex = 30
        '
        'CTL_ER_BUCH
        '
        Me.CTL_ER_BUCH.BackColor = System.Drawing.Color.White
        Me.CTL_ER_BUCH.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_ER_BUCH.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CTL_ER_BUCH.Location = New System.Drawing.Point(0, 0)
        Me.CTL_ER_BUCH.Name = "CTL_ER_BUCH"
        Me.CTL_ER_BUCH.Size = New System.Drawing.Size(886, 480)
        Me.CTL_ER_BUCH.TabIndex = 31
        '
        'CTL_Logdatei
        '
        Me.CTL_Logdatei.BackColor = System.Drawing.Color.White
        Me.CTL_Logdatei.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Logdatei.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Logdatei.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Logdatei.Name = "CTL_Logdatei"
        Me.CTL_Logdatei.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Logdatei.TabIndex = 32
        '
        'CTL_Immoportale
        '
        Me.CTL_Immoportale.BackColor = System.Drawing.Color.White
        Me.CTL_Immoportale.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CTL_Immoportale.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.CTL_Immoportale.Location = New System.Drawing.Point(0, 0)
        Me.CTL_Immoportale.Name = "CTL_Immoportale"
        Me.CTL_Immoportale.Size = New System.Drawing.Size(886, 480)
        Me.CTL_Immoportale.TabIndex = 3
        '
        '_Main2010_Toolbars_Dock_Area_Left
        '
        Me._Main2010_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Main2010_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Main2010_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Main2010_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Main2010_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 8
        Me._Main2010_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 143)
        Me._Main2010_Toolbars_Dock_Area_Left.Name = "_Main2010_Toolbars_Dock_Area_Left"
        Me._Main2010_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(8, 480)
        Me._Main2010_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.False
        Appearance3.FontData.Name = "Verdana"
        Appearance3.FontData.SizeInPoints = 8.0!
        Me.UltraToolbarsManager1.Appearance = Appearance3
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.UltraToolbarsManager1.Office2007UICompatibility = False
        ButtonTool16.InstanceProps.IsFirstInGroup = True
        ButtonTool17.InstanceProps.IsFirstInGroup = True
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool16, ButtonTool17})
        Appearance2.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaLeft.Settings.Appearance = Appearance2
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaRight.Settings.ShowIconArea = Infragistics.Win.DefaultableBoolean.False
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu.ToolAreaRight.Settings.ShowToolTips = Infragistics.Win.DefaultableBoolean.False
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu2010.MinimumFormSize = New System.Drawing.Size(250, 200)
        ButtonTool63.InstanceProps.IsFirstInGroup = True
        Me.UltraToolbarsManager1.Ribbon.ApplicationMenu2010.NavigationMenu.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool62, ButtonTool63})
        Me.UltraToolbarsManager1.Ribbon.FileMenuButtonCaption = "Datei"
        Me.UltraToolbarsManager1.Ribbon.FileMenuStyle = Infragistics.Win.UltraWinToolbars.FileMenuStyle.ApplicationMenu2010
        RibbonTab1.Caption = "Start"
        RibbonGroup17.Caption = "CRM"
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        RibbonGroup17.Settings.CollapsedAppearance = Appearance5
        StateButtonTool14.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool15.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool16.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool17.InstanceProps.IsFirstInGroup = True
        RibbonGroup17.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool14, StateButtonTool15, StateButtonTool16, StateButtonTool17, StateButtonTool19, ButtonTool104})
        RibbonGroup18.Caption = "Projektverwaltung"
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        RibbonGroup18.Settings.CollapsedAppearance = Appearance6
        StateButtonTool20.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool21.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool22.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool89.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool93.InstanceProps.IsFirstInGroup = True
        RibbonGroup18.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool20, StateButtonTool21, StateButtonTool22, StateButtonTool89, StateButtonTool93, ButtonTool107})
        RibbonGroup19.Caption = "Verkaufsmanagement"
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        RibbonGroup19.Settings.CollapsedAppearance = Appearance7
        StateButtonTool23.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool24.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool25.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool26.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool65.InstanceProps.IsFirstInGroup = True
        StateButtonTool65.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup19.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool23, StateButtonTool24, StateButtonTool25, StateButtonTool26, StateButtonTool65})
        RibbonGroup10.Caption = "Mietverwaltung"
        StateButtonTool74.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool75.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool142.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool160.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool74, StateButtonTool75, StateButtonTool142, StateButtonTool160})
        RibbonGroup10.Visible = False
        RibbonGroup23.Caption = "Kostenmanagement"
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        RibbonGroup23.Settings.CollapsedAppearance = Appearance8
        StateButtonTool61.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool91.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool99.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup23.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool61, StateButtonTool91, StateButtonTool99})
        RibbonGroup24.Caption = "Eingangsrechnungsbuch"
        StateButtonTool100.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool101.InstanceProps.IsFirstInGroup = True
        ButtonTool101.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup24.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool100, ButtonTool101})
        RibbonTab1.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup17, RibbonGroup18, RibbonGroup19, RibbonGroup10, RibbonGroup23, RibbonGroup24})
        RibbonTab2.Caption = "Optionen"
        RibbonGroup25.Caption = "Persönliches"
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        RibbonGroup25.Settings.CollapsedAppearance = Appearance9
        ButtonTool102.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool109.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool110.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup25.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool102, ButtonTool109, ButtonTool110})
        RibbonGroup29.Caption = "Support"
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        RibbonGroup29.Settings.CollapsedAppearance = Appearance10
        ButtonTool112.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool113.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool111.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool114.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup29.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool112, ButtonTool113, ButtonTool111, ButtonTool114})
        RibbonTab2.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup25, RibbonGroup29})
        RibbonTab3.Caption = "Vorlagen"
        RibbonGroup31.Caption = "Vorlagenverzeichnis"
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        RibbonGroup31.Settings.CollapsedAppearance = Appearance11
        ButtonTool119.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup31.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool119})
        RibbonGroup32.Caption = "Vorlagen"
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        RibbonGroup32.Settings.CollapsedAppearance = Appearance12
        StateButtonTool60.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool80.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool94.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool95.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup32.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool60, StateButtonTool80, StateButtonTool94, StateButtonTool95})
        RibbonGroup33.Caption = "Basisdaten"
        StateButtonTool96.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool120.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup33.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool96, ButtonTool120})
        RibbonTab3.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup31, RibbonGroup32, RibbonGroup33})
        RibbonTab4.Caption = "System"
        RibbonGroup35.Caption = "Systemadministration"
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        RibbonGroup35.Settings.CollapsedAppearance = Appearance13
        ButtonTool133.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool131.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool132.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool136.InstanceProps.IsFirstInGroup = True
        ButtonTool136.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool137.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool133.InstanceProps.IsFirstInGroup = True
        RibbonGroup35.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool133, StateButtonTool131, StateButtonTool132, ButtonTool136, ButtonTool137, StateButtonTool133, StateButtonTool137, StateButtonTool138})
        RibbonGroup34.Caption = "Wartung"
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        RibbonGroup34.Settings.CollapsedAppearance = Appearance14
        ButtonTool128.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool129.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool130.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool134.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool130.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup34.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool128, ButtonTool129, ButtonTool130, ButtonTool134, StateButtonTool130})
        RibbonTab4.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup35, RibbonGroup34})
        RibbonTab5.Caption = "Schnittstellen"
        RibbonGroup9.Caption = "Internet"
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        RibbonGroup9.Settings.CollapsedAppearance = Appearance15
        ButtonTool122.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool122})
        RibbonGroup36.Caption = "Immobilien-Portale"
        ButtonTool123.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool124.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup36.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool123, ButtonTool124})
        RibbonGroup37.Caption = "Finanzbuchhaltung"
        ButtonTool125.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool134.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool126.InstanceProps.IsFirstInGroup = True
        ButtonTool126.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        ButtonTool131.InstanceProps.IsFirstInGroup = True
        ButtonTool131.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup37.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool125, StateButtonTool134, ButtonTool126, ButtonTool131})
        RibbonGroup38.Caption = "Electronic Banking"
        StateButtonTool135.InstanceProps.MinimumSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        StateButtonTool135.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        RibbonGroup38.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {StateButtonTool135})
        RibbonTab5.Groups.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonGroup() {RibbonGroup9, RibbonGroup36, RibbonGroup37, RibbonGroup38})
        Me.UltraToolbarsManager1.Ribbon.NonInheritedRibbonTabs.AddRange(New Infragistics.Win.UltraWinToolbars.RibbonTab() {RibbonTab1, RibbonTab2, RibbonTab3, RibbonTab4, RibbonTab5})
        ButtonTool18.InstanceProps.IsFirstInGroup = True
        ButtonTool19.InstanceProps.IsFirstInGroup = True
        Me.UltraToolbarsManager1.Ribbon.QuickAccessToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool18, ButtonTool19})
        Me.UltraToolbarsManager1.Ribbon.QuickAccessToolbar.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Me.UltraToolbarsManager1.Ribbon.RibbonCustomizationProvider = Me.UltraRibbonCustomizationProvider1
        Me.UltraToolbarsManager1.Ribbon.TabItemToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool44, ButtonTool82, ButtonTool99})
        Me.UltraToolbarsManager1.Ribbon.Visible = True
        Me.UltraToolbarsManager1.SettingsKey = "Main2010.UltraToolbarsManager1"
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 0
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010
        Appearance101.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance101
        Appearance102.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance102
        ButtonTool2.SharedPropsInternal.Caption = "Einheiten"
        Appearance103.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        ButtonTool20.SharedPropsInternal.AppearancesLarge.Appearance = Appearance103
        Appearance104.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        ButtonTool20.SharedPropsInternal.AppearancesSmall.Appearance = Appearance104
        ButtonTool20.SharedPropsInternal.Caption = "Neues Email"
        Appearance105.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        ButtonTool37.SharedPropsInternal.AppearancesLarge.Appearance = Appearance105
        Appearance106.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        ButtonTool37.SharedPropsInternal.AppearancesSmall.Appearance = Appearance106
        ButtonTool37.SharedPropsInternal.Caption = "Neuer Geschäftsfall"
        Appearance107.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        ButtonTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance107
        Appearance108.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance108
        ButtonTool4.SharedPropsInternal.Caption = "Standardprojekt auswählen"
        ButtonTool4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool4.SharedPropsInternal.Enabled = False
        ButtonTool4.SharedPropsInternal.Visible = False
        Appearance109.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        ButtonTool3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance109
        Appearance110.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance110
        ButtonTool3.SharedPropsInternal.Caption = "Programm beenden"
        Appearance111.Image = CType(resources.GetObject("Appearance26.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance111
        Appearance112.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance112
        ButtonTool6.SharedPropsInternal.Caption = "Firma wechseln"
        Appearance113.Image = CType(resources.GetObject("Appearance28.Image"), Object)
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance113
        Appearance114.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance114
        ButtonTool7.SharedPropsInternal.Caption = "Daten für Internetportal bereitstellen"
        Appearance115.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        ButtonTool12.SharedPropsInternal.AppearancesLarge.Appearance = Appearance115
        Appearance116.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance116
        ButtonTool12.SharedPropsInternal.Caption = "Telefonmonitor starten"
        Appearance117.Image = CType(resources.GetObject("Appearance32.Image"), Object)
        ButtonTool13.SharedPropsInternal.AppearancesLarge.Appearance = Appearance117
        Appearance118.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance118
        ButtonTool13.SharedPropsInternal.Caption = "Fernwartung aktivieren"
        Appearance119.Image = CType(resources.GetObject("Appearance34.Image"), Object)
        ButtonTool32.SharedPropsInternal.AppearancesLarge.Appearance = Appearance119
        Appearance120.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        ButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance120
        ButtonTool32.SharedPropsInternal.Caption = "Logdatei (AddIn) senden"
        Appearance121.Image = CType(resources.GetObject("Appearance36.Image"), Object)
        ButtonTool28.SharedPropsInternal.AppearancesLarge.Appearance = Appearance121
        Appearance122.Image = CType(resources.GetObject("Appearance37.Image"), Object)
        ButtonTool28.SharedPropsInternal.AppearancesSmall.Appearance = Appearance122
        ButtonTool28.SharedPropsInternal.Caption = "Eigene Datenfelder"
        Appearance123.Image = CType(resources.GetObject("Appearance38.Image"), Object)
        ButtonTool29.SharedPropsInternal.AppearancesLarge.Appearance = Appearance123
        Appearance124.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        ButtonTool29.SharedPropsInternal.AppearancesSmall.Appearance = Appearance124
        ButtonTool29.SharedPropsInternal.Caption = "Dokumentordner"
        Appearance125.Image = CType(resources.GetObject("Appearance40.Image"), Object)
        ButtonTool39.SharedPropsInternal.AppearancesLarge.Appearance = Appearance125
        Appearance126.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        ButtonTool39.SharedPropsInternal.AppearancesSmall.Appearance = Appearance126
        ButtonTool39.SharedPropsInternal.Caption = "Vorlagenverzeichnis"
        Appearance127.Image = CType(resources.GetObject("Appearance42.Image"), Object)
        ButtonTool97.SharedPropsInternal.AppearancesLarge.Appearance = Appearance127
        Appearance128.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        ButtonTool97.SharedPropsInternal.AppearancesSmall.Appearance = Appearance128
        ButtonTool97.SharedPropsInternal.Caption = "System"
        Appearance129.Image = CType(resources.GetObject("Appearance44.Image"), Object)
        ButtonTool98.SharedPropsInternal.AppearancesLarge.Appearance = Appearance129
        Appearance130.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        ButtonTool98.SharedPropsInternal.AppearancesSmall.Appearance = Appearance130
        ButtonTool98.SharedPropsInternal.Caption = "Dokumentation"
        ButtonTool98.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance131.Image = CType(resources.GetObject("Appearance46.Image"), Object)
        ButtonTool115.SharedPropsInternal.AppearancesLarge.Appearance = Appearance131
        Appearance132.Image = CType(resources.GetObject("Appearance47.Image"), Object)
        ButtonTool115.SharedPropsInternal.AppearancesSmall.Appearance = Appearance132
        ButtonTool115.SharedPropsInternal.Caption = "Aktive Benutzer"
        Appearance133.Image = CType(resources.GetObject("Appearance48.Image"), Object)
        ButtonTool116.SharedPropsInternal.AppearancesLarge.Appearance = Appearance133
        Appearance134.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        ButtonTool116.SharedPropsInternal.AppearancesSmall.Appearance = Appearance134
        ButtonTool116.SharedPropsInternal.Caption = "Datenbank reorganisieren"
        Appearance135.Image = CType(resources.GetObject("Appearance50.Image"), Object)
        ButtonTool117.SharedPropsInternal.AppearancesLarge.Appearance = Appearance135
        Appearance136.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        ButtonTool117.SharedPropsInternal.AppearancesSmall.Appearance = Appearance136
        ButtonTool117.SharedPropsInternal.Caption = "Lizenzschlüssel eingeben"
        Appearance137.Image = CType(resources.GetObject("Appearance52.Image"), Object)
        ButtonTool118.SharedPropsInternal.AppearancesLarge.Appearance = Appearance137
        Appearance138.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        ButtonTool118.SharedPropsInternal.AppearancesSmall.Appearance = Appearance138
        ButtonTool118.SharedPropsInternal.Caption = "Benutzeroberfläche zurücksetzen"
        Appearance139.Image = CType(resources.GetObject("Appearance54.Image"), Object)
        ButtonTool108.SharedPropsInternal.AppearancesLarge.Appearance = Appearance139
        Appearance140.Image = CType(resources.GetObject("Appearance55.Image"), Object)
        ButtonTool108.SharedPropsInternal.AppearancesSmall.Appearance = Appearance140
        ButtonTool108.SharedPropsInternal.Caption = "Kontakte synchronisieren"
        Appearance141.Image = CType(resources.GetObject("Appearance56.Image"), Object)
        ButtonTool100.SharedPropsInternal.AppearancesLarge.Appearance = Appearance141
        Appearance142.Image = CType(resources.GetObject("Appearance57.Image"), Object)
        ButtonTool100.SharedPropsInternal.AppearancesSmall.Appearance = Appearance142
        ButtonTool100.SharedPropsInternal.Caption = "Persönliche Einstellungen"
        Appearance143.Image = CType(resources.GetObject("Appearance58.Image"), Object)
        ButtonTool138.SharedPropsInternal.AppearancesLarge.Appearance = Appearance143
        Appearance144.Image = CType(resources.GetObject("Appearance59.Image"), Object)
        ButtonTool138.SharedPropsInternal.AppearancesSmall.Appearance = Appearance144
        ButtonTool138.SharedPropsInternal.Caption = "Programmoptionen"
        Appearance145.Image = CType(resources.GetObject("Appearance60.Image"), Object)
        ButtonTool103.SharedPropsInternal.AppearancesLarge.Appearance = Appearance145
        Appearance146.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        ButtonTool103.SharedPropsInternal.AppearancesSmall.Appearance = Appearance146
        ButtonTool103.SharedPropsInternal.Caption = "Reports"
        Appearance147.Image = CType(resources.GetObject("Appearance62.Image"), Object)
        ButtonTool105.SharedPropsInternal.AppearancesLarge.Appearance = Appearance147
        Appearance148.Image = CType(resources.GetObject("Appearance63.Image"), Object)
        ButtonTool105.SharedPropsInternal.AppearancesSmall.Appearance = Appearance148
        ButtonTool105.SharedPropsInternal.Caption = "Reports"
        Appearance149.Image = CType(resources.GetObject("Appearance64.Image"), Object)
        ButtonTool121.SharedPropsInternal.AppearancesLarge.Appearance = Appearance149
        Appearance150.Image = CType(resources.GetObject("Appearance65.Image"), Object)
        ButtonTool121.SharedPropsInternal.AppearancesSmall.Appearance = Appearance150
        ButtonTool121.SharedPropsInternal.Caption = "AddIn für Outlook aktualisieren"
        Appearance151.Image = CType(resources.GetObject("Appearance66.Image"), Object)
        ButtonTool127.SharedPropsInternal.AppearancesLarge.Appearance = Appearance151
        Appearance152.Image = CType(resources.GetObject("Appearance67.Image"), Object)
        ButtonTool127.SharedPropsInternal.AppearancesSmall.Appearance = Appearance152
        ButtonTool127.SharedPropsInternal.Caption = "Stapelübergabe"
        Appearance153.Image = CType(resources.GetObject("Appearance68.Image"), Object)
        ButtonTool132.SharedPropsInternal.AppearancesLarge.Appearance = Appearance153
        Appearance154.Image = CType(resources.GetObject("Appearance69.Image"), Object)
        ButtonTool132.SharedPropsInternal.AppearancesSmall.Appearance = Appearance154
        ButtonTool132.SharedPropsInternal.Caption = "MELLATRA: Budget && IST-Werte aktualisieren"
        ButtonTool132.SharedPropsInternal.Visible = False
        Appearance155.Image = CType(resources.GetObject("Appearance70.Image"), Object)
        ButtonTool139.SharedPropsInternal.AppearancesLarge.Appearance = Appearance155
        Appearance156.Image = CType(resources.GetObject("Appearance71.Image"), Object)
        ButtonTool139.SharedPropsInternal.AppearancesSmall.Appearance = Appearance156
        ButtonTool139.SharedPropsInternal.Caption = "Protokoll anzeigen"
        Appearance157.Image = CType(resources.GetObject("Appearance72.Image"), Object)
        StateButtonTool1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance157
        Appearance158.Image = CType(resources.GetObject("Appearance73.Image"), Object)
        StateButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance158
        StateButtonTool1.SharedPropsInternal.Caption = "Adressen"
        Appearance159.Image = CType(resources.GetObject("Appearance74.Image"), Object)
        StateButtonTool2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance159
        Appearance160.Image = CType(resources.GetObject("Appearance75.Image"), Object)
        StateButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance160
        StateButtonTool2.SharedPropsInternal.Caption = "Geschäftsfälle"
        Appearance161.Image = CType(resources.GetObject("Appearance76.Image"), Object)
        StateButtonTool3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance161
        Appearance162.Image = CType(resources.GetObject("Appearance77.Image"), Object)
        StateButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance162
        StateButtonTool3.SharedPropsInternal.Caption = "Wiedervorlage"
        Appearance163.Image = CType(resources.GetObject("Appearance78.Image"), Object)
        StateButtonTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance163
        Appearance164.Image = CType(resources.GetObject("Appearance79.Image"), Object)
        StateButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance164
        StateButtonTool4.SharedPropsInternal.Caption = "Gruppen"
        Appearance165.Image = CType(resources.GetObject("Appearance80.Image"), Object)
        StateButtonTool5.SharedPropsInternal.AppearancesLarge.Appearance = Appearance165
        Appearance166.Image = CType(resources.GetObject("Appearance81.Image"), Object)
        StateButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance166
        StateButtonTool5.SharedPropsInternal.Caption = "Anfragen"
        Appearance167.Image = CType(resources.GetObject("Appearance82.Image"), Object)
        StateButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance167
        Appearance168.Image = CType(resources.GetObject("Appearance83.Image"), Object)
        StateButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance168
        StateButtonTool6.SharedPropsInternal.Caption = "Projekte"
        Appearance169.Image = CType(resources.GetObject("Appearance84.Image"), Object)
        StateButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance169
        Appearance170.Image = CType(resources.GetObject("Appearance85.Image"), Object)
        StateButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance170
        StateButtonTool7.SharedPropsInternal.Caption = "Einheiten"
        Appearance171.Image = CType(resources.GetObject("Appearance86.Image"), Object)
        StateButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance171
        Appearance172.Image = CType(resources.GetObject("Appearance87.Image"), Object)
        StateButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance172
        StateButtonTool8.SharedPropsInternal.Caption = "Dokumente"
        Appearance173.Image = CType(resources.GetObject("Appearance88.Image"), Object)
        StateButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance173
        Appearance174.Image = CType(resources.GetObject("Appearance89.Image"), Object)
        StateButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance174
        StateButtonTool9.SharedPropsInternal.Caption = "Mängel"
        Appearance175.Image = CType(resources.GetObject("Appearance90.Image"), Object)
        StateButtonTool10.SharedPropsInternal.AppearancesLarge.Appearance = Appearance175
        Appearance176.Image = CType(resources.GetObject("Appearance91.Image"), Object)
        StateButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance176
        StateButtonTool10.SharedPropsInternal.Caption = "Bankgarantien"
        Appearance177.Image = CType(resources.GetObject("Appearance92.Image"), Object)
        StateButtonTool11.SharedPropsInternal.AppearancesLarge.Appearance = Appearance177
        Appearance178.Image = CType(resources.GetObject("Appearance93.Image"), Object)
        StateButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance178
        StateButtonTool11.SharedPropsInternal.Caption = "Verkaufs- status"
        Appearance179.Image = CType(resources.GetObject("Appearance94.Image"), Object)
        StateButtonTool12.SharedPropsInternal.AppearancesLarge.Appearance = Appearance179
        Appearance180.Image = CType(resources.GetObject("Appearance95.Image"), Object)
        StateButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance180
        StateButtonTool12.SharedPropsInternal.Caption = "Kaufverträge"
        Appearance181.Image = CType(resources.GetObject("Appearance96.Image"), Object)
        StateButtonTool13.SharedPropsInternal.AppearancesLarge.Appearance = Appearance181
        Appearance182.Image = CType(resources.GetObject("Appearance97.Image"), Object)
        StateButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance182
        StateButtonTool13.SharedPropsInternal.Caption = "Rechnungen"
        Appearance183.Image = CType(resources.GetObject("Appearance98.Image"), Object)
        StateButtonTool35.SharedPropsInternal.AppearancesLarge.Appearance = Appearance183
        Appearance184.Image = CType(resources.GetObject("Appearance99.Image"), Object)
        StateButtonTool35.SharedPropsInternal.AppearancesSmall.Appearance = Appearance184
        StateButtonTool35.SharedPropsInternal.Caption = "Aufträge (GU)"
        Appearance185.Image = CType(resources.GetObject("Appearance100.Image"), Object)
        StateButtonTool36.SharedPropsInternal.AppearancesLarge.Appearance = Appearance185
        Appearance186.Image = CType(resources.GetObject("Appearance101.Image"), Object)
        StateButtonTool36.SharedPropsInternal.AppearancesSmall.Appearance = Appearance186
        StateButtonTool36.SharedPropsInternal.Caption = "Kostenübersicht"
        Appearance187.Image = CType(resources.GetObject("Appearance102.Image"), Object)
        StateButtonTool37.SharedPropsInternal.AppearancesLarge.Appearance = Appearance187
        Appearance188.Image = CType(resources.GetObject("Appearance103.Image"), Object)
        StateButtonTool37.SharedPropsInternal.AppearancesSmall.Appearance = Appearance188
        StateButtonTool37.SharedPropsInternal.Caption = "Werkverträge"
        Appearance189.Image = CType(resources.GetObject("Appearance104.Image"), Object)
        StateButtonTool38.SharedPropsInternal.AppearancesLarge.Appearance = Appearance189
        Appearance190.Image = CType(resources.GetObject("Appearance105.Image"), Object)
        StateButtonTool38.SharedPropsInternal.AppearancesSmall.Appearance = Appearance190
        StateButtonTool38.SharedPropsInternal.Caption = "Rechnungen"
        Appearance191.Image = CType(resources.GetObject("Appearance106.Image"), Object)
        StateButtonTool18.SharedPropsInternal.AppearancesLarge.Appearance = Appearance191
        Appearance192.Image = CType(resources.GetObject("Appearance107.Image"), Object)
        StateButtonTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance192
        StateButtonTool18.SharedPropsInternal.Caption = "Geschäftsfälle"
        Appearance193.Image = CType(resources.GetObject("Appearance108.Image"), Object)
        StateButtonTool39.SharedPropsInternal.AppearancesLarge.Appearance = Appearance193
        Appearance194.Image = CType(resources.GetObject("Appearance109.Image"), Object)
        StateButtonTool39.SharedPropsInternal.AppearancesSmall.Appearance = Appearance194
        StateButtonTool39.SharedPropsInternal.Caption = "Zahlpläne"
        Appearance195.Image = CType(resources.GetObject("Appearance110.Image"), Object)
        StateButtonTool40.SharedPropsInternal.AppearancesLarge.Appearance = Appearance195
        Appearance196.Image = CType(resources.GetObject("Appearance111.Image"), Object)
        StateButtonTool40.SharedPropsInternal.AppearancesSmall.Appearance = Appearance196
        StateButtonTool40.SharedPropsInternal.Caption = "Gewerke"
        Appearance197.Image = CType(resources.GetObject("Appearance112.Image"), Object)
        StateButtonTool41.SharedPropsInternal.AppearancesLarge.Appearance = Appearance197
        Appearance198.Image = CType(resources.GetObject("Appearance113.Image"), Object)
        StateButtonTool41.SharedPropsInternal.AppearancesSmall.Appearance = Appearance198
        StateButtonTool41.SharedPropsInternal.Caption = "Einbehalte"
        Appearance199.Image = CType(resources.GetObject("Appearance114.Image"), Object)
        StateButtonTool42.SharedPropsInternal.AppearancesLarge.Appearance = Appearance199
        Appearance200.Image = CType(resources.GetObject("Appearance115.Image"), Object)
        StateButtonTool42.SharedPropsInternal.AppearancesSmall.Appearance = Appearance200
        StateButtonTool42.SharedPropsInternal.Caption = "Währungen"
        Appearance201.Image = CType(resources.GetObject("Appearance116.Image"), Object)
        StateButtonTool43.SharedPropsInternal.AppearancesLarge.Appearance = Appearance201
        Appearance202.Image = CType(resources.GetObject("Appearance117.Image"), Object)
        StateButtonTool43.SharedPropsInternal.AppearancesSmall.Appearance = Appearance202
        StateButtonTool43.SharedPropsInternal.Caption = "Benutzer"
        Appearance203.Image = CType(resources.GetObject("Appearance118.Image"), Object)
        StateButtonTool44.SharedPropsInternal.AppearancesLarge.Appearance = Appearance203
        Appearance204.Image = CType(resources.GetObject("Appearance119.Image"), Object)
        StateButtonTool44.SharedPropsInternal.AppearancesSmall.Appearance = Appearance204
        StateButtonTool44.SharedPropsInternal.Caption = "Codetabelle"
        Appearance205.Image = CType(resources.GetObject("Appearance120.Image"), Object)
        StateButtonTool45.SharedPropsInternal.AppearancesLarge.Appearance = Appearance205
        Appearance206.Image = CType(resources.GetObject("Appearance121.Image"), Object)
        StateButtonTool45.SharedPropsInternal.AppearancesSmall.Appearance = Appearance206
        StateButtonTool45.SharedPropsInternal.Caption = "Bankverbindungen"
        Appearance207.Image = CType(resources.GetObject("Appearance122.Image"), Object)
        StateButtonTool46.SharedPropsInternal.AppearancesLarge.Appearance = Appearance207
        Appearance208.Image = CType(resources.GetObject("Appearance123.Image"), Object)
        StateButtonTool46.SharedPropsInternal.AppearancesSmall.Appearance = Appearance208
        StateButtonTool46.SharedPropsInternal.Caption = "Orte"
        Appearance209.Image = CType(resources.GetObject("Appearance124.Image"), Object)
        StateButtonTool27.SharedPropsInternal.AppearancesLarge.Appearance = Appearance209
        Appearance210.Image = CType(resources.GetObject("Appearance125.Image"), Object)
        StateButtonTool27.SharedPropsInternal.AppearancesSmall.Appearance = Appearance210
        StateButtonTool27.SharedPropsInternal.Caption = "Firmenstamm"
        Appearance211.Image = CType(resources.GetObject("Appearance126.Image"), Object)
        StateButtonTool28.SharedPropsInternal.AppearancesLarge.Appearance = Appearance211
        Appearance212.Image = CType(resources.GetObject("Appearance127.Image"), Object)
        StateButtonTool28.SharedPropsInternal.AppearancesSmall.Appearance = Appearance212
        StateButtonTool28.SharedPropsInternal.Caption = "Einzelverarbeitung"
        Appearance213.Image = CType(resources.GetObject("Appearance128.Image"), Object)
        StateButtonTool29.SharedPropsInternal.AppearancesLarge.Appearance = Appearance213
        StateButtonTool29.SharedPropsInternal.Caption = "Zahlungen übergeben"
        Appearance214.Image = CType(resources.GetObject("Appearance129.Image"), Object)
        ButtonTool25.SharedPropsInternal.AppearancesLarge.Appearance = Appearance214
        ButtonTool25.SharedPropsInternal.Caption = "SQL-Console"
        Appearance215.Image = CType(resources.GetObject("Appearance130.Image"), Object)
        ButtonTool26.SharedPropsInternal.AppearancesLarge.Appearance = Appearance215
        Appearance216.Image = CType(resources.GetObject("Appearance131.Image"), Object)
        ButtonTool26.SharedPropsInternal.AppearancesSmall.Appearance = Appearance216
        ButtonTool26.SharedPropsInternal.Caption = "Indexwerte Mietverwaltung "
        Appearance217.Image = CType(resources.GetObject("Appearance132.Image"), Object)
        ButtonTool27.SharedPropsInternal.AppearancesLarge.Appearance = Appearance217
        Appearance218.Image = CType(resources.GetObject("Appearance133.Image"), Object)
        ButtonTool27.SharedPropsInternal.AppearancesSmall.Appearance = Appearance218
        ButtonTool27.SharedPropsInternal.Caption = "Reports"
        Appearance219.Image = CType(resources.GetObject("Appearance134.Image"), Object)
        StateButtonTool30.SharedPropsInternal.AppearancesLarge.Appearance = Appearance219
        Appearance220.Image = CType(resources.GetObject("Appearance135.Image"), Object)
        StateButtonTool30.SharedPropsInternal.AppearancesSmall.Appearance = Appearance220
        StateButtonTool30.SharedPropsInternal.Caption = "Einheiten Vermietung"
        Appearance221.Image = CType(resources.GetObject("Appearance136.Image"), Object)
        StateButtonTool31.SharedPropsInternal.AppearancesLarge.Appearance = Appearance221
        Appearance222.Image = CType(resources.GetObject("Appearance137.Image"), Object)
        StateButtonTool31.SharedPropsInternal.AppearancesSmall.Appearance = Appearance222
        StateButtonTool31.SharedPropsInternal.Caption = "Mietverträge"
        Appearance223.Image = CType(resources.GetObject("Appearance138.Image"), Object)
        ButtonTool135.SharedPropsInternal.AppearancesLarge.Appearance = Appearance223
        Appearance224.Image = CType(resources.GetObject("Appearance139.Image"), Object)
        ButtonTool135.SharedPropsInternal.AppearancesSmall.Appearance = Appearance224
        ButtonTool135.SharedPropsInternal.Caption = "Barcode-Etiketten"
        Appearance225.Image = CType(resources.GetObject("Appearance140.Image"), Object)
        ButtonTool140.SharedPropsInternal.AppearancesLarge.Appearance = Appearance225
        Appearance226.Image = CType(resources.GetObject("Appearance141.Image"), Object)
        ButtonTool140.SharedPropsInternal.AppearancesSmall.Appearance = Appearance226
        ButtonTool140.SharedPropsInternal.Caption = "Protokoll anzeigen"
        Appearance227.Image = CType(resources.GetObject("Appearance142.Image"), Object)
        StateButtonTool32.SharedPropsInternal.AppearancesLarge.Appearance = Appearance227
        Appearance228.Image = CType(resources.GetObject("Appearance143.Image"), Object)
        StateButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance228
        StateButtonTool32.SharedPropsInternal.Caption = "Rechnungs-eingang"
        Appearance229.Image = CType(resources.GetObject("Appearance144.Image"), Object)
        StateButtonTool33.SharedPropsInternal.AppearancesLarge.Appearance = Appearance229
        Appearance230.Image = CType(resources.GetObject("Appearance145.Image"), Object)
        StateButtonTool33.SharedPropsInternal.AppearancesSmall.Appearance = Appearance230
        StateButtonTool33.SharedPropsInternal.Caption = "Protokolldatei anzeigen"
        Appearance231.Image = CType(resources.GetObject("Appearance146.Image"), Object)
        ButtonTool34.SharedPropsInternal.AppearancesLarge.Appearance = Appearance231
        Appearance232.Image = CType(resources.GetObject("Appearance147.Image"), Object)
        ButtonTool34.SharedPropsInternal.AppearancesSmall.Appearance = Appearance232
        ButtonTool34.SharedPropsInternal.Caption = "Einheiten für Portale verwalten"
        Appearance233.Image = CType(resources.GetObject("Appearance148.Image"), Object)
        ButtonTool35.SharedPropsInternal.AppearancesLarge.Appearance = Appearance233
        Appearance234.Image = CType(resources.GetObject("Appearance149.Image"), Object)
        ButtonTool35.SharedPropsInternal.AppearancesSmall.Appearance = Appearance234
        ButtonTool35.SharedPropsInternal.Caption = "Export-Protokoll anzeigen"
        Appearance235.Image = CType(resources.GetObject("Appearance150.Image"), Object)
        StateButtonTool34.SharedPropsInternal.AppearancesLarge.Appearance = Appearance235
        Appearance236.Image = CType(resources.GetObject("Appearance151.Image"), Object)
        StateButtonTool34.SharedPropsInternal.AppearancesSmall.Appearance = Appearance236
        StateButtonTool34.SharedPropsInternal.Caption = "Vorschreibungen"
        Appearance237.Image = CType(resources.GetObject("Appearance152.Image"), Object)
        StateButtonTool47.SharedPropsInternal.AppearancesLarge.Appearance = Appearance237
        Appearance238.Image = CType(resources.GetObject("Appearance153.Image"), Object)
        StateButtonTool47.SharedPropsInternal.AppearancesSmall.Appearance = Appearance238
        StateButtonTool47.SharedPropsInternal.Caption = "Zahlungen Kontoauszüge"
        Appearance239.Image = CType(resources.GetObject("Appearance154.Image"), Object)
        StateButtonTool48.SharedPropsInternal.AppearancesLarge.Appearance = Appearance239
        Appearance240.Image = CType(resources.GetObject("Appearance155.Image"), Object)
        StateButtonTool48.SharedPropsInternal.AppearancesSmall.Appearance = Appearance240
        StateButtonTool48.SharedPropsInternal.Caption = "Zahlungen Kontoauszüge"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool20, ButtonTool37, ButtonTool4, ButtonTool3, ButtonTool6, ButtonTool7, ButtonTool12, ButtonTool13, ButtonTool32, ButtonTool28, ButtonTool29, ButtonTool39, ButtonTool97, ButtonTool98, ButtonTool115, ButtonTool116, ButtonTool117, ButtonTool118, ButtonTool108, ButtonTool100, ButtonTool138, ButtonTool103, ButtonTool105, ButtonTool121, ButtonTool127, ButtonTool132, ButtonTool139, StateButtonTool1, StateButtonTool2, StateButtonTool3, StateButtonTool4, StateButtonTool5, StateButtonTool6, StateButtonTool7, StateButtonTool8, StateButtonTool9, StateButtonTool10, StateButtonTool11, StateButtonTool12, StateButtonTool13, StateButtonTool35, StateButtonTool36, StateButtonTool37, StateButtonTool38, StateButtonTool18, StateButtonTool39, StateButtonTool40, StateButtonTool41, StateButtonTool42, StateButtonTool43, StateButtonTool44, StateButtonTool45, StateButtonTool46, StateButtonTool27, StateButtonTool28, StateButtonTool29, ButtonTool25, ButtonTool26, ButtonTool27, StateButtonTool30, StateButtonTool31, ButtonTool135, ButtonTool140, StateButtonTool32, StateButtonTool33, ButtonTool34, ButtonTool35, StateButtonTool34, StateButtonTool47, StateButtonTool48})
        '
        'UltraRibbonCustomizationProvider1
        '
        Me.UltraRibbonCustomizationProvider1.AllowRibbonCustomization = False
        '
        '_Main2010_Toolbars_Dock_Area_Right
        '
        Me._Main2010_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Main2010_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Main2010_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Main2010_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Main2010_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 8
        Me._Main2010_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(894, 143)
        Me._Main2010_Toolbars_Dock_Area_Right.Name = "_Main2010_Toolbars_Dock_Area_Right"
        Me._Main2010_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(8, 480)
        Me._Main2010_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Main2010_Toolbars_Dock_Area_Top
        '
        Me._Main2010_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Main2010_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Main2010_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Main2010_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Main2010_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Main2010_Toolbars_Dock_Area_Top.Name = "_Main2010_Toolbars_Dock_Area_Top"
        Me._Main2010_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(902, 143)
        Me._Main2010_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Main2010_Toolbars_Dock_Area_Bottom
        '
        Me._Main2010_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Main2010_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Main2010_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Main2010_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Main2010_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 8
        Me._Main2010_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 623)
        Me._Main2010_Toolbars_Dock_Area_Bottom.Name = "_Main2010_Toolbars_Dock_Area_Bottom"
        Me._Main2010_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(902, 8)
        Me._Main2010_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Main2010
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(902, 631)
        Me.Controls.Add(Me.Main2010_Fill_Panel)
        Me.Controls.Add(Me._Main2010_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Main2010_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Main2010_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Main2010_Toolbars_Dock_Area_Top)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Main2010"
        Me.Text = "Pelvetor"
        Me.Main2010_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Main2010_Fill_Panel.ResumeLayout(False)
        CType(Me.UltraStatusBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
