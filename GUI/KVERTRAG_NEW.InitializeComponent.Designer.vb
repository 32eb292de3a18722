Partial Class KVERTRAG_NEW
    Inherits System.Windows.Forms.UserControl

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance = New Infragistics.Win.Appearance()
        Dim ValueListItem1 = New Infragistics.Win.ValueListItem()
        Dim ValueListItem2 = New Infragistics.Win.ValueListItem()
        Dim Appearance1 = New Infragistics.Win.Appearance()
        Dim Appearance2 = New Infragistics.Win.Appearance()
        Dim Appearance3 = New Infragistics.Win.Appearance()
        Dim Appearance4 = New Infragistics.Win.Appearance()
        Dim Appearance5 = New Infragistics.Win.Appearance()
        Dim Appearance6 = New Infragistics.Win.Appearance()
        Dim Appearance7 = New Infragistics.Win.Appearance()
        Dim EditorButton1 = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance8 = New Infragistics.Win.Appearance()
        Dim EditorButton2 = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance9 = New Infragistics.Win.Appearance()
        Dim ValueListItem3 = New Infragistics.Win.ValueListItem()
        Dim ValueListItem4 = New Infragistics.Win.ValueListItem()
        Dim Appearance10 = New Infragistics.Win.Appearance()
        Dim ValueListItem5 = New Infragistics.Win.ValueListItem()
        Dim ValueListItem6 = New Infragistics.Win.ValueListItem()
        Dim ValueListItem7 = New Infragistics.Win.ValueListItem()
        Dim ValueListItem8 = New Infragistics.Win.ValueListItem()
        Dim Appearance11 = New Infragistics.Win.Appearance()
        Dim Appearance12 = New Infragistics.Win.Appearance()
        Dim Appearance13 = New Infragistics.Win.Appearance()
        Dim Appearance14 = New Infragistics.Win.Appearance()
        Dim Appearance15 = New Infragistics.Win.Appearance()
        Dim Appearance16 = New Infragistics.Win.Appearance()
        Dim Appearance17 = New Infragistics.Win.Appearance()
        Dim Appearance18 = New Infragistics.Win.Appearance()
        Dim Appearance19 = New Infragistics.Win.Appearance()
        Dim Appearance20 = New Infragistics.Win.Appearance()
        Dim Appearance21 = New Infragistics.Win.Appearance()
        Dim Appearance22 = New Infragistics.Win.Appearance()
        Dim Appearance23 = New Infragistics.Win.Appearance()
        Dim EditorButton3 = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance24 = New Infragistics.Win.Appearance()
        Dim EditorButton4 = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance25 = New Infragistics.Win.Appearance()
        Dim Appearance26 = New Infragistics.Win.Appearance()
        Dim Appearance27 = New Infragistics.Win.Appearance()
        Dim Appearance28 = New Infragistics.Win.Appearance()
        Dim Appearance29 = New Infragistics.Win.Appearance()
        Dim EditorButton5 = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance30 = New Infragistics.Win.Appearance()
        Dim Appearance31 = New Infragistics.Win.Appearance()
        Dim EditorButton6 = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance32 = New Infragistics.Win.Appearance()
        Dim Appearance33 = New Infragistics.Win.Appearance()
        Dim Appearance34 = New Infragistics.Win.Appearance()
        Dim Appearance35 = New Infragistics.Win.Appearance()
        Dim Appearance36 = New Infragistics.Win.Appearance()
        Dim Appearance37 = New Infragistics.Win.Appearance()
        Dim Appearance38 = New Infragistics.Win.Appearance()
        Dim Appearance39 = New Infragistics.Win.Appearance()
        Dim Appearance40 = New Infragistics.Win.Appearance()
        Dim Appearance41 = New Infragistics.Win.Appearance()
        Dim Appearance42 = New Infragistics.Win.Appearance()
        Dim Appearance43 = New Infragistics.Win.Appearance()
        Dim Appearance44 = New Infragistics.Win.Appearance()
        Dim Appearance45 = New Infragistics.Win.Appearance()
        Dim Appearance46 = New Infragistics.Win.Appearance()
        Dim Appearance47 = New Infragistics.Win.Appearance()
        Dim Appearance48 = New Infragistics.Win.Appearance()
        Dim Appearance49 = New Infragistics.Win.Appearance()
        Dim EditorButton7 = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance50 = New Infragistics.Win.Appearance()
        Dim Appearance51 = New Infragistics.Win.Appearance()
        Dim EditorButton8 = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance52 = New Infragistics.Win.Appearance()
        Dim Appearance53 = New Infragistics.Win.Appearance()
        Dim Appearance54 = New Infragistics.Win.Appearance()
        Dim Appearance55 = New Infragistics.Win.Appearance()
        Dim Appearance56 = New Infragistics.Win.Appearance()
        Dim Appearance57 = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool1 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim ButtonTool2 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool3 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim ButtonTool4 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim ButtonTool5 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neu")
        Dim Appearance90 = New Infragistics.Win.Appearance()
        Dim Appearance91 = New Infragistics.Win.Appearance()
        Dim ButtonTool6 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim Appearance92 = New Infragistics.Win.Appearance()
        Dim Appearance93 = New Infragistics.Win.Appearance()
        Dim ButtonTool7 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Löschen")
        Dim Appearance94 = New Infragistics.Win.Appearance()
        Dim Appearance95 = New Infragistics.Win.Appearance()
        Dim ButtonTool8 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim Appearance96 = New Infragistics.Win.Appearance()
        Dim Appearance97 = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenu")
        Dim ButtonTool9 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ändern")
        Dim ButtonTool10 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Spalten")
        Dim Appearance98 = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Ausw")
        Dim UltraGridColumn2 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("MWST")
        Dim Appearance99 = New Infragistics.Win.Appearance()
        Dim UltraGridColumn3 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Einheit")
        Dim UltraGridColumn4 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Parifiz.")
        Dim UltraGridColumn5 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Art")
        Dim UltraGridColumn6 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Zi")
        Dim Appearance100 = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("NFL m²")
        Dim Appearance101 = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Terasse m²")
        Dim Appearance102 = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Balkon m²")
        Dim Appearance103 = New Infragistics.Win.Appearance()
        Dim UltraGridColumn10 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Loggia m²")
        Dim Appearance104 = New Infragistics.Win.Appearance()
        Dim UltraGridColumn11 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Gartenanteil m²")
        Dim Appearance105 = New Infragistics.Win.Appearance()
        Dim UltraGridColumn12 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Kellerabteil m²")
        Dim Appearance106 = New Infragistics.Win.Appearance()
        Dim UltraGridColumn13 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Brutto")
        Dim Appearance107 = New Infragistics.Win.Appearance()
        Dim UltraGridColumn14 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("VK-Netto")
        Dim Appearance108 = New Infragistics.Win.Appearance()
        Dim UltraGridColumn15 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Geschoss")
        Dim UltraGridColumn16 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Nutzwert")
        Dim Appearance109 = New Infragistics.Win.Appearance()
        Dim UltraGridColumn17 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Grundbuchsanteile")
        Dim Appearance110 = New Infragistics.Win.Appearance()
        Dim UltraGridColumn18 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sonstige Fläche")
        Dim UltraGridColumn19 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Sonstige Fläche m²")
        Dim Appearance111 = New Infragistics.Win.Appearance()
        Dim UltraGridColumn20 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("WBF")
        Dim UltraGridColumn21 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Status")
        Dim UltraGridColumn22 = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Baulos")
        Dim Appearance112 = New Infragistics.Win.Appearance()
        Dim Appearance113 = New Infragistics.Win.Appearance()
        Dim Appearance114 = New Infragistics.Win.Appearance()
        Dim Appearance115 = New Infragistics.Win.Appearance()
        Dim Appearance116 = New Infragistics.Win.Appearance()
        Dim Appearance117 = New Infragistics.Win.Appearance()
        Dim Appearance118 = New Infragistics.Win.Appearance()
        Dim Appearance119 = New Infragistics.Win.Appearance()
        Dim Appearance120 = New Infragistics.Win.Appearance()
        Dim Appearance121 = New Infragistics.Win.Appearance()
        Dim Appearance122 = New Infragistics.Win.Appearance()
        Dim Appearance123 = New Infragistics.Win.Appearance()
        Dim Appearance124 = New Infragistics.Win.Appearance()
        Dim Appearance125 = New Infragistics.Win.Appearance()
        Dim Appearance126 = New Infragistics.Win.Appearance()
        Dim EditorButton9 = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance127 = New Infragistics.Win.Appearance()
        Dim Appearance128 = New Infragistics.Win.Appearance()
        Dim Appearance129 = New Infragistics.Win.Appearance()
        Dim Appearance130 = New Infragistics.Win.Appearance()
        Dim Appearance131 = New Infragistics.Win.Appearance()
        Dim Appearance132 = New Infragistics.Win.Appearance()
        Dim Appearance133 = New Infragistics.Win.Appearance()
        Dim EditorButton10 = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance134 = New Infragistics.Win.Appearance()
        Dim Appearance135 = New Infragistics.Win.Appearance()
        Dim Appearance136 = New Infragistics.Win.Appearance()
        Dim Appearance137 = New Infragistics.Win.Appearance()
        Dim Appearance138 = New Infragistics.Win.Appearance()
        Dim Appearance139 = New Infragistics.Win.Appearance()
        Dim Appearance140 = New Infragistics.Win.Appearance()
        Dim Appearance141 = New Infragistics.Win.Appearance()
        Dim Appearance142 = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(KVERTRAG_NEW))
        Dim Appearance143 = New Infragistics.Win.Appearance()
        Dim Appearance144 = New Infragistics.Win.Appearance()
        Dim Appearance65 = New Infragistics.Win.Appearance()
        Dim Appearance66 = New Infragistics.Win.Appearance()
        Dim Appearance67 = New Infragistics.Win.Appearance()
        Dim Appearance68 = New Infragistics.Win.Appearance()
        Dim Appearance69 = New Infragistics.Win.Appearance()
        Dim Appearance70 = New Infragistics.Win.Appearance()
        Dim UltraTab1 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance71 = New Infragistics.Win.Appearance()
        Dim Appearance72 = New Infragistics.Win.Appearance()
        Dim Appearance73 = New Infragistics.Win.Appearance()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblKVKchkbefr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKchkbefr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKVKgarantie = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKverkaeufer = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKverkaeufer = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtKVKfreikonv = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKVKfreikonv = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdADshow3 = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBE3 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKadnr3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblPJbank = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKthbankbez = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtKVKanleger = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtKVKgarantie = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKVKwbf = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKwbf = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtKVKthkontobez = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKthiban = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKvorlagenr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.cmdADshow2 = New Infragistics.Win.Misc.UltraButton()
        Me.txtKVKthkonto = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.cmdADshow = New Infragistics.Win.Misc.UltraButton()
        Me.lblKVKbesonderes = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKbesonderes = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblKVKmwstproz = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKmwstproz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVKthbank = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKthbank = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtKVKthbic = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblKVKthkonto = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKvertragsnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKvertragsnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVKadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVKadnr2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKadnr2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVKvertragsart = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKvertragsart = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKVKdatum = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKdatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblKVKzpname = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKzpname = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblKVKsteuertyp = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKsteuertyp = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKgueterstand = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKgueterstand = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel11 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVBnummer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblKVBeinmalerlag = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVBeinmalerlag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtSUBEbankP = New Infragistics.Win.Misc.UltraLabel()
        Me.cmdADshowbankP = New Infragistics.Win.Misc.UltraButton()
        Me.lblKVBadnrbankP = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVBadnrbankP = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.cmdADshowBank = New Infragistics.Win.Misc.UltraButton()
        Me.txtSUBEbank = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVBadnrbank = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVBadnrbank = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVBbetrag = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVBbetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVBdatausgestellt = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVBdatausgestellt = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblKVBdatablauf = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVBdatablauf = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.lblKVBdatrueckgabe = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVBdatrueckgabe = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me._Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Toolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me._Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.lblprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me._Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraLabel10 = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxAngeldProz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.xxxAnzahlung3 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.xxxAnzahlung2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel7 = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxAnzahlung1 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxAngeld = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel8 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.TOPSNU_LST1 = New GUI.TOPSNU_LST()
        Me.txtPJNAME2 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtprojektnr2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Kvertrag_ad_LST2 = New GUI.Kvertrag_ad_LST()
        Me.lblKVKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.lblKVKpauschRG = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKpauschRG = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblKVKpauschRG2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblKVKpauschRG3 = New Infragistics.Win.Misc.UltraLabel()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtKVKchkbefr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKverkaeufer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKfreikonv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKadnr3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKthbankbez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKanleger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKgarantie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKwbf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKthkontobez, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKthiban, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKvorlagenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKthkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKbesonderes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKmwstproz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKthbank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKthbic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKvertragsnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKadnr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKvertragsart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKdatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKzpname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKsteuertyp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVKgueterstand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.txtKVBnummer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVBeinmalerlag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVBadnrbankP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVBadnrbank, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVBbetrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVBdatausgestellt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVBdatablauf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKVBdatrueckgabe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxAngeldProz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxAnzahlung3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxAnzahlung2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxAnzahlung1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxAngeld, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.txtprojektnr2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        CType(Me.txtKVKpauschRG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lblKVKpauschRG3)
        Me.TabPage1.Controls.Add(Me.lblKVKpauschRG2)
        Me.TabPage1.Controls.Add(Me.txtKVKpauschRG)
        Me.TabPage1.Controls.Add(Me.lblKVKpauschRG)
        Me.TabPage1.Controls.Add(Me.lblKVKchkbefr)
        Me.TabPage1.Controls.Add(Me.txtKVKchkbefr)
        Me.TabPage1.Controls.Add(Me.lblKVKgarantie)
        Me.TabPage1.Controls.Add(Me.lblKVKverkaeufer)
        Me.TabPage1.Controls.Add(Me.txtKVKverkaeufer)
        Me.TabPage1.Controls.Add(Me.txtKVKfreikonv)
        Me.TabPage1.Controls.Add(Me.lblKVKfreikonv)
        Me.TabPage1.Controls.Add(Me.cmdADshow3)
        Me.TabPage1.Controls.Add(Me.txtSUBE3)
        Me.TabPage1.Controls.Add(Me.txtKVKadnr3)
        Me.TabPage1.Controls.Add(Me.lblPJbank)
        Me.TabPage1.Controls.Add(Me.txtKVKthbankbez)
        Me.TabPage1.Controls.Add(Me.txtKVKanleger)
        Me.TabPage1.Controls.Add(Me.txtKVKgarantie)
        Me.TabPage1.Controls.Add(Me.lblKVKwbf)
        Me.TabPage1.Controls.Add(Me.txtKVKwbf)
        Me.TabPage1.Controls.Add(Me.txtKVKthkontobez)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.txtKVKthiban)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtKVKvorlagenr)
        Me.TabPage1.Controls.Add(Me.cmdADshow2)
        Me.TabPage1.Controls.Add(Me.txtKVKthkonto)
        Me.TabPage1.Controls.Add(Me.cmdADshow)
        Me.TabPage1.Controls.Add(Me.lblKVKbesonderes)
        Me.TabPage1.Controls.Add(Me.txtKVKbesonderes)
        Me.TabPage1.Controls.Add(Me.lblKVKmwstproz)
        Me.TabPage1.Controls.Add(Me.txtKVKmwstproz)
        Me.TabPage1.Controls.Add(Me.lblKVKthbank)
        Me.TabPage1.Controls.Add(Me.txtKVKthbank)
        Me.TabPage1.Controls.Add(Me.txtKVKthbic)
        Me.TabPage1.Controls.Add(Me.lblKVKthkonto)
        Me.TabPage1.Controls.Add(Me.lblKVKvertragsnr)
        Me.TabPage1.Controls.Add(Me.txtKVKvertragsnr)
        Me.TabPage1.Controls.Add(Me.lblKVKadnr)
        Me.TabPage1.Controls.Add(Me.txtKVKadnr)
        Me.TabPage1.Controls.Add(Me.lblKVKadnr2)
        Me.TabPage1.Controls.Add(Me.txtKVKadnr2)
        Me.TabPage1.Controls.Add(Me.lblKVKvertragsart)
        Me.TabPage1.Controls.Add(Me.txtKVKvertragsart)
        Me.TabPage1.Controls.Add(Me.lblKVKdatum)
        Me.TabPage1.Controls.Add(Me.txtKVKdatum)
        Me.TabPage1.Controls.Add(Me.lblKVKzpname)
        Me.TabPage1.Controls.Add(Me.txtKVKzpname)
        Me.TabPage1.Controls.Add(Me.lblKVKsteuertyp)
        Me.TabPage1.Controls.Add(Me.txtKVKsteuertyp)
        Me.TabPage1.Controls.Add(Me.txtSUBE1)
        Me.TabPage1.Controls.Add(Me.txtKVKgueterstand)
        Me.TabPage1.Controls.Add(Me.UltraLabel6)
        Me.TabPage1.Controls.Add(Me.txtSUBE2)
        Me.TabPage1.Controls.Add(Me.lblKVKgueterstand)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'lblKVKchkbefr
        '
        Appearance.TextVAlignAsString = "Middle"
        Me.lblKVKchkbefr.Appearance = Appearance
        Me.lblKVKchkbefr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKchkbefr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKchkbefr.Location = New System.Drawing.Point(9, 238)
        Me.lblKVKchkbefr.Name = "lblKVKchkbefr"
        Me.lblKVKchkbefr.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKchkbefr.TabIndex = 219
        Me.lblKVKchkbefr.Text = "Gebührenbefreiung"
        '
        'txtKVKchkbefr
        '
        Me.txtKVKchkbefr.AutoSize = False
        Me.txtKVKchkbefr.DisplayMember = ""
        Me.txtKVKchkbefr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKchkbefr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKchkbefr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem1.DataValue = "N"
        ValueListItem1.DisplayText = "Nein"
        ValueListItem2.DataValue = "J"
        ValueListItem2.DisplayText = "Ja"
        Me.txtKVKchkbefr.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem1, ValueListItem2})
        Me.txtKVKchkbefr.LimitToList = True
        Me.txtKVKchkbefr.Location = New System.Drawing.Point(176, 238)
        Me.txtKVKchkbefr.MaxLength = 3
        Me.txtKVKchkbefr.Name = "txtKVKchkbefr"
        Me.txtKVKchkbefr.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKchkbefr.TabIndex = 10
        Me.txtKVKchkbefr.ValueMember = "Ausgabe"
        '
        'lblKVKgarantie
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblKVKgarantie.Appearance = Appearance1
        Me.lblKVKgarantie.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKgarantie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKgarantie.Location = New System.Drawing.Point(9, 213)
        Me.lblKVKgarantie.Name = "lblKVKgarantie"
        Me.lblKVKgarantie.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKgarantie.TabIndex = 154
        Me.lblKVKgarantie.Text = "10% Garantie §9(4) BTVG"
        '
        'lblKVKverkaeufer
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblKVKverkaeufer.Appearance = Appearance2
        Me.lblKVKverkaeufer.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKverkaeufer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKverkaeufer.Location = New System.Drawing.Point(9, 263)
        Me.lblKVKverkaeufer.Name = "lblKVKverkaeufer"
        Me.lblKVKverkaeufer.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKverkaeufer.TabIndex = 217
        Me.lblKVKverkaeufer.Text = "Verkäufer"
        '
        'txtKVKverkaeufer
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Me.txtKVKverkaeufer.Appearance = Appearance3
        Me.txtKVKverkaeufer.AutoSize = False
        Me.txtKVKverkaeufer.BackColor = System.Drawing.Color.White
        Me.txtKVKverkaeufer.DisplayMember = "CodeText"
        Me.txtKVKverkaeufer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKverkaeufer.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKverkaeufer.LimitToList = True
        Me.txtKVKverkaeufer.Location = New System.Drawing.Point(176, 263)
        Me.txtKVKverkaeufer.MaxDropDownItems = 20
        Me.txtKVKverkaeufer.MaxLength = 20
        Me.txtKVKverkaeufer.Name = "txtKVKverkaeufer"
        Me.txtKVKverkaeufer.Size = New System.Drawing.Size(171, 20)
        Me.txtKVKverkaeufer.TabIndex = 12
        Me.txtKVKverkaeufer.ValueMember = "Code"
        '
        'txtKVKfreikonv
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Me.txtKVKfreikonv.Appearance = Appearance4
        Me.txtKVKfreikonv.AutoSize = False
        Me.txtKVKfreikonv.BackColor = System.Drawing.Color.White
        Me.txtKVKfreikonv.DisplayMember = "CodeText"
        Me.txtKVKfreikonv.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKfreikonv.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKfreikonv.LimitToList = True
        Me.txtKVKfreikonv.Location = New System.Drawing.Point(176, 238)
        Me.txtKVKfreikonv.MaxDropDownItems = 20
        Me.txtKVKfreikonv.MaxLength = 20
        Me.txtKVKfreikonv.Name = "txtKVKfreikonv"
        Me.txtKVKfreikonv.Size = New System.Drawing.Size(171, 20)
        Me.txtKVKfreikonv.TabIndex = 11
        Me.txtKVKfreikonv.ValueMember = "Code"
        Me.txtKVKfreikonv.Visible = False
        '
        'lblKVKfreikonv
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblKVKfreikonv.Appearance = Appearance5
        Me.lblKVKfreikonv.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKfreikonv.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKfreikonv.Location = New System.Drawing.Point(9, 238)
        Me.lblKVKfreikonv.Name = "lblKVKfreikonv"
        Me.lblKVKfreikonv.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKfreikonv.TabIndex = 209
        Me.lblKVKfreikonv.Text = "Bindung"
        Me.lblKVKfreikonv.Visible = False
        '
        'cmdADshow3
        '
        Me.cmdADshow3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdADshow3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow3.Location = New System.Drawing.Point(111, 113)
        Me.cmdADshow3.Name = "cmdADshow3"
        Me.cmdADshow3.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow3.TabIndex = 208
        Me.cmdADshow3.TabStop = False
        Me.cmdADshow3.Text = "anzeigen"
        Me.cmdADshow3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBE3
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.txtSUBE3.Appearance = Appearance6
        Me.txtSUBE3.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE3.Location = New System.Drawing.Point(326, 113)
        Me.txtSUBE3.Name = "txtSUBE3"
        Me.txtSUBE3.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE3.TabIndex = 207
        Me.txtSUBE3.UseMnemonic = False
        '
        'txtKVKadnr3
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Me.txtKVKadnr3.Appearance = Appearance7
        Me.txtKVKadnr3.AutoSize = False
        Me.txtKVKadnr3.BackColor = System.Drawing.Color.White
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtKVKadnr3.ButtonsRight.Add(EditorButton1)
        Me.txtKVKadnr3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKadnr3.Location = New System.Drawing.Point(176, 113)
        Me.txtKVKadnr3.MaskInput = "nnnnnn"
        Me.txtKVKadnr3.Name = "txtKVKadnr3"
        Me.txtKVKadnr3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKadnr3.Size = New System.Drawing.Size(66, 20)
        Me.txtKVKadnr3.TabIndex = 4
        Me.txtKVKadnr3.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblPJbank
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblPJbank.Appearance = Appearance8
        Me.lblPJbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblPJbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPJbank.Location = New System.Drawing.Point(9, 338)
        Me.lblPJbank.Name = "lblPJbank"
        Me.lblPJbank.Size = New System.Drawing.Size(160, 20)
        Me.lblPJbank.TabIndex = 204
        Me.lblPJbank.Text = "Bankverbindung"
        '
        'txtKVKthbankbez
        '
        Me.txtKVKthbankbez.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtKVKthbankbez.ButtonsRight.Add(EditorButton2)
        Me.txtKVKthbankbez.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKthbankbez.Location = New System.Drawing.Point(176, 338)
        Me.txtKVKthbankbez.MaxLength = 50
        Me.txtKVKthbankbez.Name = "txtKVKthbankbez"
        Me.txtKVKthbankbez.Size = New System.Drawing.Size(341, 20)
        Me.txtKVKthbankbez.TabIndex = 14
        '
        'txtKVKanleger
        '
        Appearance9.BackColor = System.Drawing.Color.White
        Me.txtKVKanleger.Appearance = Appearance9
        Me.txtKVKanleger.AutoSize = False
        Me.txtKVKanleger.BackColor = System.Drawing.Color.White
        Me.txtKVKanleger.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKanleger.Location = New System.Drawing.Point(600, 181)
        Me.txtKVKanleger.MaxLength = 34
        Me.txtKVKanleger.Name = "txtKVKanleger"
        Me.txtKVKanleger.Size = New System.Drawing.Size(100, 20)
        Me.txtKVKanleger.TabIndex = 157
        Me.txtKVKanleger.Visible = False
        '
        'txtKVKgarantie
        '
        Me.txtKVKgarantie.AutoSize = False
        Me.txtKVKgarantie.DisplayMember = ""
        Me.txtKVKgarantie.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKgarantie.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKgarantie.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem3.DataValue = "J"
        ValueListItem3.DisplayText = "Ja"
        ValueListItem4.DataValue = "N"
        ValueListItem4.DisplayText = "Nein"
        Me.txtKVKgarantie.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem3, ValueListItem4})
        Me.txtKVKgarantie.LimitToList = True
        Me.txtKVKgarantie.Location = New System.Drawing.Point(176, 213)
        Me.txtKVKgarantie.MaxLength = 3
        Me.txtKVKgarantie.Name = "txtKVKgarantie"
        Me.txtKVKgarantie.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKgarantie.TabIndex = 8
        Me.txtKVKgarantie.ValueMember = "Ausgabe"
        '
        'lblKVKwbf
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblKVKwbf.Appearance = Appearance10
        Me.lblKVKwbf.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKwbf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKwbf.Location = New System.Drawing.Point(9, 188)
        Me.lblKVKwbf.Name = "lblKVKwbf"
        Me.lblKVKwbf.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKwbf.TabIndex = 138
        Me.lblKVKwbf.Text = "Wohnbauförderung"
        '
        'txtKVKwbf
        '
        Me.txtKVKwbf.AutoSize = False
        Me.txtKVKwbf.DisplayMember = "CodeText"
        Me.txtKVKwbf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKwbf.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKwbf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ValueListItem5.DataValue = "N"
        ValueListItem5.DisplayText = "Nein"
        ValueListItem6.DataValue = "J"
        ValueListItem6.DisplayText = "Ja"
        ValueListItem7.DataValue = "A"
        ValueListItem7.DisplayText = "beantragt"
        ValueListItem8.DataValue = "B"
        ValueListItem8.DisplayText = "bestätigt"
        Me.txtKVKwbf.Items.AddRange(New Infragistics.Win.ValueListItem() {ValueListItem5, ValueListItem6, ValueListItem7, ValueListItem8})
        Me.txtKVKwbf.LimitToList = True
        Me.txtKVKwbf.Location = New System.Drawing.Point(176, 188)
        Me.txtKVKwbf.MaxLength = 3
        Me.txtKVKwbf.Name = "txtKVKwbf"
        Me.txtKVKwbf.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKwbf.TabIndex = 7
        Me.txtKVKwbf.ValueMember = "Code"
        '
        'txtKVKthkontobez
        '
        Appearance11.BackColor = System.Drawing.Color.White
        Me.txtKVKthkontobez.Appearance = Appearance11
        Me.txtKVKthkontobez.AutoSize = False
        Me.txtKVKthkontobez.BackColor = System.Drawing.Color.White
        Me.txtKVKthkontobez.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKthkontobez.Location = New System.Drawing.Point(176, 384)
        Me.txtKVKthkontobez.MaxLength = 50
        Me.txtKVKthkontobez.Name = "txtKVKthkontobez"
        Me.txtKVKthkontobez.Size = New System.Drawing.Size(517, 20)
        Me.txtKVKthkontobez.TabIndex = 16
        '
        'UltraLabel3
        '
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance12
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(9, 384)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel3.TabIndex = 136
        Me.UltraLabel3.Text = "Kontowortlaut"
        '
        'UltraLabel2
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance13
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 315)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel2.TabIndex = 135
        Me.UltraLabel2.Text = "Treuhandkonto"
        '
        'txtKVKthiban
        '
        Appearance14.BackColor = System.Drawing.Color.White
        Me.txtKVKthiban.Appearance = Appearance14
        Me.txtKVKthiban.AutoSize = False
        Me.txtKVKthiban.BackColor = System.Drawing.Color.White
        Me.txtKVKthiban.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKthiban.Location = New System.Drawing.Point(306, 361)
        Me.txtKVKthiban.MaxLength = 34
        Me.txtKVKthiban.Name = "txtKVKthiban"
        Me.txtKVKthiban.Size = New System.Drawing.Size(211, 20)
        Me.txtKVKthiban.TabIndex = 14
        '
        'UltraLabel1
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance15
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 40)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 133
        Me.UltraLabel1.Text = "Vertragsvorlage"
        '
        'txtKVKvorlagenr
        '
        Appearance16.BackColor = System.Drawing.Color.White
        Me.txtKVKvorlagenr.Appearance = Appearance16
        Me.txtKVKvorlagenr.AutoSize = False
        Me.txtKVKvorlagenr.BackColor = System.Drawing.Color.White
        Me.txtKVKvorlagenr.DisplayMember = "DVLbezeichnung"
        Me.txtKVKvorlagenr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKvorlagenr.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKvorlagenr.LimitToList = True
        Me.txtKVKvorlagenr.Location = New System.Drawing.Point(176, 40)
        Me.txtKVKvorlagenr.MaxLength = 20
        Me.txtKVKvorlagenr.Name = "txtKVKvorlagenr"
        Me.txtKVKvorlagenr.Size = New System.Drawing.Size(250, 20)
        Me.txtKVKvorlagenr.TabIndex = 1
        Me.txtKVKvorlagenr.ValueMember = "DVLbereich"
        '
        'cmdADshow2
        '
        Me.cmdADshow2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdADshow2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow2.Location = New System.Drawing.Point(111, 89)
        Me.cmdADshow2.Name = "cmdADshow2"
        Me.cmdADshow2.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow2.TabIndex = 132
        Me.cmdADshow2.TabStop = False
        Me.cmdADshow2.Text = "anzeigen"
        Me.cmdADshow2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtKVKthkonto
        '
        Appearance17.BackColor = System.Drawing.Color.White
        Me.txtKVKthkonto.Appearance = Appearance17
        Me.txtKVKthkonto.AutoSize = False
        Me.txtKVKthkonto.BackColor = System.Drawing.Color.White
        Me.txtKVKthkonto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKthkonto.Location = New System.Drawing.Point(600, 182)
        Me.txtKVKthkonto.MaxLength = 20
        Me.txtKVKthkonto.Name = "txtKVKthkonto"
        Me.txtKVKthkonto.Size = New System.Drawing.Size(211, 20)
        Me.txtKVKthkonto.TabIndex = 13
        Me.txtKVKthkonto.Visible = False
        '
        'cmdADshow
        '
        Me.cmdADshow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshow.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdADshow.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshow.Location = New System.Drawing.Point(111, 65)
        Me.cmdADshow.Name = "cmdADshow"
        Me.cmdADshow.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshow.TabIndex = 131
        Me.cmdADshow.TabStop = False
        Me.cmdADshow.Text = "anzeigen"
        Me.cmdADshow.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblKVKbesonderes
        '
        Appearance18.TextVAlignAsString = "Middle"
        Me.lblKVKbesonderes.Appearance = Appearance18
        Me.lblKVKbesonderes.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKbesonderes.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKbesonderes.Location = New System.Drawing.Point(600, 197)
        Me.lblKVKbesonderes.Name = "lblKVKbesonderes"
        Me.lblKVKbesonderes.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKbesonderes.TabIndex = 33
        Me.lblKVKbesonderes.Text = "Besondere Vereinbarungen"
        Me.lblKVKbesonderes.Visible = False
        '
        'txtKVKbesonderes
        '
        Me.txtKVKbesonderes.AcceptsReturn = True
        Me.txtKVKbesonderes.AcceptsTab = True
        Me.txtKVKbesonderes.AlwaysInEditMode = True
        Appearance19.BackColor = System.Drawing.Color.White
        Me.txtKVKbesonderes.Appearance = Appearance19
        Me.txtKVKbesonderes.AutoSize = False
        Me.txtKVKbesonderes.BackColor = System.Drawing.Color.White
        Me.txtKVKbesonderes.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKbesonderes.Location = New System.Drawing.Point(600, 159)
        Me.txtKVKbesonderes.Multiline = True
        Me.txtKVKbesonderes.Name = "txtKVKbesonderes"
        Me.txtKVKbesonderes.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKVKbesonderes.ShowOverflowIndicator = True
        Me.txtKVKbesonderes.Size = New System.Drawing.Size(349, 60)
        Me.txtKVKbesonderes.TabIndex = 9
        Me.txtKVKbesonderes.Visible = False
        '
        'lblKVKmwstproz
        '
        Appearance20.TextVAlignAsString = "Middle"
        Me.lblKVKmwstproz.Appearance = Appearance20
        Me.lblKVKmwstproz.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKmwstproz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKmwstproz.Location = New System.Drawing.Point(358, 189)
        Me.lblKVKmwstproz.Name = "lblKVKmwstproz"
        Me.lblKVKmwstproz.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKmwstproz.TabIndex = 32
        Me.lblKVKmwstproz.Text = "MwSt-%"
        Me.lblKVKmwstproz.Visible = False
        '
        'txtKVKmwstproz
        '
        Appearance21.BackColor = System.Drawing.Color.White
        Me.txtKVKmwstproz.Appearance = Appearance21
        Me.txtKVKmwstproz.AutoSize = False
        Me.txtKVKmwstproz.BackColor = System.Drawing.Color.White
        Me.txtKVKmwstproz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKmwstproz.Location = New System.Drawing.Point(524, 190)
        Me.txtKVKmwstproz.MaskInput = "nn.nn"
        Me.txtKVKmwstproz.Name = "txtKVKmwstproz"
        Me.txtKVKmwstproz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVKmwstproz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKmwstproz.Size = New System.Drawing.Size(43, 20)
        Me.txtKVKmwstproz.TabIndex = 7
        Me.txtKVKmwstproz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtKVKmwstproz.Visible = False
        '
        'lblKVKthbank
        '
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblKVKthbank.Appearance = Appearance22
        Me.lblKVKthbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKthbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKthbank.Location = New System.Drawing.Point(386, 114)
        Me.lblKVKthbank.Name = "lblKVKthbank"
        Me.lblKVKthbank.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKthbank.TabIndex = 30
        Me.lblKVKthbank.Text = "Konto / Bankleitzahl"
        Me.lblKVKthbank.Visible = False
        '
        'txtKVKthbank
        '
        Appearance23.BackColor = System.Drawing.Color.White
        Me.txtKVKthbank.Appearance = Appearance23
        Me.txtKVKthbank.AutoSize = False
        Me.txtKVKthbank.BackColor = System.Drawing.Color.White
        EditorButton3.Text = ".."
        EditorButton3.Width = 14
        Me.txtKVKthbank.ButtonsRight.Add(EditorButton3)
        Me.txtKVKthbank.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKthbank.Location = New System.Drawing.Point(358, 113)
        Me.txtKVKthbank.MaxLength = 10
        Me.txtKVKthbank.Name = "txtKVKthbank"
        Me.txtKVKthbank.Size = New System.Drawing.Size(110, 20)
        Me.txtKVKthbank.TabIndex = 14
        Me.txtKVKthbank.Visible = False
        '
        'txtKVKthbic
        '
        Appearance24.BackColor = System.Drawing.Color.White
        Me.txtKVKthbic.Appearance = Appearance24
        Me.txtKVKthbic.AutoSize = False
        Me.txtKVKthbic.BackColor = System.Drawing.Color.White
        EditorButton4.Text = ".."
        EditorButton4.Width = 14
        Me.txtKVKthbic.ButtonsRight.Add(EditorButton4)
        Me.txtKVKthbic.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKthbic.Location = New System.Drawing.Point(176, 361)
        Me.txtKVKthbic.MaxLength = 11
        Me.txtKVKthbic.Name = "txtKVKthbic"
        Me.txtKVKthbic.Size = New System.Drawing.Size(110, 20)
        Me.txtKVKthbic.TabIndex = 15
        '
        'lblKVKthkonto
        '
        Appearance25.TextVAlignAsString = "Middle"
        Me.lblKVKthkonto.Appearance = Appearance25
        Me.lblKVKthkonto.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKthkonto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKthkonto.Location = New System.Drawing.Point(9, 361)
        Me.lblKVKthkonto.Name = "lblKVKthkonto"
        Me.lblKVKthkonto.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKthkonto.TabIndex = 29
        Me.lblKVKthkonto.Text = "Konto BIC / IBAN"
        '
        'lblKVKvertragsnr
        '
        Appearance26.TextVAlignAsString = "Middle"
        Me.lblKVKvertragsnr.Appearance = Appearance26
        Me.lblKVKvertragsnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKvertragsnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKvertragsnr.Location = New System.Drawing.Point(9, 16)
        Me.lblKVKvertragsnr.Name = "lblKVKvertragsnr"
        Me.lblKVKvertragsnr.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKvertragsnr.TabIndex = 1
        Me.lblKVKvertragsnr.Text = "Vertragsnummer"
        '
        'txtKVKvertragsnr
        '
        Appearance27.BackColor = System.Drawing.Color.White
        Me.txtKVKvertragsnr.Appearance = Appearance27
        Me.txtKVKvertragsnr.AutoSize = False
        Me.txtKVKvertragsnr.BackColor = System.Drawing.Color.White
        Me.txtKVKvertragsnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKvertragsnr.Location = New System.Drawing.Point(176, 16)
        Me.txtKVKvertragsnr.MaskInput = "nnnnnn"
        Me.txtKVKvertragsnr.Name = "txtKVKvertragsnr"
        Me.txtKVKvertragsnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKvertragsnr.Size = New System.Drawing.Size(52, 20)
        Me.txtKVKvertragsnr.TabIndex = 0
        Me.txtKVKvertragsnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblKVKadnr
        '
        Appearance28.TextVAlignAsString = "Middle"
        Me.lblKVKadnr.Appearance = Appearance28
        Me.lblKVKadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKadnr.Location = New System.Drawing.Point(9, 65)
        Me.lblKVKadnr.Name = "lblKVKadnr"
        Me.lblKVKadnr.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKadnr.TabIndex = 1
        Me.lblKVKadnr.Text = "Käufer-1"
        '
        'txtKVKadnr
        '
        Appearance29.BackColor = System.Drawing.Color.White
        Me.txtKVKadnr.Appearance = Appearance29
        Me.txtKVKadnr.AutoSize = False
        Me.txtKVKadnr.BackColor = System.Drawing.Color.White
        EditorButton5.Text = ".."
        EditorButton5.Width = 14
        Me.txtKVKadnr.ButtonsRight.Add(EditorButton5)
        Me.txtKVKadnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKadnr.Location = New System.Drawing.Point(176, 65)
        Me.txtKVKadnr.MaskInput = "nnnnnn"
        Me.txtKVKadnr.Name = "txtKVKadnr"
        Me.txtKVKadnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtKVKadnr.TabIndex = 2
        Me.txtKVKadnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblKVKadnr2
        '
        Appearance30.TextVAlignAsString = "Middle"
        Me.lblKVKadnr2.Appearance = Appearance30
        Me.lblKVKadnr2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKadnr2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKadnr2.Location = New System.Drawing.Point(9, 89)
        Me.lblKVKadnr2.Name = "lblKVKadnr2"
        Me.lblKVKadnr2.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKadnr2.TabIndex = 1
        Me.lblKVKadnr2.Text = "Käufer-2"
        '
        'txtKVKadnr2
        '
        Appearance31.BackColor = System.Drawing.Color.White
        Me.txtKVKadnr2.Appearance = Appearance31
        Me.txtKVKadnr2.AutoSize = False
        Me.txtKVKadnr2.BackColor = System.Drawing.Color.White
        EditorButton6.Text = ".."
        EditorButton6.Width = 14
        Me.txtKVKadnr2.ButtonsRight.Add(EditorButton6)
        Me.txtKVKadnr2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKadnr2.Location = New System.Drawing.Point(176, 89)
        Me.txtKVKadnr2.MaskInput = "nnnnnn"
        Me.txtKVKadnr2.Name = "txtKVKadnr2"
        Me.txtKVKadnr2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKadnr2.Size = New System.Drawing.Size(66, 20)
        Me.txtKVKadnr2.TabIndex = 3
        Me.txtKVKadnr2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblKVKvertragsart
        '
        Appearance32.TextVAlignAsString = "Middle"
        Me.lblKVKvertragsart.Appearance = Appearance32
        Me.lblKVKvertragsart.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKvertragsart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKvertragsart.Location = New System.Drawing.Point(390, 12)
        Me.lblKVKvertragsart.Name = "lblKVKvertragsart"
        Me.lblKVKvertragsart.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKvertragsart.TabIndex = 1
        Me.lblKVKvertragsart.Text = "Vertragsart"
        Me.lblKVKvertragsart.Visible = False
        '
        'txtKVKvertragsart
        '
        Appearance33.BackColor = System.Drawing.Color.White
        Me.txtKVKvertragsart.Appearance = Appearance33
        Me.txtKVKvertragsart.AutoSize = False
        Me.txtKVKvertragsart.BackColor = System.Drawing.Color.White
        Me.txtKVKvertragsart.DisplayMember = "CodeText"
        Me.txtKVKvertragsart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKvertragsart.DropDownButtonDisplayStyle = Infragistics.Win.ButtonDisplayStyle.Never
        Me.txtKVKvertragsart.LimitToList = True
        Me.txtKVKvertragsart.Location = New System.Drawing.Point(557, 12)
        Me.txtKVKvertragsart.MaxLength = 3
        Me.txtKVKvertragsart.Name = "txtKVKvertragsart"
        Me.txtKVKvertragsart.Size = New System.Drawing.Size(150, 20)
        Me.txtKVKvertragsart.TabIndex = 20
        Me.txtKVKvertragsart.TabStop = False
        Me.txtKVKvertragsart.ValueMember = "Code"
        Me.txtKVKvertragsart.Visible = False
        '
        'lblKVKdatum
        '
        Appearance34.TextVAlignAsString = "Middle"
        Me.lblKVKdatum.Appearance = Appearance34
        Me.lblKVKdatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKdatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKdatum.Location = New System.Drawing.Point(9, 138)
        Me.lblKVKdatum.Name = "lblKVKdatum"
        Me.lblKVKdatum.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKdatum.TabIndex = 1
        Me.lblKVKdatum.Text = "Datum"
        '
        'txtKVKdatum
        '
        Appearance35.BackColor = System.Drawing.Color.White
        Me.txtKVKdatum.Appearance = Appearance35
        Me.txtKVKdatum.AutoSize = False
        Me.txtKVKdatum.BackColor = System.Drawing.Color.White
        Me.txtKVKdatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVKdatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKdatum.Location = New System.Drawing.Point(176, 138)
        Me.txtKVKdatum.MaskInput = "{date}"
        Me.txtKVKdatum.Name = "txtKVKdatum"
        Me.txtKVKdatum.Size = New System.Drawing.Size(90, 20)
        Me.txtKVKdatum.TabIndex = 5
        Me.txtKVKdatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVKdatum.Value = Nothing
        '
        'lblKVKzpname
        '
        Appearance36.TextVAlignAsString = "Middle"
        Me.lblKVKzpname.Appearance = Appearance36
        Me.lblKVKzpname.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKzpname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKzpname.Location = New System.Drawing.Point(9, 163)
        Me.lblKVKzpname.Name = "lblKVKzpname"
        Me.lblKVKzpname.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKzpname.TabIndex = 1
        Me.lblKVKzpname.Text = "Zahlplan"
        '
        'txtKVKzpname
        '
        Appearance37.BackColor = System.Drawing.Color.White
        Me.txtKVKzpname.Appearance = Appearance37
        Me.txtKVKzpname.AutoSize = False
        Me.txtKVKzpname.BackColor = System.Drawing.Color.White
        Me.txtKVKzpname.DisplayMember = "Bezeichnung"
        Me.txtKVKzpname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKzpname.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKzpname.LimitToList = True
        Me.txtKVKzpname.Location = New System.Drawing.Point(176, 163)
        Me.txtKVKzpname.MaxDropDownItems = 20
        Me.txtKVKzpname.MaxLength = 20
        Me.txtKVKzpname.Name = "txtKVKzpname"
        Me.txtKVKzpname.Size = New System.Drawing.Size(250, 20)
        Me.txtKVKzpname.TabIndex = 6
        Me.txtKVKzpname.ValueMember = "Zahlplan"
        '
        'lblKVKsteuertyp
        '
        Appearance38.TextVAlignAsString = "Middle"
        Me.lblKVKsteuertyp.Appearance = Appearance38
        Me.lblKVKsteuertyp.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKsteuertyp.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKsteuertyp.Location = New System.Drawing.Point(471, 34)
        Me.lblKVKsteuertyp.Name = "lblKVKsteuertyp"
        Me.lblKVKsteuertyp.Size = New System.Drawing.Size(75, 20)
        Me.lblKVKsteuertyp.TabIndex = 1
        Me.lblKVKsteuertyp.Text = "Steuertyp"
        Me.lblKVKsteuertyp.Visible = False
        '
        'txtKVKsteuertyp
        '
        Appearance39.BackColor = System.Drawing.Color.White
        Me.txtKVKsteuertyp.Appearance = Appearance39
        Me.txtKVKsteuertyp.AutoSize = False
        Me.txtKVKsteuertyp.BackColor = System.Drawing.Color.White
        Me.txtKVKsteuertyp.DisplayMember = "CodeText"
        Me.txtKVKsteuertyp.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKsteuertyp.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKsteuertyp.LimitToList = True
        Me.txtKVKsteuertyp.Location = New System.Drawing.Point(557, 34)
        Me.txtKVKsteuertyp.MaxLength = 3
        Me.txtKVKsteuertyp.Name = "txtKVKsteuertyp"
        Me.txtKVKsteuertyp.Size = New System.Drawing.Size(150, 20)
        Me.txtKVKsteuertyp.TabIndex = 1
        Me.txtKVKsteuertyp.ValueMember = "Code"
        Me.txtKVKsteuertyp.Visible = False
        '
        'txtSUBE1
        '
        Appearance40.TextVAlignAsString = "Middle"
        Me.txtSUBE1.Appearance = Appearance40
        Me.txtSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE1.Location = New System.Drawing.Point(326, 65)
        Me.txtSUBE1.Name = "txtSUBE1"
        Me.txtSUBE1.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE1.TabIndex = 24
        Me.txtSUBE1.UseMnemonic = False
        '
        'txtKVKgueterstand
        '
        Appearance41.BackColor = System.Drawing.Color.White
        Me.txtKVKgueterstand.Appearance = Appearance41
        Me.txtKVKgueterstand.AutoSize = False
        Me.txtKVKgueterstand.BackColor = System.Drawing.Color.White
        Me.txtKVKgueterstand.DisplayMember = "CodeText"
        Me.txtKVKgueterstand.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKgueterstand.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKgueterstand.LimitToList = True
        Me.txtKVKgueterstand.Location = New System.Drawing.Point(176, 213)
        Me.txtKVKgueterstand.MaxDropDownItems = 20
        Me.txtKVKgueterstand.MaxLength = 20
        Me.txtKVKgueterstand.Name = "txtKVKgueterstand"
        Me.txtKVKgueterstand.Size = New System.Drawing.Size(171, 20)
        Me.txtKVKgueterstand.TabIndex = 9
        Me.txtKVKgueterstand.ValueMember = "Code"
        Me.txtKVKgueterstand.Visible = False
        '
        'UltraLabel6
        '
        Appearance42.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance42
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(9, 113)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel6.TabIndex = 205
        Me.UltraLabel6.Text = "Kontakt"
        '
        'txtSUBE2
        '
        Appearance43.TextVAlignAsString = "Middle"
        Me.txtSUBE2.Appearance = Appearance43
        Me.txtSUBE2.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE2.Location = New System.Drawing.Point(326, 89)
        Me.txtSUBE2.Name = "txtSUBE2"
        Me.txtSUBE2.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBE2.TabIndex = 25
        Me.txtSUBE2.UseMnemonic = False
        '
        'lblKVKgueterstand
        '
        Appearance44.TextVAlignAsString = "Middle"
        Me.lblKVKgueterstand.Appearance = Appearance44
        Me.lblKVKgueterstand.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKgueterstand.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKgueterstand.Location = New System.Drawing.Point(9, 213)
        Me.lblKVKgueterstand.Name = "lblKVKgueterstand"
        Me.lblKVKgueterstand.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKgueterstand.TabIndex = 155
        Me.lblKVKgueterstand.Text = "Güterstand"
        Me.lblKVKgueterstand.Visible = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel11)
        Me.UltraTabPageControl2.Controls.Add(Me.txtKVBnummer)
        Me.UltraTabPageControl2.Controls.Add(Me.lblKVBeinmalerlag)
        Me.UltraTabPageControl2.Controls.Add(Me.txtKVBeinmalerlag)
        Me.UltraTabPageControl2.Controls.Add(Me.txtSUBEbankP)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdADshowbankP)
        Me.UltraTabPageControl2.Controls.Add(Me.lblKVBadnrbankP)
        Me.UltraTabPageControl2.Controls.Add(Me.txtKVBadnrbankP)
        Me.UltraTabPageControl2.Controls.Add(Me.cmdADshowBank)
        Me.UltraTabPageControl2.Controls.Add(Me.txtSUBEbank)
        Me.UltraTabPageControl2.Controls.Add(Me.lblKVBadnrbank)
        Me.UltraTabPageControl2.Controls.Add(Me.txtKVBadnrbank)
        Me.UltraTabPageControl2.Controls.Add(Me.lblKVBbetrag)
        Me.UltraTabPageControl2.Controls.Add(Me.txtKVBbetrag)
        Me.UltraTabPageControl2.Controls.Add(Me.lblKVBdatausgestellt)
        Me.UltraTabPageControl2.Controls.Add(Me.txtKVBdatausgestellt)
        Me.UltraTabPageControl2.Controls.Add(Me.lblKVBdatablauf)
        Me.UltraTabPageControl2.Controls.Add(Me.txtKVBdatablauf)
        Me.UltraTabPageControl2.Controls.Add(Me.lblKVBdatrueckgabe)
        Me.UltraTabPageControl2.Controls.Add(Me.txtKVBdatrueckgabe)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel11
        '
        Appearance45.TextVAlignAsString = "Middle"
        Me.UltraLabel11.Appearance = Appearance45
        Me.UltraLabel11.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel11.Location = New System.Drawing.Point(9, 156)
        Me.UltraLabel11.Name = "UltraLabel11"
        Me.UltraLabel11.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel11.TabIndex = 219
        Me.UltraLabel11.Text = "Referenznummer"
        '
        'txtKVBnummer
        '
        Appearance46.BackColor = System.Drawing.Color.White
        Me.txtKVBnummer.Appearance = Appearance46
        Me.txtKVBnummer.AutoSize = False
        Me.txtKVBnummer.BackColor = System.Drawing.Color.White
        Me.txtKVBnummer.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVBnummer.Location = New System.Drawing.Point(176, 156)
        Me.txtKVBnummer.MaxLength = 25
        Me.txtKVBnummer.Name = "txtKVBnummer"
        Me.txtKVBnummer.Size = New System.Drawing.Size(211, 20)
        Me.txtKVBnummer.TabIndex = 204
        '
        'lblKVBeinmalerlag
        '
        Appearance47.TextVAlignAsString = "Middle"
        Me.lblKVBeinmalerlag.Appearance = Appearance47
        Me.lblKVBeinmalerlag.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVBeinmalerlag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVBeinmalerlag.Location = New System.Drawing.Point(9, 100)
        Me.lblKVBeinmalerlag.Name = "lblKVBeinmalerlag"
        Me.lblKVBeinmalerlag.Size = New System.Drawing.Size(160, 20)
        Me.lblKVBeinmalerlag.TabIndex = 218
        Me.lblKVBeinmalerlag.Text = "Einmalerlag"
        '
        'txtKVBeinmalerlag
        '
        Me.txtKVBeinmalerlag.AutoSize = False
        Me.txtKVBeinmalerlag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVBeinmalerlag.Location = New System.Drawing.Point(176, 100)
        Me.txtKVBeinmalerlag.MaskInput = "nn,nnn,nnn.nn"
        Me.txtKVBeinmalerlag.Name = "txtKVBeinmalerlag"
        Me.txtKVBeinmalerlag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVBeinmalerlag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVBeinmalerlag.Size = New System.Drawing.Size(95, 20)
        Me.txtKVBeinmalerlag.TabIndex = 202
        Me.txtKVBeinmalerlag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'txtSUBEbankP
        '
        Appearance48.TextVAlignAsString = "Middle"
        Me.txtSUBEbankP.Appearance = Appearance48
        Me.txtSUBEbankP.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEbankP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEbankP.Location = New System.Drawing.Point(301, 44)
        Me.txtSUBEbankP.Name = "txtSUBEbankP"
        Me.txtSUBEbankP.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBEbankP.TabIndex = 217
        Me.txtSUBEbankP.UseMnemonic = False
        '
        'cmdADshowbankP
        '
        Me.cmdADshowbankP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowbankP.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdADshowbankP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowbankP.Location = New System.Drawing.Point(109, 44)
        Me.cmdADshowbankP.Name = "cmdADshowbankP"
        Me.cmdADshowbankP.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshowbankP.TabIndex = 216
        Me.cmdADshowbankP.TabStop = False
        Me.cmdADshowbankP.Text = "anzeigen"
        Me.cmdADshowbankP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblKVBadnrbankP
        '
        Appearance49.TextVAlignAsString = "Middle"
        Me.lblKVBadnrbankP.Appearance = Appearance49
        Me.lblKVBadnrbankP.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVBadnrbankP.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVBadnrbankP.Location = New System.Drawing.Point(9, 44)
        Me.lblKVBadnrbankP.Name = "lblKVBadnrbankP"
        Me.lblKVBadnrbankP.Size = New System.Drawing.Size(160, 20)
        Me.lblKVBadnrbankP.TabIndex = 215
        Me.lblKVBadnrbankP.Text = "Kontakt"
        '
        'txtKVBadnrbankP
        '
        Me.txtKVBadnrbankP.AutoSize = False
        EditorButton7.Text = ".."
        EditorButton7.Width = 14
        Me.txtKVBadnrbankP.ButtonsRight.Add(EditorButton7)
        Me.txtKVBadnrbankP.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVBadnrbankP.Location = New System.Drawing.Point(176, 44)
        Me.txtKVBadnrbankP.MaskInput = "nnnnnn"
        Me.txtKVBadnrbankP.Name = "txtKVBadnrbankP"
        Me.txtKVBadnrbankP.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVBadnrbankP.Size = New System.Drawing.Size(66, 20)
        Me.txtKVBadnrbankP.TabIndex = 200
        Me.txtKVBadnrbankP.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'cmdADshowBank
        '
        Me.cmdADshowBank.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdADshowBank.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdADshowBank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdADshowBank.Location = New System.Drawing.Point(111, 16)
        Me.cmdADshowBank.Name = "cmdADshowBank"
        Me.cmdADshowBank.Size = New System.Drawing.Size(63, 20)
        Me.cmdADshowBank.TabIndex = 214
        Me.cmdADshowBank.TabStop = False
        Me.cmdADshowBank.Text = "anzeigen"
        Me.cmdADshowBank.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txtSUBEbank
        '
        Appearance50.TextVAlignAsString = "Middle"
        Me.txtSUBEbank.Appearance = Appearance50
        Me.txtSUBEbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBEbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBEbank.Location = New System.Drawing.Point(301, 16)
        Me.txtSUBEbank.Name = "txtSUBEbank"
        Me.txtSUBEbank.Size = New System.Drawing.Size(360, 20)
        Me.txtSUBEbank.TabIndex = 213
        Me.txtSUBEbank.UseMnemonic = False
        '
        'lblKVBadnrbank
        '
        Appearance51.TextVAlignAsString = "Middle"
        Me.lblKVBadnrbank.Appearance = Appearance51
        Me.lblKVBadnrbank.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVBadnrbank.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVBadnrbank.Location = New System.Drawing.Point(9, 16)
        Me.lblKVBadnrbank.Name = "lblKVBadnrbank"
        Me.lblKVBadnrbank.Size = New System.Drawing.Size(160, 20)
        Me.lblKVBadnrbank.TabIndex = 211
        Me.lblKVBadnrbank.Text = "Bank"
        '
        'txtKVBadnrbank
        '
        Me.txtKVBadnrbank.AutoSize = False
        EditorButton8.Text = ".."
        EditorButton8.Width = 14
        Me.txtKVBadnrbank.ButtonsRight.Add(EditorButton8)
        Me.txtKVBadnrbank.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVBadnrbank.Location = New System.Drawing.Point(176, 16)
        Me.txtKVBadnrbank.MaskInput = "nnnnnn"
        Me.txtKVBadnrbank.Name = "txtKVBadnrbank"
        Me.txtKVBadnrbank.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVBadnrbank.Size = New System.Drawing.Size(66, 20)
        Me.txtKVBadnrbank.TabIndex = 199
        Me.txtKVBadnrbank.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblKVBbetrag
        '
        Appearance52.TextVAlignAsString = "Middle"
        Me.lblKVBbetrag.Appearance = Appearance52
        Me.lblKVBbetrag.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVBbetrag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVBbetrag.Location = New System.Drawing.Point(9, 72)
        Me.lblKVBbetrag.Name = "lblKVBbetrag"
        Me.lblKVBbetrag.Size = New System.Drawing.Size(160, 20)
        Me.lblKVBbetrag.TabIndex = 212
        Me.lblKVBbetrag.Text = "Betrag"
        '
        'txtKVBbetrag
        '
        Me.txtKVBbetrag.AutoSize = False
        Me.txtKVBbetrag.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVBbetrag.Location = New System.Drawing.Point(176, 72)
        Me.txtKVBbetrag.MaskInput = "n,nnn,nnn.nn"
        Me.txtKVBbetrag.Name = "txtKVBbetrag"
        Me.txtKVBbetrag.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.txtKVBbetrag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVBbetrag.Size = New System.Drawing.Size(95, 20)
        Me.txtKVBbetrag.TabIndex = 201
        Me.txtKVBbetrag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblKVBdatausgestellt
        '
        Appearance53.TextVAlignAsString = "Middle"
        Me.lblKVBdatausgestellt.Appearance = Appearance53
        Me.lblKVBdatausgestellt.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVBdatausgestellt.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVBdatausgestellt.Location = New System.Drawing.Point(9, 128)
        Me.lblKVBdatausgestellt.Name = "lblKVBdatausgestellt"
        Me.lblKVBdatausgestellt.Size = New System.Drawing.Size(160, 20)
        Me.lblKVBdatausgestellt.TabIndex = 210
        Me.lblKVBdatausgestellt.Text = "Datum ausgestellt"
        '
        'txtKVBdatausgestellt
        '
        Me.txtKVBdatausgestellt.AutoSize = False
        Me.txtKVBdatausgestellt.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVBdatausgestellt.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVBdatausgestellt.Location = New System.Drawing.Point(176, 128)
        Me.txtKVBdatausgestellt.MaskInput = "{date}"
        Me.txtKVBdatausgestellt.Name = "txtKVBdatausgestellt"
        Me.txtKVBdatausgestellt.Size = New System.Drawing.Size(95, 20)
        Me.txtKVBdatausgestellt.TabIndex = 203
        Me.txtKVBdatausgestellt.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVBdatausgestellt.Value = Nothing
        '
        'lblKVBdatablauf
        '
        Appearance54.TextVAlignAsString = "Middle"
        Me.lblKVBdatablauf.Appearance = Appearance54
        Me.lblKVBdatablauf.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVBdatablauf.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVBdatablauf.Location = New System.Drawing.Point(9, 184)
        Me.lblKVBdatablauf.Name = "lblKVBdatablauf"
        Me.lblKVBdatablauf.Size = New System.Drawing.Size(160, 20)
        Me.lblKVBdatablauf.TabIndex = 208
        Me.lblKVBdatablauf.Text = "Datum Ablauf"
        '
        'txtKVBdatablauf
        '
        Me.txtKVBdatablauf.AutoSize = False
        Me.txtKVBdatablauf.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVBdatablauf.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVBdatablauf.Location = New System.Drawing.Point(176, 184)
        Me.txtKVBdatablauf.MaskInput = "{date}"
        Me.txtKVBdatablauf.Name = "txtKVBdatablauf"
        Me.txtKVBdatablauf.Size = New System.Drawing.Size(95, 20)
        Me.txtKVBdatablauf.TabIndex = 205
        Me.txtKVBdatablauf.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVBdatablauf.Value = Nothing
        '
        'lblKVBdatrueckgabe
        '
        Appearance55.TextVAlignAsString = "Middle"
        Me.lblKVBdatrueckgabe.Appearance = Appearance55
        Me.lblKVBdatrueckgabe.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVBdatrueckgabe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVBdatrueckgabe.Location = New System.Drawing.Point(9, 212)
        Me.lblKVBdatrueckgabe.Name = "lblKVBdatrueckgabe"
        Me.lblKVBdatrueckgabe.Size = New System.Drawing.Size(160, 20)
        Me.lblKVBdatrueckgabe.TabIndex = 209
        Me.lblKVBdatrueckgabe.Text = "Rückgabedatum"
        Me.lblKVBdatrueckgabe.Visible = False
        '
        'txtKVBdatrueckgabe
        '
        Me.txtKVBdatrueckgabe.AutoSize = False
        Me.txtKVBdatrueckgabe.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtKVBdatrueckgabe.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVBdatrueckgabe.Location = New System.Drawing.Point(176, 212)
        Me.txtKVBdatrueckgabe.MaskInput = "{date}"
        Me.txtKVBdatrueckgabe.Name = "txtKVBdatrueckgabe"
        Me.txtKVBdatrueckgabe.Size = New System.Drawing.Size(95, 20)
        Me.txtKVBdatrueckgabe.TabIndex = 206
        Me.txtKVBdatrueckgabe.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextSection
        Me.txtKVBdatrueckgabe.Value = Nothing
        Me.txtKVBdatrueckgabe.Visible = False
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me._Toolbars_Dock_Area_Bottom)
        Me.UltraTabPageControl1.Controls.Add(Me._Toolbars_Dock_Area_Left)
        Me.UltraTabPageControl1.Controls.Add(Me._Toolbars_Dock_Area_Right)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraGrid1)
        Me.UltraTabPageControl1.Controls.Add(Me.txtPJNAME)
        Me.UltraTabPageControl1.Controls.Add(Me.lblprojektnr)
        Me.UltraTabPageControl1.Controls.Add(Me.txtprojektnr)
        Me.UltraTabPageControl1.Controls.Add(Me._Toolbars_Dock_Area_Top)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel10)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxAngeldProz)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxAnzahlung3)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxAnzahlung2)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel7)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxAnzahlung1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl1.Controls.Add(Me.xxxAngeld)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(713, 414)
        '
        '_Toolbars_Dock_Area_Bottom
        '
        Me._Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 414)
        Me._Toolbars_Dock_Area_Bottom.Name = "_Toolbars_Dock_Area_Bottom"
        Me._Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(713, 0)
        Me._Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Toolbar
        '
        'Toolbar
        '
        Appearance56.FontData.Name = "Verdana"
        Me.Toolbar.Appearance = Appearance56
        Me.Toolbar.DesignerFlags = 0
        Appearance57.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance57.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance57.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Me.Toolbar.DockAreaAppearance = Appearance57
        Me.Toolbar.DockWithinContainer = Me
        Me.Toolbar.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.CustomizeMenuOnly
        Me.Toolbar.ShowFullMenusDelay = 500
        Me.Toolbar.ShowQuickCustomizeButton = False
        Me.Toolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        UltraToolbar1.Text = "Toolbar"
        UltraToolbar1.Visible = False
        Me.Toolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Appearance90.Image = CType(resources.GetObject("Appearance81.Image"), Object)
        ButtonTool5.SharedPropsInternal.AppearancesLarge.Appearance = Appearance90
        Appearance91.Image = CType(resources.GetObject("Appearance82.Image"), Object)
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance91
        ButtonTool5.SharedPropsInternal.Caption = "Neu"
        Appearance92.Image = CType(resources.GetObject("Appearance83.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance92
        Appearance93.Image = CType(resources.GetObject("Appearance84.Image"), Object)
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance93
        ButtonTool6.SharedPropsInternal.Caption = "Ändern"
        Appearance94.Image = CType(resources.GetObject("Appearance85.Image"), Object)
        ButtonTool7.SharedPropsInternal.AppearancesLarge.Appearance = Appearance94
        Appearance95.Image = CType(resources.GetObject("Appearance86.Image"), Object)
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance95
        ButtonTool7.SharedPropsInternal.Caption = "Löschen"
        Appearance96.Image = CType(resources.GetObject("Appearance87.Image"), Object)
        ButtonTool8.SharedPropsInternal.AppearancesLarge.Appearance = Appearance96
        Appearance97.Image = CType(resources.GetObject("Appearance88.Image"), Object)
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance97
        ButtonTool8.SharedPropsInternal.Caption = "Spalten auswählen"
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenu"
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10})
        Me.Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, PopupMenuTool1})
        '
        'UltraGrid1
        '
        Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Toolbar.SetContextMenuUltra(Me.UltraGrid1, "PopupMenu")
        Appearance98.BackColor = System.Drawing.SystemColors.Window
        Appearance98.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.UltraGrid1.DisplayLayout.Appearance = Appearance98
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Width = 70
        UltraGridColumn2.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Appearance99.TextHAlignAsString = "Right"
        UltraGridColumn2.CellAppearance = Appearance99
        UltraGridColumn2.Format = "##0.00"
        UltraGridColumn2.Header.Caption = "MwSt-%"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 60
        UltraGridColumn3.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn4.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn5.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn6.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance100.TextHAlignAsString = "Right"
        UltraGridColumn6.CellAppearance = Appearance100
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn7.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn7.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance101.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance101
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn8.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance102.TextHAlignAsString = "Right"
        UltraGridColumn8.CellAppearance = Appearance102
        UltraGridColumn8.Header.Caption = "Terrasse m²"
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn9.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance103.TextHAlignAsString = "Right"
        UltraGridColumn9.CellAppearance = Appearance103
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn10.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn10.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance104.TextHAlignAsString = "Right"
        UltraGridColumn10.CellAppearance = Appearance104
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn11.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn11.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance105.TextHAlignAsString = "Right"
        UltraGridColumn11.CellAppearance = Appearance105
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn12.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn12.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance106.TextHAlignAsString = "Right"
        UltraGridColumn12.CellAppearance = Appearance106
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn13.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn13.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance107.TextHAlignAsString = "Right"
        UltraGridColumn13.CellAppearance = Appearance107
        UltraGridColumn13.Header.VisiblePosition = 12
        UltraGridColumn14.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn14.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance108.TextHAlignAsString = "Right"
        UltraGridColumn14.CellAppearance = Appearance108
        UltraGridColumn14.Header.VisiblePosition = 13
        UltraGridColumn15.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn15.Header.VisiblePosition = 14
        UltraGridColumn16.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn16.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance109.TextHAlignAsString = "Right"
        UltraGridColumn16.CellAppearance = Appearance109
        UltraGridColumn16.Header.VisiblePosition = 15
        UltraGridColumn17.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn17.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance110.TextHAlignAsString = "Right"
        UltraGridColumn17.CellAppearance = Appearance110
        UltraGridColumn17.Header.VisiblePosition = 16
        UltraGridColumn18.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn18.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn18.Header.VisiblePosition = 17
        UltraGridColumn19.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn19.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance111.TextHAlignAsString = "Right"
        UltraGridColumn19.CellAppearance = Appearance111
        UltraGridColumn19.Header.VisiblePosition = 18
        UltraGridColumn20.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn20.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn20.Header.VisiblePosition = 19
        UltraGridColumn21.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn21.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        UltraGridColumn21.Header.VisiblePosition = 20
        UltraGridColumn22.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.[True]
        UltraGridColumn22.Header.VisiblePosition = 21
        UltraGridColumn22.Hidden = True
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22})
        Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance112.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance112.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance112.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance112
        Appearance113.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance113
        Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraGrid1.DisplayLayout.GroupByBox.Hidden = True
        Appearance114.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance114.BackColor2 = System.Drawing.SystemColors.Control
        Appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance114.ForeColor = System.Drawing.SystemColors.GrayText
        Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance114
        Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance115.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance115
        Appearance116.BackColor = System.Drawing.SystemColors.Highlight
        Appearance116.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.UltraGrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance116
        Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.UltraGrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance117.BackColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.CardAreaAppearance = Appearance117
        Appearance118.BorderColor = System.Drawing.Color.Silver
        Appearance118.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance118
        Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
        Appearance119.BackColor = System.Drawing.SystemColors.Control
        Appearance119.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance119.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance119.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance119.BorderColor = System.Drawing.SystemColors.Window
        Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance119
        Appearance120.BackColor = System.Drawing.SystemColors.Highlight
        Appearance120.BackColor2 = System.Drawing.SystemColors.Window
        Appearance120.FontData.Name = "Verdana"
        Appearance120.TextHAlignAsString = "Left"
        Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance120
        Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance121.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.HotTrackRowAppearance = Appearance121
        Appearance122.BackColor = System.Drawing.SystemColors.Window
        Appearance122.BorderColor = System.Drawing.Color.Silver
        Appearance122.FontData.Name = "Verdana"
        Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance122
        Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance123.BackColor = System.Drawing.SystemColors.Highlight
        Me.UltraGrid1.DisplayLayout.Override.SelectedCellAppearance = Appearance123
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance124.BackColor = System.Drawing.SystemColors.ControlLight
        Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance124
        Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.UltraGrid1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraGrid1.Location = New System.Drawing.Point(9, 16)
        Me.UltraGrid1.Name = "UltraGrid1"
        Me.UltraGrid1.Size = New System.Drawing.Size(700, 340)
        Me.UltraGrid1.TabIndex = 25
        '
        '_Toolbars_Dock_Area_Left
        '
        Me._Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Toolbars_Dock_Area_Left.Name = "_Toolbars_Dock_Area_Left"
        Me._Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 414)
        Me._Toolbars_Dock_Area_Left.ToolbarsManager = Me.Toolbar
        '
        '_Toolbars_Dock_Area_Right
        '
        Me._Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(713, 0)
        Me._Toolbars_Dock_Area_Right.Name = "_Toolbars_Dock_Area_Right"
        Me._Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 414)
        Me._Toolbars_Dock_Area_Right.ToolbarsManager = Me.Toolbar
        '
        'txtPJNAME
        '
        Appearance125.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance125
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(284, 16)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(419, 20)
        Me.txtPJNAME.TabIndex = 24
        '
        'lblprojektnr
        '
        Appearance126.TextVAlignAsString = "Middle"
        Me.lblprojektnr.Appearance = Appearance126
        Me.lblprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.lblprojektnr.Name = "lblprojektnr"
        Me.lblprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblprojektnr.TabIndex = 6
        Me.lblprojektnr.Text = "Projekt"
        '
        'txtprojektnr
        '
        Me.txtprojektnr.AutoSize = False
        EditorButton9.Text = ".."
        EditorButton9.Width = 14
        Me.txtprojektnr.ButtonsRight.Add(EditorButton9)
        Me.txtprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.txtprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtprojektnr.Name = "txtprojektnr"
        Me.txtprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.txtprojektnr.TabIndex = 7
        Me.txtprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        '_Toolbars_Dock_Area_Top
        '
        Me._Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me._Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Toolbars_Dock_Area_Top.Name = "_Toolbars_Dock_Area_Top"
        Me._Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(713, 0)
        Me._Toolbars_Dock_Area_Top.ToolbarsManager = Me.Toolbar
        '
        'UltraLabel10
        '
        Appearance127.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance127
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel10.Location = New System.Drawing.Point(116, 373)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(16, 20)
        Me.UltraLabel10.TabIndex = 223
        Me.UltraLabel10.Text = "%"
        '
        'xxxAngeldProz
        '
        Appearance128.BackColor = System.Drawing.Color.White
        Me.xxxAngeldProz.Appearance = Appearance128
        Me.xxxAngeldProz.AutoSize = False
        Me.xxxAngeldProz.BackColor = System.Drawing.Color.White
        Me.xxxAngeldProz.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.xxxAngeldProz.Location = New System.Drawing.Point(69, 373)
        Me.xxxAngeldProz.MaskInput = "nn.nn"
        Me.xxxAngeldProz.Name = "xxxAngeldProz"
        Me.xxxAngeldProz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.xxxAngeldProz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxAngeldProz.Size = New System.Drawing.Size(43, 20)
        Me.xxxAngeldProz.TabIndex = 10
        Me.xxxAngeldProz.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'xxxAnzahlung3
        '
        Me.xxxAnzahlung3.AutoSize = False
        Me.xxxAnzahlung3.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.xxxAnzahlung3.Location = New System.Drawing.Point(606, 373)
        Me.xxxAnzahlung3.MaskInput = "n,nnn,nnn.nn"
        Me.xxxAnzahlung3.Name = "xxxAnzahlung3"
        Me.xxxAnzahlung3.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.xxxAnzahlung3.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxAnzahlung3.Size = New System.Drawing.Size(95, 20)
        Me.xxxAnzahlung3.TabIndex = 14
        Me.xxxAnzahlung3.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'xxxAnzahlung2
        '
        Me.xxxAnzahlung2.AutoSize = False
        Me.xxxAnzahlung2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.xxxAnzahlung2.Location = New System.Drawing.Point(496, 373)
        Me.xxxAnzahlung2.MaskInput = "n,nnn,nnn.nn"
        Me.xxxAnzahlung2.Name = "xxxAnzahlung2"
        Me.xxxAnzahlung2.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.xxxAnzahlung2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxAnzahlung2.Size = New System.Drawing.Size(95, 20)
        Me.xxxAnzahlung2.TabIndex = 13
        Me.xxxAnzahlung2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel7
        '
        Appearance129.TextVAlignAsString = "Middle"
        Me.UltraLabel7.Appearance = Appearance129
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel7.Location = New System.Drawing.Point(290, 373)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(93, 20)
        Me.UltraLabel7.TabIndex = 217
        Me.UltraLabel7.Text = "Anzahlungen:"
        '
        'xxxAnzahlung1
        '
        Me.xxxAnzahlung1.AutoSize = False
        Me.xxxAnzahlung1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.xxxAnzahlung1.Location = New System.Drawing.Point(386, 373)
        Me.xxxAnzahlung1.MaskInput = "n,nnn,nnn.nn"
        Me.xxxAnzahlung1.Name = "xxxAnzahlung1"
        Me.xxxAnzahlung1.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.xxxAnzahlung1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxAnzahlung1.Size = New System.Drawing.Size(95, 20)
        Me.xxxAnzahlung1.TabIndex = 12
        Me.xxxAnzahlung1.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel4
        '
        Appearance130.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance130
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 373)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(54, 20)
        Me.UltraLabel4.TabIndex = 215
        Me.UltraLabel4.Text = "Angeld"
        '
        'xxxAngeld
        '
        Me.xxxAngeld.AutoSize = False
        Me.xxxAngeld.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.xxxAngeld.Location = New System.Drawing.Point(167, 373)
        Me.xxxAngeld.MaskInput = "n,nnn,nnn.nn"
        Me.xxxAngeld.Name = "xxxAngeld"
        Me.xxxAngeld.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.xxxAngeld.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxAngeld.Size = New System.Drawing.Size(95, 20)
        Me.xxxAngeld.TabIndex = 11
        Me.xxxAngeld.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraLabel8
        '
        Appearance131.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance131
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel8.Location = New System.Drawing.Point(143, 373)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(16, 20)
        Me.UltraLabel8.TabIndex = 224
        Me.UltraLabel8.Text = "/"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.TOPSNU_LST1)
        Me.UltraTabPageControl3.Controls.Add(Me.txtPJNAME2)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl3.Controls.Add(Me.txtprojektnr2)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(713, 414)
        '
        'TOPSNU_LST1
        '
        Me.TOPSNU_LST1.AutoScroll = True
        Me.TOPSNU_LST1.BackColor = System.Drawing.Color.White
        Me.TOPSNU_LST1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TOPSNU_LST1.Location = New System.Drawing.Point(9, 16)
        Me.TOPSNU_LST1.Name = "TOPSNU_LST1"
        Me.TOPSNU_LST1.Size = New System.Drawing.Size(692, 385)
        Me.TOPSNU_LST1.TabIndex = 0
        '
        'txtPJNAME2
        '
        Appearance132.TextVAlignAsString = "Middle"
        Me.txtPJNAME2.Appearance = Appearance132
        Me.txtPJNAME2.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME2.Location = New System.Drawing.Point(284, 16)
        Me.txtPJNAME2.Name = "txtPJNAME2"
        Me.txtPJNAME2.Size = New System.Drawing.Size(419, 20)
        Me.txtPJNAME2.TabIndex = 27
        '
        'UltraLabel5
        '
        Appearance133.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance133
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel5.TabIndex = 25
        Me.UltraLabel5.Text = "Projekt"
        '
        'txtprojektnr2
        '
        Me.txtprojektnr2.AutoSize = False
        EditorButton10.Text = ".."
        EditorButton10.Width = 14
        Me.txtprojektnr2.ButtonsRight.Add(EditorButton10)
        Me.txtprojektnr2.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtprojektnr2.Location = New System.Drawing.Point(176, 16)
        Me.txtprojektnr2.MaskInput = "nnnnnnnnnn"
        Me.txtprojektnr2.Name = "txtprojektnr2"
        Me.txtprojektnr2.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtprojektnr2.Size = New System.Drawing.Size(94, 20)
        Me.txtprojektnr2.TabIndex = 26
        Me.txtprojektnr2.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.Kvertrag_ad_LST2)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(713, 414)
        '
        'Kvertrag_ad_LST2
        '
        Me.Kvertrag_ad_LST2.AutoScroll = True
        Me.Kvertrag_ad_LST2.BackColor = System.Drawing.Color.White
        Me.Kvertrag_ad_LST2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Kvertrag_ad_LST2.Location = New System.Drawing.Point(9, 16)
        Me.Kvertrag_ad_LST2.Name = "Kvertrag_ad_LST2"
        Me.Kvertrag_ad_LST2.Size = New System.Drawing.Size(292, 385)
        Me.Kvertrag_ad_LST2.TabIndex = 7
        '
        'lblKVKaeda
        '
        Appearance134.ForeColor = System.Drawing.Color.Gray
        Appearance134.TextVAlignAsString = "Middle"
        Me.lblKVKaeda.Appearance = Appearance134
        Me.lblKVKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKaeda.Location = New System.Drawing.Point(240, 526)
        Me.lblKVKaeda.Name = "lblKVKaeda"
        Me.lblKVKaeda.Size = New System.Drawing.Size(24, 16)
        Me.lblKVKaeda.TabIndex = 131
        Me.lblKVKaeda.Text = "am"
        Me.lblKVKaeda.Visible = False
        '
        'lblKVKaeuser
        '
        Appearance135.ForeColor = System.Drawing.Color.Gray
        Appearance135.TextVAlignAsString = "Middle"
        Me.lblKVKaeuser.Appearance = Appearance135
        Me.lblKVKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblKVKaeuser.Name = "lblKVKaeuser"
        Me.lblKVKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblKVKaeuser.TabIndex = 130
        Me.lblKVKaeuser.Text = "geändert von"
        Me.lblKVKaeuser.Visible = False
        '
        'lblKVKerda
        '
        Appearance136.ForeColor = System.Drawing.Color.Gray
        Appearance136.TextVAlignAsString = "Middle"
        Me.lblKVKerda.Appearance = Appearance136
        Me.lblKVKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKerda.Location = New System.Drawing.Point(240, 512)
        Me.lblKVKerda.Name = "lblKVKerda"
        Me.lblKVKerda.Size = New System.Drawing.Size(24, 16)
        Me.lblKVKerda.TabIndex = 128
        Me.lblKVKerda.Text = "am"
        Me.lblKVKerda.Visible = False
        '
        'lblKVKeruser
        '
        Appearance137.ForeColor = System.Drawing.Color.Gray
        Appearance137.TextVAlignAsString = "Middle"
        Me.lblKVKeruser.Appearance = Appearance137
        Me.lblKVKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKeruser.Location = New System.Drawing.Point(21, 512)
        Me.lblKVKeruser.Name = "lblKVKeruser"
        Me.lblKVKeruser.Size = New System.Drawing.Size(72, 16)
        Me.lblKVKeruser.TabIndex = 1000
        Me.lblKVKeruser.Text = "erstellt von"
        Me.lblKVKeruser.Visible = False
        '
        'txtKVKaeda
        '
        Appearance138.ForeColor = System.Drawing.Color.Gray
        Appearance138.TextVAlignAsString = "Middle"
        Me.txtKVKaeda.Appearance = Appearance138
        Me.txtKVKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVKaeda.Location = New System.Drawing.Point(267, 526)
        Me.txtKVKaeda.Name = "txtKVKaeda"
        Me.txtKVKaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtKVKaeda.TabIndex = 133
        Me.txtKVKaeda.Text = "01.01.0001 00:00:00"
        Me.txtKVKaeda.Visible = False
        '
        'txtKVKaeuser
        '
        Appearance139.ForeColor = System.Drawing.Color.Gray
        Appearance139.TextVAlignAsString = "Middle"
        Me.txtKVKaeuser.Appearance = Appearance139
        Me.txtKVKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.txtKVKaeuser.Name = "txtKVKaeuser"
        Me.txtKVKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtKVKaeuser.TabIndex = 132
        Me.txtKVKaeuser.Text = "Benutzer"
        Me.txtKVKaeuser.Visible = False
        '
        'txtKVKerda
        '
        Appearance140.ForeColor = System.Drawing.Color.Gray
        Appearance140.TextVAlignAsString = "Middle"
        Me.txtKVKerda.Appearance = Appearance140
        Me.txtKVKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVKerda.Location = New System.Drawing.Point(267, 512)
        Me.txtKVKerda.Name = "txtKVKerda"
        Me.txtKVKerda.Size = New System.Drawing.Size(128, 16)
        Me.txtKVKerda.TabIndex = 129
        Me.txtKVKerda.Text = "01.01.0001 00:00:00"
        Me.txtKVKerda.Visible = False
        '
        'txtKVKeruser
        '
        Appearance141.ForeColor = System.Drawing.Color.Gray
        Appearance141.TextVAlignAsString = "Middle"
        Me.txtKVKeruser.Appearance = Appearance141
        Me.txtKVKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKVKeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtKVKeruser.Name = "txtKVKeruser"
        Me.txtKVKeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtKVKeruser.TabIndex = 128
        Me.txtKVKeruser.Text = "Benutzer"
        Me.txtKVKeruser.Visible = False
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance142.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance142.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance142.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Me.grpHeader.Appearance = Appearance142
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoft
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(735, 64)
        Me.grpHeader.TabIndex = 1
        '
        'picHeader
        '
        Me.picHeader.BackColor = System.Drawing.Color.Transparent
        Me.picHeader.Image = CType(resources.GetObject("picHeader.Image"), System.Drawing.Image)
        Me.picHeader.Location = New System.Drawing.Point(16, 8)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(48, 48)
        Me.picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHeader.TabIndex = 115
        Me.picHeader.TabStop = False
        '
        'lblHeader
        '
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance143.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance143
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(536, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "lblHeader"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance144.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance144.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance144.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Me.grpBottom.Appearance = Appearance144
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoft
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 544)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(735, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance65.Image = CType(resources.GetObject("Appearance65.Image"), Object)
        Me.cmdExit.Appearance = Appearance65
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance66.Image = CType(resources.GetObject("Appearance66.Image"), Object)
        Me.cmdOK.Appearance = Appearance66
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2007RibbonButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance67.BackColor = System.Drawing.SystemColors.Window
        Appearance67.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance67.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance67.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance67
        Appearance68.BackColor = System.Drawing.SystemColors.Window
        Appearance68.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance68.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance68.BorderColor = System.Drawing.Color.Transparent
        Appearance68.FontData.BoldAsString = "False"
        Appearance68.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance68
        Appearance69.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance69.BackColor2 = System.Drawing.SystemColors.Window
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Appearance69.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance69.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance69
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance70.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance70
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "KVK"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Kaufvertrag"
        UltraTab2.Key = "KVB"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Bankgarantie"
        UltraTab3.Key = "KVT"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Einheiten"
        UltraTab4.Key = "SNU"
        UltraTab4.TabPage = Me.UltraTabPageControl3
        UltraTab4.Text = "Sondernutzung"
        UltraTab5.Key = "WEK"
        UltraTab5.TabPage = Me.UltraTabPageControl4
        UltraTab5.Text = "Weitere Käufer"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'lblKVKpauschRG
        '
        Appearance71.TextVAlignAsString = "Middle"
        Me.lblKVKpauschRG.Appearance = Appearance71
        Me.lblKVKpauschRG.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKpauschRG.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKpauschRG.Location = New System.Drawing.Point(9, 288)
        Me.lblKVKpauschRG.Name = "lblKVKpauschRG"
        Me.lblKVKpauschRG.Size = New System.Drawing.Size(160, 20)
        Me.lblKVKpauschRG.TabIndex = 220
        Me.lblKVKpauschRG.Text = "Pauschale Kosten "
        '
        'txtKVKpauschRG
        '
        Me.txtKVKpauschRG.AutoSize = False
        Me.txtKVKpauschRG.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.txtKVKpauschRG.Location = New System.Drawing.Point(176, 288)
        Me.txtKVKpauschRG.MaskInput = "nnn,nnn"
        Me.txtKVKpauschRG.Name = "txtKVKpauschRG"
        Me.txtKVKpauschRG.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKpauschRG.Size = New System.Drawing.Size(76, 20)
        Me.txtKVKpauschRG.TabIndex = 13
        Me.txtKVKpauschRG.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'lblKVKpauschRG2
        '
        Appearance72.TextVAlignAsString = "Middle"
        Me.lblKVKpauschRG2.Appearance = Appearance72
        Me.lblKVKpauschRG2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKpauschRG2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKpauschRG2.Location = New System.Drawing.Point(264, 288)
        Me.lblKVKpauschRG2.Name = "lblKVKpauschRG2"
        Me.lblKVKpauschRG2.Size = New System.Drawing.Size(73, 20)
        Me.lblKVKpauschRG2.TabIndex = 222
        Me.lblKVKpauschRG2.Text = "EUR brutto"
        '
        'lblKVKpauschRG3
        '
        Appearance73.TextVAlignAsString = "Middle"
        Me.lblKVKpauschRG3.Appearance = Appearance73
        Me.lblKVKpauschRG3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKpauschRG3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKpauschRG3.Location = New System.Drawing.Point(358, 288)
        Me.lblKVKpauschRG3.Name = "lblKVKpauschRG3"
        Me.lblKVKpauschRG3.Size = New System.Drawing.Size(349, 20)
        Me.lblKVKpauschRG3.TabIndex = 223
        Me.lblKVKpauschRG3.Text = "Notar, Gerichtsgebühren und Barauslagen"
        '
        'KVERTRAG_NEW
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.lblKVKaeda)
        Me.Controls.Add(Me.txtKVKaeda)
        Me.Controls.Add(Me.lblKVKaeuser)
        Me.Controls.Add(Me.txtKVKaeuser)
        Me.Controls.Add(Me.lblKVKerda)
        Me.Controls.Add(Me.txtKVKerda)
        Me.Controls.Add(Me.lblKVKeruser)
        Me.Controls.Add(Me.txtKVKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "KVERTRAG_NEW"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtKVKchkbefr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKverkaeufer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKfreikonv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKadnr3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKthbankbez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKanleger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKgarantie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKwbf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKthkontobez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKthiban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKvorlagenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKthkonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKbesonderes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKmwstproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKthbank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKthbic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKadnr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKvertragsart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKzpname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKsteuertyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKgueterstand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.txtKVBnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVBeinmalerlag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVBadnrbankP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVBadnrbank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVBbetrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVBdatausgestellt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVBdatablauf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVBdatrueckgabe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.Toolbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxAngeldProz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxAnzahlung3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxAnzahlung2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxAnzahlung1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxAngeld, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.txtprojektnr2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        CType(Me.txtKVKpauschRG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
