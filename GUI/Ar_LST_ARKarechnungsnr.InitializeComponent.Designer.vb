Partial Class Ar_LST_ARKarechnungsnr
    Inherits System.Windows.Forms.UserControl

    ' Aufbau der Liste: Kopf mit den Auswahlfeldern, darunter die Tabelle, oben die Symbolleiste mit den
    ' Werkzeugen, die Toolbar_ToolClick auswertet.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CHKoffene = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.CHKinvestoren = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtFAELLIG = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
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
        Me.txtSUBE = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPROJEKTNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtREDAT = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblListanfang = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.CHKfaellig = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Me.SuspendLayout()
        Me.CHKoffene.Location = New System.Drawing.Point(8, 8)
        Me.CHKoffene.Name = "CHKoffene"
        Me.CHKoffene.Size = New System.Drawing.Size(150, 21)
        Me.CHKoffene.Text = "Offene"
        Me.grpHeader.Controls.Add(Me.CHKoffene)
        Me.CHKinvestoren.Location = New System.Drawing.Point(164, 8)
        Me.CHKinvestoren.Name = "CHKinvestoren"
        Me.CHKinvestoren.Size = New System.Drawing.Size(150, 21)
        Me.CHKinvestoren.Text = "Investoren"
        Me.grpHeader.Controls.Add(Me.CHKinvestoren)
        Me.UltraLabel6.Location = New System.Drawing.Point(320, 8)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel6.Text = "FAELLIG"
        Me.grpHeader.Controls.Add(Me.UltraLabel6)
        Me.txtFAELLIG.Location = New System.Drawing.Point(416, 8)
        Me.txtFAELLIG.Name = "txtFAELLIG"
        Me.txtFAELLIG.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtFAELLIG)
        Me.lblBereich.Location = New System.Drawing.Point(562, 8)
        Me.lblBereich.Name = "lblBereich"
        Me.lblBereich.Size = New System.Drawing.Size(90, 21)
        Me.lblBereich.Text = "Bereich"
        Me.grpHeader.Controls.Add(Me.lblBereich)
        Me.txtBereich.Location = New System.Drawing.Point(658, 8)
        Me.txtBereich.Name = "txtBereich"
        Me.txtBereich.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtBereich)
        Me.UltraLabel4.Location = New System.Drawing.Point(804, 8)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel4.Text = "Suche"
        Me.grpHeader.Controls.Add(Me.UltraLabel4)
        Me.txtSUBE.Location = New System.Drawing.Point(8, 34)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtSUBE)
        Me.UltraLabel2.Location = New System.Drawing.Point(154, 34)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel2.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel2)
        Me.txtPJNAME.Location = New System.Drawing.Point(250, 34)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(220, 21)
        Me.grpHeader.Controls.Add(Me.txtPJNAME)
        Me.UltraLabel1.Location = New System.Drawing.Point(476, 34)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel1.Text = "Projekt"
        Me.grpHeader.Controls.Add(Me.UltraLabel1)
        Me.txtPROJEKTNR.Location = New System.Drawing.Point(572, 34)
        Me.txtPROJEKTNR.Name = "txtPROJEKTNR"
        Me.txtPROJEKTNR.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtPROJEKTNR)
        Me.UltraLabel5.Location = New System.Drawing.Point(718, 34)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel5.Text = "REDAT"
        Me.grpHeader.Controls.Add(Me.UltraLabel5)
        Me.txtREDAT.Location = New System.Drawing.Point(8, 60)
        Me.txtREDAT.Name = "txtREDAT"
        Me.txtREDAT.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtREDAT)
        Me.lblListanfang.Location = New System.Drawing.Point(154, 60)
        Me.lblListanfang.Name = "lblListanfang"
        Me.lblListanfang.Size = New System.Drawing.Size(90, 21)
        Me.lblListanfang.Text = "Listanfang"
        Me.grpHeader.Controls.Add(Me.lblListanfang)
        Me.CHKfaellig.Location = New System.Drawing.Point(250, 60)
        Me.CHKfaellig.Name = "CHKfaellig"
        Me.CHKfaellig.Size = New System.Drawing.Size(150, 21)
        Me.CHKfaellig.Text = "Faellig"
        Me.grpHeader.Controls.Add(Me.CHKfaellig)
        Me.UltraLabel3.Location = New System.Drawing.Point(406, 60)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel3.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel3)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(900, 94)
        Dim Band1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Band1.Columns.AddRange(New Object() {New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bereich"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("AR"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("ARdoc"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Docs"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mandant"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projekt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektcode"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektbezeichnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Belegart"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rechnungsnr."), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Belegnummer"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vertragsnr."), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rechnungsempfänger"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Leistungszeitraum"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nettobetrag"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("MwSt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bruttobetrag"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("fällig"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("bezahlt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum bezahlt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("offen"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Netto#"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mwst#"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Brutto#"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sachbearbeiter"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert von")})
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
        Dim ButtonTool2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Sofortfaktura")
        ButtonTool2.SharedPropsInternal.Caption = "Sofortfaktura"
        Dim ButtonTool3 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        ButtonTool3.SharedPropsInternal.Caption = "Ändern"
        Dim ButtonTool4 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kopieren")
        ButtonTool4.SharedPropsInternal.Caption = "Kopieren"
        Dim ButtonTool5 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        ButtonTool5.SharedPropsInternal.Caption = "Löschen"
        Dim ButtonTool6 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        ButtonTool6.SharedPropsInternal.Caption = "Spalten"
        Dim ButtonTool7 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        ButtonTool7.SharedPropsInternal.Caption = "Toolbar anzeigen"
        Dim ButtonTool8 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        ButtonTool8.SharedPropsInternal.Caption = "Export"
        Dim ButtonTool9 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Zahlungseingang")
        ButtonTool9.SharedPropsInternal.Caption = "Zahlungseingang"
        Dim ButtonTool10 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ausbuchen")
        ButtonTool10.SharedPropsInternal.Caption = "Ausbuchen"
        Dim ButtonTool11 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_Kunde")
        ButtonTool11.SharedPropsInternal.Caption = "Senden_Kunde"
        Dim ButtonTool12 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_Bank")
        ButtonTool12.SharedPropsInternal.Caption = "Senden_Bank"
        Dim ButtonTool13 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_PDF")
        ButtonTool13.SharedPropsInternal.Caption = "Senden_PDF"
        Dim ButtonTool14 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_WORD")
        ButtonTool14.SharedPropsInternal.Caption = "Senden_WORD"
        Dim ButtonTool15 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        ButtonTool15.SharedPropsInternal.Caption = "Filter löschen"
        Dim ButtonTool16 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        ButtonTool16.SharedPropsInternal.Caption = "Wiedervorlage"
        Dim ButtonTool17 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        ButtonTool17.SharedPropsInternal.Caption = "Aktualisieren"
        Dim ButtonTool1_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Sofortfaktura")
        Dim ButtonTool3_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool4_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kopieren")
        Dim ButtonTool5_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool6_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool7_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool8_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool9_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Zahlungseingang")
        Dim ButtonTool10_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ausbuchen")
        Dim ButtonTool11_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_Kunde")
        Dim ButtonTool12_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_Bank")
        Dim ButtonTool13_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_PDF")
        Dim ButtonTool14_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_WORD")
        Dim ButtonTool15_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool16_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        Dim ButtonTool17_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool1_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Sofortfaktura")
        Dim ButtonTool3_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool4_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kopieren")
        Dim ButtonTool5_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool6_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool7_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool8_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool9_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Zahlungseingang")
        Dim ButtonTool10_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ausbuchen")
        Dim ButtonTool11_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_Kunde")
        Dim ButtonTool12_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_Bank")
        Dim ButtonTool13_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_PDF")
        Dim ButtonTool14_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Senden_WORD")
        Dim ButtonTool15_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool16_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        Dim ButtonTool17_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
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
        Me.Name = "Ar_LST_ARKarechnungsnr"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.ResumeLayout(False)
    End Sub
End Class
