Partial Class Er_LST_FIBU
    Inherits System.Windows.Forms.UserControl

    ' Aufbau der Liste: Kopf mit den Auswahlfeldern, darunter die Tabelle, oben die Symbolleiste mit den
    ' Werkzeugen, die Toolbar_ToolClick auswertet.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtStatus = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtBereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblBereich = New Infragistics.Win.Misc.UltraLabel()
        Me._Fill_panel = New System.Windows.Forms.Panel()
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtLIEF = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
        Me.txtPROJEKTNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSER = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Me.SuspendLayout()
        Me.UltraLabel1.Location = New System.Drawing.Point(8, 8)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel1.Text = "Status"
        Me.grpHeader.Controls.Add(Me.UltraLabel1)
        Me.txtStatus.Location = New System.Drawing.Point(104, 8)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(140, 21)
        Me.txtStatus.Items.Add("P", "Rechnungen prüfen")
        Me.txtStatus.Items.Add("F", "Freigabe FIBU")
        Me.txtStatus.Items.Add("Z", "Zahlungsavis")
        Me.grpHeader.Controls.Add(Me.txtStatus)
        Me.lblBereich.Location = New System.Drawing.Point(250, 8)
        Me.lblBereich.Name = "lblBereich"
        Me.lblBereich.Size = New System.Drawing.Size(90, 21)
        Me.lblBereich.Text = "Bereich"
        Me.grpHeader.Controls.Add(Me.lblBereich)
        Me.txtBereich.Location = New System.Drawing.Point(346, 8)
        Me.txtBereich.Name = "txtBereich"
        Me.txtBereich.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtBereich)
        Me.txtPJNAME.Location = New System.Drawing.Point(492, 8)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(220, 21)
        Me.grpHeader.Controls.Add(Me.txtPJNAME)
        Me.UltraLabel2.Location = New System.Drawing.Point(718, 8)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel2.Text = "LIEF"
        Me.grpHeader.Controls.Add(Me.UltraLabel2)
        Me.txtLIEF.Location = New System.Drawing.Point(8, 34)
        Me.txtLIEF.Name = "txtLIEF"
        Me.txtLIEF.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtLIEF)
        Me.UltraLabel3.Location = New System.Drawing.Point(154, 34)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel3.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel3)
        Me.UltraLabel4.Location = New System.Drawing.Point(250, 34)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel4.Text = "Projekt"
        Me.grpHeader.Controls.Add(Me.UltraLabel4)
        Me.txtPROJEKTNR.Location = New System.Drawing.Point(346, 34)
        Me.txtPROJEKTNR.Name = "txtPROJEKTNR"
        Me.txtPROJEKTNR.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtPROJEKTNR)
        Me.UltraLabel5.Location = New System.Drawing.Point(492, 34)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel5.Text = "Benutzer"
        Me.grpHeader.Controls.Add(Me.UltraLabel5)
        Me.txtUSER.Location = New System.Drawing.Point(588, 34)
        Me.txtUSER.Name = "txtUSER"
        Me.txtUSER.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtUSER)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(900, 68)
        Dim Band1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Band1.Columns.AddRange(New Object() {New Infragistics.Win.UltraWinGrid.UltraGridColumn("ERobjekt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bereich"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("BereichAnzeige"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("ER"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("ZF"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mandant"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projekt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektcode"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektbezeichnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Werkvertrag"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rechnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baulos"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gewerk"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gew.Bezeichnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unternehmer"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rechnungsart"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rechnungsnr."), New Infragistics.Win.UltraWinGrid.UltraGridColumn("int. Rechnungsnr."), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("WCD"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Skontotage-1"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Skonto%-1"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Prüffrist"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("fällig Skonto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("fällig"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Netto geprüft"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("USt geprüft"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Brutto geprüft"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Wert Netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Wert Brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zahlungsbetrag"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("WV offen Netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("WV offen Brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum bezahlt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("überwiesen"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Haftrücklass"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Weiterverrechnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkungen"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Netto bereinigt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("USt bereinigt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Brutto bereinigt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Netto geprüftbereinigt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("USt geprüftbereinigt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Brutto geprüftbereinigt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Auswahl"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("gesperrt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("FBstatus"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Geprüft"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Geprüft am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Freigabe"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Freigabe am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert von")})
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
        Dim ButtonTool3 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        ButtonTool3.SharedPropsInternal.Caption = "Spalten"
        Dim ButtonTool4 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        ButtonTool4.SharedPropsInternal.Caption = "Toolbar anzeigen"
        Dim ButtonTool5 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        ButtonTool5.SharedPropsInternal.Caption = "Export"
        Dim ButtonTool6 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Print_RE")
        ButtonTool6.SharedPropsInternal.Caption = "Print_RE"
        Dim ButtonTool7 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Print_ZF")
        ButtonTool7.SharedPropsInternal.Caption = "Print_ZF"
        Dim ButtonTool8 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Print_ALL")
        ButtonTool8.SharedPropsInternal.Caption = "Print_ALL"
        Dim ButtonTool9 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kontrolliert-OK")
        ButtonTool9.SharedPropsInternal.Caption = "Kontrolliert-OK"
        Dim ButtonTool10 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Weiterleiten")
        ButtonTool10.SharedPropsInternal.Caption = "Weiterleiten"
        Dim ButtonTool11 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Nicht übergeben")
        ButtonTool11.SharedPropsInternal.Caption = "Nicht übergeben"
        Dim ButtonTool12 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        ButtonTool12.SharedPropsInternal.Caption = "Filter löschen"
        Dim ButtonTool13 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Status")
        ButtonTool13.SharedPropsInternal.Caption = "Status"
        Dim ButtonTool14 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Zahlungsavis")
        ButtonTool14.SharedPropsInternal.Caption = "Zahlungsavis"
        Dim ButtonTool15 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        ButtonTool15.SharedPropsInternal.Caption = "Wiedervorlage"
        Dim ButtonTool16 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        ButtonTool16.SharedPropsInternal.Caption = "Aktualisieren"
        Dim ButtonTool17 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        ButtonTool17.SharedPropsInternal.Caption = "Neuer Geschäftsfall ..."
        Dim ButtonTool1_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool4_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool5_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool6_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Print_RE")
        Dim ButtonTool7_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Print_ZF")
        Dim ButtonTool8_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Print_ALL")
        Dim ButtonTool9_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kontrolliert-OK")
        Dim ButtonTool10_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Weiterleiten")
        Dim ButtonTool11_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Nicht übergeben")
        Dim ButtonTool12_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool13_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Status")
        Dim ButtonTool14_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Zahlungsavis")
        Dim ButtonTool15_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        Dim ButtonTool16_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool17_1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        Dim ButtonTool1_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool4_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool5_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool6_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Print_RE")
        Dim ButtonTool7_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Print_ZF")
        Dim ButtonTool8_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Print_ALL")
        Dim ButtonTool9_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kontrolliert-OK")
        Dim ButtonTool10_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Weiterleiten")
        Dim ButtonTool11_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Nicht übergeben")
        Dim ButtonTool12_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool13_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Status")
        Dim ButtonTool14_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Zahlungsavis")
        Dim ButtonTool15_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        Dim ButtonTool16_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool17_2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_1, ButtonTool2_1, ButtonTool3_1, ButtonTool4_1, ButtonTool5_1, ButtonTool6_1, ButtonTool7_1, ButtonTool8_1, ButtonTool9_1, ButtonTool10_1, ButtonTool11_1, ButtonTool12_1, ButtonTool13_1, ButtonTool14_1, ButtonTool15_1, ButtonTool16_1, ButtonTool17_1})
        UltraToolbar1.Text = "Toolbar"
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenu"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_2, ButtonTool2_2, ButtonTool3_2, ButtonTool4_2, ButtonTool5_2, ButtonTool6_2, ButtonTool7_2, ButtonTool8_2, ButtonTool9_2, ButtonTool10_2, ButtonTool11_2, ButtonTool12_2, ButtonTool13_2, ButtonTool14_2, ButtonTool15_2, ButtonTool16_2, ButtonTool17_2})
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, PopupMenuTool1})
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
        Me.Name = "Er_LST_FIBU"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.ResumeLayout(False)
    End Sub
End Class
