Partial Class AR_NEW
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1134 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ausw")
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Code")
        Dim UltraGridColumn80 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zahlungstermin")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Code2")
        Dim Appearance1105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1325 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1133 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1140 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1141 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1142 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1143 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1144 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1145 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ausw")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vertrag")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baulos")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheiten")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Käufer")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Typ")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unterschrift")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Grundbuch")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("letzter Abruf")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Offen Netto")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Offen MwSt")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Offen Brutto")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hinweise RE-Druck")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkungen")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance210 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance362 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ValueListItem1 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim ValueListItem3 As Infragistics.Win.ValueListItem = New Infragistics.Win.ValueListItem
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AR_NEW))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance85 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblKVKbezeichnung = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKfaellig = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtKVKbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel
        Me.txtXXXbankverbindung = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.txtXXXfaelligkeit = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblARKbrutto = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKbrutto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.txtARKbelegnummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblXXXabruftyp = New Infragistics.Win.Misc.UltraLabel
        Me.txtXXXabruftyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblXXXabrufart = New Infragistics.Win.Misc.UltraLabel
        Me.txtXXXabrufart = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblARKprojektnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblARKdatum = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtSELbaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblARKvertragsnr = New Infragistics.Win.Misc.UltraLabel
        Me.lblSELbaulos = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cmdKEINER = New Infragistics.Win.Misc.UltraButton
        Me.cmdALLE = New Infragistics.Win.Misc.UltraButton
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtXXXbeilagen = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblXXXbeilagen = New Infragistics.Win.Misc.UltraLabel
        Me.xxxProforma = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.xxxLeistungszeitraum = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblFUERbenutzer = New Infragistics.Win.Misc.UltraLabel
        Me.xxxFUERbenutzer = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtCopies = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblCopies = New Infragistics.Win.Misc.UltraLabel
        Me.txtDrucker = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblDrucker = New Infragistics.Win.Misc.UltraLabel
        Me.lblARKaeda = New Infragistics.Win.Misc.UltraLabel
        Me.lblARKaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.lblARKerda = New Infragistics.Win.Misc.UltraLabel
        Me.lblARKeruser = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKaeda = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKaeuser = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKerda = New Infragistics.Win.Misc.UltraLabel
        Me.txtARKeruser = New Infragistics.Win.Misc.UltraLabel
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.Progress = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.KontextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SpaltenauswahlAnzeigenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.TabPage1.SuspendLayout()
        CType(Me.txtARKfaellig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXbankverbindung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXfaelligkeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKbrutto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKbelegnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXabruftyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtXXXabrufart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtARKdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSELbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtXXXbeilagen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxProforma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxLeistungszeitraum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxFUERbenutzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCopies, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDrucker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.KontextMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblKVKbezeichnung)
        Me.TabPage1.Controls.Add(Me.txtARKfaellig)
        Me.TabPage1.Controls.Add(Me.txtKVKbezeichnung)
        Me.TabPage1.Controls.Add(Me.UltraLabel4)
        Me.TabPage1.Controls.Add(Me.txtXXXbankverbindung)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.txtXXXfaelligkeit)
        Me.TabPage1.Controls.Add(Me.lblARKbrutto)
        Me.TabPage1.Controls.Add(Me.txtARKbrutto)
        Me.TabPage1.Controls.Add(Me.txtARKbelegnummer)
        Me.TabPage1.Controls.Add(Me.lblXXXabruftyp)
        Me.TabPage1.Controls.Add(Me.txtXXXabruftyp)
        Me.TabPage1.Controls.Add(Me.UltraGrid1)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.lblXXXabrufart)
        Me.TabPage1.Controls.Add(Me.txtXXXabrufart)
        Me.TabPage1.Controls.Add(Me.txtSUBE1)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtARKvertragsnr)
        Me.TabPage1.Controls.Add(Me.lblARKprojektnr)
        Me.TabPage1.Controls.Add(Me.txtARKprojektnr)
        Me.TabPage1.Controls.Add(Me.lblARKdatum)
        Me.TabPage1.Controls.Add(Me.txtARKdatum)
        Me.TabPage1.Controls.Add(Me.txtSELbaulos)
        Me.TabPage1.Controls.Add(Me.lblARKvertragsnr)
        Me.TabPage1.Controls.Add(Me.lblSELbaulos)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 464)
        '
        'lblKVKbezeichnung
        '
        Me.lblKVKbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKbezeichnung.Location = New System.Drawing.Point(9, 346)
        Me.lblKVKbezeichnung.Name = "lblKVKbezeichnung"
        Me.lblKVKbezeichnung.Size = New System.Drawing.Size(160, 40)
        Me.lblKVKbezeichnung.TabIndex = 140
        Me.lblKVKbezeichnung.Text = "Hinweis RE-Druck"
        '
        'txtARKfaellig
        '
        Me.txtARKfaellig.AutoSize = False
        Me.txtARKfaellig.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtARKfaellig.FormatString = ""
        Me.txtARKfaellig.Location = New System.Drawing.Point(375, 409)
        Me.txtARKfaellig.MaskInput = "{date}"
        Me.txtARKfaellig.Name = "txtARKfaellig"
        Me.txtARKfaellig.Size = New System.Drawing.Size(95, 20)
        Me.txtARKfaellig.TabIndex = 42
        Me.txtARKfaellig.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtARKfaellig.TabStop = False
        Me.txtARKfaellig.Value = Nothing
        '
        'txtKVKbezeichnung
        '
        Appearance30.FontData.BoldAsString = "True"
        Appearance30.ForeColor = System.Drawing.Color.Red
        Me.txtKVKbezeichnung.Appearance = Appearance30
        Me.txtKVKbezeichnung.AutoSize = False
        Me.txtKVKbezeichnung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtKVKbezeichnung.Location = New System.Drawing.Point(176, 346)
        Me.txtKVKbezeichnung.Multiline = True
        Me.txtKVKbezeichnung.Name = "txtKVKbezeichnung"
        Me.txtKVKbezeichnung.ReadOnly = True
        Me.txtKVKbezeichnung.ShowOverflowIndicator = True
        Me.txtKVKbezeichnung.Size = New System.Drawing.Size(500, 57)
        Me.txtKVKbezeichnung.TabIndex = 41
        Me.txtKVKbezeichnung.TabStop = False
        Me.txtKVKbezeichnung.Text = "aaa"
        '
        'UltraLabel4
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance5
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 435)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel4.TabIndex = 40
        Me.UltraLabel4.Text = "Bankverbindung"
        '
        'txtXXXbankverbindung
        '
        Appearance6.BackColor = System.Drawing.Color.White
        Me.txtXXXbankverbindung.Appearance = Appearance6
        Me.txtXXXbankverbindung.AutoSize = False
        Me.txtXXXbankverbindung.BackColor = System.Drawing.Color.White
        Me.txtXXXbankverbindung.DisplayMember = "CodeText"
        Me.txtXXXbankverbindung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtXXXbankverbindung.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtXXXbankverbindung.LimitToList = True
        Me.txtXXXbankverbindung.Location = New System.Drawing.Point(176, 435)
        Me.txtXXXbankverbindung.MaxLength = 3
        Me.txtXXXbankverbindung.Name = "txtXXXbankverbindung"
        Me.txtXXXbankverbindung.Size = New System.Drawing.Size(150, 20)
        Me.txtXXXbankverbindung.TabIndex = 39
        Me.txtXXXbankverbindung.ValueMember = "Code"
        '
        'UltraLabel3
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance7
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 409)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 38
        Me.UltraLabel3.Text = "Fälligkeit"
        '
        'txtXXXfaelligkeit
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Me.txtXXXfaelligkeit.Appearance = Appearance8
        Me.txtXXXfaelligkeit.AutoSize = False
        Me.txtXXXfaelligkeit.BackColor = System.Drawing.Color.White
        Me.txtXXXfaelligkeit.ButtonStyle = CType(2, Infragistics.Win.UIElementButtonStyle)
        Me.txtXXXfaelligkeit.DisplayMember = "CodeText"
        Me.txtXXXfaelligkeit.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtXXXfaelligkeit.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtXXXfaelligkeit.LimitToList = True
        Me.txtXXXfaelligkeit.Location = New System.Drawing.Point(176, 409)
        Me.txtXXXfaelligkeit.MaxLength = 3
        Me.txtXXXfaelligkeit.Name = "txtXXXfaelligkeit"
        Me.txtXXXfaelligkeit.Size = New System.Drawing.Size(150, 20)
        Me.txtXXXfaelligkeit.TabIndex = 8
        Me.txtXXXfaelligkeit.ValueMember = "Code"
        '
        'lblARKbrutto
        '
        Appearance75.TextVAlignAsString = "Middle"
        Me.lblARKbrutto.Appearance = Appearance75
        Me.lblARKbrutto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKbrutto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKbrutto.Location = New System.Drawing.Point(9, 128)
        Me.lblARKbrutto.Name = "lblARKbrutto"
        Me.lblARKbrutto.Size = New System.Drawing.Size(160, 20)
        Me.lblARKbrutto.TabIndex = 36
        Me.lblARKbrutto.Text = "Anzahlung"
        Me.lblARKbrutto.Visible = False
        '
        'txtARKbrutto
        '
        Me.txtARKbrutto.AutoSize = False
        Me.txtARKbrutto.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtARKbrutto.Location = New System.Drawing.Point(176, 128)
        Me.txtARKbrutto.MaskInput = "nnnnn,nnn.nn"
        Me.txtARKbrutto.Name = "txtARKbrutto"
        Me.txtARKbrutto.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.txtARKbrutto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKbrutto.Size = New System.Drawing.Size(95, 20)
        Me.txtARKbrutto.TabIndex = 5
        Me.txtARKbrutto.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtARKbrutto.Visible = False
        '
        'txtARKbelegnummer
        '
        Me.txtARKbelegnummer.AutoSize = False
        Me.txtARKbelegnummer.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtARKbelegnummer.Location = New System.Drawing.Point(375, 100)
        Me.txtARKbelegnummer.MaxLength = 20
        Me.txtARKbelegnummer.Name = "txtARKbelegnummer"
        Me.txtARKbelegnummer.Size = New System.Drawing.Size(120, 20)
        Me.txtARKbelegnummer.TabIndex = 5
        '
        'lblXXXabruftyp
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblXXXabruftyp.Appearance = Appearance38
        Me.lblXXXabruftyp.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblXXXabruftyp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXXXabruftyp.Location = New System.Drawing.Point(9, 100)
        Me.lblXXXabruftyp.Name = "lblXXXabruftyp"
        Me.lblXXXabruftyp.Size = New System.Drawing.Size(160, 20)
        Me.lblXXXabruftyp.TabIndex = 33
        Me.lblXXXabruftyp.Text = "Belegart / Belegnummer"
        '
        'txtXXXabruftyp
        '
        Appearance64.BackColor = System.Drawing.Color.White
        Me.txtXXXabruftyp.Appearance = Appearance64
        Me.txtXXXabruftyp.AutoSize = False
        Me.txtXXXabruftyp.BackColor = System.Drawing.Color.White
        Me.txtXXXabruftyp.DisplayMember = "CodeText"
        Me.txtXXXabruftyp.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtXXXabruftyp.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtXXXabruftyp.LimitToList = True
        Me.txtXXXabruftyp.Location = New System.Drawing.Point(176, 100)
        Me.txtXXXabruftyp.MaxLength = 3
        Me.txtXXXabruftyp.Name = "txtXXXabruftyp"
        Me.txtXXXabruftyp.Size = New System.Drawing.Size(190, 20)
        Me.txtXXXabruftyp.TabIndex = 4
        Me.txtXXXabruftyp.ValueMember = "Code"
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1134.BackColor = System.Drawing.SystemColors.Window
        Appearance1134.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1134
        UltraGridColumn2.Header.VisiblePosition = 0
        UltraGridColumn2.Width = 49
        UltraGridColumn34.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn34.Header.VisiblePosition = 1
        UltraGridColumn34.Hidden = True
        UltraGridColumn80.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn80.Header.VisiblePosition = 2
        UltraGridColumn80.Width = 433
        UltraGridColumn1.ExcludeFromColumnChooser = CType(1, Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser)
        UltraGridColumn1.Header.VisiblePosition = 3
        UltraGridColumn1.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn2, UltraGridColumn34, UltraGridColumn80, UltraGridColumn1})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1105.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance1105.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1105.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance1105.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance1105
        Appearance1325.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance1325
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.GroupByBox.Hidden = True
        Appearance1111.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance1111.BackColor2 = System.Drawing.SystemColors.Control
        Appearance1111.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1111.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance1111
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance1112.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance1112
        Appearance1133.BackColor = System.Drawing.SystemColors.Highlight
        Appearance1133.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance1133
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = CType(2, Infragistics.Win.UltraWinGrid.AllowAddNew)
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance1117.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance1117
        Appearance1121.BorderColor = System.Drawing.Color.Silver
        Appearance1121.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance1121
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = CType(4, Infragistics.Win.UltraWinGrid.CellClickAction)
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance1122.BackColor = System.Drawing.SystemColors.Control
        Appearance1122.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1122.BackGradientAlignment = CType(1, Infragistics.Win.GradientAlignment)
        Appearance1122.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1122.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance1122
        Appearance1123.BackColor = System.Drawing.SystemColors.Highlight
        Appearance1123.BackColor2 = System.Drawing.SystemColors.Window
        Appearance1123.FontData.Name = "Verdana"
        Appearance1123.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance1123
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = CType(3, Infragistics.Win.UltraWinGrid.HeaderClickAction)
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = CType(2, Infragistics.Win.HeaderStyle)
        Appearance1124.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = Appearance1124
        Appearance1125.BackColor = System.Drawing.SystemColors.Window
        Appearance1125.BorderColor = System.Drawing.Color.Silver
        Appearance1125.FontData.Name = "Verdana"
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance1125
        Me.UltraGrid1.DisplayLayout.Override.RowSelectorHeaderStyle = CType(3, Infragistics.Win.UltraWinGrid.RowSelectorHeaderStyle)
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1126.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.SelectedCellAppearance = Appearance1126
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = CType(1, Infragistics.Win.UltraWinGrid.SelectType)
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = CType(1, Infragistics.Win.UltraWinGrid.SelectType)
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = CType(3, Infragistics.Win.UltraWinGrid.SelectType)
        Appearance1127.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance1127
        Me.UltraGrid1.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.UltraGrid1.DisplayLayout.ScrollStyle = CType(1, Infragistics.Win.UltraWinGrid.ScrollStyle)
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(176, 156)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(500, 184)
        Me.UltraGrid1.TabIndex = 7
        Me.UltraGrid1.TabStop = False
        '
        'UltraLabel1
        '
        Appearance1128.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1128
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 156)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 31
        Me.UltraLabel1.Text = "Zahlungstermine"
        '
        'lblXXXabrufart
        '
        Appearance1140.TextVAlignAsString = "Middle"
        Me.lblXXXabrufart.Appearance = Appearance1140
        Me.lblXXXabrufart.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblXXXabrufart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXXXabrufart.Location = New System.Drawing.Point(9, 128)
        Me.lblXXXabrufart.Name = "lblXXXabrufart"
        Me.lblXXXabrufart.Size = New System.Drawing.Size(160, 20)
        Me.lblXXXabrufart.TabIndex = 26
        Me.lblXXXabrufart.Text = "Abrechnungsart"
        '
        'txtXXXabrufart
        '
        Appearance1141.BackColor = System.Drawing.Color.White
        Me.txtXXXabrufart.Appearance = Appearance1141
        Me.txtXXXabrufart.AutoSize = False
        Me.txtXXXabrufart.BackColor = System.Drawing.Color.White
        Me.txtXXXabrufart.DisplayMember = "CodeText"
        Me.txtXXXabrufart.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtXXXabrufart.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtXXXabrufart.LimitToList = True
        Me.txtXXXabrufart.Location = New System.Drawing.Point(176, 128)
        Me.txtXXXabrufart.MaxLength = 3
        Me.txtXXXabrufart.Name = "txtXXXabrufart"
        Me.txtXXXabrufart.Size = New System.Drawing.Size(190, 20)
        Me.txtXXXabrufart.TabIndex = 6
        Me.txtXXXabrufart.ValueMember = "Code"
        '
        'txtSUBE1
        '
        Me.txtSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE1.Location = New System.Drawing.Point(343, 44)
        Me.txtSUBE1.Name = "txtSUBE1"
        Me.txtSUBE1.Size = New System.Drawing.Size(360, 40)
        Me.txtSUBE1.TabIndex = 25
        '
        'txtPJNAME
        '
        Appearance1142.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance1142
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(343, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 24
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtARKvertragsnr
        '
        Me.txtARKvertragsnr.AutoSize = False
        Me.txtARKvertragsnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtARKvertragsnr.Location = New System.Drawing.Point(176, 44)
        Me.txtARKvertragsnr.MaskInput = "nnnnnn"
        Me.txtARKvertragsnr.Name = "txtARKvertragsnr"
        Me.txtARKvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtARKvertragsnr.TabIndex = 2
        Me.txtARKvertragsnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'lblARKprojektnr
        '
        Appearance1143.TextVAlignAsString = "Middle"
        Me.lblARKprojektnr.Appearance = Appearance1143
        Me.lblARKprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.lblARKprojektnr.Name = "lblARKprojektnr"
        Me.lblARKprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblARKprojektnr.TabIndex = 1
        Me.lblARKprojektnr.Text = "Projekt"
        '
        'txtARKprojektnr
        '
        Me.txtARKprojektnr.AutoSize = False
        Me.txtARKprojektnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtARKprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.txtARKprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtARKprojektnr.Name = "txtARKprojektnr"
        Me.txtARKprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtARKprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.txtARKprojektnr.TabIndex = 1
        Me.txtARKprojektnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'lblARKdatum
        '
        Appearance1144.TextVAlignAsString = "Middle"
        Me.lblARKdatum.Appearance = Appearance1144
        Me.lblARKdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKdatum.Location = New System.Drawing.Point(9, 72)
        Me.lblARKdatum.Name = "lblARKdatum"
        Me.lblARKdatum.Size = New System.Drawing.Size(160, 20)
        Me.lblARKdatum.TabIndex = 1
        Me.lblARKdatum.Text = "Rechnungsdatum"
        '
        'txtARKdatum
        '
        Me.txtARKdatum.AutoSize = False
        Me.txtARKdatum.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtARKdatum.FormatString = ""
        Me.txtARKdatum.Location = New System.Drawing.Point(176, 72)
        Me.txtARKdatum.MaskInput = "{date}"
        Me.txtARKdatum.Name = "txtARKdatum"
        Me.txtARKdatum.Size = New System.Drawing.Size(95, 20)
        Me.txtARKdatum.TabIndex = 3
        Me.txtARKdatum.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtARKdatum.Value = Nothing
        '
        'txtSELbaulos
        '
        Me.txtSELbaulos.AutoSize = False
        Me.txtSELbaulos.DisplayMember = "Bezeichnung"
        Me.txtSELbaulos.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtSELbaulos.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtSELbaulos.Location = New System.Drawing.Point(176, 44)
        Me.txtSELbaulos.MaxLength = 3
        Me.txtSELbaulos.Name = "txtSELbaulos"
        Me.txtSELbaulos.Size = New System.Drawing.Size(190, 20)
        Me.txtSELbaulos.TabIndex = 44
        Me.txtSELbaulos.ValueMember = "Baulos"
        Me.txtSELbaulos.Visible = False
        '
        'lblARKvertragsnr
        '
        Appearance1145.TextVAlignAsString = "Middle"
        Me.lblARKvertragsnr.Appearance = Appearance1145
        Me.lblARKvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKvertragsnr.Location = New System.Drawing.Point(9, 44)
        Me.lblARKvertragsnr.Name = "lblARKvertragsnr"
        Me.lblARKvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblARKvertragsnr.TabIndex = 1
        Me.lblARKvertragsnr.Text = "Vertragsnummer"
        '
        'lblSELbaulos
        '
        Appearance77.TextVAlignAsString = "Middle"
        Me.lblSELbaulos.Appearance = Appearance77
        Me.lblSELbaulos.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSELbaulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSELbaulos.Location = New System.Drawing.Point(9, 44)
        Me.lblSELbaulos.Name = "lblSELbaulos"
        Me.lblSELbaulos.Size = New System.Drawing.Size(160, 20)
        Me.lblSELbaulos.TabIndex = 43
        Me.lblSELbaulos.Text = "Baulos"
        Me.lblSELbaulos.Visible = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.cmdKEINER)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdALLE)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraGrid2)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 464)
        '
        'cmdKEINER
        '
        Me.cmdKEINER.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdKEINER.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdKEINER.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmdKEINER.Location = New System.Drawing.Point(133, 428)
        Me.cmdKEINER.Name = "cmdKEINER"
        Me.cmdKEINER.Size = New System.Drawing.Size(122, 24)
        Me.cmdKEINER.TabIndex = 102
        Me.cmdKEINER.Text = "Auswahl löschen"
        Me.cmdKEINER.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdALLE
        '
        Me.cmdALLE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdALLE.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdALLE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmdALLE.Location = New System.Drawing.Point(9, 428)
        Me.cmdALLE.Name = "cmdALLE"
        Me.cmdALLE.Size = New System.Drawing.Size(105, 24)
        Me.cmdALLE.TabIndex = 101
        Me.cmdALLE.Text = "Alle auswählen"
        Me.cmdALLE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid2
        '
        Me.UltraGrid2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid2.DisplayLayout.Appearance = Appearance1
        UltraGridColumn3.Header.VisiblePosition = 0
        UltraGridColumn4.ExcludeFromColumnChooser = CType(1, Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser)
        UltraGridColumn4.Header.VisiblePosition = 1
        UltraGridColumn4.Hidden = True
        UltraGridColumn7.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn7.Header.VisiblePosition = 2
        UltraGridColumn8.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn8.Header.VisiblePosition = 3
        UltraGridColumn9.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn9.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn9.Header.VisiblePosition = 4
        UltraGridColumn10.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn10.Header.VisiblePosition = 5
        UltraGridColumn11.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        Appearance19.TextHAlignAsString = "Center"
        UltraGridColumn11.CellAppearance = Appearance19
        UltraGridColumn11.Header.VisiblePosition = 6
        UltraGridColumn12.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        Appearance15.TextHAlignAsString = "Center"
        UltraGridColumn12.CellAppearance = Appearance15
        UltraGridColumn12.Header.VisiblePosition = 7
        UltraGridColumn13.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        UltraGridColumn13.Header.VisiblePosition = 8
        UltraGridColumn14.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        Appearance9.TextHAlignAsString = "Right"
        UltraGridColumn14.CellAppearance = Appearance9
        UltraGridColumn14.ExcludeFromColumnChooser = CType(1, Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser)
        UltraGridColumn14.Format = "##,###,##0.00"
        UltraGridColumn14.Header.VisiblePosition = 9
        UltraGridColumn14.Hidden = True
        UltraGridColumn15.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        Appearance16.TextHAlignAsString = "Right"
        UltraGridColumn15.CellAppearance = Appearance16
        UltraGridColumn15.ExcludeFromColumnChooser = CType(1, Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser)
        UltraGridColumn15.Format = "##,###,##0.00"
        UltraGridColumn15.Header.VisiblePosition = 10
        UltraGridColumn15.Hidden = True
        UltraGridColumn16.CellActivation = CType(3, Infragistics.Win.UltraWinGrid.Activation)
        Appearance12.TextHAlignAsString = "Right"
        UltraGridColumn16.CellAppearance = Appearance12
        UltraGridColumn16.Format = "##,###,##0.00"
        UltraGridColumn16.Header.Caption = "Offen"
        UltraGridColumn16.Header.VisiblePosition = 11
        UltraGridColumn16.Width = 120
        UltraGridColumn18.Header.VisiblePosition = 12
        UltraGridColumn17.Header.VisiblePosition = 13
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn3, UltraGridColumn4, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn18, UltraGridColumn17})
        UltraGridBand2.SummaryFooterCaption = ""
        Me.UltraGrid2.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.UltraGrid2.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid2.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.GroupByBox.Appearance = Appearance10
        Appearance13.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid2.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance13
        Me.UltraGrid2.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid2.DisplayLayout.GroupByBox.Hidden = True
        Appearance51.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance51.BackColor2 = System.Drawing.SystemColors.Control
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid2.DisplayLayout.GroupByBox.PromptAppearance = Appearance51
        Me.UltraGrid2.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid2.DisplayLayout.MaxRowScrollRegions = 1
        Appearance14.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid2.DisplayLayout.Override.ActiveCellAppearance = Appearance14
        Appearance11.BackColor = System.Drawing.SystemColors.Highlight
        Appearance11.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid2.DisplayLayout.Override.ActiveRowAppearance = Appearance11
        Me.UltraGrid2.DisplayLayout.Override.AllowAddNew = CType(2, Infragistics.Win.UltraWinGrid.AllowAddNew)
        Me.UltraGrid2.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid2.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid2.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid2.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid2.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.Override.CardAreaAppearance = Appearance17
        Appearance20.BorderColor = System.Drawing.Color.Silver
        Appearance20.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.UltraGrid2.DisplayLayout.Override.CellAppearance = Appearance20
        Me.UltraGrid2.DisplayLayout.Override.CellClickAction = CType(4, Infragistics.Win.UltraWinGrid.CellClickAction)
        Me.UltraGrid2.DisplayLayout.Override.CellPadding = 0
        Appearance21.BackColor = System.Drawing.SystemColors.Control
        Appearance21.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance21.BackGradientAlignment = CType(1, Infragistics.Win.GradientAlignment)
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid2.DisplayLayout.Override.GroupByRowAppearance = Appearance21
        Me.UltraGrid2.DisplayLayout.Override.GroupBySummaryDisplayStyle = CType(2, Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle)
        Appearance18.BackColor = System.Drawing.SystemColors.Highlight
        Appearance18.BackColor2 = System.Drawing.SystemColors.Window
        Appearance18.FontData.Name = "Verdana"
        Appearance18.TextHAlignAsString = "Left"
        Me.UltraGrid2.DisplayLayout.Override.HeaderAppearance = Appearance18
        Me.UltraGrid2.DisplayLayout.Override.HeaderClickAction = CType(3, Infragistics.Win.UltraWinGrid.HeaderClickAction)
        Me.UltraGrid2.DisplayLayout.Override.HeaderStyle = CType(2, Infragistics.Win.HeaderStyle)
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid2.DisplayLayout.Override.HotTrackRowAppearance = Appearance29
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Appearance44.BorderColor = System.Drawing.Color.Silver
        Appearance44.FontData.Name = "Verdana"
        Me.UltraGrid2.DisplayLayout.Override.RowAppearance = Appearance44
        Me.UltraGrid2.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid2.DisplayLayout.Override.RowSizing = CType(5, Infragistics.Win.UltraWinGrid.RowSizing)
        Me.UltraGrid2.DisplayLayout.Override.RowSizingArea = CType(3, Infragistics.Win.UltraWinGrid.RowSizingArea)
        Appearance45.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid2.DisplayLayout.Override.SelectedCellAppearance = Appearance45
        Me.UltraGrid2.DisplayLayout.Override.SelectTypeCell = CType(1, Infragistics.Win.UltraWinGrid.SelectType)
        Me.UltraGrid2.DisplayLayout.Override.SelectTypeCol = CType(1, Infragistics.Win.UltraWinGrid.SelectType)
        Me.UltraGrid2.DisplayLayout.Override.SelectTypeRow = CType(2, Infragistics.Win.UltraWinGrid.SelectType)
        Me.UltraGrid2.DisplayLayout.Override.SummaryDisplayArea = CType(16, Infragistics.Win.UltraWinGrid.SummaryDisplayAreas)
        Appearance46.BorderColor = System.Drawing.Color.Transparent
        Me.UltraGrid2.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance46
        Appearance210.BackColor = System.Drawing.Color.LightYellow
        Me.UltraGrid2.DisplayLayout.Override.SummaryValueAppearance = Appearance210
        Appearance53.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid2.DisplayLayout.Override.TemplateAddRowAppearance = Appearance53
        Me.UltraGrid2.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.UltraGrid2.DisplayLayout.ScrollStyle = CType(1, Infragistics.Win.UltraWinGrid.ScrollStyle)
        Me.UltraGrid2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid2.Location = New System.Drawing.Point(9, 16)
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Size = New System.Drawing.Size(695, 406)
        Me.UltraGrid2.TabIndex = 2
        Me.UltraGrid2.TabStop = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.txtXXXbeilagen)
        Me.UltraTabPageControl1.Controls.Add(Me.lblXXXbeilagen)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxProforma)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxLeistungszeitraum)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.lblFUERbenutzer)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxFUERbenutzer)
        Me.UltraTabPageControl1.Controls.Add(Me.txtCopies)
        Me.UltraTabPageControl1.Controls.Add(Me.lblCopies)
        Me.UltraTabPageControl1.Controls.Add(Me.txtDrucker)
        Me.UltraTabPageControl1.Controls.Add(Me.lblDrucker)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 464)
        '
        'txtXXXbeilagen
        '
        Me.txtXXXbeilagen.AcceptsReturn = True
        Me.txtXXXbeilagen.AcceptsTab = True
        Me.txtXXXbeilagen.AlwaysInEditMode = True
        Me.txtXXXbeilagen.AutoSize = False
        Me.txtXXXbeilagen.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtXXXbeilagen.Location = New System.Drawing.Point(176, 72)
        Me.txtXXXbeilagen.Multiline = True
        Me.txtXXXbeilagen.Name = "txtXXXbeilagen"
        Me.txtXXXbeilagen.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtXXXbeilagen.ShowOverflowIndicator = True
        Me.txtXXXbeilagen.Size = New System.Drawing.Size(500, 45)
        Me.txtXXXbeilagen.TabIndex = 2
        '
        'lblXXXbeilagen
        '
        Appearance362.TextVAlignAsString = "Middle"
        Me.lblXXXbeilagen.Appearance = Appearance362
        Me.lblXXXbeilagen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblXXXbeilagen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblXXXbeilagen.Location = New System.Drawing.Point(9, 72)
        Me.lblXXXbeilagen.Name = "lblXXXbeilagen"
        Me.lblXXXbeilagen.Size = New System.Drawing.Size(160, 20)
        Me.lblXXXbeilagen.TabIndex = 154
        Me.lblXXXbeilagen.Text = "Rechnungs-Endtext"
        '
        'xxxProforma
        '
        Me.xxxProforma.AutoSize = False
        Me.xxxProforma.DisplayMember = ""
        Me.xxxProforma.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxProforma.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.xxxProforma.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "N"
        ValueListItem1.DisplayText = " "
        ValueListItem3.DataValue = "J"
        ValueListItem3.DisplayText = "Ja"
        Me.xxxProforma.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem3})
        Me.xxxProforma.LimitToList = True
        Me.xxxProforma.Location = New System.Drawing.Point(176, 204)
        Me.xxxProforma.MaxLength = 3
        Me.xxxProforma.Name = "xxxProforma"
        Me.xxxProforma.Size = New System.Drawing.Size(66, 20)
        Me.xxxProforma.TabIndex = 5
        Me.xxxProforma.ValueMember = "Ausgabe"
        '
        'UltraLabel6
        '
        Appearance83.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance83
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 204)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 80
        Me.UltraLabel6.Text = "Proforma-Rechnung"
        '
        'UltraLabel5
        '
        Appearance79.TextHAlignAsString = "Right"
        Appearance79.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance79
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(247, 176)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(259, 20)
        Me.UltraLabel5.TabIndex = 79
        Me.UltraLabel5.Text = "leer = kein Druck, 0 = nur Original drucken" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'xxxLeistungszeitraum
        '
        Me.xxxLeistungszeitraum.AutoSize = False
        Me.xxxLeistungszeitraum.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxLeistungszeitraum.Location = New System.Drawing.Point(176, 44)
        Me.xxxLeistungszeitraum.MaxLength = 100
        Me.xxxLeistungszeitraum.Name = "xxxLeistungszeitraum"
        Me.xxxLeistungszeitraum.Size = New System.Drawing.Size(330, 20)
        Me.xxxLeistungszeitraum.TabIndex = 1
        '
        'UltraLabel2
        '
        Appearance56.TextHAlignAsString = "Left"
        Appearance56.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance56
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 44)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 78
        Me.UltraLabel2.Text = "Leistungszeitraum"
        '
        'lblFUERbenutzer
        '
        Appearance57.TextHAlignAsString = "Left"
        Appearance57.TextVAlignAsString = "Middle"
        Me.lblFUERbenutzer.Appearance = Appearance57
        Me.lblFUERbenutzer.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblFUERbenutzer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFUERbenutzer.Location = New System.Drawing.Point(9, 16)
        Me.lblFUERbenutzer.Name = "lblFUERbenutzer"
        Me.lblFUERbenutzer.Size = New System.Drawing.Size(160, 20)
        Me.lblFUERbenutzer.TabIndex = 77
        Me.lblFUERbenutzer.Text = "im Namen von "
        '
        'xxxFUERbenutzer
        '
        Me.xxxFUERbenutzer.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.xxxFUERbenutzer.ButtonsRight.Add(EditorButton2)
        Me.xxxFUERbenutzer.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxFUERbenutzer.Location = New System.Drawing.Point(176, 16)
        Me.xxxFUERbenutzer.MaxLength = 25
        Me.xxxFUERbenutzer.Name = "xxxFUERbenutzer"
        Me.xxxFUERbenutzer.Size = New System.Drawing.Size(150, 20)
        Me.xxxFUERbenutzer.TabIndex = 0
        Me.xxxFUERbenutzer.TabStop = False
        '
        'txtCopies
        '
        Me.txtCopies.AutoSize = False
        Me.txtCopies.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtCopies.Location = New System.Drawing.Point(176, 176)
        Me.txtCopies.MaskInput = "nn"
        Me.txtCopies.Name = "txtCopies"
        Me.txtCopies.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCopies.Size = New System.Drawing.Size(25, 20)
        Me.txtCopies.TabIndex = 4
        Me.txtCopies.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'lblCopies
        '
        Appearance88.TextVAlignAsString = "Middle"
        Me.lblCopies.Appearance = Appearance88
        Me.lblCopies.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCopies.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopies.Location = New System.Drawing.Point(9, 176)
        Me.lblCopies.Name = "lblCopies"
        Me.lblCopies.Size = New System.Drawing.Size(160, 20)
        Me.lblCopies.TabIndex = 36
        Me.lblCopies.Text = "Anzahl Duplikate"
        '
        'txtDrucker
        '
        Me.txtDrucker.AutoSize = False
        Me.txtDrucker.DisplayMember = "Printername"
        Me.txtDrucker.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtDrucker.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtDrucker.LimitToList = True
        Me.txtDrucker.Location = New System.Drawing.Point(176, 148)
        Me.txtDrucker.MaxLength = 3
        Me.txtDrucker.Name = "txtDrucker"
        Me.txtDrucker.Size = New System.Drawing.Size(330, 20)
        Me.txtDrucker.TabIndex = 3
        Me.txtDrucker.ValueMember = "Printername"
        '
        'lblDrucker
        '
        Appearance82.TextVAlignAsString = "Middle"
        Me.lblDrucker.Appearance = Appearance82
        Me.lblDrucker.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDrucker.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDrucker.Location = New System.Drawing.Point(9, 148)
        Me.lblDrucker.Name = "lblDrucker"
        Me.lblDrucker.Size = New System.Drawing.Size(160, 20)
        Me.lblDrucker.TabIndex = 34
        Me.lblDrucker.Text = "Drucker"
        '
        'lblARKaeda
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblARKaeda.Appearance = Appearance22
        Me.lblARKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKaeda.Location = New System.Drawing.Point(239, 575)
        Me.lblARKaeda.Name = "lblARKaeda"
        Me.lblARKaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblARKaeda.TabIndex = 131
        Me.lblARKaeda.Text = "am"
        Me.lblARKaeda.Visible = False
        '
        'lblARKaeuser
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.TextVAlignAsString = "Middle"
        Me.lblARKaeuser.Appearance = Appearance23
        Me.lblARKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKaeuser.Location = New System.Drawing.Point(20, 575)
        Me.lblARKaeuser.Name = "lblARKaeuser"
        Me.lblARKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblARKaeuser.TabIndex = 130
        Me.lblARKaeuser.Text = "geändert von"
        Me.lblARKaeuser.Visible = False
        '
        'lblARKerda
        '
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.TextVAlignAsString = "Middle"
        Me.lblARKerda.Appearance = Appearance24
        Me.lblARKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKerda.Location = New System.Drawing.Point(239, 561)
        Me.lblARKerda.Name = "lblARKerda"
        Me.lblARKerda.Size = New System.Drawing.Size(24, 16)
        Me.lblARKerda.TabIndex = 128
        Me.lblARKerda.Text = "am"
        Me.lblARKerda.Visible = False
        '
        'lblARKeruser
        '
        Appearance25.ForeColor = System.Drawing.Color.Gray
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblARKeruser.Appearance = Appearance25
        Me.lblARKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblARKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblARKeruser.Location = New System.Drawing.Point(20, 561)
        Me.lblARKeruser.Name = "lblARKeruser"
        Me.lblARKeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblARKeruser.TabIndex = 1000
        Me.lblARKeruser.Text = "erstellt von"
        Me.lblARKeruser.Visible = False
        '
        'txtARKaeda
        '
        Appearance26.ForeColor = System.Drawing.Color.Gray
        Appearance26.TextVAlignAsString = "Middle"
        Me.txtARKaeda.Appearance = Appearance26
        Me.txtARKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKaeda.Location = New System.Drawing.Point(266, 575)
        Me.txtARKaeda.Name = "txtARKaeda"
        Me.txtARKaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtARKaeda.TabIndex = 133
        Me.txtARKaeda.Text = "01.01.0001 00:00:00"
        Me.txtARKaeda.Visible = False
        '
        'txtARKaeuser
        '
        Appearance27.ForeColor = System.Drawing.Color.Gray
        Appearance27.TextVAlignAsString = "Middle"
        Me.txtARKaeuser.Appearance = Appearance27
        Me.txtARKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKaeuser.Location = New System.Drawing.Point(100, 575)
        Me.txtARKaeuser.Name = "txtARKaeuser"
        Me.txtARKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtARKaeuser.TabIndex = 132
        Me.txtARKaeuser.Text = "Benutzer"
        Me.txtARKaeuser.Visible = False
        '
        'txtARKerda
        '
        Appearance28.ForeColor = System.Drawing.Color.Gray
        Appearance28.TextVAlignAsString = "Middle"
        Me.txtARKerda.Appearance = Appearance28
        Me.txtARKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKerda.Location = New System.Drawing.Point(266, 561)
        Me.txtARKerda.Name = "txtARKerda"
        Me.txtARKerda.Size = New System.Drawing.Size(128, 16)
        Me.txtARKerda.TabIndex = 129
        Me.txtARKerda.Text = "01.01.0001 00:00:00"
        Me.txtARKerda.Visible = False
        '
        'txtARKeruser
        '
        Appearance60.ForeColor = System.Drawing.Color.Gray
        Appearance60.TextVAlignAsString = "Middle"
        Me.txtARKeruser.Appearance = Appearance60
        Me.txtARKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtARKeruser.Location = New System.Drawing.Point(100, 561)
        Me.txtARKeruser.Name = "txtARKeruser"
        Me.txtARKeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtARKeruser.TabIndex = 128
        Me.txtARKeruser.Text = "Benutzer"
        Me.txtARKeruser.Visible = False
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance61.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance61.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance61.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance61
        Me.grpHeader.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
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
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance4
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
        Appearance3.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance3.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance3.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance3
        Me.grpBottom.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpBottom.Controls.Add(Me.Progress)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 594)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'Progress
        '
        Appearance65.FontData.Name = "Verdana"
        Me.Progress.Appearance = Appearance65
        Me.Progress.Location = New System.Drawing.Point(10, 8)
        Me.Progress.Name = "Progress"
        Me.Progress.Size = New System.Drawing.Size(468, 23)
        Me.Progress.Style = CType(1, Infragistics.Win.UltraWinProgressBar.ProgressBarStyle)
        Me.Progress.TabIndex = 102
        Me.Progress.Text = "[Formatted]"
        Me.Progress.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Progress.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.cmdOK.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance54.BackColor = System.Drawing.SystemColors.Window
        Appearance54.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance54.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance54.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance54
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance67.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance67.BorderColor = System.Drawing.Color.Transparent
        Appearance67.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance67
        Appearance85.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance85.BackColor2 = System.Drawing.SystemColors.Window
        Appearance85.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance85.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance85.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance85
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance2.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance2
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 485)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "MAIN"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Rechnungsabruf"
        UltraTab2.Key = "KVK"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Kaufverträge"
        UltraTab3.Key = "PRT"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Druckeinstellungen"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = CType(1, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 464)
        '
        'KontextMenu
        '
        Me.KontextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpaltenauswahlAnzeigenToolStripMenuItem, Me.ToolStripSeparator1})
        Me.KontextMenu.Name = "ContextMenu"
        Me.KontextMenu.Size = New System.Drawing.Size(219, 32)
        '
        'SpaltenauswahlAnzeigenToolStripMenuItem
        '
        Me.SpaltenauswahlAnzeigenToolStripMenuItem.AutoSize = False
        Me.SpaltenauswahlAnzeigenToolStripMenuItem.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SpaltenauswahlAnzeigenToolStripMenuItem.Image = CType(resources.GetObject("SpaltenauswahlAnzeigenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SpaltenauswahlAnzeigenToolStripMenuItem.Name = "SpaltenauswahlAnzeigenToolStripMenuItem"
        Me.SpaltenauswahlAnzeigenToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.SpaltenauswahlAnzeigenToolStripMenuItem.Text = "Spaltenauswahl anzeigen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(215, 6)
        '
        'AR_NEW
        '
        Me.BackColor = System.Drawing.Color.White
        Me.ContextMenuStrip = Me.KontextMenu
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblARKaeda)
        Me.Controls.Add(Me.txtARKaeda)
        Me.Controls.Add(Me.lblARKaeuser)
        Me.Controls.Add(Me.txtARKaeuser)
        Me.Controls.Add(Me.lblARKerda)
        Me.Controls.Add(Me.txtARKerda)
        Me.Controls.Add(Me.lblARKeruser)
        Me.Controls.Add(Me.txtARKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "AR_NEW"
        Me.Size = New System.Drawing.Size(735, 633)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtARKfaellig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXbankverbindung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXfaelligkeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKbelegnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXabruftyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtXXXabrufart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtARKdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSELbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.UltraGrid2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.txtXXXbeilagen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxProforma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxLeistungszeitraum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxFUERbenutzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCopies, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDrucker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.KontextMenu.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
