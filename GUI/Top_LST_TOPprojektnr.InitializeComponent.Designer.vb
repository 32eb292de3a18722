Partial Class Top_LST_TOPprojektnr
    Inherits System.Windows.Forms.UserControl

    ' Aufbau der Liste: Kopf mit den Auswahlfeldern, darunter die Tabelle, oben die Symbolleiste mit den
    ' Werkzeugen, die Toolbar_ToolClick auswertet.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me._Fill_panel = New System.Windows.Forms.Panel()
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPROJEKTNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblSUBE = New Infragistics.Win.Misc.UltraLabel()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.CHKverfügbar = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.contextExport = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.txtBereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblBereich = New Infragistics.Win.Misc.UltraLabel()
        Me.lblverfügbar = New Infragistics.Win.Misc.UltraLabel()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Me.SuspendLayout()
        Me.UltraLabel2.Location = New System.Drawing.Point(8, 8)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel2.Text = "Projekt"
        Me.grpHeader.Controls.Add(Me.UltraLabel2)
        Me.txtPROJEKTNR.Location = New System.Drawing.Point(104, 8)
        Me.txtPROJEKTNR.Name = "txtPROJEKTNR"
        Me.txtPROJEKTNR.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtPROJEKTNR)
        Me.txtPJNAME.Location = New System.Drawing.Point(250, 8)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(220, 21)
        Me.grpHeader.Controls.Add(Me.txtPJNAME)
        Me.UltraLabel4.Location = New System.Drawing.Point(476, 8)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel4.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel4)
        Me.lblSUBE.Location = New System.Drawing.Point(572, 8)
        Me.lblSUBE.Name = "lblSUBE"
        Me.lblSUBE.Size = New System.Drawing.Size(90, 21)
        Me.lblSUBE.Text = "Suche"
        Me.grpHeader.Controls.Add(Me.lblSUBE)
        Me.txtSUBE.Location = New System.Drawing.Point(668, 8)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtSUBE)
        Me.lblverfügbar.Location = New System.Drawing.Point(8, 34)
        Me.lblverfügbar.Name = "lblverfügbar"
        Me.lblverfügbar.Size = New System.Drawing.Size(90, 21)
        Me.lblverfügbar.Text = "Verfügbar"
        Me.grpHeader.Controls.Add(Me.lblverfügbar)
        Me.CHKverfügbar.Location = New System.Drawing.Point(104, 34)
        Me.CHKverfügbar.Name = "CHKverfügbar"
        Me.CHKverfügbar.Size = New System.Drawing.Size(150, 21)
        Me.CHKverfügbar.Text = "Verfügbar"
        Me.grpHeader.Controls.Add(Me.CHKverfügbar)
        Me.lblBereich.Location = New System.Drawing.Point(260, 34)
        Me.lblBereich.Name = "lblBereich"
        Me.lblBereich.Size = New System.Drawing.Size(90, 21)
        Me.lblBereich.Text = "Bereich"
        Me.grpHeader.Controls.Add(Me.lblBereich)
        Me.txtBereich.Location = New System.Drawing.Point(356, 34)
        Me.txtBereich.Name = "txtBereich"
        Me.txtBereich.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtBereich)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(900, 68)
        Dim Band1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Band1.Columns.AddRange(New Object() {New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mandant"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bereich"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projekt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektbezeichnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektcode"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baulos"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Parifiz."), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baueinheit"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit TG"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit Keller"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zi"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("WFL m²"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("NFL m²"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Terasse m²"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Terr.box m²"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Balkon m²"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Loggia m²"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gartenanteil m²"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kellerabteil m²"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Brutto +/-"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Brutto IST"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zubehör Brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Brutto Portal"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Netto +/-"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Netto IST"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zubehör Netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Netto Portal"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("EUR/m² brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("EUR/m² netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("EUR/m² NFL brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("EUR/m² NFL netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Geschoss"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ausrichtung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ausführung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nutzwert"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Grundbuchsanteile"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sonstige Fläche"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sonstige Fläche m²"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("WBF"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("WBF Betrag"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sonst.Förderung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rate"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bindung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vertragstyp"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vertrag WBF"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Käufer"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sprache"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kaufvertrag"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unterschrift"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Strasse"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Land"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Plz"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ort"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Objektart"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bezeichnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Beschreibung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Auftraggeber"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Miete brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Miete netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("BK brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("BK netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Miete+BK brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Miete+BK netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Web"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("MV"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mietstatus"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Übergabe"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("gelöscht"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert von"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("WWvktop")})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(Band1)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Toolbar.SetContextMenuUltra(Me.UltraGrid1, "PopupMenu")
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraGrid2.Size = New System.Drawing.Size(900, 160)
        Me.Toolbar.SetContextMenuUltra(Me.UltraGrid2, "PopupMenu")
        Me._Fill_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Fill_panel.Name = "_Fill_panel"
        Me._Fill_panel.Controls.Add(Me.UltraGrid1)
        Me._Fill_panel.Controls.Add(Me.UltraGrid2)
        Me._Fill_panel.Controls.Add(Me.grpHeader)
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
        Dim ButtonTool6 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Anzeige")
        ButtonTool6.SharedPropsInternal.Caption = "Export Anzeige"
        Dim ButtonTool7 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Selektion")
        ButtonTool7.SharedPropsInternal.Caption = "Export Selektion"
        Dim ButtonTool8 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export formatiert")
        ButtonTool8.SharedPropsInternal.Caption = "Export formatiert"
        Dim ButtonTool9 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Tabelle")
        ButtonTool9.SharedPropsInternal.Caption = "Tabelle"
        Dim ButtonTool10 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Mehrere")
        ButtonTool10.SharedPropsInternal.Caption = "Mehrere"
        Dim ButtonTool11 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        ButtonTool11.SharedPropsInternal.Caption = "Filter löschen"
        Dim ButtonTool12 As New Infragistics.Win.UltraWinToolbars.ButtonTool("DokumentePJ")
        ButtonTool12.SharedPropsInternal.Caption = "DokumentePJ"
        Dim ButtonTool13 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        ButtonTool13.SharedPropsInternal.Caption = "Aktualisieren"
        Dim ButtonTool14 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ansicht zurücksetzen")
        ButtonTool14.SharedPropsInternal.Caption = "Ansicht zurücksetzen"
        Dim ButtonTool15 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Dokumente")
        ButtonTool15.SharedPropsInternal.Caption = "Dokumente"
        Dim ButtonTool16 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        ButtonTool16.SharedPropsInternal.Caption = "GFALL"
        Dim ButtonTool1_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool4_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool5_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool6_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Anzeige")
        Dim ButtonTool7_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Selektion")
        Dim ButtonTool8_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export formatiert")
        Dim ButtonTool9_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Tabelle")
        Dim ButtonTool10_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Mehrere")
        Dim ButtonTool11_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool12_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("DokumentePJ")
        Dim ButtonTool13_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool14_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ansicht zurücksetzen")
        Dim ButtonTool15_1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Dokumente")
        Dim ButtonTool16_1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        Dim ButtonTool1_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool4_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool5_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool6_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Anzeige")
        Dim ButtonTool7_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Selektion")
        Dim ButtonTool8_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export formatiert")
        Dim ButtonTool9_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Tabelle")
        Dim ButtonTool10_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Mehrere")
        Dim ButtonTool11_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool12_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("DokumentePJ")
        Dim ButtonTool13_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool14_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ansicht zurücksetzen")
        Dim ButtonTool15_2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Dokumente")
        Dim ButtonTool16_2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_1, ButtonTool2_1, ButtonTool3_1, ButtonTool4_1, ButtonTool5_1, ButtonTool6_1, ButtonTool7_1, ButtonTool8_1, ButtonTool9_1, ButtonTool10_1, ButtonTool11_1, ButtonTool12_1, ButtonTool13_1, ButtonTool14_1, ButtonTool15_1, ButtonTool16_1})
        UltraToolbar1.Text = "Toolbar"
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenu"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_2, ButtonTool2_2, ButtonTool3_2, ButtonTool4_2, ButtonTool5_2, ButtonTool6_2, ButtonTool7_2, ButtonTool8_2, ButtonTool9_2, ButtonTool10_2, ButtonTool11_2, ButtonTool12_2, ButtonTool13_2, ButtonTool14_2, ButtonTool15_2, ButtonTool16_2})
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, PopupMenuTool1})
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Toolbars_Dock_Area_Bottom.Name = "_Toolbars_Dock_Area_Bottom"
        Me._Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Toolbars_Dock_Area_Left.Name = "_Toolbars_Dock_Area_Left"
        Me._Toolbars_Dock_Area_Left.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Toolbars_Dock_Area_Right.Name = "_Toolbars_Dock_Area_Right"
        Me._Toolbars_Dock_Area_Right.ToolbarsManager = Me.Toolbar
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._Fill_panel)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Right)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Name = "Top_LST_TOPprojektnr"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.ResumeLayout(False)
    End Sub
End Class
