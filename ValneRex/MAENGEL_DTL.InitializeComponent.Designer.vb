Partial Class MAENGEL_DTL
    Inherits System.Windows.Forms.UserControl

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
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
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADNR")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("blank")
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SUBE")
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
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton7 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton8 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton9 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim EditorButton10 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton11 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton12 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MAENGEL_DTL))
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance84 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.TxtMNGadnrWV = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblMNGweiterl_an = New Infragistics.Win.Misc.UltraLabel
        Me.LblMNGmangelart = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGgeschoss = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.context_Code = New System.Windows.Forms.ContextMenu
        Me.cmd_CODE = New System.Windows.Forms.MenuItem
        Me.lblMNGlage = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGlage = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtMNGraum = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtMNGarbeiten = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtMNGweiterl_an = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblMNGweiterl_am = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGweiterl_am = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtMNGweiterv = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblMNGweiterv = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblMNGkurztext = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGarchiviert = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblCHKarchiviert = New Infragistics.Win.Misc.UltraLabel
        Me.chkMNGkdbrief = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel
        Me.txtADNR = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblMNGschaden2 = New Infragistics.Win.Misc.UltraLabel
        Me.Unternehmer = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.context_Unternehmer = New System.Windows.Forms.ContextMenu
        Me.Unternehmer_delete = New System.Windows.Forms.MenuItem
        Me.txtMNGversnr = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.chkMNGgutachten = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblCHKgutachten = New Infragistics.Win.Misc.UltraLabel
        Me.lblMNGschaden = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGschaden = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtMNGzustbereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblMNGfaellig = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGfaellig = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtERL = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGadnrERL = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.LblMNGerledigt = New Infragistics.Win.Misc.UltraLabel
        Me.ChkMNGerledigt = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.txtMNGzustaendig = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.lblMNGabnahme_von = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGabnahme_von = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMNGgemeldet_von = New Infragistics.Win.UltraWinEditors.UltraTextEditor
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
        Me.LblMNGfestgest_am = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGfestgest_am = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.TxtMNGfestgest_von = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblMNGgemeldet_am = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGgemeldet_am = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.LblMNGabnahmedatum = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGabnahmedatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.CHKmsgzustaendig = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.lblmsgzustaendig = New Infragistics.Win.Misc.UltraLabel
        Me.TabPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.LblMNGwvnr = New Infragistics.Win.Misc.UltraLabel
        Me.TxtMNGwvnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblMNGweitere = New Infragistics.Win.Misc.UltraLabel
        Me.txtMNGweitere = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton
        Me.txtLIEF = New Infragistics.Win.Misc.UltraLabel
        Me.RTFbeschreibung = New System.Windows.Forms.RichTextBox
        Me.txtMNGmailto = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtMNGkurztext = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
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
        Me.lblCHKweitere = New Infragistics.Win.Misc.UltraLabel
        Me.CHKweitere = New Infragistics.Win.UltraWinEditors.UltraCheckEditor
        Me.cmdWVcreate = New Infragistics.Win.Misc.UltraButton
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.txtMNGgewerk = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        CType(Me.TxtMNGadnrWV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtMNGgeschoss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGlage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGraum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGarbeiten, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGweiterl_an, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGweiterl_am, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGweiterv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGarchiviert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMNGkdbrief, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage2.SuspendLayout()
        CType(Me.TxtMNGwvnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGweitere, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGmailto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGkurztext, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.txtMNGgewerk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtMNGadnrWV
        '
        Me.TxtMNGadnrWV.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.TxtMNGadnrWV.ButtonsRight.Add(EditorButton1)
        Me.TxtMNGadnrWV.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGadnrWV.Location = New System.Drawing.Point(187, 18)
        Me.TxtMNGadnrWV.MaskInput = "nnnnnn"
        Me.TxtMNGadnrWV.Name = "TxtMNGadnrWV"
        Me.TxtMNGadnrWV.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGadnrWV.Size = New System.Drawing.Size(66, 20)
        Me.TxtMNGadnrWV.TabIndex = 164
        Me.TxtMNGadnrWV.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtMNGgewerk)
        Me.TabPage1.Controls.Add(Me.lblMNGweiterl_an)
        Me.TabPage1.Controls.Add(Me.LblMNGmangelart)
        Me.TabPage1.Controls.Add(Me.txtMNGgeschoss)
        Me.TabPage1.Controls.Add(Me.lblMNGlage)
        Me.TabPage1.Controls.Add(Me.txtMNGlage)
        Me.TabPage1.Controls.Add(Me.txtMNGraum)
        Me.TabPage1.Controls.Add(Me.txtMNGarbeiten)
        Me.TabPage1.Controls.Add(Me.txtMNGweiterl_an)
        Me.TabPage1.Controls.Add(Me.lblMNGweiterl_am)
        Me.TabPage1.Controls.Add(Me.txtMNGweiterl_am)
        Me.TabPage1.Controls.Add(Me.txtMNGweiterv)
        Me.TabPage1.Controls.Add(Me.lblMNGweiterv)
        Me.TabPage1.Controls.Add(Me.UltraTextEditor1)
        Me.TabPage1.Controls.Add(Me.lblMNGkurztext)
        Me.TabPage1.Controls.Add(Me.txtMNGarchiviert)
        Me.TabPage1.Controls.Add(Me.lblCHKarchiviert)
        Me.TabPage1.Controls.Add(Me.chkMNGkdbrief)
        Me.TabPage1.Controls.Add(Me.UltraLabel10)
        Me.TabPage1.Controls.Add(Me.txtADNR)
        Me.TabPage1.Controls.Add(Me.UltraLabel9)
        Me.TabPage1.Controls.Add(Me.txtMNGadnr)
        Me.TabPage1.Controls.Add(Me.lblMNGschaden2)
        Me.TabPage1.Controls.Add(Me.Unternehmer)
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
        Me.TabPage1.Controls.Add(Me.UltraLabel5)
        Me.TabPage1.Controls.Add(Me.lblMNGabnahme_von)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.txtMNGabnahme_von)
        Me.TabPage1.Controls.Add(Me.txtMNGgemeldet_von)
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
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 564)
        '
        'lblMNGweiterl_an
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblMNGweiterl_an.Appearance = Appearance2
        Me.lblMNGweiterl_an.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGweiterl_an.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGweiterl_an.Location = New System.Drawing.Point(288, 461)
        Me.lblMNGweiterl_an.Name = "lblMNGweiterl_an"
        Me.lblMNGweiterl_an.Size = New System.Drawing.Size(15, 20)
        Me.lblMNGweiterl_an.TabIndex = 200
        Me.lblMNGweiterl_an.Text = "/"
        '
        'LblMNGmangelart
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblMNGmangelart.Appearance = Appearance3
        Me.LblMNGmangelart.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGmangelart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGmangelart.Location = New System.Drawing.Point(9, 215)
        Me.LblMNGmangelart.Name = "LblMNGmangelart"
        Me.LblMNGmangelart.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGmangelart.TabIndex = 199
        Me.LblMNGmangelart.Text = "Mängelart / Gewerk"
        '
        'txtMNGgeschoss
        '
        Me.txtMNGgeschoss.AutoSize = False
        Me.txtMNGgeschoss.ContextMenu = Me.context_Code
        Me.txtMNGgeschoss.DisplayMember = "CodeText"
        Me.txtMNGgeschoss.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGgeschoss.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtMNGgeschoss.LimitToList = True
        Me.txtMNGgeschoss.Location = New System.Drawing.Point(387, 190)
        Me.txtMNGgeschoss.MaxDropDownItems = 20
        Me.txtMNGgeschoss.MaxLength = 3
        Me.txtMNGgeschoss.Name = "txtMNGgeschoss"
        Me.txtMNGgeschoss.Size = New System.Drawing.Size(129, 20)
        Me.txtMNGgeschoss.TabIndex = 8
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
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblMNGlage.Appearance = Appearance4
        Me.lblMNGlage.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGlage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGlage.Location = New System.Drawing.Point(9, 190)
        Me.lblMNGlage.Name = "lblMNGlage"
        Me.lblMNGlage.Size = New System.Drawing.Size(160, 20)
        Me.lblMNGlage.TabIndex = 198
        Me.lblMNGlage.Text = "Lage / Geschoss / Raum"
        '
        'txtMNGlage
        '
        Me.txtMNGlage.AutoSize = False
        Me.txtMNGlage.ContextMenu = Me.context_Code
        Me.txtMNGlage.DisplayMember = "CodeText"
        Me.txtMNGlage.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGlage.Location = New System.Drawing.Point(176, 190)
        Me.txtMNGlage.MaxDropDownItems = 20
        Me.txtMNGlage.MaxLength = 3
        Me.txtMNGlage.Name = "txtMNGlage"
        Me.txtMNGlage.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGlage.TabIndex = 7
        Me.txtMNGlage.ValueMember = "Code"
        '
        'txtMNGraum
        '
        Me.txtMNGraum.AutoSize = False
        Me.txtMNGraum.ContextMenu = Me.context_Code
        Me.txtMNGraum.DisplayMember = "CodeText"
        Me.txtMNGraum.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGraum.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtMNGraum.LimitToList = True
        Me.txtMNGraum.Location = New System.Drawing.Point(525, 190)
        Me.txtMNGraum.MaxDropDownItems = 20
        Me.txtMNGraum.MaxLength = 3
        Me.txtMNGraum.Name = "txtMNGraum"
        Me.txtMNGraum.Size = New System.Drawing.Size(151, 20)
        Me.txtMNGraum.TabIndex = 9
        Me.txtMNGraum.ValueMember = "Code"
        '
        'txtMNGarbeiten
        '
        Me.txtMNGarbeiten.AutoSize = False
        Me.txtMNGarbeiten.ContextMenu = Me.context_Code
        Me.txtMNGarbeiten.DisplayMember = "CodeText"
        Me.txtMNGarbeiten.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGarbeiten.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtMNGarbeiten.LimitToList = True
        Me.txtMNGarbeiten.Location = New System.Drawing.Point(387, 215)
        Me.txtMNGarbeiten.MaxDropDownItems = 30
        Me.txtMNGarbeiten.MaxLength = 50
        Me.txtMNGarbeiten.Name = "txtMNGarbeiten"
        Me.txtMNGarbeiten.Size = New System.Drawing.Size(289, 20)
        Me.txtMNGarbeiten.TabIndex = 11
        Me.txtMNGarbeiten.ValueMember = "Code"
        '
        'txtMNGweiterl_an
        '
        Me.txtMNGweiterl_an.AutoSize = False
        Me.txtMNGweiterl_an.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGweiterl_an.Location = New System.Drawing.Point(316, 461)
        Me.txtMNGweiterl_an.MaxLength = 50
        Me.txtMNGweiterl_an.Name = "txtMNGweiterl_an"
        Me.txtMNGweiterl_an.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGweiterl_an.TabIndex = 30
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
        Me.lblMNGweiterl_am.TabIndex = 190
        Me.lblMNGweiterl_am.Text = "weitergeleitet am / an"
        '
        'txtMNGweiterl_am
        '
        Me.txtMNGweiterl_am.AutoSize = False
        Me.txtMNGweiterl_am.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMNGweiterl_am.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGweiterl_am.Location = New System.Drawing.Point(176, 461)
        Me.txtMNGweiterl_am.MaskInput = "{date}"
        Me.txtMNGweiterl_am.Name = "txtMNGweiterl_am"
        Me.txtMNGweiterl_am.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGweiterl_am.TabIndex = 29
        Me.txtMNGweiterl_am.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtMNGweiterl_am.Value = Nothing
        '
        'txtMNGweiterv
        '
        Me.txtMNGweiterv.AlwaysInEditMode = True
        Me.txtMNGweiterv.AutoSize = False
        Me.txtMNGweiterv.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGweiterv.Location = New System.Drawing.Point(176, 336)
        Me.txtMNGweiterv.Multiline = True
        Me.txtMNGweiterv.Name = "txtMNGweiterv"
        Me.txtMNGweiterv.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMNGweiterv.ShowOverflowIndicator = True
        Me.txtMNGweiterv.Size = New System.Drawing.Size(500, 20)
        Me.txtMNGweiterv.TabIndex = 14
        '
        'lblMNGweiterv
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblMNGweiterv.Appearance = Appearance6
        Me.lblMNGweiterv.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGweiterv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGweiterv.Location = New System.Drawing.Point(9, 336)
        Me.lblMNGweiterv.Name = "lblMNGweiterv"
        Me.lblMNGweiterv.Size = New System.Drawing.Size(160, 20)
        Me.lblMNGweiterv.TabIndex = 187
        Me.lblMNGweiterv.Text = "Weiterverrechnung"
        '
        'UltraTextEditor1
        '
        Me.UltraTextEditor1.AlwaysInEditMode = True
        Me.UltraTextEditor1.AutoSize = False
        Me.UltraTextEditor1.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.UltraTextEditor1.Location = New System.Drawing.Point(176, 293)
        Me.UltraTextEditor1.Multiline = True
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.UltraTextEditor1.ShowOverflowIndicator = True
        Me.UltraTextEditor1.Size = New System.Drawing.Size(500, 38)
        Me.UltraTextEditor1.TabIndex = 13
        '
        'lblMNGkurztext
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblMNGkurztext.Appearance = Appearance7
        Me.lblMNGkurztext.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGkurztext.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGkurztext.Location = New System.Drawing.Point(9, 293)
        Me.lblMNGkurztext.Name = "lblMNGkurztext"
        Me.lblMNGkurztext.Size = New System.Drawing.Size(160, 20)
        Me.lblMNGkurztext.TabIndex = 186
        Me.lblMNGkurztext.Text = "Bemerkungen"
        '
        'txtMNGarchiviert
        '
        Me.txtMNGarchiviert.AutoSize = False
        Me.txtMNGarchiviert.ContextMenu = Me.context_Code
        Me.txtMNGarchiviert.DisplayMember = "CodeText"
        Me.txtMNGarchiviert.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGarchiviert.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtMNGarchiviert.LimitToList = True
        Me.txtMNGarchiviert.Location = New System.Drawing.Point(525, 16)
        Me.txtMNGarchiviert.MaxLength = 3
        Me.txtMNGarchiviert.Name = "txtMNGarchiviert"
        Me.txtMNGarchiviert.Size = New System.Drawing.Size(151, 20)
        Me.txtMNGarchiviert.TabIndex = 181
        Me.txtMNGarchiviert.TabStop = False
        Me.txtMNGarchiviert.ValueMember = "Code"
        '
        'lblCHKarchiviert
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblCHKarchiviert.Appearance = Appearance8
        Me.lblCHKarchiviert.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCHKarchiviert.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHKarchiviert.Location = New System.Drawing.Point(479, 16)
        Me.lblCHKarchiviert.Name = "lblCHKarchiviert"
        Me.lblCHKarchiviert.Size = New System.Drawing.Size(47, 20)
        Me.lblCHKarchiviert.TabIndex = 180
        Me.lblCHKarchiviert.Text = "Status"
        '
        'chkMNGkdbrief
        '
        Me.chkMNGkdbrief.BackColor = System.Drawing.Color.Transparent
        Me.chkMNGkdbrief.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkMNGkdbrief.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.chkMNGkdbrief.Location = New System.Drawing.Point(662, 411)
        Me.chkMNGkdbrief.Name = "chkMNGkdbrief"
        Me.chkMNGkdbrief.Size = New System.Drawing.Size(29, 20)
        Me.chkMNGkdbrief.TabIndex = 152
        Me.chkMNGkdbrief.TabStop = False
        Me.chkMNGkdbrief.Visible = False
        '
        'UltraLabel10
        '
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance9
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(565, 411)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(89, 20)
        Me.UltraLabel10.TabIndex = 174
        Me.UltraLabel10.Text = "Kundenbrief ?"
        Me.UltraLabel10.Visible = False
        '
        'txtADNR
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.txtADNR.Appearance = Appearance10
        Me.txtADNR.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtADNR.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtADNR.Location = New System.Drawing.Point(316, 108)
        Me.txtADNR.Name = "txtADNR"
        Me.txtADNR.Size = New System.Drawing.Size(360, 20)
        Me.txtADNR.TabIndex = 173
        Me.txtADNR.UseMnemonic = False
        '
        'UltraLabel9
        '
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance11
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel9.Location = New System.Drawing.Point(9, 108)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel9.TabIndex = 172
        Me.UltraLabel9.Text = "Kontakt"
        '
        'txtMNGadnr
        '
        Me.txtMNGadnr.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtMNGadnr.ButtonsRight.Add(EditorButton2)
        Me.txtMNGadnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGadnr.Location = New System.Drawing.Point(176, 108)
        Me.txtMNGadnr.MaskInput = "nnnnnn"
        Me.txtMNGadnr.Name = "txtMNGadnr"
        Me.txtMNGadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGadnr.Size = New System.Drawing.Size(94, 20)
        Me.txtMNGadnr.TabIndex = 3
        Me.txtMNGadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'lblMNGschaden2
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblMNGschaden2.Appearance = Appearance12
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
        Appearance13.BackColor = System.Drawing.SystemColors.Window
        Appearance13.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Unternehmer.DisplayLayout.Appearance = Appearance13
        UltraGridBand1.ColHeadersVisible = False
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance1.TextHAlignAsString = "Right"
        UltraGridColumn1.CellAppearance = Appearance1
        UltraGridColumn1.DefaultCellValue = "0"
        UltraGridColumn1.EditorComponent = Me.TxtMNGadnrWV
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Width = 94
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance47.BackColor = System.Drawing.Color.Transparent
        Appearance47.BackColor2 = System.Drawing.Color.Transparent
        UltraGridColumn2.CellAppearance = Appearance47
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 43
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance16.FontData.BoldAsString = "True"
        UltraGridColumn3.CellAppearance = Appearance16
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Width = 335
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3})
        Me.Unternehmer.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Unternehmer.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Unternehmer.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance17.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.Unternehmer.DisplayLayout.GroupByBox.Appearance = Appearance17
        Appearance18.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Unternehmer.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance18
        Me.Unternehmer.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Unternehmer.DisplayLayout.GroupByBox.Hidden = True
        Appearance19.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance19.BackColor2 = System.Drawing.SystemColors.Control
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance19.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Unternehmer.DisplayLayout.GroupByBox.PromptAppearance = Appearance19
        Me.Unternehmer.DisplayLayout.MaxColScrollRegions = 1
        Me.Unternehmer.DisplayLayout.MaxRowScrollRegions = 1
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.ActiveCellAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.SystemColors.Window
        Appearance21.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.ActiveRowAppearance = Appearance21
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.AddRowAppearance = Appearance22
        Me.Unternehmer.DisplayLayout.Override.AllowAddNew = CType(6, Infragistics.Win.UltraWinGrid.AllowAddNew)
        Me.Unternehmer.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Unternehmer.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Unternehmer.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Unternehmer.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Me.Unternehmer.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Appearance24.BorderColor = System.Drawing.Color.Black
        Appearance24.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Unternehmer.DisplayLayout.Override.CellAppearance = Appearance24
        Me.Unternehmer.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Unternehmer.DisplayLayout.Override.CellPadding = 0
        Appearance25.BackColor = System.Drawing.SystemColors.Control
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.Unternehmer.DisplayLayout.Override.GroupByRowAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.SystemColors.Highlight
        Appearance26.BackColor2 = System.Drawing.SystemColors.Window
        Appearance26.FontData.Name = "Verdana"
        Appearance26.TextHAlignAsString = "Left"
        Me.Unternehmer.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.Unternehmer.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Unternehmer.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Unternehmer.DisplayLayout.Override.HotTrackRowAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Appearance28.BorderColor = System.Drawing.Color.Black
        Appearance28.FontData.Name = "Verdana"
        Me.Unternehmer.DisplayLayout.Override.RowAppearance = Appearance28
        Me.Unternehmer.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance46.BackColor = System.Drawing.SystemColors.Highlight
        Me.Unternehmer.DisplayLayout.Override.SelectedCellAppearance = Appearance46
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.SelectedRowAppearance = Appearance14
        Me.Unternehmer.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Unternehmer.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Unternehmer.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance15.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Unternehmer.DisplayLayout.Override.TemplateAddRowAppearance = Appearance15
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
        'txtMNGversnr
        '
        Me.txtMNGversnr.AutoSize = False
        Me.txtMNGversnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGversnr.Location = New System.Drawing.Point(316, 361)
        Me.txtMNGversnr.MaxLength = 50
        Me.txtMNGversnr.Name = "txtMNGversnr"
        Me.txtMNGversnr.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGversnr.TabIndex = 21
        '
        'chkMNGgutachten
        '
        Me.chkMNGgutachten.BackColor = System.Drawing.Color.Transparent
        Me.chkMNGgutachten.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkMNGgutachten.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.chkMNGgutachten.Location = New System.Drawing.Point(662, 361)
        Me.chkMNGgutachten.Name = "chkMNGgutachten"
        Me.chkMNGgutachten.Size = New System.Drawing.Size(29, 20)
        Me.chkMNGgutachten.TabIndex = 150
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
        Me.lblCHKgutachten.Size = New System.Drawing.Size(89, 20)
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
        Me.TxtMNGschaden.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGschaden.Location = New System.Drawing.Point(176, 361)
        Me.TxtMNGschaden.MaskInput = "n,nnn,nnn.nn"
        Me.TxtMNGschaden.Name = "TxtMNGschaden"
        Me.TxtMNGschaden.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.TxtMNGschaden.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGschaden.Size = New System.Drawing.Size(95, 20)
        Me.TxtMNGschaden.TabIndex = 20
        Me.TxtMNGschaden.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtMNGzustbereich
        '
        Me.txtMNGzustbereich.AutoSize = False
        Me.txtMNGzustbereich.ContextMenu = Me.context_Code
        Me.txtMNGzustbereich.DisplayMember = "CodeText"
        Me.txtMNGzustbereich.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGzustbereich.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtMNGzustbereich.LimitToList = True
        Me.txtMNGzustbereich.Location = New System.Drawing.Point(176, 386)
        Me.txtMNGzustbereich.MaxLength = 3
        Me.txtMNGzustbereich.Name = "txtMNGzustbereich"
        Me.txtMNGzustbereich.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGzustbereich.TabIndex = 22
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
        Me.txtMNGfaellig.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGfaellig.Location = New System.Drawing.Point(176, 486)
        Me.txtMNGfaellig.MaskInput = "{date}"
        Me.txtMNGfaellig.Name = "txtMNGfaellig"
        Me.txtMNGfaellig.Size = New System.Drawing.Size(95, 20)
        Me.txtMNGfaellig.TabIndex = 31
        Me.txtMNGfaellig.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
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
        '
        'txtMNGadnrERL
        '
        Me.txtMNGadnrERL.AutoSize = False
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtMNGadnrERL.ButtonsRight.Add(EditorButton3)
        Me.txtMNGadnrERL.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGadnrERL.Location = New System.Drawing.Point(196, 536)
        Me.txtMNGadnrERL.MaskInput = "nnnnnn"
        Me.txtMNGadnrERL.Name = "txtMNGadnrERL"
        Me.txtMNGadnrERL.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGadnrERL.Size = New System.Drawing.Size(75, 20)
        Me.txtMNGadnrERL.TabIndex = 35
        Me.txtMNGadnrERL.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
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
        Me.LblMNGerledigt.Text = "erledigt / benachrichtigen"
        '
        'ChkMNGerledigt
        '
        Me.ChkMNGerledigt.BackColor = System.Drawing.Color.Transparent
        Me.ChkMNGerledigt.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkMNGerledigt.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.ChkMNGerledigt.Location = New System.Drawing.Point(176, 536)
        Me.ChkMNGerledigt.Name = "ChkMNGerledigt"
        Me.ChkMNGerledigt.Size = New System.Drawing.Size(29, 20)
        Me.ChkMNGerledigt.TabIndex = 34
        Me.ChkMNGerledigt.TabStop = False
        '
        'txtMNGzustaendig
        '
        Me.txtMNGzustaendig.AutoSize = False
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.txtMNGzustaendig.ButtonsRight.Add(EditorButton4)
        Me.txtMNGzustaendig.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGzustaendig.Location = New System.Drawing.Point(316, 386)
        Me.txtMNGzustaendig.MaxLength = 25
        Me.txtMNGzustaendig.Name = "txtMNGzustaendig"
        Me.txtMNGzustaendig.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGzustaendig.TabIndex = 23
        '
        'UltraLabel6
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance48
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 386)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 146
        Me.UltraLabel6.Text = "Zuständigkeit"
        '
        'UltraLabel5
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance49
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel5.TabIndex = 136
        Me.UltraLabel5.Text = "Mängel-Id"
        '
        'lblMNGabnahme_von
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.lblMNGabnahme_von.Appearance = Appearance50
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
        Appearance51.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance51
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
        Appearance52.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance52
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
        Me.txtMNGabnahme_von.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGabnahme_von.Location = New System.Drawing.Point(316, 511)
        Me.txtMNGabnahme_von.MaxLength = 50
        Me.txtMNGabnahme_von.Name = "txtMNGabnahme_von"
        Me.txtMNGabnahme_von.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGabnahme_von.TabIndex = 33
        '
        'txtMNGgemeldet_von
        '
        Me.txtMNGgemeldet_von.AutoSize = False
        Me.txtMNGgemeldet_von.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGgemeldet_von.Location = New System.Drawing.Point(316, 436)
        Me.txtMNGgemeldet_von.MaxLength = 50
        Me.txtMNGgemeldet_von.Name = "txtMNGgemeldet_von"
        Me.txtMNGgemeldet_von.Size = New System.Drawing.Size(200, 20)
        Me.txtMNGgemeldet_von.TabIndex = 28
        '
        'TxtMNGmangelart
        '
        Me.TxtMNGmangelart.AutoSize = False
        Me.TxtMNGmangelart.ContextMenu = Me.context_Code
        Me.TxtMNGmangelart.DisplayMember = "CodeText"
        Me.TxtMNGmangelart.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGmangelart.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.TxtMNGmangelart.LimitToList = True
        Me.TxtMNGmangelart.Location = New System.Drawing.Point(176, 215)
        Me.TxtMNGmangelart.MaxLength = 3
        Me.TxtMNGmangelart.Name = "TxtMNGmangelart"
        Me.TxtMNGmangelart.Size = New System.Drawing.Size(200, 20)
        Me.TxtMNGmangelart.TabIndex = 10
        Me.TxtMNGmangelart.ValueMember = "Code"
        '
        'LblMNGadnrWV
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.LblMNGadnrWV.Appearance = Appearance53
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
        Appearance54.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance54
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(316, 41)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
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
        Me.TxtMNGid.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGid.Location = New System.Drawing.Point(176, 16)
        Me.TxtMNGid.MaskInput = "nnnnnn"
        Me.TxtMNGid.Name = "TxtMNGid"
        Me.TxtMNGid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGid.Size = New System.Drawing.Size(80, 20)
        Me.TxtMNGid.TabIndex = 0
        Me.TxtMNGid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblMNGprojektnr
        '
        Appearance55.TextVAlignAsString = "Middle"
        Me.LblMNGprojektnr.Appearance = Appearance55
        Me.LblMNGprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGprojektnr.Location = New System.Drawing.Point(9, 41)
        Me.LblMNGprojektnr.Name = "LblMNGprojektnr"
        Me.LblMNGprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblMNGprojektnr.TabIndex = 1
        Me.LblMNGprojektnr.Text = "Projektnummer"
        '
        'TxtMNGprojektnr
        '
        Me.TxtMNGprojektnr.AutoSize = False
        EditorButton5.Text = ".."
        EditorButton5.Width = 14
        Me.TxtMNGprojektnr.ButtonsRight.Add(EditorButton5)
        Me.TxtMNGprojektnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGprojektnr.Location = New System.Drawing.Point(176, 41)
        Me.TxtMNGprojektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtMNGprojektnr.Name = "TxtMNGprojektnr"
        Me.TxtMNGprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.TxtMNGprojektnr.TabIndex = 1
        Me.TxtMNGprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblMNGeinheitennr
        '
        Appearance56.TextVAlignAsString = "Middle"
        Me.LblMNGeinheitennr.Appearance = Appearance56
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
        EditorButton6.Text = ".."
        EditorButton6.Width = 14
        Me.TxtMNGeinheitennr.ButtonsRight.Add(EditorButton6)
        Me.TxtMNGeinheitennr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGeinheitennr.Location = New System.Drawing.Point(176, 66)
        Me.TxtMNGeinheitennr.MaxLength = 10
        Me.TxtMNGeinheitennr.Name = "TxtMNGeinheitennr"
        Me.TxtMNGeinheitennr.Size = New System.Drawing.Size(94, 20)
        Me.TxtMNGeinheitennr.TabIndex = 2
        '
        'LblMNGbeschreibung
        '
        Appearance57.TextVAlignAsString = "Middle"
        Me.LblMNGbeschreibung.Appearance = Appearance57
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
        Me.TxtMNGbeschreibung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGbeschreibung.Location = New System.Drawing.Point(176, 240)
        Me.TxtMNGbeschreibung.Multiline = True
        Me.TxtMNGbeschreibung.Name = "TxtMNGbeschreibung"
        Me.TxtMNGbeschreibung.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtMNGbeschreibung.ShowOverflowIndicator = True
        Me.TxtMNGbeschreibung.Size = New System.Drawing.Size(500, 48)
        Me.TxtMNGbeschreibung.TabIndex = 12
        '
        'LblMNGfestgest_am
        '
        Appearance58.TextVAlignAsString = "Middle"
        Me.LblMNGfestgest_am.Appearance = Appearance58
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
        Me.TxtMNGfestgest_am.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGfestgest_am.Location = New System.Drawing.Point(176, 411)
        Me.TxtMNGfestgest_am.MaskInput = "{date}"
        Me.TxtMNGfestgest_am.Name = "TxtMNGfestgest_am"
        Me.TxtMNGfestgest_am.Size = New System.Drawing.Size(95, 20)
        Me.TxtMNGfestgest_am.TabIndex = 24
        Me.TxtMNGfestgest_am.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtMNGfestgest_am.Value = Nothing
        '
        'TxtMNGfestgest_von
        '
        Me.TxtMNGfestgest_von.AutoSize = False
        Me.TxtMNGfestgest_von.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGfestgest_von.Location = New System.Drawing.Point(316, 411)
        Me.TxtMNGfestgest_von.MaxLength = 50
        Me.TxtMNGfestgest_von.Name = "TxtMNGfestgest_von"
        Me.TxtMNGfestgest_von.Size = New System.Drawing.Size(200, 20)
        Me.TxtMNGfestgest_von.TabIndex = 25
        '
        'LblMNGgemeldet_am
        '
        Appearance59.TextVAlignAsString = "Middle"
        Me.LblMNGgemeldet_am.Appearance = Appearance59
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
        Me.TxtMNGgemeldet_am.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGgemeldet_am.Location = New System.Drawing.Point(176, 436)
        Me.TxtMNGgemeldet_am.MaskInput = "{date}"
        Me.TxtMNGgemeldet_am.Name = "TxtMNGgemeldet_am"
        Me.TxtMNGgemeldet_am.Size = New System.Drawing.Size(95, 20)
        Me.TxtMNGgemeldet_am.TabIndex = 27
        Me.TxtMNGgemeldet_am.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtMNGgemeldet_am.Value = Nothing
        '
        'LblMNGabnahmedatum
        '
        Appearance60.TextVAlignAsString = "Middle"
        Me.LblMNGabnahmedatum.Appearance = Appearance60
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
        Me.TxtMNGabnahmedatum.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGabnahmedatum.Location = New System.Drawing.Point(176, 511)
        Me.TxtMNGabnahmedatum.MaskInput = "{date}"
        Me.TxtMNGabnahmedatum.Name = "TxtMNGabnahmedatum"
        Me.TxtMNGabnahmedatum.Size = New System.Drawing.Size(95, 20)
        Me.TxtMNGabnahmedatum.TabIndex = 32
        Me.TxtMNGabnahmedatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.TxtMNGabnahmedatum.Value = Nothing
        '
        'CHKmsgzustaendig
        '
        Me.CHKmsgzustaendig.BackColor = System.Drawing.Color.Transparent
        Me.CHKmsgzustaendig.BackColorInternal = System.Drawing.Color.Transparent
        Me.CHKmsgzustaendig.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.CHKmsgzustaendig.Location = New System.Drawing.Point(662, 386)
        Me.CHKmsgzustaendig.Name = "CHKmsgzustaendig"
        Me.CHKmsgzustaendig.Size = New System.Drawing.Size(29, 20)
        Me.CHKmsgzustaendig.TabIndex = 151
        Me.CHKmsgzustaendig.TabStop = False
        Me.CHKmsgzustaendig.Visible = False
        '
        'lblmsgzustaendig
        '
        Appearance61.TextHAlignAsString = "Left"
        Appearance61.TextVAlignAsString = "Middle"
        Me.lblmsgzustaendig.Appearance = Appearance61
        Me.lblmsgzustaendig.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblmsgzustaendig.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmsgzustaendig.Location = New System.Drawing.Point(565, 386)
        Me.lblmsgzustaendig.Name = "lblmsgzustaendig"
        Me.lblmsgzustaendig.Size = New System.Drawing.Size(89, 20)
        Me.lblmsgzustaendig.TabIndex = 147
        Me.lblmsgzustaendig.Text = "Email ?"
        Me.lblmsgzustaendig.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.LblMNGwvnr)
        Me.TabPage2.Controls.Add(Me.TxtMNGwvnr)
        Me.TabPage2.Controls.Add(Me.lblMNGweitere)
        Me.TabPage2.Controls.Add(Me.txtMNGweitere)
        Me.TabPage2.Controls.Add(Me.cmdADshow)
        Me.TabPage2.Controls.Add(Me.TxtMNGadnrWV)
        Me.TabPage2.Controls.Add(Me.txtLIEF)
        Me.TabPage2.Controls.Add(Me.RTFbeschreibung)
        Me.TabPage2.Controls.Add(Me.txtMNGmailto)
        Me.TabPage2.Controls.Add(Me.txtMNGkurztext)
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
        'LblMNGwvnr
        '
        Appearance62.TextVAlignAsString = "Middle"
        Me.LblMNGwvnr.Appearance = Appearance62
        Me.LblMNGwvnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblMNGwvnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblMNGwvnr.Location = New System.Drawing.Point(53, 182)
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
        Me.TxtMNGwvnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGwvnr.Location = New System.Drawing.Point(220, 182)
        Me.TxtMNGwvnr.MaskInput = "nnnnnn"
        Me.TxtMNGwvnr.Name = "TxtMNGwvnr"
        Me.TxtMNGwvnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGwvnr.Size = New System.Drawing.Size(66, 20)
        Me.TxtMNGwvnr.TabIndex = 170
        Me.TxtMNGwvnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.TxtMNGwvnr.Visible = False
        '
        'lblMNGweitere
        '
        Appearance63.TextVAlignAsString = "Middle"
        Me.lblMNGweitere.Appearance = Appearance63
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
        Me.txtMNGweitere.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGweitere.Location = New System.Drawing.Point(187, 46)
        Me.txtMNGweitere.MaxLength = 200
        Me.txtMNGweitere.Multiline = True
        Me.txtMNGweitere.Name = "txtMNGweitere"
        Me.txtMNGweitere.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMNGweitere.ShowOverflowIndicator = True
        Me.txtMNGweitere.Size = New System.Drawing.Size(500, 20)
        Me.txtMNGweitere.TabIndex = 165
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(116, 118)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(64, 20)
        Me.cmdADshow.TabIndex = 167
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtLIEF
        '
        Appearance64.TextVAlignAsString = "Middle"
        Me.txtLIEF.Appearance = Appearance64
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
        Me.txtMNGmailto.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGmailto.Location = New System.Drawing.Point(61, 245)
        Me.txtMNGmailto.MaxLength = 100
        Me.txtMNGmailto.Name = "txtMNGmailto"
        Me.txtMNGmailto.Size = New System.Drawing.Size(500, 20)
        Me.txtMNGmailto.TabIndex = 33
        '
        'txtMNGkurztext
        '
        Me.txtMNGkurztext.AutoSize = False
        Me.txtMNGkurztext.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGkurztext.Location = New System.Drawing.Point(186, 312)
        Me.txtMNGkurztext.MaxLength = 100
        Me.txtMNGkurztext.Name = "txtMNGkurztext"
        Me.txtMNGkurztext.Size = New System.Drawing.Size(500, 20)
        Me.txtMNGkurztext.TabIndex = 31
        '
        'UltraLabel1
        '
        Appearance65.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance65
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
        Me.txtMNGgfnrpos.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGgfnrpos.Location = New System.Drawing.Point(405, 198)
        Me.txtMNGgfnrpos.MaskInput = "nnnnnn"
        Me.txtMNGgfnrpos.Name = "txtMNGgfnrpos"
        Me.txtMNGgfnrpos.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGgfnrpos.Size = New System.Drawing.Size(66, 20)
        Me.txtMNGgfnrpos.TabIndex = 16
        Me.txtMNGgfnrpos.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'txtMNGgfnummer
        '
        Me.txtMNGgfnummer.AutoSize = False
        EditorButton10.Text = ".."
        EditorButton10.Width = 14
        Me.txtMNGgfnummer.ButtonsRight.Add(EditorButton10)
        Me.txtMNGgfnummer.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGgfnummer.Location = New System.Drawing.Point(323, 197)
        Me.txtMNGgfnummer.MaskInput = "nnnnnn"
        Me.txtMNGgfnummer.Name = "txtMNGgfnummer"
        Me.txtMNGgfnummer.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMNGgfnummer.Size = New System.Drawing.Size(66, 20)
        Me.txtMNGgfnummer.TabIndex = 15
        Me.txtMNGgfnummer.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblMNGloek
        '
        Appearance66.TextVAlignAsString = "Middle"
        Me.LblMNGloek.Appearance = Appearance66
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
        Me.TxtMNGloek.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGloek.Location = New System.Drawing.Point(199, 147)
        Me.TxtMNGloek.MaxLength = 1
        Me.TxtMNGloek.Name = "TxtMNGloek"
        Me.TxtMNGloek.Size = New System.Drawing.Size(18, 20)
        Me.TxtMNGloek.TabIndex = 8
        '
        'LblMNGadnrEH
        '
        Appearance67.TextVAlignAsString = "Middle"
        Me.LblMNGadnrEH.Appearance = Appearance67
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
        Me.TxtMNGadnrEH.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGadnrEH.Location = New System.Drawing.Point(199, 87)
        Me.TxtMNGadnrEH.MaskInput = "nnnnnn"
        Me.TxtMNGadnrEH.Name = "TxtMNGadnrEH"
        Me.TxtMNGadnrEH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGadnrEH.Size = New System.Drawing.Size(66, 20)
        Me.TxtMNGadnrEH.TabIndex = 7
        Me.TxtMNGadnrEH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblMNGadnr2EH
        '
        Appearance68.TextVAlignAsString = "Middle"
        Me.LblMNGadnr2EH.Appearance = Appearance68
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
        Me.TxtMNGadnr2EH.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtMNGadnr2EH.Location = New System.Drawing.Point(199, 115)
        Me.TxtMNGadnr2EH.MaskInput = "nnnnnn"
        Me.TxtMNGadnr2EH.Name = "TxtMNGadnr2EH"
        Me.TxtMNGadnr2EH.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGadnr2EH.Size = New System.Drawing.Size(66, 20)
        Me.TxtMNGadnr2EH.TabIndex = 5
        Me.TxtMNGadnr2EH.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        '
        'LblMNGaeda
        '
        Me.LblMNGaeda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance69.ForeColor = System.Drawing.Color.Gray
        Appearance69.TextVAlignAsString = "Middle"
        Me.LblMNGaeda.Appearance = Appearance69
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
        Me.lblMNGaeuser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance70.ForeColor = System.Drawing.Color.Gray
        Appearance70.TextVAlignAsString = "Middle"
        Me.lblMNGaeuser.Appearance = Appearance70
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
        Me.LblMNGerda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance71.ForeColor = System.Drawing.Color.Gray
        Appearance71.TextVAlignAsString = "Middle"
        Me.LblMNGerda.Appearance = Appearance71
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
        Me.LblMNGeruser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance72.ForeColor = System.Drawing.Color.Gray
        Appearance72.TextVAlignAsString = "Middle"
        Me.LblMNGeruser.Appearance = Appearance72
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
        Me.TxtMNGaeda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance73.ForeColor = System.Drawing.Color.Gray
        Appearance73.TextVAlignAsString = "Middle"
        Me.TxtMNGaeda.Appearance = Appearance73
        Me.TxtMNGaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMNGaeda.Location = New System.Drawing.Point(267, 676)
        Me.TxtMNGaeda.Name = "TxtMNGaeda"
        Me.TxtMNGaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtMNGaeda.TabIndex = 133
        Me.TxtMNGaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtMNGaeuser
        '
        Me.TxtMNGaeuser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance34.ForeColor = System.Drawing.Color.Gray
        Appearance34.TextVAlignAsString = "Middle"
        Me.TxtMNGaeuser.Appearance = Appearance34
        Me.TxtMNGaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMNGaeuser.Location = New System.Drawing.Point(101, 676)
        Me.TxtMNGaeuser.Name = "TxtMNGaeuser"
        Me.TxtMNGaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtMNGaeuser.TabIndex = 132
        Me.TxtMNGaeuser.Text = "Benutzer"
        '
        'TxtMNGerda
        '
        Me.TxtMNGerda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance74.ForeColor = System.Drawing.Color.Gray
        Appearance74.TextVAlignAsString = "Middle"
        Me.TxtMNGerda.Appearance = Appearance74
        Me.TxtMNGerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtMNGerda.Location = New System.Drawing.Point(267, 662)
        Me.TxtMNGerda.Name = "TxtMNGerda"
        Me.TxtMNGerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtMNGerda.TabIndex = 129
        Me.TxtMNGerda.Text = "01.01.0001 00:00:00"
        '
        'TxtMNGeruser
        '
        Me.TxtMNGeruser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance75.ForeColor = System.Drawing.Color.Gray
        Appearance75.TextVAlignAsString = "Middle"
        Me.TxtMNGeruser.Appearance = Appearance75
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
        Appearance76.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance76.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance76.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance76
        Me.grpHeader.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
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
        Appearance77.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance77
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
        Appearance78.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance78.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance78.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance78
        Me.grpBottom.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpBottom.Controls.Add(Me.lblCHKweitere)
        Me.grpBottom.Controls.Add(Me.CHKweitere)
        Me.grpBottom.Controls.Add(Me.cmdWVcreate)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 696)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'lblCHKweitere
        '
        Appearance79.TextHAlignAsString = "Right"
        Appearance79.TextVAlignAsString = "Middle"
        Me.lblCHKweitere.Appearance = Appearance79
        Me.lblCHKweitere.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCHKweitere.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCHKweitere.Location = New System.Drawing.Point(260, 10)
        Me.lblCHKweitere.Name = "lblCHKweitere"
        Me.lblCHKweitere.Size = New System.Drawing.Size(166, 20)
        Me.lblCHKweitere.TabIndex = 157
        Me.lblCHKweitere.Text = "Weiteren Mangel erfassen"
        '
        'CHKweitere
        '
        Me.CHKweitere.BackColor = System.Drawing.Color.Transparent
        Me.CHKweitere.BackColorInternal = System.Drawing.Color.Transparent
        Me.CHKweitere.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.CHKweitere.Location = New System.Drawing.Point(441, 10)
        Me.CHKweitere.Name = "CHKweitere"
        Me.CHKweitere.Size = New System.Drawing.Size(29, 20)
        Me.CHKweitere.TabIndex = 149
        Me.CHKweitere.TabStop = False
        Me.CHKweitere.Visible = False
        '
        'cmdWVcreate
        '
        Me.cmdWVcreate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance80.Image = CType(resources.GetObject("Appearance69.Image"), Object)
        Me.cmdWVcreate.Appearance = Appearance80
        Me.cmdWVcreate.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdWVcreate.Location = New System.Drawing.Point(23, 8)
        Me.cmdWVcreate.Name = "cmdWVcreate"
        Me.cmdWVcreate.Size = New System.Drawing.Size(120, 24)
        Me.cmdWVcreate.TabIndex = 103
        Me.cmdWVcreate.Text = "Wiedervorlage"
        Me.cmdWVcreate.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance81.Image = CType(resources.GetObject("Appearance70.Image"), Object)
        Me.cmdExit.Appearance = Appearance81
        Me.cmdExit.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance82.Image = CType(resources.GetObject("Appearance71.Image"), Object)
        Me.cmdOK.Appearance = Appearance82
        Me.cmdOK.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance83.BackColor = System.Drawing.SystemColors.Window
        Appearance83.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance83.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance83.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance83
        Me.TabControl.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance84.BackColor = System.Drawing.SystemColors.Window
        Appearance84.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance84.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance84.BorderColor = System.Drawing.Color.Transparent
        Appearance84.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance84
        Appearance85.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance85.BackColor2 = System.Drawing.SystemColors.Window
        Appearance85.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance85.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance85.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance85
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance86.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance86
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 585)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.FixedWidth = 100
        UltraTab1.Key = "1"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Mangel"
        UltraTab2.FixedWidth = 110
        UltraTab2.Key = "unsichtbar"
        UltraTab2.TabPage = Me.TabPage2
        UltraTab2.Text = "unsichtbar"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = CType(1, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 564)
        '
        'txtMNGgewerk
        '
        Me.txtMNGgewerk.AutoSize = False
        Me.txtMNGgewerk.ContextMenu = Me.context_Code
        Me.txtMNGgewerk.DisplayMember = "Bezeichnung"
        Me.txtMNGgewerk.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMNGgewerk.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtMNGgewerk.LimitToList = True
        Me.txtMNGgewerk.Location = New System.Drawing.Point(387, 215)
        Me.txtMNGgewerk.MaxDropDownItems = 30
        Me.txtMNGgewerk.MaxLength = 50
        Me.txtMNGgewerk.Name = "txtMNGgewerk"
        Me.txtMNGgewerk.Size = New System.Drawing.Size(289, 20)
        Me.txtMNGgewerk.TabIndex = 11
        Me.txtMNGgewerk.ValueMember = "Gewerk"
        '
        'MAENGEL_DTL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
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
        Me.Size = New System.Drawing.Size(735, 734)
        CType(Me.TxtMNGadnrWV, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtMNGgeschoss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGlage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGraum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGarbeiten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGweiterl_an, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGweiterl_am, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGweiterv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGarchiviert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMNGkdbrief, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.TabPage2.ResumeLayout(False)
        CType(Me.TxtMNGwvnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGweitere, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGmailto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGkurztext, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.txtMNGgewerk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
