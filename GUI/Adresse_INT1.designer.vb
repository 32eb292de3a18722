Partial Class Adresse_INT1
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.TabPageWohnen = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.boxADIw = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblwADIf10x = New Infragistics.Win.Misc.UltraLabel
        Me.wADIf10x = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.wADIf03 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI15 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblwADIbem = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel44 = New Infragistics.Win.Misc.UltraLabel
        Me.wADIf04 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel42 = New Infragistics.Win.Misc.UltraLabel
        Me.lblwADIf03 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI35 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel27 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI55 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel28 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI54 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel29 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI53 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel30 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI52 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel31 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI51 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI45 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI44 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel24 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI43 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel25 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI42 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel26 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI41 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI25 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel21 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI33 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel22 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI32 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel23 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI31 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel15 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI24 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI23 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI22 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel18 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI21 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblwART4 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI14 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblwART3 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI13 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI12 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel
        Me.wADI11 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel36 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel35 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel34 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel32 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel33 = New Infragistics.Win.Misc.UltraLabel
        Me.wADIbem = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.TabPageGewerbe = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.boxADIg = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblgADIf10x = New Infragistics.Win.Misc.UltraLabel
        Me.gADIf10x = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblgADIbem = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel52 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel77 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel78 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel79 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI35 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.gADI34 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.gADI33 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel80 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI32 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel81 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI31 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel86 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel69 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel74 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel61 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel58 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI25 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.gADI24 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.gADI23 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel75 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI22 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel76 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI21 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.gADI15 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.gADIf04 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel53 = New Infragistics.Win.Misc.UltraLabel
        Me.lblgADIf03 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel60 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel62 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel63 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI45 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel70 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI44 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel71 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI43 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel72 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI42 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel73 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI41 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblgART4 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI14 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblgART3 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI13 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel84 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI12 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel85 = New Infragistics.Win.Misc.UltraLabel
        Me.gADI11 = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.gADIbem = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.gADIf03 = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.gADIf09 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel59 = New Infragistics.Win.Misc.UltraLabel
        Me.gADIf08 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel49 = New Infragistics.Win.Misc.UltraLabel
        Me.gADIf07 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel51 = New Infragistics.Win.Misc.UltraLabel
        Me.gADIf02 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel54 = New Infragistics.Win.Misc.UltraLabel
        Me.gADIf01 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel57 = New Infragistics.Win.Misc.UltraLabel
        Me.wADIf06 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.wADIf05 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.wADIf08 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel47 = New Infragistics.Win.Misc.UltraLabel
        Me.wADIf07 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel45 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel41 = New Infragistics.Win.Misc.UltraLabel
        Me.wADIf02 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel43 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel40 = New Infragistics.Win.Misc.UltraLabel
        Me.wADIf01 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel38 = New Infragistics.Win.Misc.UltraLabel
        Me.TabSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageWohnen.SuspendLayout()
        CType(Me.boxADIw, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxADIw.SuspendLayout()
        CType(Me.wADIf10x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADIf03, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADIf04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI54, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADI11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADIbem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageGewerbe.SuspendLayout()
        CType(Me.boxADIg, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.boxADIg.SuspendLayout()
        CType(Me.gADIf10x, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI35, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI34, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI33, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI31, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADIf04, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADI11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADIbem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADIf03, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.gADIf09, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADIf08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADIf07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADIf02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gADIf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADIf06, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADIf05, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADIf08, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADIf07, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADIf02, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.wADIf01, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPageWohnen
        '
        Me.TabPageWohnen.Controls.Add(Me.boxADIw)
        Me.TabPageWohnen.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageWohnen.Name = "TabPageWohnen"
        Me.TabPageWohnen.Size = New System.Drawing.Size(689, 420)
        '
        'boxADIw
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.boxADIw.Appearance = Appearance1
        Me.boxADIw.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.boxADIw.Controls.Add(Me.lblwADIf10x)
        Me.boxADIw.Controls.Add(Me.wADIf10x)
        Me.boxADIw.Controls.Add(Me.wADIf03)
        Me.boxADIw.Controls.Add(Me.UltraLabel1)
        Me.boxADIw.Controls.Add(Me.wADI15)
        Me.boxADIw.Controls.Add(Me.lblwADIbem)
        Me.boxADIw.Controls.Add(Me.UltraLabel44)
        Me.boxADIw.Controls.Add(Me.wADIf04)
        Me.boxADIw.Controls.Add(Me.UltraLabel42)
        Me.boxADIw.Controls.Add(Me.lblwADIf03)
        Me.boxADIw.Controls.Add(Me.wADI35)
        Me.boxADIw.Controls.Add(Me.UltraLabel27)
        Me.boxADIw.Controls.Add(Me.wADI55)
        Me.boxADIw.Controls.Add(Me.UltraLabel28)
        Me.boxADIw.Controls.Add(Me.wADI54)
        Me.boxADIw.Controls.Add(Me.UltraLabel29)
        Me.boxADIw.Controls.Add(Me.wADI53)
        Me.boxADIw.Controls.Add(Me.UltraLabel30)
        Me.boxADIw.Controls.Add(Me.wADI52)
        Me.boxADIw.Controls.Add(Me.UltraLabel31)
        Me.boxADIw.Controls.Add(Me.wADI51)
        Me.boxADIw.Controls.Add(Me.UltraLabel19)
        Me.boxADIw.Controls.Add(Me.wADI45)
        Me.boxADIw.Controls.Add(Me.UltraLabel20)
        Me.boxADIw.Controls.Add(Me.wADI44)
        Me.boxADIw.Controls.Add(Me.UltraLabel24)
        Me.boxADIw.Controls.Add(Me.wADI43)
        Me.boxADIw.Controls.Add(Me.UltraLabel25)
        Me.boxADIw.Controls.Add(Me.wADI42)
        Me.boxADIw.Controls.Add(Me.UltraLabel26)
        Me.boxADIw.Controls.Add(Me.wADI41)
        Me.boxADIw.Controls.Add(Me.UltraLabel10)
        Me.boxADIw.Controls.Add(Me.wADI25)
        Me.boxADIw.Controls.Add(Me.UltraLabel21)
        Me.boxADIw.Controls.Add(Me.wADI33)
        Me.boxADIw.Controls.Add(Me.UltraLabel22)
        Me.boxADIw.Controls.Add(Me.wADI32)
        Me.boxADIw.Controls.Add(Me.UltraLabel23)
        Me.boxADIw.Controls.Add(Me.wADI31)
        Me.boxADIw.Controls.Add(Me.UltraLabel15)
        Me.boxADIw.Controls.Add(Me.wADI24)
        Me.boxADIw.Controls.Add(Me.UltraLabel16)
        Me.boxADIw.Controls.Add(Me.wADI23)
        Me.boxADIw.Controls.Add(Me.UltraLabel17)
        Me.boxADIw.Controls.Add(Me.wADI22)
        Me.boxADIw.Controls.Add(Me.UltraLabel18)
        Me.boxADIw.Controls.Add(Me.wADI21)
        Me.boxADIw.Controls.Add(Me.lblwART4)
        Me.boxADIw.Controls.Add(Me.wADI14)
        Me.boxADIw.Controls.Add(Me.lblwART3)
        Me.boxADIw.Controls.Add(Me.wADI13)
        Me.boxADIw.Controls.Add(Me.UltraLabel12)
        Me.boxADIw.Controls.Add(Me.wADI12)
        Me.boxADIw.Controls.Add(Me.UltraLabel11)
        Me.boxADIw.Controls.Add(Me.wADI11)
        Me.boxADIw.Controls.Add(Me.UltraLabel36)
        Me.boxADIw.Controls.Add(Me.UltraLabel35)
        Me.boxADIw.Controls.Add(Me.UltraLabel34)
        Me.boxADIw.Controls.Add(Me.UltraLabel32)
        Me.boxADIw.Controls.Add(Me.UltraLabel33)
        Me.boxADIw.Controls.Add(Me.wADIbem)
        Me.boxADIw.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.boxADIw.Location = New System.Drawing.Point(4, 8)
        Me.boxADIw.Name = "boxADIw"
        Me.boxADIw.Size = New System.Drawing.Size(685, 412)
        Me.boxADIw.TabIndex = 135
        '
        'lblwADIf10x
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblwADIf10x.Appearance = Appearance2
        Me.lblwADIf10x.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblwADIf10x.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwADIf10x.Location = New System.Drawing.Point(335, 137)
        Me.lblwADIf10x.Name = "lblwADIf10x"
        Me.lblwADIf10x.Size = New System.Drawing.Size(84, 20)
        Me.lblwADIf10x.TabIndex = 292
        Me.lblwADIf10x.Text = "Textsuche"
        Me.lblwADIf10x.Visible = False
        '
        'wADIf10x
        '
        Me.wADIf10x.AutoSize = False
        Me.wADIf10x.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.wADIf10x.Location = New System.Drawing.Point(445, 137)
        Me.wADIf10x.MaxLength = 50
        Me.wADIf10x.Name = "wADIf10x"
        Me.wADIf10x.Size = New System.Drawing.Size(206, 20)
        Me.wADIf10x.TabIndex = 291
        Me.wADIf10x.Visible = False
        '
        'wADIf03
        '
        Me.wADIf03.AutoSize = False
        Me.wADIf03.CheckedListSettings.CheckBoxAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.wADIf03.CheckedListSettings.CheckBoxStyle = Infragistics.Win.CheckStyle.CheckBox
        Me.wADIf03.CheckedListSettings.EditorValueSource = Infragistics.Win.EditorWithComboValueSource.CheckedItems
        Me.wADIf03.CheckedListSettings.ItemCheckArea = Infragistics.Win.ItemCheckArea.Item
        Me.wADIf03.CheckedListSettings.ListSeparator = "|"
        Me.wADIf03.DisplayMember = "CodeText"
        Me.wADIf03.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.wADIf03.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.wADIf03.Location = New System.Drawing.Point(115, 202)
        Me.wADIf03.MaxDropDownItems = 20
        Me.wADIf03.MaxLength = 50
        Me.wADIf03.Name = "wADIf03"
        Me.wADIf03.Size = New System.Drawing.Size(190, 20)
        Me.wADIf03.TabIndex = 131
        Me.wADIf03.ValueMember = "Code"
        '
        'UltraLabel1
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(1, 137)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(109, 20)
        Me.UltraLabel1.TabIndex = 202
        Me.UltraLabel1.Text = "Wohnbauförd."
        '
        'wADI15
        '
        Me.wADI15.BackColor = System.Drawing.Color.Transparent
        Me.wADI15.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI15.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI15.Location = New System.Drawing.Point(115, 168)
        Me.wADI15.Name = "wADI15"
        Me.wADI15.Size = New System.Drawing.Size(34, 20)
        Me.wADI15.TabIndex = 130
        Me.wADI15.TabStop = False
        '
        'lblwADIbem
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblwADIbem.Appearance = Appearance4
        Me.lblwADIbem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblwADIbem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwADIbem.Location = New System.Drawing.Point(335, 169)
        Me.lblwADIbem.Name = "lblwADIbem"
        Me.lblwADIbem.Size = New System.Drawing.Size(92, 20)
        Me.lblwADIbem.TabIndex = 200
        Me.lblwADIbem.Text = "Bemerkungen"
        '
        'UltraLabel44
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel44.Appearance = Appearance5
        Me.UltraLabel44.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel44.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel44.Location = New System.Drawing.Point(1, 161)
        Me.UltraLabel44.Name = "UltraLabel44"
        Me.UltraLabel44.Size = New System.Drawing.Size(105, 35)
        Me.UltraLabel44.TabIndex = 198
        Me.UltraLabel44.Text = "Bestand zu veräussern"
        '
        'wADIf04
        '
        Me.wADIf04.AutoSize = False
        Me.wADIf04.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.wADIf04.Location = New System.Drawing.Point(115, 228)
        Me.wADIf04.MaxLength = 50
        Me.wADIf04.Name = "wADIf04"
        Me.wADIf04.Size = New System.Drawing.Size(190, 20)
        Me.wADIf04.TabIndex = 132
        '
        'UltraLabel42
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel42.Appearance = Appearance6
        Me.UltraLabel42.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel42.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel42.Location = New System.Drawing.Point(1, 228)
        Me.UltraLabel42.Name = "UltraLabel42"
        Me.UltraLabel42.Size = New System.Drawing.Size(108, 20)
        Me.UltraLabel42.TabIndex = 195
        Me.UltraLabel42.Text = "Ort"
        '
        'lblwADIf03
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblwADIf03.Appearance = Appearance7
        Me.lblwADIf03.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblwADIf03.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwADIf03.Location = New System.Drawing.Point(1, 202)
        Me.lblwADIf03.Name = "lblwADIf03"
        Me.lblwADIf03.Size = New System.Drawing.Size(108, 20)
        Me.lblwADIf03.TabIndex = 192
        Me.lblwADIf03.Text = "Gebiet / Region"
        '
        'wADI35
        '
        Me.wADI35.BackColor = System.Drawing.Color.Transparent
        Me.wADI35.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI35.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI35.Location = New System.Drawing.Point(115, 137)
        Me.wADI35.Name = "wADI35"
        Me.wADI35.Size = New System.Drawing.Size(34, 20)
        Me.wADI35.TabIndex = 189
        Me.wADI35.TabStop = False
        '
        'UltraLabel27
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.UltraLabel27.Appearance = Appearance8
        Me.UltraLabel27.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel27.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel27.Location = New System.Drawing.Point(575, 111)
        Me.UltraLabel27.Name = "UltraLabel27"
        Me.UltraLabel27.Size = New System.Drawing.Size(76, 20)
        Me.UltraLabel27.TabIndex = 183
        Me.UltraLabel27.Text = "Keller"
        '
        'wADI55
        '
        Me.wADI55.BackColor = System.Drawing.Color.Transparent
        Me.wADI55.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI55.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI55.Location = New System.Drawing.Point(555, 111)
        Me.wADI55.Name = "wADI55"
        Me.wADI55.Size = New System.Drawing.Size(34, 20)
        Me.wADI55.TabIndex = 182
        Me.wADI55.TabStop = False
        '
        'UltraLabel28
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel28.Appearance = Appearance9
        Me.UltraLabel28.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel28.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel28.Location = New System.Drawing.Point(465, 111)
        Me.UltraLabel28.Name = "UltraLabel28"
        Me.UltraLabel28.Size = New System.Drawing.Size(85, 20)
        Me.UltraLabel28.TabIndex = 181
        Me.UltraLabel28.Text = "Lift"
        '
        'wADI54
        '
        Me.wADI54.BackColor = System.Drawing.Color.Transparent
        Me.wADI54.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI54.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI54.Location = New System.Drawing.Point(445, 111)
        Me.wADI54.Name = "wADI54"
        Me.wADI54.Size = New System.Drawing.Size(34, 20)
        Me.wADI54.TabIndex = 180
        Me.wADI54.TabStop = False
        '
        'UltraLabel29
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.UltraLabel29.Appearance = Appearance10
        Me.UltraLabel29.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel29.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel29.Location = New System.Drawing.Point(355, 111)
        Me.UltraLabel29.Name = "UltraLabel29"
        Me.UltraLabel29.Size = New System.Drawing.Size(72, 20)
        Me.UltraLabel29.TabIndex = 179
        Me.UltraLabel29.Text = "Terrasse"
        '
        'wADI53
        '
        Me.wADI53.BackColor = System.Drawing.Color.Transparent
        Me.wADI53.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI53.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI53.Location = New System.Drawing.Point(335, 111)
        Me.wADI53.Name = "wADI53"
        Me.wADI53.Size = New System.Drawing.Size(34, 20)
        Me.wADI53.TabIndex = 178
        Me.wADI53.TabStop = False
        '
        'UltraLabel30
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel30.Appearance = Appearance11
        Me.UltraLabel30.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel30.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel30.Location = New System.Drawing.Point(245, 111)
        Me.UltraLabel30.Name = "UltraLabel30"
        Me.UltraLabel30.Size = New System.Drawing.Size(72, 20)
        Me.UltraLabel30.TabIndex = 177
        Me.UltraLabel30.Text = "Balkon"
        '
        'wADI52
        '
        Me.wADI52.BackColor = System.Drawing.Color.Transparent
        Me.wADI52.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI52.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI52.Location = New System.Drawing.Point(225, 111)
        Me.wADI52.Name = "wADI52"
        Me.wADI52.Size = New System.Drawing.Size(34, 20)
        Me.wADI52.TabIndex = 176
        Me.wADI52.TabStop = False
        '
        'UltraLabel31
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel31.Appearance = Appearance12
        Me.UltraLabel31.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel31.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel31.Location = New System.Drawing.Point(135, 111)
        Me.UltraLabel31.Name = "UltraLabel31"
        Me.UltraLabel31.Size = New System.Drawing.Size(87, 20)
        Me.UltraLabel31.TabIndex = 175
        Me.UltraLabel31.Text = "Garten"
        '
        'wADI51
        '
        Me.wADI51.BackColor = System.Drawing.Color.Transparent
        Me.wADI51.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI51.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI51.Location = New System.Drawing.Point(115, 111)
        Me.wADI51.Name = "wADI51"
        Me.wADI51.Size = New System.Drawing.Size(34, 20)
        Me.wADI51.TabIndex = 174
        Me.wADI51.TabStop = False
        '
        'UltraLabel19
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel19.Appearance = Appearance13
        Me.UltraLabel19.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel19.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel19.Location = New System.Drawing.Point(575, 85)
        Me.UltraLabel19.Name = "UltraLabel19"
        Me.UltraLabel19.Size = New System.Drawing.Size(76, 20)
        Me.UltraLabel19.TabIndex = 173
        Me.UltraLabel19.Text = "ab 120 m²"
        '
        'wADI45
        '
        Me.wADI45.BackColor = System.Drawing.Color.Transparent
        Me.wADI45.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI45.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI45.Location = New System.Drawing.Point(555, 85)
        Me.wADI45.Name = "wADI45"
        Me.wADI45.Size = New System.Drawing.Size(34, 20)
        Me.wADI45.TabIndex = 172
        Me.wADI45.TabStop = False
        '
        'UltraLabel20
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.UltraLabel20.Appearance = Appearance14
        Me.UltraLabel20.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel20.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel20.Location = New System.Drawing.Point(465, 85)
        Me.UltraLabel20.Name = "UltraLabel20"
        Me.UltraLabel20.Size = New System.Drawing.Size(85, 20)
        Me.UltraLabel20.TabIndex = 171
        Me.UltraLabel20.Text = "bis 120 m²"
        '
        'wADI44
        '
        Me.wADI44.BackColor = System.Drawing.Color.Transparent
        Me.wADI44.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI44.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI44.Location = New System.Drawing.Point(445, 85)
        Me.wADI44.Name = "wADI44"
        Me.wADI44.Size = New System.Drawing.Size(34, 20)
        Me.wADI44.TabIndex = 170
        Me.wADI44.TabStop = False
        '
        'UltraLabel24
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel24.Appearance = Appearance15
        Me.UltraLabel24.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel24.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel24.Location = New System.Drawing.Point(355, 85)
        Me.UltraLabel24.Name = "UltraLabel24"
        Me.UltraLabel24.Size = New System.Drawing.Size(72, 20)
        Me.UltraLabel24.TabIndex = 169
        Me.UltraLabel24.Text = "bis 90 m2"
        '
        'wADI43
        '
        Me.wADI43.BackColor = System.Drawing.Color.Transparent
        Me.wADI43.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI43.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI43.Location = New System.Drawing.Point(335, 85)
        Me.wADI43.Name = "wADI43"
        Me.wADI43.Size = New System.Drawing.Size(34, 20)
        Me.wADI43.TabIndex = 168
        Me.wADI43.TabStop = False
        '
        'UltraLabel25
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.UltraLabel25.Appearance = Appearance16
        Me.UltraLabel25.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel25.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel25.Location = New System.Drawing.Point(245, 85)
        Me.UltraLabel25.Name = "UltraLabel25"
        Me.UltraLabel25.Size = New System.Drawing.Size(72, 20)
        Me.UltraLabel25.TabIndex = 167
        Me.UltraLabel25.Text = "bis 60 m²"
        '
        'wADI42
        '
        Me.wADI42.BackColor = System.Drawing.Color.Transparent
        Me.wADI42.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI42.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI42.Location = New System.Drawing.Point(225, 85)
        Me.wADI42.Name = "wADI42"
        Me.wADI42.Size = New System.Drawing.Size(34, 20)
        Me.wADI42.TabIndex = 166
        Me.wADI42.TabStop = False
        '
        'UltraLabel26
        '
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel26.Appearance = Appearance17
        Me.UltraLabel26.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel26.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel26.Location = New System.Drawing.Point(135, 85)
        Me.UltraLabel26.Name = "UltraLabel26"
        Me.UltraLabel26.Size = New System.Drawing.Size(87, 20)
        Me.UltraLabel26.TabIndex = 165
        Me.UltraLabel26.Text = "bis 30 m²"
        '
        'wADI41
        '
        Me.wADI41.BackColor = System.Drawing.Color.Transparent
        Me.wADI41.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI41.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI41.Location = New System.Drawing.Point(115, 85)
        Me.wADI41.Name = "wADI41"
        Me.wADI41.Size = New System.Drawing.Size(34, 20)
        Me.wADI41.TabIndex = 164
        Me.wADI41.TabStop = False
        '
        'UltraLabel10
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance18
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(575, 33)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(40, 20)
        Me.UltraLabel10.TabIndex = 163
        Me.UltraLabel10.Text = "5-Zi"
        '
        'wADI25
        '
        Me.wADI25.BackColor = System.Drawing.Color.Transparent
        Me.wADI25.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI25.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI25.Location = New System.Drawing.Point(555, 33)
        Me.wADI25.Name = "wADI25"
        Me.wADI25.Size = New System.Drawing.Size(34, 20)
        Me.wADI25.TabIndex = 162
        Me.wADI25.TabStop = False
        '
        'UltraLabel21
        '
        Appearance19.TextVAlignAsString = "Middle"
        Me.UltraLabel21.Appearance = Appearance19
        Me.UltraLabel21.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel21.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel21.Location = New System.Drawing.Point(355, 59)
        Me.UltraLabel21.Name = "UltraLabel21"
        Me.UltraLabel21.Size = New System.Drawing.Size(41, 20)
        Me.UltraLabel21.TabIndex = 161
        Me.UltraLabel21.Text = "DG"
        '
        'wADI33
        '
        Me.wADI33.BackColor = System.Drawing.Color.Transparent
        Me.wADI33.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI33.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI33.Location = New System.Drawing.Point(335, 59)
        Me.wADI33.Name = "wADI33"
        Me.wADI33.Size = New System.Drawing.Size(34, 20)
        Me.wADI33.TabIndex = 160
        Me.wADI33.TabStop = False
        '
        'UltraLabel22
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel22.Appearance = Appearance20
        Me.UltraLabel22.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel22.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel22.Location = New System.Drawing.Point(245, 59)
        Me.UltraLabel22.Name = "UltraLabel22"
        Me.UltraLabel22.Size = New System.Drawing.Size(41, 20)
        Me.UltraLabel22.TabIndex = 159
        Me.UltraLabel22.Text = "OG"
        '
        'wADI32
        '
        Me.wADI32.BackColor = System.Drawing.Color.Transparent
        Me.wADI32.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI32.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI32.Location = New System.Drawing.Point(225, 59)
        Me.wADI32.Name = "wADI32"
        Me.wADI32.Size = New System.Drawing.Size(34, 20)
        Me.wADI32.TabIndex = 158
        Me.wADI32.TabStop = False
        '
        'UltraLabel23
        '
        Appearance21.TextVAlignAsString = "Middle"
        Me.UltraLabel23.Appearance = Appearance21
        Me.UltraLabel23.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel23.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel23.Location = New System.Drawing.Point(135, 59)
        Me.UltraLabel23.Name = "UltraLabel23"
        Me.UltraLabel23.Size = New System.Drawing.Size(61, 20)
        Me.UltraLabel23.TabIndex = 157
        Me.UltraLabel23.Text = "EG"
        '
        'wADI31
        '
        Me.wADI31.BackColor = System.Drawing.Color.Transparent
        Me.wADI31.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI31.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI31.Location = New System.Drawing.Point(115, 59)
        Me.wADI31.Name = "wADI31"
        Me.wADI31.Size = New System.Drawing.Size(34, 20)
        Me.wADI31.TabIndex = 156
        Me.wADI31.TabStop = False
        '
        'UltraLabel15
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.UltraLabel15.Appearance = Appearance22
        Me.UltraLabel15.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel15.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel15.Location = New System.Drawing.Point(465, 33)
        Me.UltraLabel15.Name = "UltraLabel15"
        Me.UltraLabel15.Size = New System.Drawing.Size(40, 20)
        Me.UltraLabel15.TabIndex = 155
        Me.UltraLabel15.Text = "4-Zi"
        '
        'wADI24
        '
        Me.wADI24.BackColor = System.Drawing.Color.Transparent
        Me.wADI24.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI24.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI24.Location = New System.Drawing.Point(445, 33)
        Me.wADI24.Name = "wADI24"
        Me.wADI24.Size = New System.Drawing.Size(34, 20)
        Me.wADI24.TabIndex = 154
        Me.wADI24.TabStop = False
        '
        'UltraLabel16
        '
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel16.Appearance = Appearance23
        Me.UltraLabel16.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel16.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel16.Location = New System.Drawing.Point(355, 33)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(41, 20)
        Me.UltraLabel16.TabIndex = 153
        Me.UltraLabel16.Text = "3-Zi"
        '
        'wADI23
        '
        Me.wADI23.BackColor = System.Drawing.Color.Transparent
        Me.wADI23.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI23.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI23.Location = New System.Drawing.Point(335, 33)
        Me.wADI23.Name = "wADI23"
        Me.wADI23.Size = New System.Drawing.Size(34, 20)
        Me.wADI23.TabIndex = 152
        Me.wADI23.TabStop = False
        '
        'UltraLabel17
        '
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel17.Appearance = Appearance24
        Me.UltraLabel17.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel17.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel17.Location = New System.Drawing.Point(245, 33)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(41, 20)
        Me.UltraLabel17.TabIndex = 151
        Me.UltraLabel17.Text = "2-Zi"
        '
        'wADI22
        '
        Me.wADI22.BackColor = System.Drawing.Color.Transparent
        Me.wADI22.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI22.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI22.Location = New System.Drawing.Point(225, 33)
        Me.wADI22.Name = "wADI22"
        Me.wADI22.Size = New System.Drawing.Size(34, 20)
        Me.wADI22.TabIndex = 150
        Me.wADI22.TabStop = False
        '
        'UltraLabel18
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.UltraLabel18.Appearance = Appearance25
        Me.UltraLabel18.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel18.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel18.Location = New System.Drawing.Point(135, 33)
        Me.UltraLabel18.Name = "UltraLabel18"
        Me.UltraLabel18.Size = New System.Drawing.Size(87, 20)
        Me.UltraLabel18.TabIndex = 149
        Me.UltraLabel18.Text = "Garconniere"
        '
        'wADI21
        '
        Me.wADI21.BackColor = System.Drawing.Color.Transparent
        Me.wADI21.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI21.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI21.Location = New System.Drawing.Point(115, 33)
        Me.wADI21.Name = "wADI21"
        Me.wADI21.Size = New System.Drawing.Size(34, 20)
        Me.wADI21.TabIndex = 148
        Me.wADI21.TabStop = False
        '
        'lblwART4
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblwART4.Appearance = Appearance26
        Me.lblwART4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblwART4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwART4.Location = New System.Drawing.Point(465, 7)
        Me.lblwART4.Name = "lblwART4"
        Me.lblwART4.Size = New System.Drawing.Size(80, 20)
        Me.lblwART4.TabIndex = 147
        Me.lblwART4.Text = "Investor"
        '
        'wADI14
        '
        Me.wADI14.BackColor = System.Drawing.Color.Transparent
        Me.wADI14.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI14.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI14.Location = New System.Drawing.Point(445, 7)
        Me.wADI14.Name = "wADI14"
        Me.wADI14.Size = New System.Drawing.Size(34, 20)
        Me.wADI14.TabIndex = 146
        Me.wADI14.TabStop = False
        '
        'lblwART3
        '
        Appearance27.TextVAlignAsString = "Middle"
        Me.lblwART3.Appearance = Appearance27
        Me.lblwART3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblwART3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblwART3.Location = New System.Drawing.Point(355, 7)
        Me.lblwART3.Name = "lblwART3"
        Me.lblwART3.Size = New System.Drawing.Size(80, 20)
        Me.lblwART3.TabIndex = 145
        Me.lblwART3.Text = "Mietkauf"
        '
        'wADI13
        '
        Me.wADI13.BackColor = System.Drawing.Color.Transparent
        Me.wADI13.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI13.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI13.Location = New System.Drawing.Point(335, 7)
        Me.wADI13.Name = "wADI13"
        Me.wADI13.Size = New System.Drawing.Size(34, 20)
        Me.wADI13.TabIndex = 144
        Me.wADI13.TabStop = False
        '
        'UltraLabel12
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.UltraLabel12.Appearance = Appearance28
        Me.UltraLabel12.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel12.Location = New System.Drawing.Point(245, 7)
        Me.UltraLabel12.Name = "UltraLabel12"
        Me.UltraLabel12.Size = New System.Drawing.Size(45, 20)
        Me.UltraLabel12.TabIndex = 143
        Me.UltraLabel12.Text = "Miete"
        '
        'wADI12
        '
        Me.wADI12.BackColor = System.Drawing.Color.Transparent
        Me.wADI12.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI12.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI12.Location = New System.Drawing.Point(225, 7)
        Me.wADI12.Name = "wADI12"
        Me.wADI12.Size = New System.Drawing.Size(34, 20)
        Me.wADI12.TabIndex = 133
        Me.wADI12.TabStop = False
        '
        'UltraLabel11
        '
        Appearance29.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance29
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(135, 7)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(61, 20)
        Me.UltraLabel11.TabIndex = 142
        Me.UltraLabel11.Text = "Kauf"
        '
        'wADI11
        '
        Me.wADI11.BackColor = System.Drawing.Color.Transparent
        Me.wADI11.BackColorInternal = System.Drawing.Color.Transparent
        Me.wADI11.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.wADI11.Location = New System.Drawing.Point(115, 7)
        Me.wADI11.Name = "wADI11"
        Me.wADI11.Size = New System.Drawing.Size(34, 20)
        Me.wADI11.TabIndex = 131
        Me.wADI11.TabStop = False
        '
        'UltraLabel36
        '
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.TextVAlignAsString = "Middle"
        Me.UltraLabel36.Appearance = Appearance30
        Me.UltraLabel36.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel36.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel36.Location = New System.Drawing.Point(1, 111)
        Me.UltraLabel36.Name = "UltraLabel36"
        Me.UltraLabel36.Size = New System.Drawing.Size(105, 20)
        Me.UltraLabel36.TabIndex = 188
        Me.UltraLabel36.Text = "Ausstattung"
        '
        'UltraLabel35
        '
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel35.Appearance = Appearance31
        Me.UltraLabel35.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel35.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel35.Location = New System.Drawing.Point(1, 85)
        Me.UltraLabel35.Name = "UltraLabel35"
        Me.UltraLabel35.Size = New System.Drawing.Size(105, 20)
        Me.UltraLabel35.TabIndex = 187
        Me.UltraLabel35.Text = "Fläche"
        '
        'UltraLabel34
        '
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.TextVAlignAsString = "Middle"
        Me.UltraLabel34.Appearance = Appearance32
        Me.UltraLabel34.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel34.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel34.Location = New System.Drawing.Point(1, 59)
        Me.UltraLabel34.Name = "UltraLabel34"
        Me.UltraLabel34.Size = New System.Drawing.Size(105, 20)
        Me.UltraLabel34.TabIndex = 186
        Me.UltraLabel34.Text = "Geschoss"
        '
        'UltraLabel32
        '
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.TextVAlignAsString = "Middle"
        Me.UltraLabel32.Appearance = Appearance33
        Me.UltraLabel32.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel32.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel32.Location = New System.Drawing.Point(1, 7)
        Me.UltraLabel32.Name = "UltraLabel32"
        Me.UltraLabel32.Size = New System.Drawing.Size(105, 20)
        Me.UltraLabel32.TabIndex = 184
        Me.UltraLabel32.Text = "Art"
        '
        'UltraLabel33
        '
        Appearance34.FontData.BoldAsString = "True"
        Appearance34.TextVAlignAsString = "Middle"
        Me.UltraLabel33.Appearance = Appearance34
        Me.UltraLabel33.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel33.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel33.Location = New System.Drawing.Point(1, 33)
        Me.UltraLabel33.Name = "UltraLabel33"
        Me.UltraLabel33.Size = New System.Drawing.Size(105, 20)
        Me.UltraLabel33.TabIndex = 185
        Me.UltraLabel33.Text = "Zimmer"
        '
        'wADIbem
        '
        Me.wADIbem.AcceptsReturn = True
        Me.wADIbem.AcceptsTab = True
        Me.wADIbem.AlwaysInEditMode = True
        Me.wADIbem.AutoSize = False
        Me.wADIbem.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.wADIbem.Location = New System.Drawing.Point(335, 202)
        Me.wADIbem.Multiline = True
        Me.wADIbem.Name = "wADIbem"
        Me.wADIbem.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.wADIbem.ShowOverflowIndicator = True
        Me.wADIbem.Size = New System.Drawing.Size(340, 200)
        Me.wADIbem.TabIndex = 141
        '
        'TabPageGewerbe
        '
        Me.TabPageGewerbe.Controls.Add(Me.boxADIg)
        Me.TabPageGewerbe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPageGewerbe.Location = New System.Drawing.Point(1, 20)
        Me.TabPageGewerbe.Name = "TabPageGewerbe"
        Me.TabPageGewerbe.Size = New System.Drawing.Size(689, 420)
        '
        'boxADIg
        '
        Appearance35.BackColor = System.Drawing.Color.Transparent
        Me.boxADIg.Appearance = Appearance35
        Me.boxADIg.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.boxADIg.Controls.Add(Me.lblgADIf10x)
        Me.boxADIg.Controls.Add(Me.gADIf10x)
        Me.boxADIg.Controls.Add(Me.lblgADIbem)
        Me.boxADIg.Controls.Add(Me.UltraLabel52)
        Me.boxADIg.Controls.Add(Me.UltraLabel77)
        Me.boxADIg.Controls.Add(Me.UltraLabel78)
        Me.boxADIg.Controls.Add(Me.UltraLabel79)
        Me.boxADIg.Controls.Add(Me.gADI35)
        Me.boxADIg.Controls.Add(Me.gADI34)
        Me.boxADIg.Controls.Add(Me.gADI33)
        Me.boxADIg.Controls.Add(Me.UltraLabel80)
        Me.boxADIg.Controls.Add(Me.gADI32)
        Me.boxADIg.Controls.Add(Me.UltraLabel81)
        Me.boxADIg.Controls.Add(Me.gADI31)
        Me.boxADIg.Controls.Add(Me.UltraLabel86)
        Me.boxADIg.Controls.Add(Me.UltraLabel69)
        Me.boxADIg.Controls.Add(Me.UltraLabel74)
        Me.boxADIg.Controls.Add(Me.UltraLabel61)
        Me.boxADIg.Controls.Add(Me.UltraLabel58)
        Me.boxADIg.Controls.Add(Me.gADI25)
        Me.boxADIg.Controls.Add(Me.gADI24)
        Me.boxADIg.Controls.Add(Me.gADI23)
        Me.boxADIg.Controls.Add(Me.UltraLabel75)
        Me.boxADIg.Controls.Add(Me.gADI22)
        Me.boxADIg.Controls.Add(Me.UltraLabel76)
        Me.boxADIg.Controls.Add(Me.gADI21)
        Me.boxADIg.Controls.Add(Me.gADI15)
        Me.boxADIg.Controls.Add(Me.gADIf04)
        Me.boxADIg.Controls.Add(Me.UltraLabel53)
        Me.boxADIg.Controls.Add(Me.lblgADIf03)
        Me.boxADIg.Controls.Add(Me.UltraLabel60)
        Me.boxADIg.Controls.Add(Me.UltraLabel62)
        Me.boxADIg.Controls.Add(Me.UltraLabel63)
        Me.boxADIg.Controls.Add(Me.gADI45)
        Me.boxADIg.Controls.Add(Me.UltraLabel70)
        Me.boxADIg.Controls.Add(Me.gADI44)
        Me.boxADIg.Controls.Add(Me.UltraLabel71)
        Me.boxADIg.Controls.Add(Me.gADI43)
        Me.boxADIg.Controls.Add(Me.UltraLabel72)
        Me.boxADIg.Controls.Add(Me.gADI42)
        Me.boxADIg.Controls.Add(Me.UltraLabel73)
        Me.boxADIg.Controls.Add(Me.gADI41)
        Me.boxADIg.Controls.Add(Me.lblgART4)
        Me.boxADIg.Controls.Add(Me.gADI14)
        Me.boxADIg.Controls.Add(Me.lblgART3)
        Me.boxADIg.Controls.Add(Me.gADI13)
        Me.boxADIg.Controls.Add(Me.UltraLabel84)
        Me.boxADIg.Controls.Add(Me.gADI12)
        Me.boxADIg.Controls.Add(Me.UltraLabel85)
        Me.boxADIg.Controls.Add(Me.gADI11)
        Me.boxADIg.Controls.Add(Me.gADIbem)
        Me.boxADIg.Controls.Add(Me.gADIf03)
        Me.boxADIg.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.boxADIg.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.boxADIg.Location = New System.Drawing.Point(4, 8)
        Me.boxADIg.Name = "boxADIg"
        Me.boxADIg.Size = New System.Drawing.Size(685, 412)
        Me.boxADIg.TabIndex = 14
        '
        'lblgADIf10x
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblgADIf10x.Appearance = Appearance36
        Me.lblgADIf10x.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblgADIf10x.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgADIf10x.Location = New System.Drawing.Point(335, 137)
        Me.lblgADIf10x.Name = "lblgADIf10x"
        Me.lblgADIf10x.Size = New System.Drawing.Size(84, 20)
        Me.lblgADIf10x.TabIndex = 291
        Me.lblgADIf10x.Text = "Textsuche"
        Me.lblgADIf10x.Visible = False
        '
        'gADIf10x
        '
        Me.gADIf10x.AutoSize = False
        Me.gADIf10x.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.gADIf10x.Location = New System.Drawing.Point(445, 137)
        Me.gADIf10x.MaxLength = 25
        Me.gADIf10x.Name = "gADIf10x"
        Me.gADIf10x.Size = New System.Drawing.Size(206, 20)
        Me.gADIf10x.TabIndex = 290
        Me.gADIf10x.Visible = False
        '
        'lblgADIbem
        '
        Appearance37.TextVAlignAsString = "Middle"
        Me.lblgADIbem.Appearance = Appearance37
        Me.lblgADIbem.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblgADIbem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgADIbem.Location = New System.Drawing.Point(335, 169)
        Me.lblgADIbem.Name = "lblgADIbem"
        Me.lblgADIbem.Size = New System.Drawing.Size(84, 20)
        Me.lblgADIbem.TabIndex = 289
        Me.lblgADIbem.Text = "Bemerkungen"
        '
        'UltraLabel52
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.UltraLabel52.Appearance = Appearance38
        Me.UltraLabel52.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel52.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel52.Location = New System.Drawing.Point(1, 161)
        Me.UltraLabel52.Name = "UltraLabel52"
        Me.UltraLabel52.Size = New System.Drawing.Size(96, 35)
        Me.UltraLabel52.TabIndex = 288
        Me.UltraLabel52.Text = "Bestand zu veräussern"
        '
        'UltraLabel77
        '
        Appearance39.TextVAlignAsString = "Middle"
        Me.UltraLabel77.Appearance = Appearance39
        Me.UltraLabel77.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel77.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel77.Location = New System.Drawing.Point(465, 59)
        Me.UltraLabel77.Name = "UltraLabel77"
        Me.UltraLabel77.Size = New System.Drawing.Size(82, 20)
        Me.UltraLabel77.TabIndex = 286
        Me.UltraLabel77.Text = "bis 200 m²"
        '
        'UltraLabel78
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.UltraLabel78.Appearance = Appearance40
        Me.UltraLabel78.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel78.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel78.Location = New System.Drawing.Point(355, 59)
        Me.UltraLabel78.Name = "UltraLabel78"
        Me.UltraLabel78.Size = New System.Drawing.Size(82, 20)
        Me.UltraLabel78.TabIndex = 285
        Me.UltraLabel78.Text = "bis 150 m²"
        '
        'UltraLabel79
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.UltraLabel79.Appearance = Appearance41
        Me.UltraLabel79.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel79.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel79.Location = New System.Drawing.Point(575, 59)
        Me.UltraLabel79.Name = "UltraLabel79"
        Me.UltraLabel79.Size = New System.Drawing.Size(76, 20)
        Me.UltraLabel79.TabIndex = 284
        Me.UltraLabel79.Text = "ab 200 m²"
        '
        'gADI35
        '
        Me.gADI35.BackColor = System.Drawing.Color.Transparent
        Me.gADI35.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI35.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI35.Location = New System.Drawing.Point(555, 59)
        Me.gADI35.Name = "gADI35"
        Me.gADI35.Size = New System.Drawing.Size(34, 20)
        Me.gADI35.TabIndex = 283
        Me.gADI35.TabStop = False
        '
        'gADI34
        '
        Me.gADI34.BackColor = System.Drawing.Color.Transparent
        Me.gADI34.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI34.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI34.Location = New System.Drawing.Point(445, 59)
        Me.gADI34.Name = "gADI34"
        Me.gADI34.Size = New System.Drawing.Size(34, 20)
        Me.gADI34.TabIndex = 282
        Me.gADI34.TabStop = False
        '
        'gADI33
        '
        Me.gADI33.BackColor = System.Drawing.Color.Transparent
        Me.gADI33.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI33.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI33.Location = New System.Drawing.Point(335, 59)
        Me.gADI33.Name = "gADI33"
        Me.gADI33.Size = New System.Drawing.Size(34, 20)
        Me.gADI33.TabIndex = 281
        Me.gADI33.TabStop = False
        '
        'UltraLabel80
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.UltraLabel80.Appearance = Appearance42
        Me.UltraLabel80.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel80.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel80.Location = New System.Drawing.Point(245, 59)
        Me.UltraLabel80.Name = "UltraLabel80"
        Me.UltraLabel80.Size = New System.Drawing.Size(82, 20)
        Me.UltraLabel80.TabIndex = 280
        Me.UltraLabel80.Text = "bis 100 m²"
        '
        'gADI32
        '
        Me.gADI32.BackColor = System.Drawing.Color.Transparent
        Me.gADI32.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI32.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI32.Location = New System.Drawing.Point(225, 59)
        Me.gADI32.Name = "gADI32"
        Me.gADI32.Size = New System.Drawing.Size(34, 20)
        Me.gADI32.TabIndex = 279
        Me.gADI32.TabStop = False
        '
        'UltraLabel81
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.UltraLabel81.Appearance = Appearance43
        Me.UltraLabel81.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel81.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel81.Location = New System.Drawing.Point(135, 59)
        Me.UltraLabel81.Name = "UltraLabel81"
        Me.UltraLabel81.Size = New System.Drawing.Size(87, 20)
        Me.UltraLabel81.TabIndex = 278
        Me.UltraLabel81.Text = "bis 50 m²"
        '
        'gADI31
        '
        Me.gADI31.BackColor = System.Drawing.Color.Transparent
        Me.gADI31.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI31.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI31.Location = New System.Drawing.Point(115, 59)
        Me.gADI31.Name = "gADI31"
        Me.gADI31.Size = New System.Drawing.Size(34, 20)
        Me.gADI31.TabIndex = 277
        Me.gADI31.TabStop = False
        '
        'UltraLabel86
        '
        Appearance44.FontData.BoldAsString = "True"
        Appearance44.TextVAlignAsString = "Middle"
        Me.UltraLabel86.Appearance = Appearance44
        Me.UltraLabel86.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel86.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel86.Location = New System.Drawing.Point(1, 59)
        Me.UltraLabel86.Name = "UltraLabel86"
        Me.UltraLabel86.Size = New System.Drawing.Size(109, 20)
        Me.UltraLabel86.TabIndex = 276
        Me.UltraLabel86.Text = "Geschäftsfläche"
        '
        'UltraLabel69
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.UltraLabel69.Appearance = Appearance45
        Me.UltraLabel69.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel69.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel69.Location = New System.Drawing.Point(575, 85)
        Me.UltraLabel69.Name = "UltraLabel69"
        Me.UltraLabel69.Size = New System.Drawing.Size(76, 20)
        Me.UltraLabel69.TabIndex = 275
        Me.UltraLabel69.Text = "ab 200 m²"
        '
        'UltraLabel74
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.UltraLabel74.Appearance = Appearance46
        Me.UltraLabel74.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel74.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel74.Location = New System.Drawing.Point(465, 33)
        Me.UltraLabel74.Name = "UltraLabel74"
        Me.UltraLabel74.Size = New System.Drawing.Size(82, 20)
        Me.UltraLabel74.TabIndex = 274
        Me.UltraLabel74.Text = "bis 200 m²"
        '
        'UltraLabel61
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel61.Appearance = Appearance47
        Me.UltraLabel61.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel61.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel61.Location = New System.Drawing.Point(355, 33)
        Me.UltraLabel61.Name = "UltraLabel61"
        Me.UltraLabel61.Size = New System.Drawing.Size(82, 20)
        Me.UltraLabel61.TabIndex = 273
        Me.UltraLabel61.Text = "bis 150 m²"
        '
        'UltraLabel58
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.UltraLabel58.Appearance = Appearance48
        Me.UltraLabel58.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel58.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel58.Location = New System.Drawing.Point(575, 33)
        Me.UltraLabel58.Name = "UltraLabel58"
        Me.UltraLabel58.Size = New System.Drawing.Size(76, 20)
        Me.UltraLabel58.TabIndex = 272
        Me.UltraLabel58.Text = "ab 200 m²"
        '
        'gADI25
        '
        Me.gADI25.BackColor = System.Drawing.Color.Transparent
        Me.gADI25.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI25.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI25.Location = New System.Drawing.Point(555, 33)
        Me.gADI25.Name = "gADI25"
        Me.gADI25.Size = New System.Drawing.Size(34, 20)
        Me.gADI25.TabIndex = 271
        Me.gADI25.TabStop = False
        '
        'gADI24
        '
        Me.gADI24.BackColor = System.Drawing.Color.Transparent
        Me.gADI24.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI24.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI24.Location = New System.Drawing.Point(445, 33)
        Me.gADI24.Name = "gADI24"
        Me.gADI24.Size = New System.Drawing.Size(34, 20)
        Me.gADI24.TabIndex = 270
        Me.gADI24.TabStop = False
        '
        'gADI23
        '
        Me.gADI23.BackColor = System.Drawing.Color.Transparent
        Me.gADI23.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI23.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI23.Location = New System.Drawing.Point(335, 33)
        Me.gADI23.Name = "gADI23"
        Me.gADI23.Size = New System.Drawing.Size(34, 20)
        Me.gADI23.TabIndex = 269
        Me.gADI23.TabStop = False
        '
        'UltraLabel75
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel75.Appearance = Appearance49
        Me.UltraLabel75.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel75.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel75.Location = New System.Drawing.Point(245, 33)
        Me.UltraLabel75.Name = "UltraLabel75"
        Me.UltraLabel75.Size = New System.Drawing.Size(82, 20)
        Me.UltraLabel75.TabIndex = 268
        Me.UltraLabel75.Text = "bis 100 m²"
        '
        'gADI22
        '
        Me.gADI22.BackColor = System.Drawing.Color.Transparent
        Me.gADI22.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI22.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI22.Location = New System.Drawing.Point(225, 33)
        Me.gADI22.Name = "gADI22"
        Me.gADI22.Size = New System.Drawing.Size(34, 20)
        Me.gADI22.TabIndex = 267
        Me.gADI22.TabStop = False
        '
        'UltraLabel76
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.UltraLabel76.Appearance = Appearance50
        Me.UltraLabel76.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel76.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel76.Location = New System.Drawing.Point(135, 33)
        Me.UltraLabel76.Name = "UltraLabel76"
        Me.UltraLabel76.Size = New System.Drawing.Size(87, 20)
        Me.UltraLabel76.TabIndex = 266
        Me.UltraLabel76.Text = "bis 50 m²"
        '
        'gADI21
        '
        Me.gADI21.BackColor = System.Drawing.Color.Transparent
        Me.gADI21.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI21.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI21.Location = New System.Drawing.Point(115, 33)
        Me.gADI21.Name = "gADI21"
        Me.gADI21.Size = New System.Drawing.Size(34, 20)
        Me.gADI21.TabIndex = 265
        Me.gADI21.TabStop = False
        '
        'gADI15
        '
        Me.gADI15.BackColor = System.Drawing.Color.Transparent
        Me.gADI15.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI15.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI15.Location = New System.Drawing.Point(115, 168)
        Me.gADI15.Name = "gADI15"
        Me.gADI15.Size = New System.Drawing.Size(34, 20)
        Me.gADI15.TabIndex = 230
        Me.gADI15.TabStop = False
        '
        'gADIf04
        '
        Me.gADIf04.AutoSize = False
        Me.gADIf04.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.gADIf04.Location = New System.Drawing.Point(115, 228)
        Me.gADIf04.MaxLength = 25
        Me.gADIf04.Name = "gADIf04"
        Me.gADIf04.Size = New System.Drawing.Size(190, 20)
        Me.gADIf04.TabIndex = 232
        '
        'UltraLabel53
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.UltraLabel53.Appearance = Appearance51
        Me.UltraLabel53.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel53.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel53.Location = New System.Drawing.Point(1, 228)
        Me.UltraLabel53.Name = "UltraLabel53"
        Me.UltraLabel53.Size = New System.Drawing.Size(109, 20)
        Me.UltraLabel53.TabIndex = 261
        Me.UltraLabel53.Text = "Ort"
        '
        'lblgADIf03
        '
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblgADIf03.Appearance = Appearance52
        Me.lblgADIf03.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblgADIf03.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgADIf03.Location = New System.Drawing.Point(1, 202)
        Me.lblgADIf03.Name = "lblgADIf03"
        Me.lblgADIf03.Size = New System.Drawing.Size(109, 20)
        Me.lblgADIf03.TabIndex = 259
        Me.lblgADIf03.Text = "Gebiet / Region"
        '
        'UltraLabel60
        '
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.TextVAlignAsString = "Middle"
        Me.UltraLabel60.Appearance = Appearance53
        Me.UltraLabel60.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel60.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel60.Location = New System.Drawing.Point(1, 85)
        Me.UltraLabel60.Name = "UltraLabel60"
        Me.UltraLabel60.Size = New System.Drawing.Size(96, 20)
        Me.UltraLabel60.TabIndex = 257
        Me.UltraLabel60.Text = "Lagerfläche"
        '
        'UltraLabel62
        '
        Appearance54.FontData.BoldAsString = "True"
        Appearance54.TextVAlignAsString = "Middle"
        Me.UltraLabel62.Appearance = Appearance54
        Me.UltraLabel62.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel62.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel62.Location = New System.Drawing.Point(1, 33)
        Me.UltraLabel62.Name = "UltraLabel62"
        Me.UltraLabel62.Size = New System.Drawing.Size(96, 20)
        Me.UltraLabel62.TabIndex = 256
        Me.UltraLabel62.Text = "Bürofläche"
        '
        'UltraLabel63
        '
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.TextVAlignAsString = "Middle"
        Me.UltraLabel63.Appearance = Appearance55
        Me.UltraLabel63.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel63.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel63.Location = New System.Drawing.Point(1, 7)
        Me.UltraLabel63.Name = "UltraLabel63"
        Me.UltraLabel63.Size = New System.Drawing.Size(109, 20)
        Me.UltraLabel63.TabIndex = 255
        Me.UltraLabel63.Text = "Art"
        '
        'gADI45
        '
        Me.gADI45.BackColor = System.Drawing.Color.Transparent
        Me.gADI45.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI45.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI45.Location = New System.Drawing.Point(555, 85)
        Me.gADI45.Name = "gADI45"
        Me.gADI45.Size = New System.Drawing.Size(34, 20)
        Me.gADI45.TabIndex = 254
        Me.gADI45.TabStop = False
        '
        'UltraLabel70
        '
        Appearance56.TextVAlignAsString = "Middle"
        Me.UltraLabel70.Appearance = Appearance56
        Me.UltraLabel70.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel70.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel70.Location = New System.Drawing.Point(465, 85)
        Me.UltraLabel70.Name = "UltraLabel70"
        Me.UltraLabel70.Size = New System.Drawing.Size(85, 20)
        Me.UltraLabel70.TabIndex = 253
        Me.UltraLabel70.Text = "bis 200 m²"
        '
        'gADI44
        '
        Me.gADI44.BackColor = System.Drawing.Color.Transparent
        Me.gADI44.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI44.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI44.Location = New System.Drawing.Point(445, 85)
        Me.gADI44.Name = "gADI44"
        Me.gADI44.Size = New System.Drawing.Size(34, 20)
        Me.gADI44.TabIndex = 252
        Me.gADI44.TabStop = False
        '
        'UltraLabel71
        '
        Appearance57.TextVAlignAsString = "Middle"
        Me.UltraLabel71.Appearance = Appearance57
        Me.UltraLabel71.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel71.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel71.Location = New System.Drawing.Point(355, 85)
        Me.UltraLabel71.Name = "UltraLabel71"
        Me.UltraLabel71.Size = New System.Drawing.Size(82, 20)
        Me.UltraLabel71.TabIndex = 251
        Me.UltraLabel71.Text = "bis 100 m2"
        '
        'gADI43
        '
        Me.gADI43.BackColor = System.Drawing.Color.Transparent
        Me.gADI43.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI43.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI43.Location = New System.Drawing.Point(335, 85)
        Me.gADI43.Name = "gADI43"
        Me.gADI43.Size = New System.Drawing.Size(34, 20)
        Me.gADI43.TabIndex = 250
        Me.gADI43.TabStop = False
        '
        'UltraLabel72
        '
        Appearance58.TextVAlignAsString = "Middle"
        Me.UltraLabel72.Appearance = Appearance58
        Me.UltraLabel72.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel72.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel72.Location = New System.Drawing.Point(245, 85)
        Me.UltraLabel72.Name = "UltraLabel72"
        Me.UltraLabel72.Size = New System.Drawing.Size(72, 20)
        Me.UltraLabel72.TabIndex = 249
        Me.UltraLabel72.Text = "bis 50 m²"
        '
        'gADI42
        '
        Me.gADI42.BackColor = System.Drawing.Color.Transparent
        Me.gADI42.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI42.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI42.Location = New System.Drawing.Point(225, 85)
        Me.gADI42.Name = "gADI42"
        Me.gADI42.Size = New System.Drawing.Size(34, 20)
        Me.gADI42.TabIndex = 248
        Me.gADI42.TabStop = False
        '
        'UltraLabel73
        '
        Appearance59.TextVAlignAsString = "Middle"
        Me.UltraLabel73.Appearance = Appearance59
        Me.UltraLabel73.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel73.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel73.Location = New System.Drawing.Point(135, 85)
        Me.UltraLabel73.Name = "UltraLabel73"
        Me.UltraLabel73.Size = New System.Drawing.Size(87, 20)
        Me.UltraLabel73.TabIndex = 247
        Me.UltraLabel73.Text = "bis 25 m²"
        '
        'gADI41
        '
        Me.gADI41.BackColor = System.Drawing.Color.Transparent
        Me.gADI41.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI41.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI41.Location = New System.Drawing.Point(115, 85)
        Me.gADI41.Name = "gADI41"
        Me.gADI41.Size = New System.Drawing.Size(34, 20)
        Me.gADI41.TabIndex = 246
        Me.gADI41.TabStop = False
        '
        'lblgART4
        '
        Appearance60.TextVAlignAsString = "Middle"
        Me.lblgART4.Appearance = Appearance60
        Me.lblgART4.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblgART4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgART4.Location = New System.Drawing.Point(465, 7)
        Me.lblgART4.Name = "lblgART4"
        Me.lblgART4.Size = New System.Drawing.Size(80, 20)
        Me.lblgART4.TabIndex = 245
        Me.lblgART4.Text = "Investor"
        '
        'gADI14
        '
        Me.gADI14.BackColor = System.Drawing.Color.Transparent
        Me.gADI14.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI14.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI14.Location = New System.Drawing.Point(445, 7)
        Me.gADI14.Name = "gADI14"
        Me.gADI14.Size = New System.Drawing.Size(34, 20)
        Me.gADI14.TabIndex = 244
        Me.gADI14.TabStop = False
        '
        'lblgART3
        '
        Appearance61.TextVAlignAsString = "Middle"
        Me.lblgART3.Appearance = Appearance61
        Me.lblgART3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblgART3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblgART3.Location = New System.Drawing.Point(355, 7)
        Me.lblgART3.Name = "lblgART3"
        Me.lblgART3.Size = New System.Drawing.Size(80, 20)
        Me.lblgART3.TabIndex = 243
        Me.lblgART3.Text = "Mietkauf"
        '
        'gADI13
        '
        Me.gADI13.BackColor = System.Drawing.Color.Transparent
        Me.gADI13.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI13.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI13.Location = New System.Drawing.Point(335, 7)
        Me.gADI13.Name = "gADI13"
        Me.gADI13.Size = New System.Drawing.Size(34, 20)
        Me.gADI13.TabIndex = 242
        Me.gADI13.TabStop = False
        '
        'UltraLabel84
        '
        Appearance62.TextVAlignAsString = "Middle"
        Me.UltraLabel84.Appearance = Appearance62
        Me.UltraLabel84.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel84.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel84.Location = New System.Drawing.Point(245, 7)
        Me.UltraLabel84.Name = "UltraLabel84"
        Me.UltraLabel84.Size = New System.Drawing.Size(45, 20)
        Me.UltraLabel84.TabIndex = 241
        Me.UltraLabel84.Text = "Miete"
        '
        'gADI12
        '
        Me.gADI12.BackColor = System.Drawing.Color.Transparent
        Me.gADI12.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI12.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI12.Location = New System.Drawing.Point(225, 7)
        Me.gADI12.Name = "gADI12"
        Me.gADI12.Size = New System.Drawing.Size(34, 20)
        Me.gADI12.TabIndex = 240
        Me.gADI12.TabStop = False
        '
        'UltraLabel85
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.UltraLabel85.Appearance = Appearance63
        Me.UltraLabel85.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel85.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel85.Location = New System.Drawing.Point(135, 7)
        Me.UltraLabel85.Name = "UltraLabel85"
        Me.UltraLabel85.Size = New System.Drawing.Size(61, 20)
        Me.UltraLabel85.TabIndex = 239
        Me.UltraLabel85.Text = "Kauf"
        '
        'gADI11
        '
        Me.gADI11.BackColor = System.Drawing.Color.Transparent
        Me.gADI11.BackColorInternal = System.Drawing.Color.Transparent
        Me.gADI11.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007CheckBox
        Me.gADI11.Location = New System.Drawing.Point(115, 7)
        Me.gADI11.Name = "gADI11"
        Me.gADI11.Size = New System.Drawing.Size(34, 20)
        Me.gADI11.TabIndex = 238
        Me.gADI11.TabStop = False
        '
        'gADIbem
        '
        Me.gADIbem.AcceptsReturn = True
        Me.gADIbem.AcceptsTab = True
        Me.gADIbem.AlwaysInEditMode = True
        Me.gADIbem.AutoSize = False
        Me.gADIbem.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.gADIbem.Location = New System.Drawing.Point(335, 202)
        Me.gADIbem.Multiline = True
        Me.gADIbem.Name = "gADIbem"
        Me.gADIbem.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.gADIbem.ShowOverflowIndicator = True
        Me.gADIbem.Size = New System.Drawing.Size(340, 200)
        Me.gADIbem.TabIndex = 238
        '
        'gADIf03
        '
        Me.gADIf03.AutoSize = False
        Me.gADIf03.CheckedListSettings.CheckBoxAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.gADIf03.CheckedListSettings.CheckBoxStyle = Infragistics.Win.CheckStyle.CheckBox
        Me.gADIf03.CheckedListSettings.EditorValueSource = Infragistics.Win.EditorWithComboValueSource.CheckedItems
        Me.gADIf03.CheckedListSettings.ItemCheckArea = Infragistics.Win.ItemCheckArea.Item
        Me.gADIf03.CheckedListSettings.ListSeparator = "|"
        Me.gADIf03.DisplayMember = "CodeText"
        Me.gADIf03.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.gADIf03.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.gADIf03.Location = New System.Drawing.Point(115, 202)
        Me.gADIf03.MaxDropDownItems = 20
        Me.gADIf03.MaxLength = 3
        Me.gADIf03.Name = "gADIf03"
        Me.gADIf03.Size = New System.Drawing.Size(190, 20)
        Me.gADIf03.TabIndex = 231
        Me.gADIf03.ValueMember = "Code"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.gADIf09)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel59)
        Me.UltraTabPageControl1.Controls.Add(Me.gADIf08)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel49)
        Me.UltraTabPageControl1.Controls.Add(Me.gADIf07)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel51)
        Me.UltraTabPageControl1.Controls.Add(Me.gADIf02)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel54)
        Me.UltraTabPageControl1.Controls.Add(Me.gADIf01)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel57)
        Me.UltraTabPageControl1.Controls.Add(Me.wADIf06)
        Me.UltraTabPageControl1.Controls.Add(Me.wADIf05)
        Me.UltraTabPageControl1.Controls.Add(Me.wADIf08)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel47)
        Me.UltraTabPageControl1.Controls.Add(Me.wADIf07)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel45)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel41)
        Me.UltraTabPageControl1.Controls.Add(Me.wADIf02)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel43)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel40)
        Me.UltraTabPageControl1.Controls.Add(Me.wADIf01)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel38)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(689, 420)
        '
        'gADIf09
        '
        Me.gADIf09.AutoSize = False
        Me.gADIf09.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.gADIf09.Location = New System.Drawing.Point(175, 333)
        Me.gADIf09.MaxLength = 25
        Me.gADIf09.Name = "gADIf09"
        Me.gADIf09.Size = New System.Drawing.Size(190, 20)
        Me.gADIf09.TabIndex = 292
        '
        'UltraLabel59
        '
        Appearance64.TextVAlignAsString = "Middle"
        Me.UltraLabel59.Appearance = Appearance64
        Me.UltraLabel59.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel59.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel59.Location = New System.Drawing.Point(61, 333)
        Me.UltraLabel59.Name = "UltraLabel59"
        Me.UltraLabel59.Size = New System.Drawing.Size(109, 20)
        Me.UltraLabel59.TabIndex = 297
        Me.UltraLabel59.Text = "Bezugstermin"
        '
        'gADIf08
        '
        Me.gADIf08.AutoSize = False
        Me.gADIf08.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.gADIf08.Location = New System.Drawing.Point(175, 307)
        Me.gADIf08.MaxLength = 25
        Me.gADIf08.Name = "gADIf08"
        Me.gADIf08.Size = New System.Drawing.Size(190, 20)
        Me.gADIf08.TabIndex = 291
        '
        'UltraLabel49
        '
        Appearance65.TextVAlignAsString = "Middle"
        Me.UltraLabel49.Appearance = Appearance65
        Me.UltraLabel49.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel49.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel49.Location = New System.Drawing.Point(61, 307)
        Me.UltraLabel49.Name = "UltraLabel49"
        Me.UltraLabel49.Size = New System.Drawing.Size(109, 20)
        Me.UltraLabel49.TabIndex = 296
        Me.UltraLabel49.Text = "Branche"
        '
        'gADIf07
        '
        Me.gADIf07.AutoSize = False
        Me.gADIf07.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.gADIf07.Location = New System.Drawing.Point(175, 281)
        Me.gADIf07.MaxLength = 25
        Me.gADIf07.Name = "gADIf07"
        Me.gADIf07.Size = New System.Drawing.Size(190, 20)
        Me.gADIf07.TabIndex = 290
        '
        'UltraLabel51
        '
        Appearance66.TextVAlignAsString = "Middle"
        Me.UltraLabel51.Appearance = Appearance66
        Me.UltraLabel51.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel51.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel51.Location = New System.Drawing.Point(61, 281)
        Me.UltraLabel51.Name = "UltraLabel51"
        Me.UltraLabel51.Size = New System.Drawing.Size(109, 20)
        Me.UltraLabel51.TabIndex = 295
        Me.UltraLabel51.Text = "dzt. Mietform"
        '
        'gADIf02
        '
        Me.gADIf02.AutoSize = False
        Me.gADIf02.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.gADIf02.Location = New System.Drawing.Point(175, 255)
        Me.gADIf02.MaxLength = 25
        Me.gADIf02.Name = "gADIf02"
        Me.gADIf02.Size = New System.Drawing.Size(190, 20)
        Me.gADIf02.TabIndex = 289
        '
        'UltraLabel54
        '
        Appearance67.TextVAlignAsString = "Middle"
        Me.UltraLabel54.Appearance = Appearance67
        Me.UltraLabel54.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel54.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel54.Location = New System.Drawing.Point(61, 255)
        Me.UltraLabel54.Name = "UltraLabel54"
        Me.UltraLabel54.Size = New System.Drawing.Size(109, 20)
        Me.UltraLabel54.TabIndex = 294
        Me.UltraLabel54.Text = "KFZ-Abstellplätze"
        '
        'gADIf01
        '
        Me.gADIf01.AutoSize = False
        Me.gADIf01.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.gADIf01.Location = New System.Drawing.Point(175, 229)
        Me.gADIf01.MaxLength = 25
        Me.gADIf01.Name = "gADIf01"
        Me.gADIf01.Size = New System.Drawing.Size(190, 20)
        Me.gADIf01.TabIndex = 288
        '
        'UltraLabel57
        '
        Appearance68.TextVAlignAsString = "Middle"
        Me.UltraLabel57.Appearance = Appearance68
        Me.UltraLabel57.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel57.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel57.Location = New System.Drawing.Point(61, 229)
        Me.UltraLabel57.Name = "UltraLabel57"
        Me.UltraLabel57.Size = New System.Drawing.Size(109, 20)
        Me.UltraLabel57.TabIndex = 293
        Me.UltraLabel57.Text = "Lage im Objekt"
        '
        'wADIf06
        '
        Me.wADIf06.AutoSize = False
        Me.wADIf06.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.wADIf06.Location = New System.Drawing.Point(175, 110)
        Me.wADIf06.MaxLength = 50
        Me.wADIf06.Name = "wADIf06"
        Me.wADIf06.Size = New System.Drawing.Size(190, 20)
        Me.wADIf06.TabIndex = 203
        '
        'wADIf05
        '
        Me.wADIf05.AutoSize = False
        Me.wADIf05.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.wADIf05.Location = New System.Drawing.Point(175, 84)
        Me.wADIf05.MaxLength = 50
        Me.wADIf05.Name = "wADIf05"
        Me.wADIf05.Size = New System.Drawing.Size(190, 20)
        Me.wADIf05.TabIndex = 202
        '
        'wADIf08
        '
        Me.wADIf08.AutoSize = False
        Me.wADIf08.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.wADIf08.Location = New System.Drawing.Point(175, 162)
        Me.wADIf08.MaxLength = 50
        Me.wADIf08.Name = "wADIf08"
        Me.wADIf08.Size = New System.Drawing.Size(190, 20)
        Me.wADIf08.TabIndex = 205
        '
        'UltraLabel47
        '
        Appearance69.TextVAlignAsString = "Middle"
        Me.UltraLabel47.Appearance = Appearance69
        Me.UltraLabel47.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel47.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel47.Location = New System.Drawing.Point(61, 162)
        Me.UltraLabel47.Name = "UltraLabel47"
        Me.UltraLabel47.Size = New System.Drawing.Size(108, 20)
        Me.UltraLabel47.TabIndex = 211
        Me.UltraLabel47.Text = "Beruf"
        '
        'wADIf07
        '
        Me.wADIf07.AutoSize = False
        Me.wADIf07.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.wADIf07.Location = New System.Drawing.Point(175, 136)
        Me.wADIf07.MaxLength = 50
        Me.wADIf07.Name = "wADIf07"
        Me.wADIf07.Size = New System.Drawing.Size(190, 20)
        Me.wADIf07.TabIndex = 204
        '
        'UltraLabel45
        '
        Appearance70.TextVAlignAsString = "Middle"
        Me.UltraLabel45.Appearance = Appearance70
        Me.UltraLabel45.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel45.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel45.Location = New System.Drawing.Point(61, 136)
        Me.UltraLabel45.Name = "UltraLabel45"
        Me.UltraLabel45.Size = New System.Drawing.Size(108, 20)
        Me.UltraLabel45.TabIndex = 210
        Me.UltraLabel45.Text = "dzt. Wohnform"
        '
        'UltraLabel41
        '
        Appearance71.TextVAlignAsString = "Middle"
        Me.UltraLabel41.Appearance = Appearance71
        Me.UltraLabel41.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel41.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel41.Location = New System.Drawing.Point(61, 110)
        Me.UltraLabel41.Name = "UltraLabel41"
        Me.UltraLabel41.Size = New System.Drawing.Size(108, 20)
        Me.UltraLabel41.TabIndex = 209
        Me.UltraLabel41.Text = "Eigenmittel"
        '
        'wADIf02
        '
        Me.wADIf02.AutoSize = False
        Me.wADIf02.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.wADIf02.Location = New System.Drawing.Point(175, 58)
        Me.wADIf02.MaxLength = 50
        Me.wADIf02.Name = "wADIf02"
        Me.wADIf02.Size = New System.Drawing.Size(190, 20)
        Me.wADIf02.TabIndex = 201
        '
        'UltraLabel43
        '
        Appearance72.TextVAlignAsString = "Middle"
        Me.UltraLabel43.Appearance = Appearance72
        Me.UltraLabel43.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel43.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel43.Location = New System.Drawing.Point(61, 58)
        Me.UltraLabel43.Name = "UltraLabel43"
        Me.UltraLabel43.Size = New System.Drawing.Size(108, 20)
        Me.UltraLabel43.TabIndex = 208
        Me.UltraLabel43.Text = "KFZ-Abstellplätze"
        '
        'UltraLabel40
        '
        Appearance73.TextVAlignAsString = "Middle"
        Me.UltraLabel40.Appearance = Appearance73
        Me.UltraLabel40.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel40.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel40.Location = New System.Drawing.Point(61, 84)
        Me.UltraLabel40.Name = "UltraLabel40"
        Me.UltraLabel40.Size = New System.Drawing.Size(108, 20)
        Me.UltraLabel40.TabIndex = 207
        Me.UltraLabel40.Text = "Budget"
        '
        'wADIf01
        '
        Me.wADIf01.AutoSize = False
        Me.wADIf01.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.wADIf01.Location = New System.Drawing.Point(175, 32)
        Me.wADIf01.MaxLength = 50
        Me.wADIf01.Name = "wADIf01"
        Me.wADIf01.Size = New System.Drawing.Size(190, 20)
        Me.wADIf01.TabIndex = 200
        '
        'UltraLabel38
        '
        Appearance74.TextVAlignAsString = "Middle"
        Me.UltraLabel38.Appearance = Appearance74
        Me.UltraLabel38.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel38.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel38.Location = New System.Drawing.Point(61, 32)
        Me.UltraLabel38.Name = "UltraLabel38"
        Me.UltraLabel38.Size = New System.Drawing.Size(108, 20)
        Me.UltraLabel38.TabIndex = 206
        Me.UltraLabel38.Text = "Lage im Objekt"
        '
        'TabSharedControls
        '
        Me.TabSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabSharedControls.Name = "TabSharedControls"
        Me.TabSharedControls.Size = New System.Drawing.Size(689, 420)
        '
        'TabControl
        '
        Appearance75.BackColor = System.Drawing.SystemColors.Window
        Appearance75.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance75.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance75.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance75
        Appearance76.BackColor = System.Drawing.SystemColors.Window
        Appearance76.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance76.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance76.BorderColor = System.Drawing.Color.Transparent
        Appearance76.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance76
        Appearance77.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance77.BackColor2 = System.Drawing.SystemColors.Window
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance77.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance77.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance77
        Me.TabControl.Controls.Add(Me.TabPageGewerbe)
        Me.TabControl.Controls.Add(Me.TabSharedControls)
        Me.TabControl.Controls.Add(Me.TabPageWohnen)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "TabControl"
        Appearance78.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance78
        Me.TabControl.SharedControlsPage = Me.TabSharedControls
        Me.TabControl.Size = New System.Drawing.Size(691, 441)
        Me.TabControl.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Appearance79.BackColor = System.Drawing.SystemColors.Window
        Appearance79.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance79.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance79.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.TabControl.TabHeaderAreaAppearance = Appearance79
        Me.TabControl.TabIndex = 112
        UltraTab1.Key = "Wohnen"
        UltraTab1.TabPage = Me.TabPageWohnen
        UltraTab1.Text = "Wohnen"
        UltraTab2.Key = "Gewerbe"
        UltraTab2.TabPage = Me.TabPageGewerbe
        UltraTab2.Text = "Gewerbe"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "tab1"
        UltraTab3.Visible = False
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'Adresse_INT1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Adresse_INT1"
        Me.Size = New System.Drawing.Size(689, 440)
        Me.TabPageWohnen.ResumeLayout(False)
        CType(Me.boxADIw, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxADIw.ResumeLayout(False)
        CType(Me.wADIf10x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADIf03, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADIf04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI54, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADI11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADIbem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageGewerbe.ResumeLayout(False)
        CType(Me.boxADIg, System.ComponentModel.ISupportInitialize).EndInit()
        Me.boxADIg.ResumeLayout(False)
        CType(Me.gADIf10x, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADIf04, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADI11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADIbem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADIf03, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.gADIf09, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADIf08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADIf07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADIf02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gADIf01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADIf06, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADIf05, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADIf08, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADIf07, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADIf02, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.wADIf01, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
