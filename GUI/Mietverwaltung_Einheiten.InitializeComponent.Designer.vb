Partial Class Mietverwaltung_Einheiten
    Inherits System.Windows.Forms.UserControl

    ' Aufbau der Liste: Kopf mit den Auswahlfeldern, darunter die Tabelle, oben die Symbolleiste mit den
    ' Werkzeugen, die Toolbar_ToolClick auswertet.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtBereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblBereich = New Infragistics.Win.Misc.UltraLabel()
        Me.lblverfügbar = New Infragistics.Win.Misc.UltraLabel()
        Me.CHKverfügbar = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPROJEKTNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.Mietverwaltung_Einheiten_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
        Me.contextExport = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.txtSUBE = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Me.SuspendLayout()
        Me.lblBereich.Location = New System.Drawing.Point(8, 8)
        Me.lblBereich.Name = "lblBereich"
        Me.lblBereich.Size = New System.Drawing.Size(90, 21)
        Me.lblBereich.Text = "Bereich"
        Me.grpHeader.Controls.Add(Me.lblBereich)
        Me.txtBereich.Location = New System.Drawing.Point(104, 8)
        Me.txtBereich.Name = "txtBereich"
        Me.txtBereich.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtBereich)
        Me.lblverfügbar.Location = New System.Drawing.Point(250, 8)
        Me.lblverfügbar.Name = "lblverfügbar"
        Me.lblverfügbar.Size = New System.Drawing.Size(90, 21)
        Me.lblverfügbar.Text = "Verfügbar"
        Me.grpHeader.Controls.Add(Me.lblverfügbar)
        Me.CHKverfügbar.Location = New System.Drawing.Point(346, 8)
        Me.CHKverfügbar.Name = "CHKverfügbar"
        Me.CHKverfügbar.Size = New System.Drawing.Size(150, 21)
        Me.CHKverfügbar.Text = "Verfügbar"
        Me.grpHeader.Controls.Add(Me.CHKverfügbar)
        Me.UltraLabel2.Location = New System.Drawing.Point(502, 8)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel2.Text = "Projekt"
        Me.grpHeader.Controls.Add(Me.UltraLabel2)
        Me.txtPROJEKTNR.Location = New System.Drawing.Point(598, 8)
        Me.txtPROJEKTNR.Name = "txtPROJEKTNR"
        Me.txtPROJEKTNR.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtPROJEKTNR)
        Me.txtPJNAME.Location = New System.Drawing.Point(8, 34)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(220, 21)
        Me.grpHeader.Controls.Add(Me.txtPJNAME)
        Me.UltraLabel4.Location = New System.Drawing.Point(234, 34)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel4.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel4)
        Me.UltraLabel1.Location = New System.Drawing.Point(330, 34)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel1.Text = "Suche"
        Me.grpHeader.Controls.Add(Me.UltraLabel1)
        Me.txtSUBE.Location = New System.Drawing.Point(426, 34)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtSUBE)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(900, 68)
        Dim Band1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Band1.Columns.AddRange(New Object() {New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bereich"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projekt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektcode"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektbezeichnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vermieter"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baulos"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zi"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("NFL m²"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Terasse m²"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Balkon m²"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gartenanteil m²"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Geschoss"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Strasse"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Plz"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ort"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Beschreibung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Miete brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Miete netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("BK brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("BK netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Miete+BK brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Miete+BK netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mieter"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mietstatus"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Schlüssel"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kostenstelle"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Web"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("gelöscht")})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(Band1)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Toolbar.SetContextMenuUltra(Me.UltraGrid1, "PopupMenu")
        Me.Mietverwaltung_Einheiten_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mietverwaltung_Einheiten_Fill_Panel.Name = "Mietverwaltung_Einheiten_Fill_Panel"
        Me.Mietverwaltung_Einheiten_Fill_Panel.ClientArea.Controls.Add(Me.UltraGrid1)
        Me.Mietverwaltung_Einheiten_Fill_Panel.ClientArea.Controls.Add(Me.grpHeader)
        Me.contextExport.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2})
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "MenuItem1"
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "MenuItem2"
        Dim ButtonTool1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        ButtonTool1.SharedPropsInternal.Caption = "Neu"
        Dim ButtonTool2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        ButtonTool2.SharedPropsInternal.Caption = "Ändern"
        Dim ButtonTool3 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        ButtonTool3.SharedPropsInternal.Caption = "Löschen"
        Dim ButtonTool4 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        ButtonTool4.SharedPropsInternal.Caption = "Spalten"
        Dim ButtonTool5 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        ButtonTool5.SharedPropsInternal.Caption = "Toolbar anzeigen"
        Dim ButtonTool6 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        ButtonTool6.SharedPropsInternal.Caption = "Export"
        Dim ButtonTool7 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        ButtonTool7.SharedPropsInternal.Caption = "Filter löschen"
        Dim ButtonTool8 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        ButtonTool8.SharedPropsInternal.Caption = "Aktualisieren"
        Dim ButtonTool9 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Dokumente")
        ButtonTool9.SharedPropsInternal.Caption = "Dokumente"
        Dim ButtonTool10 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        ButtonTool10.SharedPropsInternal.Caption = "GFALL"
        Dim ButtonTool1_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool4_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool5_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool6_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool7_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool8_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool9_1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Dokumente")
        Dim ButtonTool10_1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        Dim ButtonTool1_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool4_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool5_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool6_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool7_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool8_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool9_2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Dokumente")
        Dim ButtonTool10_2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_1, ButtonTool2_1, ButtonTool3_1, ButtonTool4_1, ButtonTool5_1, ButtonTool6_1, ButtonTool7_1, ButtonTool8_1, ButtonTool9_1, ButtonTool10_1})
        UltraToolbar1.Text = "Toolbar"
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenu"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_2, ButtonTool2_2, ButtonTool3_2, ButtonTool4_2, ButtonTool5_2, ButtonTool6_2, ButtonTool7_2, ButtonTool8_2, ButtonTool9_2, ButtonTool10_2})
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, PopupMenuTool1})
        Me._Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Toolbars_Dock_Area_Left.Name = "_Toolbars_Dock_Area_Left"
        Me._Toolbars_Dock_Area_Left.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Toolbars_Dock_Area_Right.Name = "_Toolbars_Dock_Area_Right"
        Me._Toolbars_Dock_Area_Right.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Toolbars_Dock_Area_Bottom.Name = "_Toolbars_Dock_Area_Bottom"
        Me._Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.ToolbarsManager = Me.Toolbar
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Mietverwaltung_Einheiten_Fill_Panel)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Name = "Mietverwaltung_Einheiten"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.ResumeLayout(False)
    End Sub
End Class
