Partial Class Kvertrag_LST_KVKvertragsnr
    Inherits System.Windows.Forms.UserControl

    ' Aufbau der Liste: Kopf mit den Auswahlfeldern, darunter die Tabelle, oben die Symbolleiste mit den
    ' Werkzeugen, die Toolbar_ToolClick auswertet.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.txtBereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblBereich = New Infragistics.Win.Misc.UltraLabel()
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
        Me.UltraLabel1.Location = New System.Drawing.Point(250, 8)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel1.Text = "Suche"
        Me.grpHeader.Controls.Add(Me.UltraLabel1)
        Me.txtSUBE.Location = New System.Drawing.Point(346, 8)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtSUBE)
        Me.UltraLabel4.Location = New System.Drawing.Point(492, 8)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel4.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel4)
        Me.txtPJNAME.Location = New System.Drawing.Point(588, 8)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(220, 21)
        Me.grpHeader.Controls.Add(Me.txtPJNAME)
        Me.UltraLabel2.Location = New System.Drawing.Point(8, 34)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel2.Text = "Projekt"
        Me.grpHeader.Controls.Add(Me.UltraLabel2)
        Me.txtPROJEKTNR.Location = New System.Drawing.Point(104, 34)
        Me.txtPROJEKTNR.Name = "txtPROJEKTNR"
        Me.txtPROJEKTNR.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtPROJEKTNR)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(900, 68)
        Dim Band1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Band1.Columns.AddRange(New Object() {New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bereich"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KV"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Docs"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("MM"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Wiedervorlage"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("WiedervorlageId"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projekt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektcode"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektbezeichnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vertragsnr."), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baulos"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheiten"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("EinheitenPar"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Käufer"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sprache"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("MwSt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unterschrift"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ranganmerkung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Grundbuch"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Übergabe"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Typ"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("letzter Abruf"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("BTVG%"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("letzte Rechnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zahlplan"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kaufpreis Netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kaufpreis MwSt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kaufpreis Brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vertragssumme Netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vertragssumme MwSt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vertragssumme Brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mehrpreise Netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mehrpreise MwSt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mehrpreise Brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Verrechnet Netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Verrechnet MwSt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Verrechnet Brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Offen Netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Offen MwSt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Offen Brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("bezahlt Kunde Netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("bezahlt Kunde"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("BTVG% Kunde"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("offen Kunde Netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("offen Kunde"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("bezahlt Treuhaender"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einbehalt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkungen"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("finanzierende Bank"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Treuhandkonto IBANBIC"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Treuhandkonto Wortlaut"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Hinweis RE-Druck"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bindung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Verkäufer"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("WBF"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gebührenbefreiung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Garantie10p"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert von"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("_KVPposnr"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHdatanbot"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHdatentwurf"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHdatvertrag"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHaktenzahl"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHfinanzierung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHeigenmittel"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHdatRAK"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHtreuhand"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHdattreuhand"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHvollmacht"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHpfandurkunde"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHdateingrest"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHdateinsw"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHauslgv"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHausldatantrag"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHausldatbewill"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHdatfinonline"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHdatgrundbantrag"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHdatgrundbzusage"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHtbzahl"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KVKTHsonder")})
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
        Dim ButtonTool6 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Rechnungsabruf")
        ButtonTool6.SharedPropsInternal.Caption = "Rechnungsabruf"
        Dim ButtonTool7 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Zahlung Treuhänder")
        ButtonTool7.SharedPropsInternal.Caption = "Zahlung Treuhänder"
        Dim ButtonTool8 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        ButtonTool8.SharedPropsInternal.Caption = "Export"
        Dim ButtonTool9 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_PDF")
        ButtonTool9.SharedPropsInternal.Caption = "Senden_PDF"
        Dim ButtonTool10 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_WORD")
        ButtonTool10.SharedPropsInternal.Caption = "Senden_WORD"
        Dim ButtonTool11 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        ButtonTool11.SharedPropsInternal.Caption = "Filter löschen"
        Dim ButtonTool12 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        ButtonTool12.SharedPropsInternal.Caption = "Wiedervorlage"
        Dim ButtonTool13 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        ButtonTool13.SharedPropsInternal.Caption = "Aktualisieren"
        Dim ButtonTool14 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ansicht zurücksetzen")
        ButtonTool14.SharedPropsInternal.Caption = "Ansicht zurücksetzen"
        Dim ButtonTool15 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Daten exportieren")
        ButtonTool15.SharedPropsInternal.Caption = "Daten exportieren"
        Dim ButtonTool16 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        ButtonTool16.SharedPropsInternal.Caption = "GFALL"
        Dim ButtonTool1_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool4_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool5_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool6_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Rechnungsabruf")
        Dim ButtonTool7_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Zahlung Treuhänder")
        Dim ButtonTool8_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool9_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_PDF")
        Dim ButtonTool10_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_WORD")
        Dim ButtonTool11_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool12_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        Dim ButtonTool13_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool14_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ansicht zurücksetzen")
        Dim ButtonTool15_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Daten exportieren")
        Dim ButtonTool16_1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        Dim ButtonTool1_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool4_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool5_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool6_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Rechnungsabruf")
        Dim ButtonTool7_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Zahlung Treuhänder")
        Dim ButtonTool8_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool9_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_PDF")
        Dim ButtonTool10_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_WORD")
        Dim ButtonTool11_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool12_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        Dim ButtonTool13_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool14_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ansicht zurücksetzen")
        Dim ButtonTool15_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Daten exportieren")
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
        Me.Name = "Kvertrag_LST_KVKvertragsnr"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.ResumeLayout(False)
    End Sub
End Class
