Partial Class Mvertrag_LST_MVKvertragsnr
    Inherits System.Windows.Forms.UserControl

    ' Aufbau der Liste: Kopf mit den Auswahlfeldern, darunter die Tabelle, oben die Symbolleiste mit den
    ' Werkzeugen, die Toolbar_ToolClick auswertet.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtBereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblBereich = New Infragistics.Win.Misc.UltraLabel()
        Me.lblAktive = New Infragistics.Win.Misc.UltraLabel()
        Me.CHKaktive = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me._Fill_panel = New System.Windows.Forms.Panel()
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPROJEKTNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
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
        Me.lblAktive.Location = New System.Drawing.Point(250, 8)
        Me.lblAktive.Name = "lblAktive"
        Me.lblAktive.Size = New System.Drawing.Size(90, 21)
        Me.lblAktive.Text = "Aktive"
        Me.grpHeader.Controls.Add(Me.lblAktive)
        Me.CHKaktive.Location = New System.Drawing.Point(346, 8)
        Me.CHKaktive.Name = "CHKaktive"
        Me.CHKaktive.Size = New System.Drawing.Size(150, 21)
        Me.CHKaktive.Text = "Aktive"
        Me.grpHeader.Controls.Add(Me.CHKaktive)
        Me.UltraLabel1.Location = New System.Drawing.Point(502, 8)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel1.Text = "Suche"
        Me.grpHeader.Controls.Add(Me.UltraLabel1)
        Me.txtSUBE.Location = New System.Drawing.Point(598, 8)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtSUBE)
        Me.UltraLabel4.Location = New System.Drawing.Point(744, 8)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel4.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel4)
        Me.txtPJNAME.Location = New System.Drawing.Point(8, 34)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(220, 21)
        Me.grpHeader.Controls.Add(Me.txtPJNAME)
        Me.UltraLabel2.Location = New System.Drawing.Point(234, 34)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel2.Text = "Projekt"
        Me.grpHeader.Controls.Add(Me.UltraLabel2)
        Me.txtPROJEKTNR.Location = New System.Drawing.Point(330, 34)
        Me.txtPROJEKTNR.Name = "txtPROJEKTNR"
        Me.txtPROJEKTNR.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtPROJEKTNR)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(900, 68)
        Dim Band1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Band1.Columns.AddRange(New Object() {New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bereich"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("MV"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Docs"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projekt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektcode"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektbezeichnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vertragsnr."), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vertragsart"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheiten"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Eigentümer"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mieter"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Konto FIBU"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Beginn"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ende"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Intervall"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("nächste VS"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Indexanpassung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("BK abgerechnet"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kündigung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Miete netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Miete brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("BK netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("BK brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Miete+BK netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Miete+BK brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Stromakonto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mietminderung netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mietminderung brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkungen"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kaution"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kaution-Art"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kaution-bei"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bankgarantie bis"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert von")})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(Band1)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Toolbar.SetContextMenuUltra(Me.UltraGrid1, "PopupMenu")
        Me._Fill_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Fill_panel.Name = "_Fill_panel"
        Me._Fill_panel.Controls.Add(Me.UltraGrid1)
        Me._Fill_panel.Controls.Add(Me.grpHeader)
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
        Dim ButtonTool7 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_PDF")
        ButtonTool7.SharedPropsInternal.Caption = "Senden_PDF"
        Dim ButtonTool8 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_WORD")
        ButtonTool8.SharedPropsInternal.Caption = "Senden_WORD"
        Dim ButtonTool9 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        ButtonTool9.SharedPropsInternal.Caption = "Filter löschen"
        Dim ButtonTool10 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        ButtonTool10.SharedPropsInternal.Caption = "Wiedervorlage"
        Dim ButtonTool11 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        ButtonTool11.SharedPropsInternal.Caption = "Aktualisieren"
        Dim ButtonTool12 As New Infragistics.Win.UltraWinToolbars.ButtonTool("VorschreibungV")
        ButtonTool12.SharedPropsInternal.Caption = "VorschreibungV"
        Dim ButtonTool13 As New Infragistics.Win.UltraWinToolbars.ButtonTool("VorschreibungP")
        ButtonTool13.SharedPropsInternal.Caption = "VorschreibungP"
        Dim ButtonTool14 As New Infragistics.Win.UltraWinToolbars.ButtonTool("IndexierungV")
        ButtonTool14.SharedPropsInternal.Caption = "IndexierungV"
        Dim ButtonTool15 As New Infragistics.Win.UltraWinToolbars.ButtonTool("IndexierungP")
        ButtonTool15.SharedPropsInternal.Caption = "IndexierungP"
        Dim ButtonTool16 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Indexierung zurücksetzen")
        ButtonTool16.SharedPropsInternal.Caption = "Indexierung zurücksetzen"
        Dim ButtonTool17 As New Infragistics.Win.UltraWinToolbars.ButtonTool("RE-Mieter")
        ButtonTool17.SharedPropsInternal.Caption = "RE-Mieter"
        Dim ButtonTool18 As New Infragistics.Win.UltraWinToolbars.ButtonTool("RE-Vermieter")
        ButtonTool18.SharedPropsInternal.Caption = "RE-Vermieter"
        Dim ButtonTool19 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kopieren")
        ButtonTool19.SharedPropsInternal.Caption = "Kopieren"
        Dim ButtonTool20 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        ButtonTool20.SharedPropsInternal.Caption = "GFALL"
        Dim ButtonTool21 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL-Mieter")
        ButtonTool21.SharedPropsInternal.Caption = "GFALL-Mieter"
        Dim ButtonTool22 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL-Vermieter")
        ButtonTool22.SharedPropsInternal.Caption = "GFALL-Vermieter"
        Dim ButtonTool23 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL-Hausverwaltung")
        ButtonTool23.SharedPropsInternal.Caption = "GFALL-Hausverwaltung"
        Dim ButtonTool24 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL-Sonstige")
        ButtonTool24.SharedPropsInternal.Caption = "GFALL-Sonstige"
        Dim ButtonTool25 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("DOKUMENTE")
        ButtonTool25.SharedPropsInternal.Caption = "DOKUMENTE"
        Dim ButtonTool1_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool4_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool5_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool6_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool7_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_PDF")
        Dim ButtonTool8_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_WORD")
        Dim ButtonTool9_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool10_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        Dim ButtonTool11_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool12_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("VorschreibungV")
        Dim ButtonTool13_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("VorschreibungP")
        Dim ButtonTool14_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("IndexierungV")
        Dim ButtonTool15_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("IndexierungP")
        Dim ButtonTool16_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Indexierung zurücksetzen")
        Dim ButtonTool17_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("RE-Mieter")
        Dim ButtonTool18_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("RE-Vermieter")
        Dim ButtonTool19_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kopieren")
        Dim ButtonTool20_1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        Dim ButtonTool21_1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL-Mieter")
        Dim ButtonTool22_1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL-Vermieter")
        Dim ButtonTool23_1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL-Hausverwaltung")
        Dim ButtonTool24_1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL-Sonstige")
        Dim ButtonTool25_1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("DOKUMENTE")
        Dim ButtonTool1_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool4_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool5_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool6_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool7_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_PDF")
        Dim ButtonTool8_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_WORD")
        Dim ButtonTool9_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool10_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        Dim ButtonTool11_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool12_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("VorschreibungV")
        Dim ButtonTool13_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("VorschreibungP")
        Dim ButtonTool14_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("IndexierungV")
        Dim ButtonTool15_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("IndexierungP")
        Dim ButtonTool16_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Indexierung zurücksetzen")
        Dim ButtonTool17_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("RE-Mieter")
        Dim ButtonTool18_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("RE-Vermieter")
        Dim ButtonTool19_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kopieren")
        Dim ButtonTool20_2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        Dim ButtonTool21_2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL-Mieter")
        Dim ButtonTool22_2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL-Vermieter")
        Dim ButtonTool23_2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL-Hausverwaltung")
        Dim ButtonTool24_2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL-Sonstige")
        Dim ButtonTool25_2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("DOKUMENTE")
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_1, ButtonTool2_1, ButtonTool3_1, ButtonTool4_1, ButtonTool5_1, ButtonTool6_1, ButtonTool7_1, ButtonTool8_1, ButtonTool9_1, ButtonTool10_1, ButtonTool11_1, ButtonTool12_1, ButtonTool13_1, ButtonTool14_1, ButtonTool15_1, ButtonTool16_1, ButtonTool17_1, ButtonTool18_1, ButtonTool19_1, ButtonTool20_1, ButtonTool21_1, ButtonTool22_1, ButtonTool23_1, ButtonTool24_1, ButtonTool25_1})
        UltraToolbar1.Text = "Toolbar"
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenu"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_2, ButtonTool2_2, ButtonTool3_2, ButtonTool4_2, ButtonTool5_2, ButtonTool6_2, ButtonTool7_2, ButtonTool8_2, ButtonTool9_2, ButtonTool10_2, ButtonTool11_2, ButtonTool12_2, ButtonTool13_2, ButtonTool14_2, ButtonTool15_2, ButtonTool16_2, ButtonTool17_2, ButtonTool18_2, ButtonTool19_2, ButtonTool20_2, ButtonTool21_2, ButtonTool22_2, ButtonTool23_2, ButtonTool24_2, ButtonTool25_2})
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, PopupMenuTool1})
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
        Me.Name = "Mvertrag_LST_MVKvertragsnr"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.ResumeLayout(False)
    End Sub
End Class
