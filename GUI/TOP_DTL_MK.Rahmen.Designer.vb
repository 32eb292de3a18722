Partial Public Class TOP_DTL_MK
    Inherits System.Windows.Forms.UserControl


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 = New Infragistics.Win.Appearance()
        Dim Appearance2 = New Infragistics.Win.Appearance()
        Dim Appearance3 = New Infragistics.Win.Appearance()
        Dim Appearance4 = New Infragistics.Win.Appearance()
        Dim Appearance5 = New Infragistics.Win.Appearance()
        Dim Appearance6 = New Infragistics.Win.Appearance()
        Dim Appearance7 = New Infragistics.Win.Appearance()
        Dim Appearance8 = New Infragistics.Win.Appearance()
        Dim Appearance9 = New Infragistics.Win.Appearance()
        Dim resources = New System.ComponentModel.ComponentResourceManager(GetType(TOP_DTL_MK))
        Dim Appearance10 = New Infragistics.Win.Appearance()
        Dim Appearance11 = New Infragistics.Win.Appearance()
        Dim Appearance12 = New Infragistics.Win.Appearance()
        Dim Appearance13 = New Infragistics.Win.Appearance()
        Dim Appearance14 = New Infragistics.Win.Appearance()
        Dim Appearance15 = New Infragistics.Win.Appearance()
        Dim Appearance16 = New Infragistics.Win.Appearance()
        Dim Appearance17 = New Infragistics.Win.Appearance()
        Dim UltraTab6 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab1 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 = New Infragistics.Win.UltraWinTabControl.UltraTab()

        Appearance.TextVAlignAsString = "Middle"
        lblTOPbezeichnung.Appearance = Appearance
        lblTOPbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPbezeichnung.Location = New System.Drawing.Point(145, 197)
        lblTOPbezeichnung.Name = "lblTOPbezeichnung"
        lblTOPbezeichnung.Size = New System.Drawing.Size(160, 20)
        lblTOPbezeichnung.TabIndex = 3
        lblTOPbezeichnung.Text = "Bezeichnung"
        lblTOPbezeichnung.Visible = False

        txtTOPbezeichnung.AutoSize = False
        txtTOPbezeichnung.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        txtTOPbezeichnung.Location = New System.Drawing.Point(324, 104)
        txtTOPbezeichnung.MaxLength = 50
        txtTOPbezeichnung.Name = "txtTOPbezeichnung"
        txtTOPbezeichnung.Size = New System.Drawing.Size(260, 20)
        txtTOPbezeichnung.TabIndex = 2
        txtTOPbezeichnung.Visible = False

        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.TextVAlignAsString = "Middle"
        lblTOPaeda.Appearance = Appearance1
        lblTOPaeda.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPaeda.Location = New System.Drawing.Point(240, 526)
        lblTOPaeda.Name = "lblTOPaeda"
        lblTOPaeda.Size = New System.Drawing.Size(24, 16)
        lblTOPaeda.TabIndex = 131
        lblTOPaeda.Text = "am"

        Appearance2.ForeColor = System.Drawing.Color.Gray
        Appearance2.TextVAlignAsString = "Middle"
        lblTOPaeuser.Appearance = Appearance2
        lblTOPaeuser.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPaeuser.Location = New System.Drawing.Point(21, 526)
        lblTOPaeuser.Name = "lblTOPaeuser"
        lblTOPaeuser.Size = New System.Drawing.Size(72, 16)
        lblTOPaeuser.TabIndex = 130
        lblTOPaeuser.Text = "geändert von"

        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.TextVAlignAsString = "Middle"
        lblTOPerda.Appearance = Appearance3
        lblTOPerda.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPerda.Location = New System.Drawing.Point(240, 512)
        lblTOPerda.Name = "lblTOPerda"
        lblTOPerda.Size = New System.Drawing.Size(24, 16)
        lblTOPerda.TabIndex = 128
        lblTOPerda.Text = "am"

        Appearance4.ForeColor = System.Drawing.Color.Gray
        Appearance4.TextVAlignAsString = "Middle"
        lblTOPeruser.Appearance = Appearance4
        lblTOPeruser.BackColorInternal = System.Drawing.Color.Transparent
        lblTOPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblTOPeruser.Location = New System.Drawing.Point(21, 512)
        lblTOPeruser.Name = "lblTOPeruser"
        lblTOPeruser.Size = New System.Drawing.Size(72, 16)
        lblTOPeruser.TabIndex = 1000
        lblTOPeruser.Text = "erstellt von"

        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.TextVAlignAsString = "Middle"
        txtTOPaeda.Appearance = Appearance5
        txtTOPaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTOPaeda.Location = New System.Drawing.Point(267, 526)
        txtTOPaeda.Name = "txtTOPaeda"
        txtTOPaeda.Size = New System.Drawing.Size(128, 16)
        txtTOPaeda.TabIndex = 133
        txtTOPaeda.Text = "01.01.0001 00:00:00"

        Appearance6.ForeColor = System.Drawing.Color.Gray
        Appearance6.TextVAlignAsString = "Middle"
        txtTOPaeuser.Appearance = Appearance6
        txtTOPaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTOPaeuser.Location = New System.Drawing.Point(101, 526)
        txtTOPaeuser.Name = "txtTOPaeuser"
        txtTOPaeuser.Size = New System.Drawing.Size(128, 16)
        txtTOPaeuser.TabIndex = 132
        txtTOPaeuser.Text = "Benutzer"

        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.TextVAlignAsString = "Middle"
        txtTOPerda.Appearance = Appearance7
        txtTOPerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTOPerda.Location = New System.Drawing.Point(267, 512)
        txtTOPerda.Name = "txtTOPerda"
        txtTOPerda.Size = New System.Drawing.Size(128, 16)
        txtTOPerda.TabIndex = 129
        txtTOPerda.Text = "01.01.0001 00:00:00"

        Appearance8.ForeColor = System.Drawing.Color.Gray
        Appearance8.TextVAlignAsString = "Middle"
        txtTOPeruser.Appearance = Appearance8
        txtTOPeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtTOPeruser.Location = New System.Drawing.Point(101, 512)
        txtTOPeruser.Name = "txtTOPeruser"
        txtTOPeruser.Size = New System.Drawing.Size(128, 16)
        txtTOPeruser.TabIndex = 128
        txtTOPeruser.Text = "Benutzer"

        grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance9.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        grpHeader.Appearance = Appearance9
        grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularBump
        grpHeader.Controls.Add(picHeader)
        grpHeader.Controls.Add(lblHeader)
        grpHeader.Location = New System.Drawing.Point(0, 0)
        grpHeader.Name = "grpHeader"
        grpHeader.Size = New System.Drawing.Size(735, 64)
        grpHeader.TabIndex = 1

        picHeader.BackColor = System.Drawing.Color.Transparent
        picHeader.Image = CType(resources.GetObject("picHeader.Image"), System.Drawing.Image)
        picHeader.Location = New System.Drawing.Point(16, 8)
        picHeader.Name = "picHeader"
        picHeader.Size = New System.Drawing.Size(48, 48)
        picHeader.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        picHeader.TabIndex = 115
        picHeader.TabStop = False

        lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.TextVAlignAsString = "Middle"
        lblHeader.Appearance = Appearance10
        lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblHeader.Location = New System.Drawing.Point(184, 8)
        lblHeader.Name = "lblHeader"
        lblHeader.Size = New System.Drawing.Size(536, 48)
        lblHeader.TabIndex = 0
        lblHeader.Text = "lblHeader"

        grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance11.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        grpBottom.Appearance = Appearance11
        grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularBump
        grpBottom.Controls.Add(cmdExit)
        grpBottom.Controls.Add(cmdOK)
        grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grpBottom.Location = New System.Drawing.Point(0, 544)
        grpBottom.Name = "grpBottom"
        grpBottom.Size = New System.Drawing.Size(735, 40)
        grpBottom.TabIndex = 114

        cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.Image = resources.GetObject("Appearance105.Image")
        cmdExit.Appearance = Appearance12
        cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        cmdExit.Location = New System.Drawing.Point(608, 8)
        cmdExit.Name = "cmdExit"
        cmdExit.Size = New System.Drawing.Size(96, 24)
        cmdExit.TabIndex = 1
        cmdExit.Text = "Abbrechen"
        cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]

        cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.Image = resources.GetObject("Appearance106.Image")
        cmdOK.Appearance = Appearance13
        cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsXPButton
        cmdOK.Location = New System.Drawing.Point(496, 8)
        cmdOK.Name = "cmdOK"
        cmdOK.Size = New System.Drawing.Size(96, 24)
        cmdOK.TabIndex = 0
        cmdOK.Text = "Speichern"
        cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]

        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance14.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance14.BorderColor = System.Drawing.Color.Transparent
        TabControl.ActiveTabAppearance = Appearance14

        Appearance15.BackColor = System.Drawing.SystemColors.Window
        Appearance15.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance15.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance15.BorderColor = System.Drawing.Color.Transparent
        Appearance15.FontData.Name = "Verdana"
        TabControl.Appearance = Appearance15

        Appearance16.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance16.BackColor2 = System.Drawing.SystemColors.Window
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance16.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance16.BorderColor = System.Drawing.Color.Transparent
        TabControl.ClientAreaAppearance = Appearance16
        TabControl.ContextMenu = context_Code
        TabControl.Controls.Add(TabPage1)
        TabControl.Controls.Add(TabPageSharedControls)
        TabControl.Controls.Add(UltraTabPageControl1)
        TabControl.Controls.Add(UltraTabPageControl2)
        TabControl.Controls.Add(UltraTabPageControl3)
        TabControl.Controls.Add(UltraTabPageControl4)
        TabControl.Controls.Add(UltraTabPageControl5)
        TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        TabControl.Location = New System.Drawing.Point(7, 72)
        TabControl.Name = "TabControl"
        Appearance17.FontData.BoldAsString = "True"
        TabControl.SelectedTabAppearance = Appearance17
        TabControl.SharedControlsPage = TabPageSharedControls
        TabControl.Size = New System.Drawing.Size(715, 435)
        TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        TabControl.TabIndex = 0

        UltraTab6.Key = "Einheit"
        UltraTab6.TabPage = TabPage1
        UltraTab6.Text = "Einheit"
        UltraTab1.Key = "Beschreibung"
        UltraTab1.TabPage = UltraTabPageControl3
        UltraTab1.Text = "Beschreibung"
        UltraTab2.Key = "Dokumente"
        UltraTab2.TabPage = UltraTabPageControl1
        UltraTab2.Text = "Dokumente"
        UltraTab3.Key = "Internet"
        UltraTab3.TabPage = UltraTabPageControl4
        UltraTab3.Text = "Internet"
        UltraTab4.Key = "Portal"
        UltraTab4.TabPage = UltraTabPageControl5
        UltraTab4.Text = "Portal"
        UltraTab5.Key = "unsichtbar"
        UltraTab5.TabPage = UltraTabPageControl2
        UltraTab5.Text = "unsichtbar"
        TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        TabControl.TabsPerRow = 8
        TabControl.TabStop = False
        TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard

        TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        TabPageSharedControls.Name = "TabPageSharedControls"
        TabPageSharedControls.Size = New System.Drawing.Size(713, 414)

        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(lblTOPaeda)
        Me.Controls.Add(txtTOPaeda)
        Me.Controls.Add(lblTOPaeuser)
        Me.Controls.Add(txtTOPaeuser)
        Me.Controls.Add(lblTOPerda)
        Me.Controls.Add(txtTOPerda)
        Me.Controls.Add(lblTOPeruser)
        Me.Controls.Add(txtTOPeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "TOP_DTL_MK"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl9.ResumeLayout(False)
        TabPage1.ResumeLayout(False)
        CType(txtTOPvkbembrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkArchiviert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPeinheitennrTG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPparifizierung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPhnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPausstattung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPstrasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPbkMwstP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPmieteMwstP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ChkTOPmiete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPvkISTbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPvkISTnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ChkTOPweb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPland, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPplz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPobjektart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPvkadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPobjekt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPeinheitenart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPvkpreisnetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPeinheitennr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPvkpreisbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPehstatus, System.ComponentModel.ISupportInitialize).EndInit()
        UltraTabPageControl3.ResumeLayout(False)
        CType(boxDetail, System.ComponentModel.ISupportInitialize).EndInit()
        boxDetail.ResumeLayout(False)
        CType(txtTOPhwbklasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPhwbwert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPterasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPwohnflaeche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPsonstige, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPsonstflaeche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPkellerabteil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPgarten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPloggia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPzimmer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPbalkon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPnutzflaeche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPausrichtung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPgeschoss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPvkbemnetto, System.ComponentModel.ISupportInitialize).EndInit()
        UltraTabPageControl1.ResumeLayout(False)
        UltraTabPageControl4.ResumeLayout(False)
        CType(txtWWsort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWtext5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWtext4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWtext3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWtext2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWtext1, System.ComponentModel.ISupportInitialize).EndInit()
        UltraTabPageControl5.ResumeLayout(False)
        CType(txtWWhaus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(boxIndiv2, System.ComponentModel.ISupportInitialize).EndInit()
        boxIndiv2.ResumeLayout(False)
        CType(txtWWgeob, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWgeol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWbes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWlink2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWlink1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWtext3a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWtext2a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkWWindivPicture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWtext4a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dspTOPbalkon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWvktop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWsorta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dspTOPeinheitenart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dspTOPgeschoss, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dspTOPzimmer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dspTOPloggia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dspTOPgarten, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dspTOPkeller, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dspTOPwohnfläche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dspTOPterasse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWtext1a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(TabControl2, System.ComponentModel.ISupportInitialize).EndInit()
        TabControl2.ResumeLayout(False)
        CType(txtWWvktopz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(dspTOPvkISTbrutto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(boxIndiv, System.ComponentModel.ISupportInitialize).EndInit()
        boxIndiv.ResumeLayout(False)
        CType(chkWWindiv6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkWWindiv5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkWWindiv4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtWWtext5a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkWWindiv3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkWWindiv2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(chkWWindiv1, System.ComponentModel.ISupportInitialize).EndInit()
        UltraTabPageControl2.ResumeLayout(False)
        CType(txtTOPobjektKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(ChkTOPwbf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPwbfB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPnutzwert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPgrundbuchsanteil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPregion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPloek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(txtTOPbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        grpHeader.ResumeLayout(False)
        CType(picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        grpBottom.ResumeLayout(False)
        CType(TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub


End Class
