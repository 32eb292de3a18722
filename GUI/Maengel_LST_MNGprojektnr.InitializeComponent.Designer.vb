Partial Class Maengel_LST_MNGprojektnr
    Inherits System.Windows.Forms.UserControl

    ' Aufbau der Liste: Kopf mit den Auswahlfeldern, darunter die Tabelle, oben die Symbolleiste mit den
    ' Werkzeugen, die Toolbar_ToolClick auswertet.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.txtLIEF = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.CHKoffene = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtZUSTAENDIG = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblListanfang = New Infragistics.Win.Misc.UltraLabel()
        Me.txtBEM = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtEINHEITENNR = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.txtBereich = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblBereich = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtID = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me._Fill_panel = New System.Windows.Forms.Panel()
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.Txtprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Me.SuspendLayout()
        Me.UltraLabel1.Location = New System.Drawing.Point(8, 8)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel1.Text = "LIEF"
        Me.grpHeader.Controls.Add(Me.UltraLabel1)
        Me.txtLIEF.Location = New System.Drawing.Point(104, 8)
        Me.txtLIEF.Name = "txtLIEF"
        Me.txtLIEF.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtLIEF)
        Me.UltraLabel3.Location = New System.Drawing.Point(250, 8)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel3.Text = "Suche"
        Me.grpHeader.Controls.Add(Me.UltraLabel3)
        Me.txtSUBE.Location = New System.Drawing.Point(346, 8)
        Me.txtSUBE.Name = "txtSUBE"
        Me.txtSUBE.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtSUBE)
        Me.UltraLabel4.Location = New System.Drawing.Point(492, 8)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel4.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel4)
        Me.CHKoffene.Location = New System.Drawing.Point(588, 8)
        Me.CHKoffene.Name = "CHKoffene"
        Me.CHKoffene.Size = New System.Drawing.Size(150, 21)
        Me.CHKoffene.Text = "Offene"
        Me.grpHeader.Controls.Add(Me.CHKoffene)
        Me.UltraLabel5.Location = New System.Drawing.Point(744, 8)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel5.Text = "ZUSTAENDIG"
        Me.grpHeader.Controls.Add(Me.UltraLabel5)
        Me.txtZUSTAENDIG.Location = New System.Drawing.Point(8, 34)
        Me.txtZUSTAENDIG.Name = "txtZUSTAENDIG"
        Me.txtZUSTAENDIG.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtZUSTAENDIG)
        Me.lblListanfang.Location = New System.Drawing.Point(154, 34)
        Me.lblListanfang.Name = "lblListanfang"
        Me.lblListanfang.Size = New System.Drawing.Size(90, 21)
        Me.lblListanfang.Text = "Listanfang"
        Me.grpHeader.Controls.Add(Me.lblListanfang)
        Me.UltraLabel7.Location = New System.Drawing.Point(250, 34)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel7.Text = "BEM"
        Me.grpHeader.Controls.Add(Me.UltraLabel7)
        Me.txtBEM.Location = New System.Drawing.Point(346, 34)
        Me.txtBEM.Name = "txtBEM"
        Me.txtBEM.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtBEM)
        Me.UltraLabel6.Location = New System.Drawing.Point(492, 34)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel6.Text = "Einheit"
        Me.grpHeader.Controls.Add(Me.UltraLabel6)
        Me.txtEINHEITENNR.Location = New System.Drawing.Point(588, 34)
        Me.txtEINHEITENNR.Name = "txtEINHEITENNR"
        Me.txtEINHEITENNR.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtEINHEITENNR)
        Me.lblBereich.Location = New System.Drawing.Point(734, 34)
        Me.lblBereich.Name = "lblBereich"
        Me.lblBereich.Size = New System.Drawing.Size(90, 21)
        Me.lblBereich.Text = "Bereich"
        Me.grpHeader.Controls.Add(Me.lblBereich)
        Me.txtBereich.Location = New System.Drawing.Point(8, 60)
        Me.txtBereich.Name = "txtBereich"
        Me.txtBereich.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtBereich)
        Me.UltraLabel8.Location = New System.Drawing.Point(154, 60)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel8.Text = "ID"
        Me.grpHeader.Controls.Add(Me.UltraLabel8)
        Me.txtID.Location = New System.Drawing.Point(250, 60)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtID)
        Me.txtPJNAME.Location = New System.Drawing.Point(396, 60)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(220, 21)
        Me.grpHeader.Controls.Add(Me.txtPJNAME)
        Me.UltraLabel2.Location = New System.Drawing.Point(622, 60)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel2.Text = "Projektnr"
        Me.grpHeader.Controls.Add(Me.UltraLabel2)
        Me.Txtprojektnr.Location = New System.Drawing.Point(718, 60)
        Me.Txtprojektnr.Name = "Txtprojektnr"
        Me.Txtprojektnr.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.Txtprojektnr)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(900, 94)
        Dim Band1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Band1.Columns.AddRange(New Object() {New Infragistics.Win.UltraWinGrid.UltraGridColumn("Farbe"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Id"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Docs"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bereich"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projekt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektcode"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektbezeichnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unternehmer"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unternehmer (weitere)"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Arbeiten"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Käufer"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kontakt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Beschreibung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkungen"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Weiterverrechnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zuständig"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("gemeldet am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("fällig bis"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("abgenommen am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Weiterleitung am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Mängelanzeige am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Frist-1"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nachfristsetzung am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Frist-2"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Teilkündigung am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Freigabe AG am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vers.meldung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vers.zusage"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vers.erstattung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("RE offen"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("erledigt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert von")})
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
        Dim ButtonTool7 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        ButtonTool7.SharedPropsInternal.Caption = "Filter löschen"
        Dim ButtonTool8 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        ButtonTool8.SharedPropsInternal.Caption = "Aktualisieren"
        Dim ButtonTool9 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Email Kunde Ablehnung")
        ButtonTool9.SharedPropsInternal.Caption = "Email Kunde Ablehnung"
        Dim ButtonTool10 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Email Kunde Rückfrage")
        ButtonTool10.SharedPropsInternal.Caption = "Email Kunde Rückfrage"
        Dim ButtonTool11 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Email Unternehmer")
        ButtonTool11.SharedPropsInternal.Caption = "Email Unternehmer"
        Dim ButtonTool12 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Email Unternehmer Nachfrist")
        ButtonTool12.SharedPropsInternal.Caption = "Email Unternehmer Nachfrist"
        Dim ButtonTool13 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Bearbeiten")
        ButtonTool13.SharedPropsInternal.Caption = "Bearbeiten"
        Dim ButtonTool14 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        ButtonTool14.SharedPropsInternal.Caption = "Wiedervorlage"
        Dim ButtonTool15 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        ButtonTool15.SharedPropsInternal.Caption = "GFALL"
        Dim ButtonTool1_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool4_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool5_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool6_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool7_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool8_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool9_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Email Kunde Ablehnung")
        Dim ButtonTool10_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Email Kunde Rückfrage")
        Dim ButtonTool11_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Email Unternehmer")
        Dim ButtonTool12_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Email Unternehmer Nachfrist")
        Dim ButtonTool13_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Bearbeiten")
        Dim ButtonTool14_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        Dim ButtonTool15_1 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        Dim ButtonTool1_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool4_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool5_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool6_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool7_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool8_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool9_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Email Kunde Ablehnung")
        Dim ButtonTool10_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Email Kunde Rückfrage")
        Dim ButtonTool11_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Email Unternehmer")
        Dim ButtonTool12_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Email Unternehmer Nachfrist")
        Dim ButtonTool13_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Bearbeiten")
        Dim ButtonTool14_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Wiedervorlage")
        Dim ButtonTool15_2 As New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GFALL")
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_1, ButtonTool2_1, ButtonTool3_1, ButtonTool4_1, ButtonTool5_1, ButtonTool6_1, ButtonTool7_1, ButtonTool8_1, ButtonTool9_1, ButtonTool10_1, ButtonTool11_1, ButtonTool12_1, ButtonTool13_1, ButtonTool14_1, ButtonTool15_1})
        UltraToolbar1.Text = "Toolbar"
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenu"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_2, ButtonTool2_2, ButtonTool3_2, ButtonTool4_2, ButtonTool5_2, ButtonTool6_2, ButtonTool7_2, ButtonTool8_2, ButtonTool9_2, ButtonTool10_2, ButtonTool11_2, ButtonTool12_2, ButtonTool13_2, ButtonTool14_2, ButtonTool15_2})
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, PopupMenuTool1})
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
        Me.Name = "Maengel_LST_MNGprojektnr"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.ResumeLayout(False)
    End Sub
End Class
