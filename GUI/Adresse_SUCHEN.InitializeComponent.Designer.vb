Partial Class Adresse_SUCHEN
    Inherits System.Windows.Forms.UserControl

    ' Aufbau der Adresssuche: je Suchart ein Reiter mit den Feldern, die ihre Suche liest; daneben Suchen,
    ' Zurücksetzen und Verteiler, darunter die Trefferliste.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmdDelete = New Infragistics.Win.Misc.UltraButton()
        Me.xDatumNeu = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel14 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Adresse_INT11 = New GUI.Adresse_INT1()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.Ultragrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._Fill_Panel = New System.Windows.Forms.Panel()
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.xDatum2 = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel20 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel19 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJname2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel16 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtProjektnr2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.cmdSearch = New Infragistics.Win.Misc.UltraButton()
        Me.lblListanfang = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdRefresh = New Infragistics.Win.Misc.UltraButton()
        Me.cmdVerteiler = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.ZusatzFelder = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.ec_combo = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_combo13 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_combo14 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_combo15 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_datum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.ec_numerisch = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.ec_text = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ec_combo2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_combo3 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_combo4 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_combo5 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_combo6 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_combo7 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_combo8 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_combo9 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_combo10 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_combo11 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ec_combo12 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblADznf1 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.optSearch = New Infragistics.Win.UltraWinEditors.UltraOptionSet()
        Me.UltraGrid2 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.xAnfang = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.ec_Feldname = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.xGebdB = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.xGebdV = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.xPlzV = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.xPlzB = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel9 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraGridExcelExporter1 = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.txtPJname = New Infragistics.Win.Misc.UltraLabel()
        Me.LblXXXprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtProjektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtXXXerda = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtXXXvkstatus = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblXXXvkstatus = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel12 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.xZustaendig = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.xDatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblADquelle = New Infragistics.Win.Misc.UltraLabel()
        Me.xADquelle = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.xDatumÄnd = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Dim UltraToolbar1 As New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Me.SuspendLayout()
        Me.LblADznf1.Location = New System.Drawing.Point(10, 12)
        Me.LblADznf1.Size = New System.Drawing.Size(110, 18)
        Me.LblADznf1.Text = "Suchbegriff"
        Me.UltraTabPageControl3.Controls.Add(Me.LblADznf1)
        Me.xAnfang.Location = New System.Drawing.Point(124, 10)
        Me.xAnfang.Name = "xAnfang"
        Me.xAnfang.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl3.Controls.Add(Me.xAnfang)
        Me.UltraLabel5.Location = New System.Drawing.Point(310, 12)
        Me.UltraLabel5.Size = New System.Drawing.Size(110, 18)
        Me.UltraLabel5.Text = "Suche in"
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel5)
        Me.optSearch.Location = New System.Drawing.Point(424, 10)
        Me.optSearch.Name = "optSearch"
        Me.optSearch.Size = New System.Drawing.Size(170, 44)
        Me.UltraTabPageControl3.Controls.Add(Me.optSearch)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(606, 150)
        Me.UltraLabel8.Location = New System.Drawing.Point(10, 12)
        Me.UltraLabel8.Size = New System.Drawing.Size(110, 18)
        Me.UltraLabel8.Text = "PLZ von"
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel8)
        Me.xPlzV.Location = New System.Drawing.Point(124, 10)
        Me.xPlzV.Name = "xPlzV"
        Me.xPlzV.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl1.Controls.Add(Me.xPlzV)
        Me.UltraLabel9.Location = New System.Drawing.Point(310, 12)
        Me.UltraLabel9.Size = New System.Drawing.Size(110, 18)
        Me.UltraLabel9.Text = "bis"
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel9)
        Me.xPlzB.Location = New System.Drawing.Point(424, 10)
        Me.xPlzB.Name = "xPlzB"
        Me.xPlzB.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl1.Controls.Add(Me.xPlzB)
        Me.UltraLabel6.Location = New System.Drawing.Point(10, 38)
        Me.UltraLabel6.Size = New System.Drawing.Size(110, 18)
        Me.UltraLabel6.Text = "Geburtsdatum von"
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel6)
        Me.xGebdV.Location = New System.Drawing.Point(124, 36)
        Me.xGebdV.Name = "xGebdV"
        Me.xGebdV.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl1.Controls.Add(Me.xGebdV)
        Me.UltraLabel7.Location = New System.Drawing.Point(310, 38)
        Me.UltraLabel7.Size = New System.Drawing.Size(110, 18)
        Me.UltraLabel7.Text = "bis"
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel7)
        Me.xGebdB.Location = New System.Drawing.Point(424, 36)
        Me.xGebdB.Name = "xGebdB"
        Me.xGebdB.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl1.Controls.Add(Me.xGebdB)
        Me.UltraLabel12.Location = New System.Drawing.Point(10, 64)
        Me.UltraLabel12.Size = New System.Drawing.Size(110, 18)
        Me.UltraLabel12.Text = "Zuständig"
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel12)
        Me.xZustaendig.Location = New System.Drawing.Point(124, 62)
        Me.xZustaendig.Name = "xZustaendig"
        Me.xZustaendig.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl1.Controls.Add(Me.xZustaendig)
        Me.lblADquelle.Location = New System.Drawing.Point(310, 64)
        Me.lblADquelle.Size = New System.Drawing.Size(110, 18)
        Me.lblADquelle.Text = "Herkunft"
        Me.UltraTabPageControl1.Controls.Add(Me.lblADquelle)
        Me.xADquelle.Location = New System.Drawing.Point(424, 62)
        Me.xADquelle.Name = "xADquelle"
        Me.xADquelle.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl1.Controls.Add(Me.xADquelle)
        Me.UltraLabel13.Location = New System.Drawing.Point(10, 90)
        Me.UltraLabel13.Size = New System.Drawing.Size(110, 18)
        Me.UltraLabel13.Text = "Kontakt vor"
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel13)
        Me.xDatum.Location = New System.Drawing.Point(124, 88)
        Me.xDatum.Name = "xDatum"
        Me.xDatum.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl1.Controls.Add(Me.xDatum)
        Me.UltraLabel11.Location = New System.Drawing.Point(310, 90)
        Me.UltraLabel11.Size = New System.Drawing.Size(110, 18)
        Me.UltraLabel11.Text = "geändert ab"
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel11)
        Me.xDatumÄnd.Location = New System.Drawing.Point(424, 88)
        Me.xDatumÄnd.Name = "xDatumÄnd"
        Me.xDatumÄnd.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl1.Controls.Add(Me.xDatumÄnd)
        Me.UltraLabel14.Location = New System.Drawing.Point(10, 116)
        Me.UltraLabel14.Size = New System.Drawing.Size(110, 18)
        Me.UltraLabel14.Text = "neu ab"
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel14)
        Me.xDatumNeu.Location = New System.Drawing.Point(124, 114)
        Me.xDatumNeu.Name = "xDatumNeu"
        Me.xDatumNeu.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl1.Controls.Add(Me.xDatumNeu)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(606, 150)
        Me.LblXXXprojektnr.Location = New System.Drawing.Point(10, 12)
        Me.LblXXXprojektnr.Size = New System.Drawing.Size(110, 18)
        Me.LblXXXprojektnr.Text = "Projekt"
        Me.UltraTabPageControl8.Controls.Add(Me.LblXXXprojektnr)
        Me.txtProjektnr.Location = New System.Drawing.Point(124, 10)
        Me.txtProjektnr.Name = "txtProjektnr"
        Me.txtProjektnr.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl8.Controls.Add(Me.txtProjektnr)
        Me.txtPJname.Location = New System.Drawing.Point(124, 34)
        Me.txtPJname.Size = New System.Drawing.Size(280, 18)
        Me.UltraTabPageControl8.Controls.Add(Me.txtPJname)
        Me.LblXXXvkstatus.Location = New System.Drawing.Point(310, 36)
        Me.LblXXXvkstatus.Size = New System.Drawing.Size(110, 18)
        Me.LblXXXvkstatus.Text = "Verkaufsstatus"
        Me.UltraTabPageControl8.Controls.Add(Me.LblXXXvkstatus)
        Me.TxtXXXvkstatus.Location = New System.Drawing.Point(424, 34)
        Me.TxtXXXvkstatus.Name = "TxtXXXvkstatus"
        Me.TxtXXXvkstatus.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl8.Controls.Add(Me.TxtXXXvkstatus)
        Me.UltraLabel10.Location = New System.Drawing.Point(10, 62)
        Me.UltraLabel10.Size = New System.Drawing.Size(110, 18)
        Me.UltraLabel10.Text = "Status seit"
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel10)
        Me.txtXXXerda.Location = New System.Drawing.Point(124, 60)
        Me.txtXXXerda.Name = "txtXXXerda"
        Me.txtXXXerda.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl8.Controls.Add(Me.txtXXXerda)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(606, 150)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(606, 150)
        Me.UltraLabel16.Location = New System.Drawing.Point(10, 12)
        Me.UltraLabel16.Size = New System.Drawing.Size(110, 18)
        Me.UltraLabel16.Text = "Projekt"
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel16)
        Me.txtProjektnr2.Location = New System.Drawing.Point(124, 10)
        Me.txtProjektnr2.Name = "txtProjektnr2"
        Me.txtProjektnr2.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl4.Controls.Add(Me.txtProjektnr2)
        Me.txtPJname2.Location = New System.Drawing.Point(124, 34)
        Me.txtPJname2.Size = New System.Drawing.Size(280, 18)
        Me.UltraTabPageControl4.Controls.Add(Me.txtPJname2)
        Me.UltraLabel19.Location = New System.Drawing.Point(310, 36)
        Me.UltraLabel19.Size = New System.Drawing.Size(110, 18)
        Me.UltraLabel19.Text = "Kontakt vor"
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel19)
        Me.xDatum2.Location = New System.Drawing.Point(424, 34)
        Me.xDatum2.Name = "xDatum2"
        Me.xDatum2.Size = New System.Drawing.Size(170, 21)
        Me.UltraTabPageControl4.Controls.Add(Me.xDatum2)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(606, 150)
        Me.optSearch.Items.Add("A", "Name und Anschrift")
        Me.optSearch.Items.Add("B", "alle Felder")
        Me.optSearch.CheckedIndex = 0
        Me.ZusatzFelder.Location = New System.Drawing.Point(10, 62)
        Me.ZusatzFelder.Name = "ZusatzFelder"
        Me.ZusatzFelder.Size = New System.Drawing.Size(586, 84)
        Me.ZusatzFelder.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.UltraTabPageControl8.Controls.Add(Me.ZusatzFelder)
        Me.ec_combo.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo)
        Me.ec_combo13.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo13)
        Me.ec_combo14.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo14)
        Me.ec_combo15.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo15)
        Me.ec_datum.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_datum)
        Me.ec_numerisch.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_numerisch)
        Me.ec_text.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_text)
        Me.ec_combo2.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo2)
        Me.ec_combo3.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo3)
        Me.ec_combo4.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo4)
        Me.ec_combo5.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo5)
        Me.ec_combo6.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo6)
        Me.ec_combo7.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo7)
        Me.ec_combo8.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo8)
        Me.ec_combo9.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo9)
        Me.ec_combo10.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo10)
        Me.ec_combo11.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo11)
        Me.ec_combo12.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_combo12)
        Me.ec_Feldname.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.ec_Feldname)
        Me.UltraLabel1.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel1)
        Me.UltraLabel2.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel2)
        Me.UltraLabel3.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel3)
        Me.UltraLabel4.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel4)
        Me.UltraLabel20.Visible = False
        Me.UltraTabPageControl8.Controls.Add(Me.UltraLabel20)
        Me.Adresse_INT11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Adresse_INT11.Name = "Adresse_INT11"
        Me.UltraTabPageControl2.Controls.Add(Me.Adresse_INT11)
        Me.cmdDelete.Location = New System.Drawing.Point(424, 60)
        Me.cmdDelete.Size = New System.Drawing.Size(150, 26)
        Me.cmdDelete.Text = "Adressen löschen"
        Me.UltraTabPageControl4.Controls.Add(Me.cmdDelete)
        Dim UltraTab1 As New Infragistics.Win.UltraWinTabControl.UltraTab()
        UltraTab1.Key = "A"
        UltraTab1.Text = "Suchbegriff"
        UltraTab1.TabPage = Me.UltraTabPageControl3
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Dim UltraTab2 As New Infragistics.Win.UltraWinTabControl.UltraTab()
        UltraTab2.Key = "S"
        UltraTab2.Text = "Kriterien"
        UltraTab2.TabPage = Me.UltraTabPageControl1
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Dim UltraTab3 As New Infragistics.Win.UltraWinTabControl.UltraTab()
        UltraTab3.Key = "E"
        UltraTab3.Text = "Zusatzfelder"
        UltraTab3.TabPage = Me.UltraTabPageControl8
        Me.TabControl.Controls.Add(Me.UltraTabPageControl8)
        Dim UltraTab4 As New Infragistics.Win.UltraWinTabControl.UltraTab()
        UltraTab4.Key = "I"
        UltraTab4.Text = "Interessent"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Visible = False
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Dim UltraTab5 As New Infragistics.Win.UltraWinTabControl.UltraTab()
        UltraTab5.Key = "D"
        UltraTab5.Text = "DSGVO"
        UltraTab5.TabPage = Me.UltraTabPageControl4
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.TabControl.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.TabControl.Location = New System.Drawing.Point(6, 6)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.Size = New System.Drawing.Size(610, 176)
        Me.cmdSearch.Location = New System.Drawing.Point(626, 26)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(120, 26)
        Me.cmdSearch.Text = "Suchen"
        Me.grpHeader.Controls.Add(Me.cmdSearch)
        Me.cmdRefresh.Location = New System.Drawing.Point(626, 58)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(120, 26)
        Me.cmdRefresh.Text = "Zurücksetzen"
        Me.grpHeader.Controls.Add(Me.cmdRefresh)
        Me.cmdVerteiler.Location = New System.Drawing.Point(626, 90)
        Me.cmdVerteiler.Name = "cmdVerteiler"
        Me.cmdVerteiler.Size = New System.Drawing.Size(120, 26)
        Me.cmdVerteiler.Text = "Verteiler"
        Me.grpHeader.Controls.Add(Me.cmdVerteiler)
        Me.lblListanfang.Location = New System.Drawing.Point(626, 130)
        Me.lblListanfang.Size = New System.Drawing.Size(160, 40)
        Me.grpHeader.Controls.Add(Me.lblListanfang)
        Me.grpHeader.Controls.Add(Me.TabControl)
        Me.grpHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(800, 190)
        Me.Ultragrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ultragrid1.Name = "Ultragrid1"
        Me.UltraGrid2.Name = "UltraGrid2"
        Me.UltraGrid2.Visible = False
        Me._Fill_Panel.Controls.Add(Me.Ultragrid1)
        Me._Fill_Panel.Controls.Add(Me.UltraGrid2)
        Me._Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Fill_Panel.Name = "_Fill_Panel"
        Me.cmdExit.Anchor = CType(System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.cmdExit.Location = New System.Drawing.Point(690, 8)
        Me.cmdExit.Size = New System.Drawing.Size(100, 26)
        Me.cmdExit.Text = "Beenden"
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(800, 42)
        Dim ButtonTool1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        ButtonTool1.SharedPropsInternal.Caption = "Ändern"
        Dim ButtonTool1_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool2 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        ButtonTool2.SharedPropsInternal.Caption = "Löschen"
        Dim ButtonTool2_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool3 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        ButtonTool3.SharedPropsInternal.Caption = "Spalten"
        Dim ButtonTool3_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool4 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        ButtonTool4.SharedPropsInternal.Caption = "Toolbar anzeigen"
        Dim ButtonTool4_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Toolbar anzeigen")
        Dim ButtonTool5 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Anzeige")
        ButtonTool5.SharedPropsInternal.Caption = "Export Anzeige"
        Dim ButtonTool5_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Anzeige")
        Dim ButtonTool6 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Details")
        ButtonTool6.SharedPropsInternal.Caption = "Export Details"
        Dim ButtonTool6_1 As New Infragistics.Win.UltraWinToolbars.ButtonTool("Export Details")
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_1, ButtonTool2_1, ButtonTool3_1, ButtonTool4_1, ButtonTool5_1, ButtonTool6_1})
        UltraToolbar1.Text = "Toolbar"
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6})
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
        Me.Controls.Add(Me._Fill_Panel)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Name = "Adresse_SUCHEN"
        Me.Size = New System.Drawing.Size(800, 600)
        Me.ResumeLayout(False)
    End Sub
End Class
