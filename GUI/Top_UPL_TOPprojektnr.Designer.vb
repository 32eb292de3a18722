Partial Class Top_UPL_TOPprojektnr
	Inherits System.Windows.Forms.UserControl

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baulos")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Parifiz.")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zi")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Geschoss")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ausrichtung")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nutzwert")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Grundbuchsanteile")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn62 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit TG")
        Dim UltraGridColumn63 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit Keller")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WBF")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WBF Betrag")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sonst.Förderung")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Brutto")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Brutto IST")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn34 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Netto")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn35 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Netto IST")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn40 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WFL m²")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn41 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NFL m²")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn52 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gartenanteil m²")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn53 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kellerabteil m²")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn50 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Terasse m²")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn51 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Terr.box m²")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn48 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Balkon m²")
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn49 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Loggia m²")
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Web")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mietverwaltung")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status")
        Dim SummarySettings3 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "NFL m²", 19, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "NFL m²", 19, True)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings1 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Terasse m²", 22, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Terasse m²", 22, True)
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings2 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Balkon m²", 24, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Balkon m²", 24, True)
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings5 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Loggia m²", 25, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Loggia m²", 25, True)
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings8 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Gartenanteil m²", 20, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Gartenanteil m²", 20, True)
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings9 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Kellerabteil m²", 21, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Kellerabteil m²", 21, True)
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings22 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "VK-Brutto", 14, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "VK-Brutto", 14, True)
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings23 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "VK-Netto", 16, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "VK-Netto", 16, True)
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings6 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Nutzwert", 7, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Nutzwert", 7, True)
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings7 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "Grundbuchsanteile", 8, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "Grundbuchsanteile", 8, True)
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings30 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "VK-Netto IST", 17, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "VK-Netto IST", 17, True)
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SummarySettings31 As Infragistics.Win.UltraWinGrid.SummarySettings = New Infragistics.Win.UltraWinGrid.SummarySettings("", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Nothing, "VK-Brutto IST", 15, True, "Band 0", 0, Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn, "VK-Brutto IST", 15, True)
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
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Top_UPL_TOPprojektnr))
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ansicht zurücksetzen")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Dokumente")
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ansicht zurücksetzen")
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ec_baulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ec_art = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ec_geschoss = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me._Fill_panel = New System.Windows.Forms.Panel
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.ec_baulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_art, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_geschoss, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Fill_panel.SuspendLayout()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ec_baulos
        '
        Me.ec_baulos.AutoSize = False
        Me.ec_baulos.DisplayMember = "Bezeichnung"
        Me.ec_baulos.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ec_baulos.Location = New System.Drawing.Point(473, 170)
        Me.ec_baulos.MaxLength = 3
        Me.ec_baulos.Name = "ec_baulos"
        Me.ec_baulos.Size = New System.Drawing.Size(150, 20)
        Me.ec_baulos.TabIndex = 116
        Me.ec_baulos.ValueMember = "Baulos"
        '
        'ec_art
        '
        Me.ec_art.AutoSize = False
        Me.ec_art.DisplayMember = "CodeText"
        Me.ec_art.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ec_art.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ec_art.LimitToList = True
        Me.ec_art.Location = New System.Drawing.Point(305, 206)
        Me.ec_art.MaxDropDownItems = 20
        Me.ec_art.MaxLength = 3
        Me.ec_art.Name = "ec_art"
        Me.ec_art.Size = New System.Drawing.Size(150, 20)
        Me.ec_art.TabIndex = 4
        Me.ec_art.ValueMember = "Code"
        Me.ec_art.Visible = False
        '
        'ec_geschoss
        '
        Me.ec_geschoss.AutoSize = False
        Me.ec_geschoss.DisplayMember = "CodeText"
        Me.ec_geschoss.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ec_geschoss.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ec_geschoss.LimitToList = True
        Me.ec_geschoss.Location = New System.Drawing.Point(360, 256)
        Me.ec_geschoss.MaxDropDownItems = 20
        Me.ec_geschoss.MaxLength = 3
        Me.ec_geschoss.Name = "ec_geschoss"
        Me.ec_geschoss.Size = New System.Drawing.Size(150, 20)
        Me.ec_geschoss.TabIndex = 5
        Me.ec_geschoss.ValueMember = "Code"
        Me.ec_geschoss.Visible = False
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Toolbar.SetContextMenuUltra(Me.UltraGrid1, "PopupMenu")
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn1.EditorComponent = Me.ec_baulos
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.MaxLength = 30
        UltraGridColumn1.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDown
        UltraGridColumn2.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn2.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.MaxLength = 10
        UltraGridColumn3.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.MaxLength = 10
        UltraGridColumn10.ColumnChooserCaption = "Einheitenart"
        UltraGridColumn10.EditorComponent = Me.ec_art
        UltraGridColumn10.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn10.Header.VisiblePosition = 3
        UltraGridColumn10.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn13.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn13.ColumnChooserCaption = "Zimmer"
        UltraGridColumn13.Format = "##0.0"
        UltraGridColumn13.Header.VisiblePosition = 4
        UltraGridColumn4.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn4.EditorComponent = Me.ec_geschoss
        UltraGridColumn4.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn4.Header.VisiblePosition = 5
        UltraGridColumn4.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn5.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn5.Header.Caption = "Ausr."
        UltraGridColumn5.Header.VisiblePosition = 6
        UltraGridColumn5.MaxLength = 15
        UltraGridColumn6.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.TextHAlignAsString = "Right"
        UltraGridColumn6.CellAppearance = Appearance18
        UltraGridColumn6.ColumnChooserCaption = "Nuttzwerte"
        UltraGridColumn6.Format = "###,##0"
        UltraGridColumn6.Header.Caption = "NW"
        UltraGridColumn6.Header.VisiblePosition = 7
        UltraGridColumn7.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance19
        UltraGridColumn7.ColumnChooserCaption = "GB-Anteile"
        UltraGridColumn7.Format = "####,##0.00000"
        UltraGridColumn7.Header.Caption = "GB"
        UltraGridColumn7.Header.VisiblePosition = 8
        UltraGridColumn62.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn62.ColumnChooserCaption = "Einheit TG"
        UltraGridColumn62.Header.Caption = "TG"
        UltraGridColumn62.Header.VisiblePosition = 9
        UltraGridColumn62.MaxLength = 10
        UltraGridColumn63.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn63.Header.Caption = "Keller"
        UltraGridColumn63.Header.VisiblePosition = 10
        UltraGridColumn63.MaxLength = 10
        UltraGridColumn8.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn8.Header.VisiblePosition = 11
        UltraGridColumn9.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance20.TextHAlignAsString = "Right"
        UltraGridColumn9.CellAppearance = Appearance20
        UltraGridColumn9.Format = "##,###,##0.00"
        UltraGridColumn9.Header.VisiblePosition = 12
        UltraGridColumn11.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance21.TextHAlignAsString = "Right"
        UltraGridColumn11.CellAppearance = Appearance21
        UltraGridColumn11.ColumnChooserCaption = "Sonstige Förderung"
        UltraGridColumn11.Format = "##,###,##0.00"
        UltraGridColumn11.Header.Caption = "Förderung"
        UltraGridColumn11.Header.VisiblePosition = 13
        UltraGridColumn12.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.TextHAlignAsString = "Right"
        UltraGridColumn12.CellAppearance = Appearance3
        UltraGridColumn12.Format = "##,###,##0.00"
        UltraGridColumn12.Header.VisiblePosition = 14
        UltraGridColumn31.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.TextHAlignAsString = "Right"
        UltraGridColumn31.CellAppearance = Appearance6
        UltraGridColumn31.Format = "##,###,##0.00"
        UltraGridColumn31.Header.VisiblePosition = 15
        UltraGridColumn34.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.TextHAlignAsString = "Right"
        UltraGridColumn34.CellAppearance = Appearance7
        UltraGridColumn34.Format = "##,###,##0.00"
        UltraGridColumn34.Header.VisiblePosition = 16
        UltraGridColumn35.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance11.TextHAlignAsString = "Right"
        UltraGridColumn35.CellAppearance = Appearance11
        UltraGridColumn35.Format = "##,###,##0.00"
        UltraGridColumn35.Header.VisiblePosition = 17
        UltraGridColumn40.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn40.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        Appearance12.TextHAlignAsString = "Right"
        UltraGridColumn40.CellAppearance = Appearance12
        UltraGridColumn40.Format = "##,##0.00"
        UltraGridColumn40.Header.Caption = "VFL m²"
        UltraGridColumn40.Header.VisiblePosition = 18
        UltraGridColumn41.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.TextHAlignAsString = "Right"
        UltraGridColumn41.CellAppearance = Appearance13
        UltraGridColumn41.Format = "##,##0.00"
        UltraGridColumn41.Header.VisiblePosition = 19
        UltraGridColumn52.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.TextHAlignAsString = "Right"
        UltraGridColumn52.CellAppearance = Appearance15
        UltraGridColumn52.ColumnChooserCaption = "Gartenanteil m²"
        UltraGridColumn52.Format = "##,##0.00"
        UltraGridColumn52.Header.Caption = "Garten m²"
        UltraGridColumn52.Header.VisiblePosition = 20
        UltraGridColumn53.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.TextHAlignAsString = "Right"
        UltraGridColumn53.CellAppearance = Appearance14
        UltraGridColumn53.ColumnChooserCaption = "Kellerabteil m²"
        UltraGridColumn53.Format = "##,##0.00"
        UltraGridColumn53.Header.Caption = "Keller m²"
        UltraGridColumn53.Header.VisiblePosition = 21
        UltraGridColumn50.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance16.TextHAlignAsString = "Right"
        UltraGridColumn50.CellAppearance = Appearance16
        UltraGridColumn50.ColumnChooserCaption = "Terrasse m²"
        UltraGridColumn50.Format = "##,##0.00"
        UltraGridColumn50.Header.Caption = "Terrasse m²"
        UltraGridColumn50.Header.VisiblePosition = 22
        UltraGridColumn51.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.TextHAlignAsString = "Right"
        UltraGridColumn51.CellAppearance = Appearance17
        UltraGridColumn51.Format = "##,##0.00"
        UltraGridColumn51.Header.VisiblePosition = 23
        UltraGridColumn48.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance50.TextHAlignAsString = "Right"
        UltraGridColumn48.CellAppearance = Appearance50
        UltraGridColumn48.ColumnChooserCaption = "Balkon m²"
        UltraGridColumn48.Format = "##,##0.00"
        UltraGridColumn48.Header.VisiblePosition = 24
        UltraGridColumn49.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance51.TextHAlignAsString = "Right"
        UltraGridColumn49.CellAppearance = Appearance51
        UltraGridColumn49.ColumnChooserCaption = "Loggia m²"
        UltraGridColumn49.Format = "##,##0.00"
        UltraGridColumn49.Header.VisiblePosition = 25
        UltraGridColumn14.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn14.Header.VisiblePosition = 26
        UltraGridColumn15.Header.VisiblePosition = 27
        UltraGridColumn16.CellMultiLine = Infragistics.Win.DefaultableBoolean.[True]
        UltraGridColumn16.Header.VisiblePosition = 28
        UltraGridColumn17.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn17.Header.VisiblePosition = 29
        UltraGridColumn17.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn10, UltraGridColumn13, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn62, UltraGridColumn63, UltraGridColumn8, UltraGridColumn9, UltraGridColumn11, UltraGridColumn12, UltraGridColumn31, UltraGridColumn34, UltraGridColumn35, UltraGridColumn40, UltraGridColumn41, UltraGridColumn52, UltraGridColumn53, UltraGridColumn50, UltraGridColumn51, UltraGridColumn48, UltraGridColumn49, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17})
        Appearance2.BackColor = System.Drawing.Color.LightYellow
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Verdana"
        Appearance2.TextHAlignAsString = "Right"
        SummarySettings3.Appearance = Appearance2
        SummarySettings3.DisplayFormat = "{0:###,##0.00}"
        SummarySettings3.GroupBySummaryValueAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.LightYellow
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Verdana"
        Appearance5.TextHAlignAsString = "Right"
        SummarySettings1.Appearance = Appearance5
        SummarySettings1.DisplayFormat = "{0:###,##0.00}"
        SummarySettings1.GroupBySummaryValueAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.LightYellow
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Verdana"
        Appearance9.TextHAlignAsString = "Right"
        SummarySettings2.Appearance = Appearance9
        SummarySettings2.DisplayFormat = "{0:###,##0.00}"
        SummarySettings2.GroupBySummaryValueAppearance = Appearance22
        Appearance10.BackColor = System.Drawing.Color.LightYellow
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.Name = "Verdana"
        Appearance10.TextHAlignAsString = "Right"
        SummarySettings5.Appearance = Appearance10
        SummarySettings5.DisplayFormat = "{0:###,##0.00}"
        SummarySettings5.GroupBySummaryValueAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.Color.LightYellow
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.FontData.Name = "Verdana"
        Appearance25.TextHAlignAsString = "Right"
        SummarySettings8.Appearance = Appearance25
        SummarySettings8.DisplayFormat = "{0:###,##0.00}"
        SummarySettings8.GroupBySummaryValueAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.Color.LightYellow
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.FontData.Name = "Verdana"
        Appearance27.TextHAlignAsString = "Right"
        SummarySettings9.Appearance = Appearance27
        SummarySettings9.DisplayFormat = "{0:###,##0.00}"
        SummarySettings9.GroupBySummaryValueAppearance = Appearance28
        Appearance29.BackColor = System.Drawing.Color.LightYellow
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.Name = "Verdana"
        Appearance29.TextHAlignAsString = "Right"
        SummarySettings22.Appearance = Appearance29
        SummarySettings22.DisplayFormat = "{0:##,###,##0.00}"
        SummarySettings22.GroupBySummaryValueAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.LightYellow
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.FontData.Name = "Verdana"
        Appearance31.TextHAlignAsString = "Right"
        SummarySettings23.Appearance = Appearance31
        SummarySettings23.DisplayFormat = "{0:##,###,##0.00}"
        SummarySettings23.GroupBySummaryValueAppearance = Appearance32
        Appearance33.BackColor = System.Drawing.Color.LightYellow
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.FontData.Name = "Verdana"
        Appearance33.TextHAlignAsString = "Right"
        SummarySettings6.Appearance = Appearance33
        SummarySettings6.DisplayFormat = "{0:#,###,##0}"
        SummarySettings6.GroupBySummaryValueAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.LightYellow
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.FontData.Name = "Verdana"
        Appearance35.TextHAlignAsString = "Right"
        SummarySettings7.Appearance = Appearance35
        SummarySettings7.DisplayFormat = "{0:#,###,##0}"
        SummarySettings7.GroupBySummaryValueAppearance = Appearance36
        Appearance37.BackColor = System.Drawing.Color.LightYellow
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.FontData.Name = "Verdana"
        Appearance37.TextHAlignAsString = "Right"
        SummarySettings30.Appearance = Appearance37
        SummarySettings30.DisplayFormat = "{0:###,##0.00}"
        SummarySettings30.GroupBySummaryValueAppearance = Appearance38
        Appearance39.BackColor = System.Drawing.Color.LightYellow
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.FontData.Name = "Verdana"
        Appearance39.TextHAlignAsString = "Right"
        SummarySettings31.Appearance = Appearance39
        SummarySettings31.DisplayFormat = "{0:###,##0.00}"
        SummarySettings31.GroupBySummaryValueAppearance = Appearance40
        UltraGridBand1.Summaries.AddRange(New Infragistics.Win.UltraWinGrid.SummarySettings() {SummarySettings3, SummarySettings1, SummarySettings2, SummarySettings5, SummarySettings8, SummarySettings9, SummarySettings22, SummarySettings23, SummarySettings6, SummarySettings7, SummarySettings30, SummarySettings31})
        UltraGridBand1.SummaryFooterCaption = ""
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance41.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance41.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance41
        Appearance42.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance42
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.GroupByBox.Hidden = True
        Appearance43.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance43.BackColor2 = System.Drawing.SystemColors.Control
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance43.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance43
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance44.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance44
        Appearance45.BorderColor = System.Drawing.Color.Silver
        Appearance45.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance45
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance46.BackColor = System.Drawing.SystemColors.Control
        Appearance46.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance46.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance46.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance46
        Appearance47.BackColor = System.Drawing.SystemColors.Highlight
        Appearance47.BackColor2 = System.Drawing.SystemColors.Window
        Appearance47.FontData.Name = "Verdana"
        Appearance47.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance47
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance48.BackColor = System.Drawing.Color.White
        Me.UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = Appearance48
        Appearance49.FontData.Name = "Verdana"
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance49
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
        Me.UltraGrid1.DisplayLayout.Override.RowSizingArea = Infragistics.Win.UltraWinGrid.RowSizingArea.EntireRow
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
        Appearance52.BorderColor = System.Drawing.Color.Transparent
        Me.UltraGrid1.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance52
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(760, 392)
        Me.UltraGrid1.TabIndex = 1
        Me.UltraGrid1.TabStop = False
        '
        '_Fill_panel
        '
        Me._Fill_panel.AutoScroll = True
        Me._Fill_panel.Controls.Add(Me.UltraGrid1)
        Me._Fill_panel.Controls.Add(Me.ec_baulos)
        Me._Fill_panel.Controls.Add(Me.grpBottom)
        Me._Fill_panel.Controls.Add(Me.ec_geschoss)
        Me._Fill_panel.Controls.Add(Me.ec_art)
        Me._Fill_panel.Cursor = System.Windows.Forms.Cursors.Default
        Me._Fill_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Fill_panel.Location = New System.Drawing.Point(0, 0)
        Me._Fill_panel.Name = "_Fill_panel"
        Me._Fill_panel.Size = New System.Drawing.Size(760, 432)
        Me._Fill_panel.TabIndex = 0
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance53.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance53.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance53
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Alternate
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 392)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(760, 40)
        Me.grpBottom.TabIndex = 115
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance54.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Me.cmdExit.Appearance = Appearance54
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VistaButton
        Me.cmdExit.Location = New System.Drawing.Point(652, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Beenden"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        '_Toolbars_Dock_Area_Top
        '
        Me._Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(760, 0)
        Me._Toolbars_Dock_Area_Top.ToolbarsManager = Me.Toolbar
        '
        'Toolbar
        '
        Appearance55.FontData.Name = "Verdana"
        Me.Toolbar.Appearance = Appearance55
        Me.Toolbar.DesignerFlags = 1
        Appearance56.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance56.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance56.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.Toolbar.DockAreaAppearance = Appearance56
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.HideToolbars = True
        Me.Toolbar.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.ToolbarHiding
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.ShowQuickCustomizeButton = False
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Text = "Toolbar"
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance57.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance57
        Appearance58.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance58
        ButtonTool2.SharedPropsInternal.Caption = "Neu"
        Appearance59.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        ButtonTool3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance59
        Appearance60.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance60
        ButtonTool3.SharedPropsInternal.Caption = "Ändern"
        Appearance61.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        ButtonTool4.SharedPropsInternal.AppearancesLarge.Appearance = Appearance61
        Appearance62.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance62
        ButtonTool4.SharedPropsInternal.Caption = "Löschen"
        Appearance63.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        ButtonTool5.SharedPropsInternal.AppearancesLarge.Appearance = Appearance63
        Appearance64.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance64
        ButtonTool5.SharedPropsInternal.Caption = "Spalten auswählen"
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenu"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7})
        Appearance65.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance65
        Appearance66.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance66
        ButtonTool8.SharedPropsInternal.Caption = "Toolbar anzeigen"
        Appearance67.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance67
        Appearance68.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance68
        ButtonTool9.SharedPropsInternal.Caption = "Export"
        ButtonTool9.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool9.SharedPropsInternal.ToolTipText = "Ansicht als Excel-Tabelle exportieren"
        Appearance69.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        PopupMenuTool2.SharedPropsInternal.AppearancesLarge.Appearance = Appearance69
        Appearance70.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        PopupMenuTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance70
        PopupMenuTool2.SharedPropsInternal.Caption = "Dokumente"
        Appearance71.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        PopupMenuTool3.SharedPropsInternal.AppearancesLarge.Appearance = Appearance71
        Appearance72.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        PopupMenuTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance72
        PopupMenuTool3.SharedPropsInternal.Caption = "Neuer Geschäftsfall ..."
        Appearance73.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance73
        ButtonTool10.SharedPropsInternal.Caption = "Ansicht zurücksetzen"
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, PopupMenuTool1, ButtonTool8, ButtonTool9, PopupMenuTool2, PopupMenuTool3, ButtonTool10})
        Me.Toolbar.Visible = False
        '
        '_Toolbars_Dock_Area_Bottom
        '
        Me._Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 432)
        Me._Toolbars_Dock_Area_Bottom.Name = "_Toolbars_Dock_Area_Bottom"
        Me._Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(760, 0)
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
        Me._Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 432)
        Me._Toolbars_Dock_Area_Left.ToolbarsManager = Me.Toolbar
        '
        '_Toolbars_Dock_Area_Right
        '
        Me._Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(760, 0)
        Me._Toolbars_Dock_Area_Right.Name = "_Toolbars_Dock_Area_Right"
        Me._Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 432)
        Me._Toolbars_Dock_Area_Right.ToolbarsManager = Me.Toolbar
        '
        'Top_UPL_TOPprojektnr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._Fill_panel)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "Top_UPL_TOPprojektnr"
        Me.Size = New System.Drawing.Size(760, 432)
        CType(Me.ec_baulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_art, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_geschoss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Fill_panel.ResumeLayout(False)
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
