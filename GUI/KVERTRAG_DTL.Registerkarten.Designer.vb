Partial Class KVERTRAG_DTL
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()

        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl2)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl3)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl4)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabControl.Controls.Add(Me.TabPageTH)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance71.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance71
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.TabControl.TabIndex = 1
        UltraTab1.Key = "KVK"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Kaufvertrag"
        UltraTab2.Key = "TH"
        UltraTab2.TabPage = Me.TabPageTH
        UltraTab2.Text = "Treuhänder"
        UltraTab3.Key = "KVT"
        UltraTab3.TabPage = Me.TabPage2
        UltraTab3.Text = "Details"
        UltraTab4.Key = "SWK"
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "Sonderwünsche"
        UltraTab5.Key = "KVB"
        UltraTab5.TabPage = Me.UltraTabPageControl1
        UltraTab5.Text = "Konto|Bank"
        UltraTab6.Key = "SNU"
        UltraTab6.TabPage = Me.UltraTabPageControl4
        UltraTab6.Text = "Sondernutzung"
        UltraTab7.Key = "Anlagen"
        UltraTab7.TabPage = Me.UltraTabPageControl2
        UltraTab7.Text = "Anlagen"
        UltraTab8.TabPage = Me.UltraTabPageControl3
        UltraTab8.Text = "unsichtbar"
        UltraTab8.Visible = False
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7, UltraTab8})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'lblKVKpauschRG2
        '
        Appearance69.TextVAlignAsString = "Middle"
        Me.lblKVKpauschRG2.Appearance = Appearance69
        Me.lblKVKpauschRG2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKpauschRG2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKpauschRG2.Location = New System.Drawing.Point(593, 195)
        Me.lblKVKpauschRG2.Name = "lblKVKpauschRG2"
        Me.lblKVKpauschRG2.Size = New System.Drawing.Size(73, 20)
        Me.lblKVKpauschRG2.TabIndex = 225
        Me.lblKVKpauschRG2.Text = "EUR brutto"
        Me.lblKVKpauschRG2.Visible = False
        '
        'txtKVKpauschRG
        '
        Me.txtKVKpauschRG.AutoSize = False
        Me.txtKVKpauschRG.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.txtKVKpauschRG.Location = New System.Drawing.Point(505, 195)
        Me.txtKVKpauschRG.MaskInput = "nnn,nnn"
        Me.txtKVKpauschRG.Name = "txtKVKpauschRG"
        Me.txtKVKpauschRG.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtKVKpauschRG.Size = New System.Drawing.Size(76, 20)
        Me.txtKVKpauschRG.TabIndex = 223
        Me.txtKVKpauschRG.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtKVKpauschRG.Visible = False
        '
        'lblKVKpauschRG
        '
        Appearance73.TextVAlignAsString = "Middle"
        Me.lblKVKpauschRG.Appearance = Appearance73
        Me.lblKVKpauschRG.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblKVKpauschRG.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKVKpauschRG.Location = New System.Drawing.Point(344, 195)
        Me.lblKVKpauschRG.Name = "lblKVKpauschRG"
        Me.lblKVKpauschRG.Size = New System.Drawing.Size(155, 20)
        Me.lblKVKpauschRG.TabIndex = 224
        Me.lblKVKpauschRG.Text = "Pauschale Kosten "
        Me.lblKVKpauschRG.Visible = False
        '
        'KVERTRAG_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblKVKaeda)
        Me.Controls.Add(Me.TxtKVKaeda)
        Me.Controls.Add(Me.lblKVKaeuser)
        Me.Controls.Add(Me.txtKVKaeuser)
        Me.Controls.Add(Me.LblKVKerda)
        Me.Controls.Add(Me.TxtKVKerda)
        Me.Controls.Add(Me.LblKVKeruser)
        Me.Controls.Add(Me.TxtKVKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "KVERTRAG_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtKVKverkaeufer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKfreikonv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKadnr3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKgarantie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKobjadresse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKbemerkungen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKzinsdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKzinssatz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKwbf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKbesonderes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKpar40ra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKunterschrift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKuebergabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKgrundbuch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKvertragsnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKadnr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKdatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKzpname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKsteuertyp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKmwstproz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKgueterstand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKvertragsart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKchkbefr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageTH.ResumeLayout(False)
        CType(Me.txtKVKTHtbzahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHeigenmittel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHsonder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHdatgrundbantrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHdatfinonline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHausldatbewill, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHausldatantrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHauslgv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHdateinsw, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHdateingrest, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHpfandurkunde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHvollmacht, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHdatvertrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHdatanbot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHdatentwurf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHaktenzahl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHdattreuhand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHtreuhand, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHdatgrundbzusage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHdatRAK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKTHfinanzierung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.txtKVKthbankbez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKkonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVBnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKthkontobez, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKthiban, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVBeinmalerlag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBadnrbankP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBadnrbank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBbetrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBdatausgestellt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBdatablauf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVBdatrueckgabe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKthbic, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.txtKVKthbank, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKVKthkonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKkvgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKkvgfnrpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKletztzahltermin, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKstatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKvvgfnummer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKvvgfnrpos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKVKloek, System.ComponentModel.ISupportInitialize).EndInit()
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
