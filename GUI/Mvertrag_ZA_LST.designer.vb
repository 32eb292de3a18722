<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mvertrag_ZA_LST
  Inherits System.Windows.Forms.UserControl

  'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    Try
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Wird vom Windows Form-Designer benötigt.
  Private components As System.ComponentModel.IContainer

  'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
  'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
  'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Band As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
    Dim Posnr As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Posnr")
    Dim Datum As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Datum")
    Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Belegnummer As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Belegnummer")
    Dim Betrag As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Betrag")
    Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Bemerkungen As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Bemerkungen")
    Dim ausbuchen As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ausbuchen")
    Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance1_1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mvertrag_ZA_LST))
    Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
    Me.UltraGrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid()
    Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
    Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
    Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
    CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.grpBottom.SuspendLayout()
    Me.SuspendLayout()
    '
    'UltraGrid1
    '
    Me.UltraGrid1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.UltraGrid1.DataMember = Nothing
    Appearance1.BackColor = System.Drawing.SystemColors.Window
    Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
    Me.UltraGrid1.DisplayLayout.Appearance = Appearance1
    Posnr.ExcludeFromColumnChooser = Infragistics.Win.UltraWinGrid.ExcludeFromColumnChooser.True
    Posnr.Header.VisiblePosition = 0
    Posnr.Hidden = True
    Appearance15.TextHAlignAsString = "Center"
    Datum.CellAppearance = Appearance15
    Datum.Header.VisiblePosition = 1
    Datum.Width = 95
    Belegnummer.Header.Caption = "Beleg"
    Belegnummer.Header.VisiblePosition = 2
    Belegnummer.Width = 64
    Appearance14.TextHAlignAsString = "Right"
    Betrag.CellAppearance = Appearance14
    Betrag.Format = "###,##0.00"
    Betrag.Header.VisiblePosition = 3
    Betrag.Width = 87
    Bemerkungen.Header.VisiblePosition = 4
    Bemerkungen.Width = 175
    ausbuchen.Header.VisiblePosition = 5
    Band.Columns.AddRange(New Object() {Posnr, Datum, Belegnummer, Betrag, Bemerkungen, ausbuchen})
    Band.SummaryFooterCaption = ""
    Me.UltraGrid1.DisplayLayout.BandsSerializer.Add(Band)
    Me.UltraGrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
    Appearance6.BackColor = System.Drawing.SystemColors.ActiveBorder
    Appearance6.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
    Appearance6.BorderColor = System.Drawing.SystemColors.Window
    Me.UltraGrid1.DisplayLayout.GroupByBox.Appearance = Appearance6
    Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
    Me.UltraGrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
    Me.UltraGrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
    Me.UltraGrid1.DisplayLayout.GroupByBox.Hidden = True
    Appearance9.BackColor = System.Drawing.SystemColors.ControlLightLight
    Appearance9.BackColor2 = System.Drawing.SystemColors.Control
    Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
    Me.UltraGrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance9
    Me.UltraGrid1.DisplayLayout.MaxColScrollRegions = 1
    Me.UltraGrid1.DisplayLayout.MaxRowScrollRegions = 1
    Appearance8.BackColor = System.Drawing.SystemColors.Window
    Me.UltraGrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance8
    Me.UltraGrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
    Me.UltraGrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraGrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
    Me.UltraGrid1.DisplayLayout.Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
    Me.UltraGrid1.DisplayLayout.Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
    Appearance4.BorderColor = System.Drawing.Color.Silver
    Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
    Me.UltraGrid1.DisplayLayout.Override.CellAppearance = Appearance4
    Me.UltraGrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
    Me.UltraGrid1.DisplayLayout.Override.CellPadding = 0
    Appearance1_1.BackColor = System.Drawing.SystemColors.Control
    Appearance1_1.BackColor2 = System.Drawing.SystemColors.ControlDark
    Appearance1_1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
    Appearance1_1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
    Appearance1_1.BorderColor = System.Drawing.SystemColors.Window
    Me.UltraGrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance1_1
    Appearance3.BackColor = System.Drawing.SystemColors.Highlight
    Appearance3.BackColor2 = System.Drawing.SystemColors.Window
    Appearance3.FontData.Name = "Verdana"
    Appearance3.TextHAlignAsString = "Left"
    Me.UltraGrid1.DisplayLayout.Override.HeaderAppearance = Appearance3
    Me.UltraGrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
    Me.UltraGrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
    Appearance5.BackColor = System.Drawing.SystemColors.Window
    Appearance5.BorderColor = System.Drawing.Color.Silver
    Appearance5.FontData.Name = "Verdana"
    Me.UltraGrid1.DisplayLayout.Override.RowAppearance = Appearance5
    Me.UltraGrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
    Appearance2.BackColor = System.Drawing.SystemColors.Highlight
    Me.UltraGrid1.DisplayLayout.Override.SelectedCellAppearance = Appearance2
    Me.UltraGrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
    Me.UltraGrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
    Me.UltraGrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
    Me.UltraGrid1.DisplayLayout.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.BottomFixed
    Appearance16.BorderColor = System.Drawing.Color.Transparent
    Me.UltraGrid1.DisplayLayout.Override.SummaryFooterCaptionAppearance = Appearance16
    Appearance10.BackColor = System.Drawing.Color.LightYellow
    Me.UltraGrid1.DisplayLayout.Override.SummaryValueAppearance = Appearance10
    Appearance11.BackColor = System.Drawing.SystemColors.ControlLight
    Me.UltraGrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance11
    Me.UltraGrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
    Me.UltraGrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
    Me.UltraGrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.UltraGrid1.Location = New System.Drawing.Point(0, 0)
    Me.UltraGrid1.Margin = New System.Windows.Forms.Padding(0)
    Me.UltraGrid1.Name = "UltraGrid1"
    Me.UltraGrid1.Size = New System.Drawing.Size(433, 120)
    Me.UltraGrid1.TabIndex = 7
    Me.UltraGrid1.TabStop = False
    Me.UltraGrid1.Text = "Weiterverrechnung"
    '
    'grpBottom
    '
    Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance12.BackColor = System.Drawing.SystemColors.InactiveCaption
    Appearance12.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
    Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
    Me.grpBottom.Appearance = Appearance12
    Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedFlat
    Me.grpBottom.Controls.Add(Me.cmdExit)
    Me.grpBottom.Controls.Add(Me.cmdOK)
    Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.grpBottom.Location = New System.Drawing.Point(0, 120)
    Me.grpBottom.Name = "grpBottom"
    Me.grpBottom.Size = New System.Drawing.Size(433, 40)
    Me.grpBottom.TabIndex = 141
    '
    'cmdExit
    '
    Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
    Me.cmdExit.Appearance = Appearance17
    Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
    Me.cmdExit.Location = New System.Drawing.Point(325, 8)
    Me.cmdExit.Name = "cmdExit"
    Me.cmdExit.Size = New System.Drawing.Size(96, 24)
    Me.cmdExit.TabIndex = 103
    Me.cmdExit.Text = "Abbrechen"
    Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'cmdOK
    '
    Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
    Me.cmdOK.Appearance = Appearance18
    Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
    Me.cmdOK.Location = New System.Drawing.Point(213, 8)
    Me.cmdOK.Name = "cmdOK"
    Me.cmdOK.Size = New System.Drawing.Size(96, 24)
    Me.cmdOK.TabIndex = 102
    Me.cmdOK.Text = "Speichern"
    Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
    '
    'Mvertrag_ZA_LST
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
    Me.BackColor = System.Drawing.Color.White
    Me.Controls.Add(Me.grpBottom)
    Me.Controls.Add(Me.UltraGrid1)
    Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Margin = New System.Windows.Forms.Padding(0)
    Me.Name = "Mvertrag_ZA_LST"
    Me.Size = New System.Drawing.Size(430, 160)
    CType(Me.UltraGrid1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
    Me.grpBottom.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents UltraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
  Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
  Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
  Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton

End Class
