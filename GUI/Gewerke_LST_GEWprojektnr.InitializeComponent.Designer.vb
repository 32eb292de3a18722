Partial Class Gewerke_LST_GEWprojektnr
    Inherits System.Windows.Forms.UserControl

    ' Aufbau der Liste: Kopf mit den Auswahlfeldern, darunter die Tabelle, oben die Symbolleiste mit den
    ' Werkzeugen, die Toolbar_ToolClick auswertet.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.CHKdetail = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraToolTipManager1 = New Infragistics.Win.UltraWinToolTip.UltraToolTipManager(Me.components)
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblListanfang = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.CHKka = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.CHKbrutto = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.CHKust = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.CHKnetto = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGridPrintDocument1 = New Infragistics.Win.UltraWinGrid.UltraGridPrintDocument()
        Me.UltraPrintPreviewDialog1 = New Infragistics.Win.Printing.UltraPrintPreviewDialog()
        Me.PageSetupDialog1 = New System.Windows.Forms.PageSetupDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.CHKps = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel17 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPROJEKTNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.context_cmdKALK = New System.Windows.Forms.ContextMenu()
        Me.cmdKALK_ersetzen = New System.Windows.Forms.MenuItem()
        Me.cmdKALK_delete = New System.Windows.Forms.MenuItem()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.cmdKALK_einlesen_vorläufig = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.lblPS = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKA = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSeparator1 = New Infragistics.Win.Misc.UltraLabel()
        Me.CHKkennzahlen = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblCHKkennzahlen = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdKALK = New Infragistics.Win.Misc.UltraButton()
        Me.CHKproz = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblCHKproz = New Infragistics.Win.Misc.UltraLabel()
        Me.lblPR = New Infragistics.Win.Misc.UltraLabel()
        Me.CHKdif = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblCHKdif = New Infragistics.Win.Misc.UltraLabel()
        Me.lblSeparator2 = New Infragistics.Win.Misc.UltraLabel()
        Me.CHKza = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.CHKre = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.CHKvs = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.CHKpr = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.CHKks = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblZA = New Infragistics.Win.Misc.UltraLabel()
        Me.lblRE = New Infragistics.Win.Misc.UltraLabel()
        Me.lblVS = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKS = New Infragistics.Win.Misc.UltraLabel()
        Me.boxSelektionen = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdKALK_exportieren = New System.Windows.Forms.MenuItem()
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me._Fill_panel = New System.Windows.Forms.Panel()
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.CHKabzf = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Me.SuspendLayout()
        Me.CHKdetail.Location = New System.Drawing.Point(8, 8)
        Me.CHKdetail.Name = "CHKdetail"
        Me.CHKdetail.Size = New System.Drawing.Size(150, 21)
        Me.CHKdetail.Text = "Detail"
        Me.grpHeader.Controls.Add(Me.CHKdetail)
        Me.UltraLabel6.Location = New System.Drawing.Point(164, 8)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel6.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel6)
        Me.UltraLabel5.Location = New System.Drawing.Point(260, 8)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel5.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel5)
        Me.UltraLabel4.Location = New System.Drawing.Point(356, 8)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel4.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel4)
        Me.UltraLabel1.Location = New System.Drawing.Point(452, 8)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel1.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel1)
        Me.lblListanfang.Location = New System.Drawing.Point(548, 8)
        Me.lblListanfang.Name = "lblListanfang"
        Me.lblListanfang.Size = New System.Drawing.Size(90, 21)
        Me.lblListanfang.Text = "Listanfang"
        Me.grpHeader.Controls.Add(Me.lblListanfang)
        Me.UltraLabel2.Location = New System.Drawing.Point(644, 8)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel2.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel2)
        Me.UltraLabel3.Location = New System.Drawing.Point(740, 8)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel3.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel3)
        Me.lblKA.Location = New System.Drawing.Point(8, 34)
        Me.lblKA.Name = "lblKA"
        Me.lblKA.Size = New System.Drawing.Size(90, 21)
        Me.lblKA.Text = "Ka"
        Me.grpHeader.Controls.Add(Me.lblKA)
        Me.CHKka.Location = New System.Drawing.Point(104, 34)
        Me.CHKka.Name = "CHKka"
        Me.CHKka.Size = New System.Drawing.Size(150, 21)
        Me.CHKka.Text = "Ka"
        Me.grpHeader.Controls.Add(Me.CHKka)
        Me.CHKbrutto.Location = New System.Drawing.Point(260, 34)
        Me.CHKbrutto.Name = "CHKbrutto"
        Me.CHKbrutto.Size = New System.Drawing.Size(150, 21)
        Me.CHKbrutto.Text = "Brutto"
        Me.grpHeader.Controls.Add(Me.CHKbrutto)
        Me.CHKust.Location = New System.Drawing.Point(416, 34)
        Me.CHKust.Name = "CHKust"
        Me.CHKust.Size = New System.Drawing.Size(150, 21)
        Me.CHKust.Text = "Ust"
        Me.grpHeader.Controls.Add(Me.CHKust)
        Me.CHKnetto.Location = New System.Drawing.Point(572, 34)
        Me.CHKnetto.Name = "CHKnetto"
        Me.CHKnetto.Size = New System.Drawing.Size(150, 21)
        Me.CHKnetto.Text = "Netto"
        Me.grpHeader.Controls.Add(Me.CHKnetto)
        Me.txtPJNAME.Location = New System.Drawing.Point(8, 60)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(220, 21)
        Me.grpHeader.Controls.Add(Me.txtPJNAME)
        Me.UltraLabel11.Location = New System.Drawing.Point(234, 60)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel11.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel11)
        Me.lblPS.Location = New System.Drawing.Point(330, 60)
        Me.lblPS.Name = "lblPS"
        Me.lblPS.Size = New System.Drawing.Size(90, 21)
        Me.lblPS.Text = "Ps"
        Me.grpHeader.Controls.Add(Me.lblPS)
        Me.CHKps.Location = New System.Drawing.Point(426, 60)
        Me.CHKps.Name = "CHKps"
        Me.CHKps.Size = New System.Drawing.Size(150, 21)
        Me.CHKps.Text = "Ps"
        Me.grpHeader.Controls.Add(Me.CHKps)
        Me.UltraLabel14.Location = New System.Drawing.Point(582, 60)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel14.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel14)
        Me.UltraLabel16.Location = New System.Drawing.Point(678, 60)
        Me.UltraLabel16.Name = "UltraLabel16"
        Me.UltraLabel16.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel16.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel16)
        Me.UltraLabel17.Location = New System.Drawing.Point(774, 60)
        Me.UltraLabel17.Name = "UltraLabel17"
        Me.UltraLabel17.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel17.Text = "Projekt"
        Me.grpHeader.Controls.Add(Me.UltraLabel17)
        Me.txtPROJEKTNR.Location = New System.Drawing.Point(8, 86)
        Me.txtPROJEKTNR.Name = "txtPROJEKTNR"
        Me.txtPROJEKTNR.Size = New System.Drawing.Size(140, 21)
        Me.grpHeader.Controls.Add(Me.txtPROJEKTNR)
        Me.lblSeparator1.Location = New System.Drawing.Point(154, 86)
        Me.lblSeparator1.Name = "lblSeparator1"
        Me.lblSeparator1.Size = New System.Drawing.Size(90, 21)
        Me.lblSeparator1.Text = "Separator1"
        Me.grpHeader.Controls.Add(Me.lblSeparator1)
        Me.lblCHKkennzahlen.Location = New System.Drawing.Point(250, 86)
        Me.lblCHKkennzahlen.Name = "lblCHKkennzahlen"
        Me.lblCHKkennzahlen.Size = New System.Drawing.Size(90, 21)
        Me.lblCHKkennzahlen.Text = "Kennzahlen"
        Me.grpHeader.Controls.Add(Me.lblCHKkennzahlen)
        Me.CHKkennzahlen.Location = New System.Drawing.Point(346, 86)
        Me.CHKkennzahlen.Name = "CHKkennzahlen"
        Me.CHKkennzahlen.Size = New System.Drawing.Size(150, 21)
        Me.CHKkennzahlen.Text = "Kennzahlen"
        Me.grpHeader.Controls.Add(Me.CHKkennzahlen)
        Me.cmdKALK.Location = New System.Drawing.Point(502, 86)
        Me.cmdKALK.Name = "cmdKALK"
        Me.cmdKALK.Size = New System.Drawing.Size(100, 21)
        Me.cmdKALK.Text = "KALK"
        Me.cmdKALK.ContextMenu = Me.context_cmdKALK
        Me.grpHeader.Controls.Add(Me.cmdKALK)
        Me.lblCHKproz.Location = New System.Drawing.Point(608, 86)
        Me.lblCHKproz.Name = "lblCHKproz"
        Me.lblCHKproz.Size = New System.Drawing.Size(90, 21)
        Me.lblCHKproz.Text = "Proz"
        Me.grpHeader.Controls.Add(Me.lblCHKproz)
        Me.CHKproz.Location = New System.Drawing.Point(704, 86)
        Me.CHKproz.Name = "CHKproz"
        Me.CHKproz.Size = New System.Drawing.Size(150, 21)
        Me.CHKproz.Text = "Proz"
        Me.grpHeader.Controls.Add(Me.CHKproz)
        Me.lblCHKdif.Location = New System.Drawing.Point(8, 112)
        Me.lblCHKdif.Name = "lblCHKdif"
        Me.lblCHKdif.Size = New System.Drawing.Size(90, 21)
        Me.lblCHKdif.Text = "Dif"
        Me.grpHeader.Controls.Add(Me.lblCHKdif)
        Me.CHKdif.Location = New System.Drawing.Point(104, 112)
        Me.CHKdif.Name = "CHKdif"
        Me.CHKdif.Size = New System.Drawing.Size(150, 21)
        Me.CHKdif.Text = "Dif"
        Me.grpHeader.Controls.Add(Me.CHKdif)
        Me.lblSeparator2.Location = New System.Drawing.Point(260, 112)
        Me.lblSeparator2.Name = "lblSeparator2"
        Me.lblSeparator2.Size = New System.Drawing.Size(90, 21)
        Me.lblSeparator2.Text = "Separator2"
        Me.grpHeader.Controls.Add(Me.lblSeparator2)
        Me.lblZA.Location = New System.Drawing.Point(356, 112)
        Me.lblZA.Name = "lblZA"
        Me.lblZA.Size = New System.Drawing.Size(90, 21)
        Me.lblZA.Text = "Za"
        Me.grpHeader.Controls.Add(Me.lblZA)
        Me.CHKza.Location = New System.Drawing.Point(452, 112)
        Me.CHKza.Name = "CHKza"
        Me.CHKza.Size = New System.Drawing.Size(150, 21)
        Me.CHKza.Text = "Za"
        Me.grpHeader.Controls.Add(Me.CHKza)
        Me.lblRE.Location = New System.Drawing.Point(608, 112)
        Me.lblRE.Name = "lblRE"
        Me.lblRE.Size = New System.Drawing.Size(90, 21)
        Me.lblRE.Text = "Re"
        Me.grpHeader.Controls.Add(Me.lblRE)
        Me.CHKre.Location = New System.Drawing.Point(704, 112)
        Me.CHKre.Name = "CHKre"
        Me.CHKre.Size = New System.Drawing.Size(150, 21)
        Me.CHKre.Text = "Re"
        Me.grpHeader.Controls.Add(Me.CHKre)
        Me.lblVS.Location = New System.Drawing.Point(8, 138)
        Me.lblVS.Name = "lblVS"
        Me.lblVS.Size = New System.Drawing.Size(90, 21)
        Me.lblVS.Text = "Vs"
        Me.grpHeader.Controls.Add(Me.lblVS)
        Me.CHKvs.Location = New System.Drawing.Point(104, 138)
        Me.CHKvs.Name = "CHKvs"
        Me.CHKvs.Size = New System.Drawing.Size(150, 21)
        Me.CHKvs.Text = "Vs"
        Me.grpHeader.Controls.Add(Me.CHKvs)
        Me.lblPR.Location = New System.Drawing.Point(260, 138)
        Me.lblPR.Name = "lblPR"
        Me.lblPR.Size = New System.Drawing.Size(90, 21)
        Me.lblPR.Text = "Pr"
        Me.grpHeader.Controls.Add(Me.lblPR)
        Me.CHKpr.Location = New System.Drawing.Point(356, 138)
        Me.CHKpr.Name = "CHKpr"
        Me.CHKpr.Size = New System.Drawing.Size(150, 21)
        Me.CHKpr.Text = "Pr"
        Me.grpHeader.Controls.Add(Me.CHKpr)
        Me.lblKS.Location = New System.Drawing.Point(512, 138)
        Me.lblKS.Name = "lblKS"
        Me.lblKS.Size = New System.Drawing.Size(90, 21)
        Me.lblKS.Text = "Ks"
        Me.grpHeader.Controls.Add(Me.lblKS)
        Me.CHKks.Location = New System.Drawing.Point(608, 138)
        Me.CHKks.Name = "CHKks"
        Me.CHKks.Size = New System.Drawing.Size(150, 21)
        Me.CHKks.Text = "Ks"
        Me.grpHeader.Controls.Add(Me.CHKks)
        Me.boxSelektionen.Location = New System.Drawing.Point(8, 164)
        Me.boxSelektionen.Name = "boxSelektionen"
        Me.boxSelektionen.Size = New System.Drawing.Size(200, 21)
        Me.grpHeader.Controls.Add(Me.boxSelektionen)
        Me.CHKabzf.Location = New System.Drawing.Point(214, 164)
        Me.CHKabzf.Name = "CHKabzf"
        Me.CHKabzf.Size = New System.Drawing.Size(150, 21)
        Me.CHKabzf.Text = "Abzf"
        Me.grpHeader.Controls.Add(Me.CHKabzf)
        Me.UltraLabel7.Location = New System.Drawing.Point(370, 164)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(90, 21)
        Me.UltraLabel7.Text = ""
        Me.grpHeader.Controls.Add(Me.UltraLabel7)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(900, 198)
        Dim Band1 As New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Band1.Columns.AddRange(New Object() {New Infragistics.Win.UltraWinGrid.UltraGridColumn("Docs"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Index"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sort"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Projektcode"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baulos"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gew.Grp."), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gew.Grp.Bezeichnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gew.Nr."), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gewerk"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gew.Bezeichnung"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Unternehmer"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("USt-%"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vorkalkulation netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vorkalkulation USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vorkalkulation brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Preis netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Preis USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Preis brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kostenschätzung netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kostenschätzung USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kostenschätzung brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("PS-KS netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("PS-KS USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("PS-KS brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("PS-KS %"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vergabe netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vergabe USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vergabe brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nachträge netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nachträge USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nachträge brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vergabesumme netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vergabesumme USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Vergabesumme brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KS-VS netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KS-VS USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KS-VS brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KS-VS %"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Prognose netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Prognose USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Prognose brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Prognose abzf"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KS-PR netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KS-PR USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KS-PR brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KS-PR %"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rechnungssumme netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rechnungssumme USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rechnungssumme brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Rechnungssumme abzf"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KS-RE netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KS-RE USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KS-RE brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KS-RE %"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("bezahlt netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("bezahlt USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("bezahlt brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("RE-ZA netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("RE-ZA USt"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("RE-ZA brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("RE-ZA %"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("DSm2-netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("DSm2-brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("DSm3-netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("DSm3-brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("DSeh-netto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("DSeh-brutto"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkungen"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Angebote"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("vergeben"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("abgerechnet"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert am"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("geändert von"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("NullZeile"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("KoGr"), New Infragistics.Win.UltraWinGrid.UltraGridColumn("BKP-Nr.")})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(Band1)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Toolbar.SetContextMenuUltra(Me.UltraGrid1, "PopupMenu")
        Me._Fill_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Fill_panel.Name = "_Fill_panel"
        Me._Fill_panel.Controls.Add(Me.UltraGrid1)
        Me._Fill_panel.Controls.Add(Me.grpHeader)
        Me.context_cmdKALK.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.cmdKALK_ersetzen, Me.cmdKALK_delete, Me.MenuItem1, Me.cmdKALK_einlesen_vorläufig, Me.MenuItem3, Me.cmdKALK_exportieren})
        Me.cmdKALK_ersetzen.Index = 0
        Me.cmdKALK_ersetzen.Text = "KALK ersetzen"
        Me.cmdKALK_delete.Index = 1
        Me.cmdKALK_delete.Text = "KALK delete"
        Me.MenuItem1.Index = 2
        Me.MenuItem1.Text = "-"
        Me.cmdKALK_einlesen_vorläufig.Index = 3
        Me.cmdKALK_einlesen_vorläufig.Text = "KALK einlesen vorläufig"
        Me.MenuItem3.Index = 4
        Me.MenuItem3.Text = "-"
        Me.cmdKALK_exportieren.Index = 5
        Me.cmdKALK_exportieren.Text = "KALK exportieren"
        Dim ButtonTool1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        ButtonTool1.SharedPropsInternal.Caption = "Neu"
        Dim ButtonTool2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Einfügen")
        ButtonTool2.SharedPropsInternal.Caption = "Einfügen"
        Dim ButtonTool3 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        ButtonTool3.SharedPropsInternal.Caption = "Ändern"
        Dim ButtonTool4 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        ButtonTool4.SharedPropsInternal.Caption = "Löschen"
        Dim ButtonTool5 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        ButtonTool5.SharedPropsInternal.Caption = "Spalten"
        Dim ButtonTool6 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        ButtonTool6.SharedPropsInternal.Caption = "Toolbar anzeigen"
        Dim ButtonTool7 As New Infragistics.Win.UltraWinToolbars.ButtonTool("als Vorlage sichern")
        ButtonTool7.SharedPropsInternal.Caption = "als Vorlage sichern"
        Dim ButtonTool8 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Einstellungen speichern")
        ButtonTool8.SharedPropsInternal.Caption = "Einstellungen speichern"
        Dim ButtonTool9 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Gewerkplan erstellen")
        ButtonTool9.SharedPropsInternal.Caption = "Gewerkplan erstellen"
        Dim ButtonTool10 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        ButtonTool10.SharedPropsInternal.Caption = "Export"
        Dim ButtonTool11 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        ButtonTool11.SharedPropsInternal.Caption = "Drucken"
        Dim ButtonTool12 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Rohentnahmen")
        ButtonTool12.SharedPropsInternal.Caption = "Rohentnahmen"
        Dim ButtonTool13 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
        ButtonTool13.SharedPropsInternal.Caption = "Suchen"
        Dim ButtonTool14 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        ButtonTool14.SharedPropsInternal.Caption = "Filter löschen"
        Dim ButtonTool15 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kennzahlenvergleich")
        ButtonTool15.SharedPropsInternal.Caption = "Kennzahlenvergleich"
        Dim ButtonTool16 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        ButtonTool16.SharedPropsInternal.Caption = "Aktualisieren"
        Dim ButtonTool17 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("Leerzeilen ausblenden")
        ButtonTool17.SharedPropsInternal.Caption = "Leerzeilen ausblenden"
        Dim ButtonTool18 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren FIBU")
        ButtonTool18.SharedPropsInternal.Caption = "Aktualisieren FIBU"
        Dim ButtonTool19 As New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Umrechnen")
        ButtonTool19.SharedPropsInternal.Caption = "Umrechnen"
        ButtonTool19.ValueList.ValueListItems.Add("EUR", "EUR")
        ButtonTool19.ValueList.ValueListItems.Add("CHF", "CHF")
        Dim ButtonTool1_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Einfügen")
        Dim ButtonTool3_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool4_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool5_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool6_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool7_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("als Vorlage sichern")
        Dim ButtonTool8_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Einstellungen speichern")
        Dim ButtonTool9_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Gewerkplan erstellen")
        Dim ButtonTool10_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool11_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool12_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Rohentnahmen")
        Dim ButtonTool13_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
        Dim ButtonTool14_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool15_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kennzahlenvergleich")
        Dim ButtonTool16_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool17_1 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("Leerzeilen ausblenden")
        Dim ButtonTool18_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren FIBU")
        Dim ButtonTool19_1 As New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Umrechnen")
        Dim ButtonTool1_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Einfügen")
        Dim ButtonTool3_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool4_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool5_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool6_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool7_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("als Vorlage sichern")
        Dim ButtonTool8_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Einstellungen speichern")
        Dim ButtonTool9_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Gewerkplan erstellen")
        Dim ButtonTool10_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool11_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Drucken")
        Dim ButtonTool12_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Rohentnahmen")
        Dim ButtonTool13_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Suchen")
        Dim ButtonTool14_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Filter löschen")
        Dim ButtonTool15_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Kennzahlenvergleich")
        Dim ButtonTool16_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren")
        Dim ButtonTool17_2 As New Infragistics.Win.UltraWinToolbars.StateButtonTool("Leerzeilen ausblenden")
        Dim ButtonTool18_2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualisieren FIBU")
        Dim ButtonTool19_2 As New Infragistics.Win.UltraWinToolbars.ComboBoxTool("Umrechnen")
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_1, ButtonTool2_1, ButtonTool3_1, ButtonTool4_1, ButtonTool5_1, ButtonTool6_1, ButtonTool7_1, ButtonTool8_1, ButtonTool9_1, ButtonTool10_1, ButtonTool11_1, ButtonTool12_1, ButtonTool13_1, ButtonTool14_1, ButtonTool15_1, ButtonTool16_1, ButtonTool17_1, ButtonTool18_1, ButtonTool19_1})
        UltraToolbar1.Text = "Toolbar"
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenu"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_2, ButtonTool2_2, ButtonTool3_2, ButtonTool4_2, ButtonTool5_2, ButtonTool6_2, ButtonTool7_2, ButtonTool8_2, ButtonTool9_2, ButtonTool10_2, ButtonTool11_2, ButtonTool12_2, ButtonTool13_2, ButtonTool14_2, ButtonTool15_2, ButtonTool16_2, ButtonTool17_2, ButtonTool18_2, ButtonTool19_2})
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, PopupMenuTool1})
        Me._Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Toolbars_Dock_Area_Bottom.Name = "_Toolbars_Dock_Area_Bottom"
        Me._Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Toolbars_Dock_Area_Left.Name = "_Toolbars_Dock_Area_Left"
        Me._Toolbars_Dock_Area_Left.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Toolbars_Dock_Area_Right.Name = "_Toolbars_Dock_Area_Right"
        Me._Toolbars_Dock_Area_Right.ToolbarsManager = Me.Toolbar
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.ToolbarsManager = Me.Toolbar
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._Fill_panel)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Name = "Gewerke_LST_GEWprojektnr"
        Me.Size = New System.Drawing.Size(900, 600)
        Me.ResumeLayout(False)
    End Sub
End Class
