Partial Class Top_status_LST_TSTprojektnr
    Inherits System.Windows.Forms.UserControl

    ' Aufbau der Liste: Kopf mit den Auswahlfeldern, darunter die Tabelle, oben die Symbolleiste mit den
    ' Werkzeugen, die Toolbar_ToolClick auswertet.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblvkaktiv = New Infragistics.Win.Misc.UltraLabel()
        Me.CHKvkaktiv = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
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
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtEINHEITENNR = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Me.SuspendLayout()
        Me.lblvkaktiv.Location = New System.Drawing.Point(8, 8)
        Me.lblvkaktiv.Name = "lblvkaktiv"
        Me.lblvkaktiv.Size = New System.Drawing.Size(90, 21)
        Me.lblvkaktiv.Text = "Vkaktiv"
        Me.grpHeader.Controls.Add(Me.lblvkaktiv)
        Me.CHKvkaktiv.Location = New System.Drawing.Point(104, 8)
        Me.CHKvkaktiv.Name = "CHKvkaktiv"
        Me.CHKvkaktiv.Size = New System.Drawing.Size(150, 21)
        Me.CHKvkaktiv.Text = "Vkaktiv"
        Me.grpHeader.Controls.Add(Me.CHKvkaktiv)
        Me.UltraLabel2.Location = New System.Drawing.Point(260, 8)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel2.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel2)
        Me.UltraLabel4.Location = New System.Drawing.Point(356, 8)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel4.Text = "Einheit"
        Me.grpHeader.Controls.Add(Me.UltraLabel4)
        Me.txtEINHEITENNR.Location = New System.Drawing.Point(452, 8)
        Me.txtEINHEITENNR.Name = "txtEINHEITENNR"
        Me.txtEINHEITENNR.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtEINHEITENNR)
        Me.UltraLabel1.Location = New System.Drawing.Point(598, 8)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel1.Text = "Suche"
        Me.grpHeader.Controls.Add(Me.UltraLabel1)
        Me.txtSUBE.Location = New System.Drawing.Point(694, 8)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtSUBE)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(900, 42)
        Dim Band1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Band1.Columns.AddRange(New Object() {New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADadnr"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zimmer"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit Wunsch"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Name"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zusatzinformation"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KV"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("reserviert bis"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bindung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Erstkontakt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Löschkennzeichen"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert von"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sprache"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Anrede"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Titel"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zuname"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vorname"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Strasse"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Land"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Plz"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ort"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tel-Privat"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Tel-Firma"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mobil Nummer 1"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mobil Nummer 2"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("eMail"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("VIP"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zuständig"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Adressherkunft"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Adresse geändert am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Adresse geändert von")})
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
        Dim ButtonTool1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        ButtonTool1.SharedPropsInternal.Caption = "Neu"
        Dim ButtonTool2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        ButtonTool2.SharedPropsInternal.Caption = "Ändern"
        Dim ButtonTool3 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
        ButtonTool3.SharedPropsInternal.Caption = "Ersetzen"
        Dim ButtonTool4 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        ButtonTool4.SharedPropsInternal.Caption = "Löschen"
        Dim ButtonTool5 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        ButtonTool5.SharedPropsInternal.Caption = "Spalten"
        Dim ButtonTool6 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        ButtonTool6.SharedPropsInternal.Caption = "Toolbar anzeigen"
        Dim ButtonTool7 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Anzeige")
        ButtonTool7.SharedPropsInternal.Caption = "Export Anzeige"
        Dim ButtonTool8 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Details")
        ButtonTool8.SharedPropsInternal.Caption = "Export Details"
        Dim ButtonTool9 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Adresse ändern")
        ButtonTool9.SharedPropsInternal.Caption = "Adresse ändern"
        Dim ButtonTool10 As New Infragistics.Win.UltraWinToolbars.ButtonTool("eMail")
        ButtonTool10.SharedPropsInternal.Caption = "eMail"
        Dim ButtonTool11 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Termin")
        ButtonTool11.SharedPropsInternal.Caption = "Termin"
        Dim ButtonTool12 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        ButtonTool12.SharedPropsInternal.Caption = "Wiedervorlage"
        Dim ButtonTool13 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filtern (Kontakt)")
        ButtonTool13.SharedPropsInternal.Caption = "Filtern (Kontakt)"
        Dim ButtonTool14 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        ButtonTool14.SharedPropsInternal.Caption = "Filter löschen"
        Dim ButtonTool15 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Bemerkungen")
        ButtonTool15.SharedPropsInternal.Caption = "Bemerkungen"
        Dim ButtonTool16 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Reservierung")
        ButtonTool16.SharedPropsInternal.Caption = "Reservierung"
        Dim ButtonTool17 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Reservierung löschen")
        ButtonTool17.SharedPropsInternal.Caption = "Reservierung löschen"
        Dim ButtonTool18 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Anrufen")
        ButtonTool18.SharedPropsInternal.Caption = "Anrufen"
        Dim ButtonTool1_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
        Dim ButtonTool4_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool5_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool6_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool7_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Anzeige")
        Dim ButtonTool8_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Details")
        Dim ButtonTool9_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Adresse ändern")
        Dim ButtonTool10_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("eMail")
        Dim ButtonTool11_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Termin")
        Dim ButtonTool12_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        Dim ButtonTool13_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filtern (Kontakt)")
        Dim ButtonTool14_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool15_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Bemerkungen")
        Dim ButtonTool16_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Reservierung")
        Dim ButtonTool17_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Reservierung löschen")
        Dim ButtonTool18_1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Anrufen")
        Dim ButtonTool1_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ersetzen")
        Dim ButtonTool4_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool5_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool6_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool7_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Anzeige")
        Dim ButtonTool8_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Details")
        Dim ButtonTool9_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Adresse ändern")
        Dim ButtonTool10_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("eMail")
        Dim ButtonTool11_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Termin")
        Dim ButtonTool12_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        Dim ButtonTool13_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filtern (Kontakt)")
        Dim ButtonTool14_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool15_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Bemerkungen")
        Dim ButtonTool16_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Reservierung")
        Dim ButtonTool17_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Reservierung löschen")
        Dim ButtonTool18_2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Anrufen")
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_1, ButtonTool2_1, ButtonTool3_1, ButtonTool4_1, ButtonTool5_1, ButtonTool6_1, ButtonTool7_1, ButtonTool8_1, ButtonTool9_1, ButtonTool10_1, ButtonTool11_1, ButtonTool12_1, ButtonTool13_1, ButtonTool14_1, ButtonTool15_1, ButtonTool16_1, ButtonTool17_1, ButtonTool18_1})
        UltraToolbar1.Text = "Toolbar"
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenu"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_2, ButtonTool2_2, ButtonTool3_2, ButtonTool4_2, ButtonTool5_2, ButtonTool6_2, ButtonTool7_2, ButtonTool8_2, ButtonTool9_2, ButtonTool10_2, ButtonTool11_2, ButtonTool12_2, ButtonTool13_2, ButtonTool14_2, ButtonTool15_2, ButtonTool16_2, ButtonTool17_2, ButtonTool18_2})
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, PopupMenuTool1})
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
        Me.Name = "Top_status_LST_TSTprojektnr"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.ResumeLayout(False)
    End Sub
End Class
