Partial Class Mvertrag_IDX_GEN
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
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
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn104 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gesperrt")
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ausw")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vertrag")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projekt")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektcode")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektbezeichnung")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheiten")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mieter")
        Dim UltraGridColumn103 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Index")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Monat")
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn32 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("letzte Indexierung")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn91 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Miete")
        Dim UltraGridColumn105 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Steigerung")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn106 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Toleranz")
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn93 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Miete neu")
        Dim UltraGridColumn94 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Differenz")
        Dim UltraGridColumn107 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkungen")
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mvertrag_IDX_GEN))
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.lblVPInachlass = New Infragistics.Win.Misc.UltraLabel
        Me.txtVPInachlass = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.cmdREFRESH = New Infragistics.Win.Misc.UltraButton
        Me.lblVPI2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblDatumAb = New Infragistics.Win.Misc.UltraLabel
        Me.txtDatumAb = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblMVKgrid = New Infragistics.Win.Misc.UltraLabel
        Me.txtIndexprozent = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.cmdKEINER = New Infragistics.Win.Misc.UltraButton
        Me.cmdALLE = New Infragistics.Win.Misc.UltraButton
        Me.MVKgrid = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.KontextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SpaltenauswahlAnzeigenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.AnsichtExportierenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.txtBelegnr = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.lblBelegnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblMVKprojektnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtMVKprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblDatum = New Infragistics.Win.Misc.UltraLabel
        Me.txtDatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.lblMVKvertragsnr = New Infragistics.Win.Misc.UltraLabel
        Me.txtVPIdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.txtVPI = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblVPI = New Infragistics.Win.Misc.UltraLabel
        Me.lblIndexprozent = New Infragistics.Win.Misc.UltraLabel
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel
        Me.txtLeistungszeitraum = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel
        Me.lblFUERbenutzer = New Infragistics.Win.Misc.UltraLabel
        Me.xxxFUERbenutzer = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.txtCopies = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.lblCopies = New Infragistics.Win.Misc.UltraLabel
        Me.txtDrucker = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.lblDrucker = New Infragistics.Win.Misc.UltraLabel
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.Progress = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.TabPage1.SuspendLayout()
        CType(Me.txtVPInachlass, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDatumAb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIndexprozent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MVKgrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KontextMenu.SuspendLayout()
        CType(Me.txtBelegnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVPIdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVPI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.txtLeistungszeitraum, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.lblVPInachlass)
        Me.TabPage1.Controls.Add(Me.txtVPInachlass)
        Me.TabPage1.Controls.Add(Me.cmdREFRESH)
        Me.TabPage1.Controls.Add(Me.lblVPI2)
        Me.TabPage1.Controls.Add(Me.lblDatumAb)
        Me.TabPage1.Controls.Add(Me.txtDatumAb)
        Me.TabPage1.Controls.Add(Me.lblMVKgrid)
        Me.TabPage1.Controls.Add(Me.txtIndexprozent)
        Me.TabPage1.Controls.Add(Me.cmdKEINER)
        Me.TabPage1.Controls.Add(Me.cmdALLE)
        Me.TabPage1.Controls.Add(Me.MVKgrid)
        Me.TabPage1.Controls.Add(Me.txtBelegnr)
        Me.TabPage1.Controls.Add(Me.lblBelegnr)
        Me.TabPage1.Controls.Add(Me.txtSUBE1)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.txtMVKvertragsnr)
        Me.TabPage1.Controls.Add(Me.lblMVKprojektnr)
        Me.TabPage1.Controls.Add(Me.txtMVKprojektnr)
        Me.TabPage1.Controls.Add(Me.lblDatum)
        Me.TabPage1.Controls.Add(Me.txtDatum)
        Me.TabPage1.Controls.Add(Me.lblMVKvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtVPIdatum)
        Me.TabPage1.Controls.Add(Me.txtVPI)
        Me.TabPage1.Controls.Add(Me.lblVPI)
        Me.TabPage1.Controls.Add(Me.lblIndexprozent)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1180, 495)
        '
        'UltraLabel1
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(213, 146)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(17, 20)
        Me.UltraLabel1.TabIndex = 283
        Me.UltraLabel1.Text = "%"
        Me.UltraLabel1.Visible = False
        '
        'lblVPInachlass
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblVPInachlass.Appearance = Appearance2
        Me.lblVPInachlass.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVPInachlass.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVPInachlass.Location = New System.Drawing.Point(9, 146)
        Me.lblVPInachlass.Name = "lblVPInachlass"
        Me.lblVPInachlass.Size = New System.Drawing.Size(160, 20)
        Me.lblVPInachlass.TabIndex = 282
        Me.lblVPInachlass.Text = "Nachlass auf Index "
        Me.lblVPInachlass.Visible = False
        '
        'txtVPInachlass
        '
        Me.txtVPInachlass.AutoSize = False
        Me.txtVPInachlass.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtVPInachlass.Location = New System.Drawing.Point(176, 146)
        Me.txtVPInachlass.MaskInput = "nn"
        Me.txtVPInachlass.MaxValue = 100.0R
        Me.txtVPInachlass.Name = "txtVPInachlass"
        Me.txtVPInachlass.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtVPInachlass.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtVPInachlass.Size = New System.Drawing.Size(31, 20)
        Me.txtVPInachlass.TabIndex = 5
        Me.txtVPInachlass.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtVPInachlass.Visible = False
        '
        'cmdREFRESH
        '
        Me.cmdREFRESH.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdREFRESH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonSeries
        Me.cmdREFRESH.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmdREFRESH.Location = New System.Drawing.Point(11, 460)
        Me.cmdREFRESH.Name = "cmdREFRESH"
        Me.cmdREFRESH.Size = New System.Drawing.Size(105, 24)
        Me.cmdREFRESH.TabIndex = 280
        Me.cmdREFRESH.TabStop = False
        Me.cmdREFRESH.Text = "Aktualisieren"
        Me.cmdREFRESH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblVPI2
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblVPI2.Appearance = Appearance3
        Me.lblVPI2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVPI2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVPI2.Location = New System.Drawing.Point(9, 120)
        Me.lblVPI2.Name = "lblVPI2"
        Me.lblVPI2.Size = New System.Drawing.Size(160, 20)
        Me.lblVPI2.TabIndex = 279
        Me.lblVPI2.Text = "Monat für Indexierung"
        Me.lblVPI2.Visible = False
        '
        'lblDatumAb
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblDatumAb.Appearance = Appearance4
        Me.lblDatumAb.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDatumAb.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatumAb.Location = New System.Drawing.Point(9, 94)
        Me.lblDatumAb.Name = "lblDatumAb"
        Me.lblDatumAb.Size = New System.Drawing.Size(160, 20)
        Me.lblDatumAb.TabIndex = 278
        Me.lblDatumAb.Text = "neue Mieten gültig ab"
        '
        'txtDatumAb
        '
        Me.txtDatumAb.AutoSize = False
        Me.txtDatumAb.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtDatumAb.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtDatumAb.FormatString = ""
        Me.txtDatumAb.Location = New System.Drawing.Point(176, 94)
        Me.txtDatumAb.MaskInput = "{date}"
        Me.txtDatumAb.Name = "txtDatumAb"
        Me.txtDatumAb.Size = New System.Drawing.Size(95, 20)
        Me.txtDatumAb.TabIndex = 3
        Me.txtDatumAb.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtDatumAb.Value = Nothing
        '
        'lblMVKgrid
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblMVKgrid.Appearance = Appearance5
        Me.lblMVKgrid.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKgrid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKgrid.Location = New System.Drawing.Point(9, 177)
        Me.lblMVKgrid.Name = "lblMVKgrid"
        Me.lblMVKgrid.Size = New System.Drawing.Size(160, 20)
        Me.lblMVKgrid.TabIndex = 277
        Me.lblMVKgrid.Text = "Mietverträge"
        '
        'txtIndexprozent
        '
        Me.txtIndexprozent.AutoSize = False
        Me.txtIndexprozent.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtIndexprozent.Location = New System.Drawing.Point(176, 120)
        Me.txtIndexprozent.MaskInput = "nn.nn"
        Me.txtIndexprozent.MaxValue = 100.0R
        Me.txtIndexprozent.Name = "txtIndexprozent"
        Me.txtIndexprozent.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtIndexprozent.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtIndexprozent.Size = New System.Drawing.Size(43, 20)
        Me.txtIndexprozent.TabIndex = 4
        Me.txtIndexprozent.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtIndexprozent.Visible = False
        '
        'cmdKEINER
        '
        Me.cmdKEINER.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdKEINER.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonSeries
        Me.cmdKEINER.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmdKEINER.Location = New System.Drawing.Point(250, 460)
        Me.cmdKEINER.Name = "cmdKEINER"
        Me.cmdKEINER.Size = New System.Drawing.Size(122, 24)
        Me.cmdKEINER.TabIndex = 104
        Me.cmdKEINER.TabStop = False
        Me.cmdKEINER.Text = "Auswahl löschen"
        Me.cmdKEINER.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdALLE
        '
        Me.cmdALLE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdALLE.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonSeries
        Me.cmdALLE.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.cmdALLE.Location = New System.Drawing.Point(130, 460)
        Me.cmdALLE.Name = "cmdALLE"
        Me.cmdALLE.Size = New System.Drawing.Size(105, 24)
        Me.cmdALLE.TabIndex = 103
        Me.cmdALLE.TabStop = False
        Me.cmdALLE.Text = "Alle auswählen"
        Me.cmdALLE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MVKgrid
        '
        Me.MVKgrid.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.MVKgrid.ContextMenuStrip = Me.KontextMenu
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.MVKgrid.DisplayLayout.Appearance = Appearance6
        UltraGridColumn104.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn104.Header.VisiblePosition = 0
        UltraGridColumn104.Hidden = True
        UltraGridColumn1.Header.VisiblePosition = 1
        UltraGridColumn1.Width = 55
        UltraGridColumn2.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn2.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn2.Header.VisiblePosition = 2
        UltraGridColumn2.Hidden = True
        UltraGridColumn3.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.Header.VisiblePosition = 3
        UltraGridColumn3.Hidden = True
        UltraGridColumn4.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.Header.VisiblePosition = 4
        UltraGridColumn4.Hidden = True
        UltraGridColumn5.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn5.Header.VisiblePosition = 5
        UltraGridColumn6.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn6.Header.VisiblePosition = 6
        UltraGridColumn6.Width = 111
        UltraGridColumn7.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn7.Header.VisiblePosition = 7
        UltraGridColumn7.Width = 211
        UltraGridColumn103.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn103.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn103.Header.VisiblePosition = 8
        UltraGridColumn31.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn31.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance49.TextHAlignAsString = "Center"
        UltraGridColumn31.CellAppearance = Appearance49
        UltraGridColumn31.Format = "yyyy.MM"
        UltraGridColumn31.Header.VisiblePosition = 9
        UltraGridColumn31.Width = 89
        UltraGridColumn32.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn32.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance50.TextHAlignAsString = "Center"
        UltraGridColumn32.CellAppearance = Appearance50
        UltraGridColumn32.Header.VisiblePosition = 10
        UltraGridColumn32.Width = 114
        UltraGridColumn91.Header.VisiblePosition = 11
        UltraGridColumn105.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn105.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance51.TextHAlignAsString = "Center"
        UltraGridColumn105.CellAppearance = Appearance51
        UltraGridColumn105.Header.VisiblePosition = 12
        UltraGridColumn105.Width = 78
        UltraGridColumn106.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn106.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance52.TextHAlignAsString = "Center"
        UltraGridColumn106.CellAppearance = Appearance52
        UltraGridColumn106.Header.VisiblePosition = 13
        UltraGridColumn106.Width = 64
        UltraGridColumn93.Header.VisiblePosition = 14
        UltraGridColumn94.Header.VisiblePosition = 15
        UltraGridColumn107.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn107.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn107.Header.VisiblePosition = 16
        UltraGridColumn107.Width = 163
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn104, UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn103, UltraGridColumn31, UltraGridColumn32, UltraGridColumn91, UltraGridColumn105, UltraGridColumn106, UltraGridColumn93, UltraGridColumn94, UltraGridColumn107})
        UltraGridBand1.SummaryFooterCaption = ""
        Me.MVKgrid.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.MVKgrid.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.MVKgrid.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance25.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.SystemColors.Window
        Me.MVKgrid.DisplayLayout.GroupByBox.Appearance = Appearance25
        Appearance26.ForeColor = System.Drawing.SystemColors.GrayText
        Me.MVKgrid.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance26
        Me.MVKgrid.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.MVKgrid.DisplayLayout.GroupByBox.Hidden = True
        Appearance27.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance27.BackColor2 = System.Drawing.SystemColors.Control
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.ForeColor = System.Drawing.SystemColors.GrayText
        Me.MVKgrid.DisplayLayout.GroupByBox.PromptAppearance = Appearance27
        Me.MVKgrid.DisplayLayout.MaxColScrollRegions = 1
        Me.MVKgrid.DisplayLayout.MaxRowScrollRegions = 1
        Appearance28.BackColor = System.Drawing.SystemColors.Highlight
        Me.MVKgrid.DisplayLayout.Override.ActiveCellAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.SystemColors.Highlight
        Appearance29.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.MVKgrid.DisplayLayout.Override.ActiveRowAppearance = Appearance29
        Me.MVKgrid.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.Yes
        Me.MVKgrid.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.MVKgrid.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.MVKgrid.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.MVKgrid.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance30.BackColor = System.Drawing.SystemColors.Window
        Me.MVKgrid.DisplayLayout.Override.CardAreaAppearance = Appearance30
        Appearance31.BorderColor = System.Drawing.Color.Silver
        Appearance31.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.MVKgrid.DisplayLayout.Override.CellAppearance = Appearance31
        Me.MVKgrid.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.MVKgrid.DisplayLayout.Override.CellPadding = 0
        Appearance32.BackColor = System.Drawing.SystemColors.Control
        Appearance32.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance32.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance32.BorderColor = System.Drawing.SystemColors.Window
        Me.MVKgrid.DisplayLayout.Override.GroupByRowAppearance = Appearance32
        Me.MVKgrid.DisplayLayout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryCells
        Appearance33.BackColor = System.Drawing.SystemColors.Highlight
        Appearance33.BackColor2 = System.Drawing.SystemColors.Window
        Appearance33.FontData.Name = "Verdana"
        Appearance33.TextHAlignAsString = "Left"
        Me.MVKgrid.DisplayLayout.Override.HeaderAppearance = Appearance33
        Me.MVKgrid.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.MVKgrid.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance34.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MVKgrid.DisplayLayout.Override.HotTrackRowAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.SystemColors.Window
        Appearance35.BorderColor = System.Drawing.Color.Silver
        Appearance35.FontData.Name = "Verdana"
        Me.MVKgrid.DisplayLayout.Override.RowAppearance = Appearance35
        Me.MVKgrid.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.MVKgrid.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.MVKgrid.DisplayLayout.Override.RowSizingArea = Infragistics.Win.UltraWinGrid.RowSizingArea.EntireRow
        Appearance36.BackColor = System.Drawing.SystemColors.Highlight
        Me.MVKgrid.DisplayLayout.Override.SelectedCellAppearance = Appearance36
        Me.MVKgrid.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.MVKgrid.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.MVKgrid.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.MVKgrid.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.InGroupByRows
        Appearance37.BorderColor = System.Drawing.Color.Transparent
        Me.MVKgrid.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance37
        Appearance38.BackColor = System.Drawing.Color.LightYellow
        Me.MVKgrid.DisplayLayout.Override.SummaryValueAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MVKgrid.DisplayLayout.Override.TemplateAddRowAppearance = Appearance39
        Me.MVKgrid.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.MVKgrid.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.MVKgrid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MVKgrid.Location = New System.Drawing.Point(9, 203)
        Me.MVKgrid.Name = "MVKgrid"
        Me.MVKgrid.Size = New System.Drawing.Size(1161, 251)
        Me.MVKgrid.TabIndex = 45
        Me.MVKgrid.TabStop = False
        '
        'KontextMenu
        '
        Me.KontextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SpaltenauswahlAnzeigenToolStripMenuItem, Me.ToolStripSeparator1, Me.AnsichtExportierenToolStripMenuItem})
        Me.KontextMenu.Name = "ContextMenu"
        Me.KontextMenu.Size = New System.Drawing.Size(219, 54)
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
        'AnsichtExportierenToolStripMenuItem
        '
        Me.AnsichtExportierenToolStripMenuItem.Image = CType(resources.GetObject("AnsichtExportierenToolStripMenuItem.Image"), System.Drawing.Image)
        Me.AnsichtExportierenToolStripMenuItem.Name = "AnsichtExportierenToolStripMenuItem"
        Me.AnsichtExportierenToolStripMenuItem.Size = New System.Drawing.Size(218, 22)
        Me.AnsichtExportierenToolStripMenuItem.Text = "Ansicht exportieren"
        '
        'txtBelegnr
        '
        Me.txtBelegnr.AutoSize = False
        Me.txtBelegnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtBelegnr.Location = New System.Drawing.Point(995, 118)
        Me.txtBelegnr.MaxLength = 20
        Me.txtBelegnr.Name = "txtBelegnr"
        Me.txtBelegnr.Size = New System.Drawing.Size(120, 20)
        Me.txtBelegnr.TabIndex = 7
        '
        'lblBelegnr
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.lblBelegnr.Appearance = Appearance40
        Me.lblBelegnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblBelegnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBelegnr.Location = New System.Drawing.Point(828, 118)
        Me.lblBelegnr.Name = "lblBelegnr"
        Me.lblBelegnr.Size = New System.Drawing.Size(91, 20)
        Me.lblBelegnr.TabIndex = 33
        Me.lblBelegnr.Text = "Belegnummer"
        '
        'txtSUBE1
        '
        Me.txtSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE1.Location = New System.Drawing.Point(343, 44)
        Me.txtSUBE1.Name = "txtSUBE1"
        Me.txtSUBE1.Size = New System.Drawing.Size(360, 40)
        Me.txtSUBE1.TabIndex = 25
        Me.txtSUBE1.UseMnemonic = False
        '
        'txtPJNAME
        '
        Appearance41.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance41
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(343, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(360, 20)
        Me.txtPJNAME.TabIndex = 24
        Me.txtPJNAME.UseMnemonic = False
        '
        'txtMVKvertragsnr
        '
        Me.txtMVKvertragsnr.AutoSize = False
        Me.txtMVKvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtMVKvertragsnr.Location = New System.Drawing.Point(176, 42)
        Me.txtMVKvertragsnr.MaskInput = "nnnnnn"
        Me.txtMVKvertragsnr.Name = "txtMVKvertragsnr"
        Me.txtMVKvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtMVKvertragsnr.TabIndex = 1
        Me.txtMVKvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblMVKprojektnr
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.lblMVKprojektnr.Appearance = Appearance42
        Me.lblMVKprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.lblMVKprojektnr.Name = "lblMVKprojektnr"
        Me.lblMVKprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblMVKprojektnr.TabIndex = 1
        Me.lblMVKprojektnr.Text = "Projekt"
        '
        'txtMVKprojektnr
        '
        Me.txtMVKprojektnr.AutoSize = False
        Me.txtMVKprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtMVKprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.txtMVKprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtMVKprojektnr.Name = "txtMVKprojektnr"
        Me.txtMVKprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtMVKprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.txtMVKprojektnr.TabIndex = 0
        Me.txtMVKprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblDatum
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.lblDatum.Appearance = Appearance43
        Me.lblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatum.Location = New System.Drawing.Point(9, 68)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(160, 20)
        Me.lblDatum.TabIndex = 1
        Me.lblDatum.Text = "Belegdatum"
        '
        'txtDatum
        '
        Me.txtDatum.AutoSize = False
        Me.txtDatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtDatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtDatum.FormatString = ""
        Me.txtDatum.Location = New System.Drawing.Point(176, 68)
        Me.txtDatum.MaskInput = "{date}"
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(95, 20)
        Me.txtDatum.TabIndex = 2
        Me.txtDatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtDatum.Value = Nothing
        '
        'lblMVKvertragsnr
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblMVKvertragsnr.Appearance = Appearance44
        Me.lblMVKvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKvertragsnr.Location = New System.Drawing.Point(9, 42)
        Me.lblMVKvertragsnr.Name = "lblMVKvertragsnr"
        Me.lblMVKvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblMVKvertragsnr.TabIndex = 1
        Me.lblMVKvertragsnr.Text = "Mietvertrag"
        '
        'txtVPIdatum
        '
        Me.txtVPIdatum.AutoSize = False
        Me.txtVPIdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtVPIdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtVPIdatum.Location = New System.Drawing.Point(176, 120)
        Me.txtVPIdatum.MaskInput = "yyyy.mm"
        Me.txtVPIdatum.Name = "txtVPIdatum"
        Me.txtVPIdatum.Size = New System.Drawing.Size(75, 20)
        Me.txtVPIdatum.TabIndex = 4
        Me.txtVPIdatum.Value = Nothing
        Me.txtVPIdatum.Visible = False
        '
        'txtVPI
        '
        Me.txtVPI.AutoSize = False
        Me.txtVPI.DisplayMember = "CodeText"
        Me.txtVPI.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtVPI.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtVPI.LimitToList = True
        Me.txtVPI.Location = New System.Drawing.Point(828, 144)
        Me.txtVPI.MaxDropDownItems = 30
        Me.txtVPI.MaxLength = 3
        Me.txtVPI.Name = "txtVPI"
        Me.txtVPI.Size = New System.Drawing.Size(220, 20)
        Me.txtVPI.TabIndex = 5
        Me.txtVPI.ValueMember = "Code"
        Me.txtVPI.Visible = False
        '
        'lblVPI
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.lblVPI.Appearance = Appearance45
        Me.lblVPI.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblVPI.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVPI.Location = New System.Drawing.Point(9, 172)
        Me.lblVPI.Name = "lblVPI"
        Me.lblVPI.Size = New System.Drawing.Size(160, 20)
        Me.lblVPI.TabIndex = 275
        Me.lblVPI.Text = "Selektion nach Index"
        Me.lblVPI.Visible = False
        '
        'lblIndexprozent
        '
        Appearance46.TextVAlignAsString = "Middle"
        Me.lblIndexprozent.Appearance = Appearance46
        Me.lblIndexprozent.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblIndexprozent.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndexprozent.Location = New System.Drawing.Point(9, 120)
        Me.lblIndexprozent.Name = "lblIndexprozent"
        Me.lblIndexprozent.Size = New System.Drawing.Size(160, 20)
        Me.lblIndexprozent.TabIndex = 106
        Me.lblIndexprozent.Text = "Erhöhung in %"
        Me.lblIndexprozent.Visible = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl1.Controls.Add(Me.txtLeistungszeitraum)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl1.Controls.Add(Me.lblFUERbenutzer)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxFUERbenutzer)
        Me.UltraTabPageControl1.Controls.Add(Me.txtCopies)
        Me.UltraTabPageControl1.Controls.Add(Me.lblCopies)
        Me.UltraTabPageControl1.Controls.Add(Me.txtDrucker)
        Me.UltraTabPageControl1.Controls.Add(Me.lblDrucker)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1180, 495)
        '
        'UltraLabel5
        '
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance47
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(247, 100)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(259, 20)
        Me.UltraLabel5.TabIndex = 79
        Me.UltraLabel5.Text = "leer = kein Druck, 0 = nur Original drucken" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtLeistungszeitraum
        '
        Me.txtLeistungszeitraum.AutoSize = False
        Me.txtLeistungszeitraum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtLeistungszeitraum.Location = New System.Drawing.Point(176, 44)
        Me.txtLeistungszeitraum.MaxLength = 100
        Me.txtLeistungszeitraum.Name = "txtLeistungszeitraum"
        Me.txtLeistungszeitraum.Size = New System.Drawing.Size(330, 20)
        Me.txtLeistungszeitraum.TabIndex = 2
        '
        'UltraLabel2
        '
        Appearance48.TextHAlignAsString = "Left"
        Appearance48.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance48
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
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblFUERbenutzer.Appearance = Appearance7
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
        Me.xxxFUERbenutzer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.xxxFUERbenutzer.Location = New System.Drawing.Point(176, 16)
        Me.xxxFUERbenutzer.MaxLength = 25
        Me.xxxFUERbenutzer.Name = "xxxFUERbenutzer"
        Me.xxxFUERbenutzer.Size = New System.Drawing.Size(150, 20)
        Me.xxxFUERbenutzer.TabIndex = 1
        Me.xxxFUERbenutzer.TabStop = False
        '
        'txtCopies
        '
        Me.txtCopies.AutoSize = False
        Me.txtCopies.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtCopies.Location = New System.Drawing.Point(176, 100)
        Me.txtCopies.MaskInput = "nn"
        Me.txtCopies.Name = "txtCopies"
        Me.txtCopies.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtCopies.Size = New System.Drawing.Size(25, 20)
        Me.txtCopies.TabIndex = 4
        Me.txtCopies.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblCopies
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.lblCopies.Appearance = Appearance53
        Me.lblCopies.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblCopies.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopies.Location = New System.Drawing.Point(9, 100)
        Me.lblCopies.Name = "lblCopies"
        Me.lblCopies.Size = New System.Drawing.Size(160, 20)
        Me.lblCopies.TabIndex = 36
        Me.lblCopies.Text = "Anzahl Duplikate"
        '
        'txtDrucker
        '
        Me.txtDrucker.AutoSize = False
        Me.txtDrucker.DisplayMember = "Printername"
        Me.txtDrucker.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtDrucker.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtDrucker.LimitToList = True
        Me.txtDrucker.Location = New System.Drawing.Point(176, 72)
        Me.txtDrucker.MaxLength = 3
        Me.txtDrucker.Name = "txtDrucker"
        Me.txtDrucker.Size = New System.Drawing.Size(330, 20)
        Me.txtDrucker.TabIndex = 3
        Me.txtDrucker.ValueMember = "Printername"
        '
        'lblDrucker
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.lblDrucker.Appearance = Appearance54
        Me.lblDrucker.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDrucker.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDrucker.Location = New System.Drawing.Point(9, 72)
        Me.lblDrucker.Name = "lblDrucker"
        Me.lblDrucker.Size = New System.Drawing.Size(160, 20)
        Me.lblDrucker.TabIndex = 34
        Me.lblDrucker.Text = "Drucker"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance55.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance55.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpHeader.Appearance = Appearance55
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(1195, 64)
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
        Appearance56.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance56
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(996, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "lblHeader"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance57.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance57.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpBottom.Appearance = Appearance57
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.grpBottom.Controls.Add(Me.Progress)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 594)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(1195, 40)
        Me.grpBottom.TabIndex = 114
        '
        'Progress
        '
        Me.Progress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance58.FontData.Name = "Verdana"
        Me.Progress.Appearance = Appearance58
        Me.Progress.Location = New System.Drawing.Point(10, 8)
        Me.Progress.Name = "Progress"
        Me.Progress.Size = New System.Drawing.Size(915, 23)
        Me.Progress.Style = Infragistics.Win.UltraWinProgressBar.ProgressBarStyle.Continuous
        Me.Progress.TabIndex = 102
        Me.Progress.Text = "[Formatted]"
        Me.Progress.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.Progress.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonSeries
        Me.cmdExit.Location = New System.Drawing.Point(1068, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010ButtonSeries
        Me.cmdOK.Location = New System.Drawing.Point(956, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance59.BackColor = System.Drawing.SystemColors.Window
        Appearance59.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance59.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance59.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance59
        Me.TabControl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance60.BackColor = System.Drawing.SystemColors.Window
        Appearance60.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance60.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance60.BorderColor = System.Drawing.Color.Transparent
        Appearance60.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance60
        Appearance61.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance61.BackColor2 = System.Drawing.SystemColors.Window
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance61.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance61.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance61
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance62.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance62
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(1182, 516)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Standard
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "MAIN"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Indexierung"
        UltraTab2.Key = "PRT"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        UltraTab2.Text = "Druckeinstellungen"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(1180, 495)
        '
        'Mvertrag_IDX_GEN
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "Mvertrag_IDX_GEN"
        Me.Size = New System.Drawing.Size(1195, 633)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtVPInachlass, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDatumAb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIndexprozent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MVKgrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KontextMenu.ResumeLayout(False)
        CType(Me.txtBelegnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVPIdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVPI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.txtLeistungszeitraum, System.ComponentModel.ISupportInitialize).EndInit()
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
        Me.ResumeLayout(False)

    End Sub

End Class
