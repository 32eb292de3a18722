<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Adresse_Zusatzfelder
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents _Fill_panel As System.Windows.Forms.Panel
    Friend WithEvents ZusatzFelder As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ec_Feldname As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ec_datum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents ec_combo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ec_text As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents ec_numerisch As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ec_Kontaktart As Infragistics.Win.UltraWinEditors.UltraComboEditor

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Feldtyp")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Feldname")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Feldpos")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Feldwert")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ec_Feldname = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me._Fill_panel = New System.Windows.Forms.Panel
        Me.ZusatzFelder = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ec_datum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
        Me.ec_combo = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.ec_text = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.ec_numerisch = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.ec_Kontaktart = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        CType(Me.ec_Feldname, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Fill_panel.SuspendLayout()
        CType(Me.ZusatzFelder, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_datum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_combo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_text, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_numerisch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ec_Kontaktart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ec_Feldname
        '
        Me.ec_Feldname.AutoSize = False
        Me.ec_Feldname.DisplayMember = "CodeText"
        Me.ec_Feldname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ec_Feldname.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ec_Feldname.LimitToList = True
        Me.ec_Feldname.Location = New System.Drawing.Point(318, 101)
        Me.ec_Feldname.MaxDropDownItems = 20
        Me.ec_Feldname.MaxLength = 3
        Me.ec_Feldname.Name = "ec_Feldname"
        Me.ec_Feldname.Size = New System.Drawing.Size(125, 20)
        Me.ec_Feldname.TabIndex = 51
        Me.ec_Feldname.TabStop = False
        Me.ec_Feldname.ValueMember = "Code"
        Me.ec_Feldname.Visible = False
        '
        '_Fill_panel
        '
        Me._Fill_panel.AutoScroll = True
        Me._Fill_panel.Controls.Add(Me.ZusatzFelder)
        Me._Fill_panel.Controls.Add(Me.ec_Feldname)
        Me._Fill_panel.Controls.Add(Me.ec_datum)
        Me._Fill_panel.Controls.Add(Me.ec_combo)
        Me._Fill_panel.Controls.Add(Me.ec_text)
        Me._Fill_panel.Controls.Add(Me.ec_numerisch)
        Me._Fill_panel.Controls.Add(Me.ec_Kontaktart)
        Me._Fill_panel.Cursor = System.Windows.Forms.Cursors.Default
        Me._Fill_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Fill_panel.Location = New System.Drawing.Point(0, 0)
        Me._Fill_panel.Name = "_Fill_panel"
        Me._Fill_panel.Size = New System.Drawing.Size(760, 376)
        Me._Fill_panel.TabIndex = 0
        '
        'ZusatzFelder
        '
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ZusatzFelder.DisplayLayout.Appearance = Appearance1
        UltraGridBand1.ColHeadersVisible = False
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.Hidden = True
        UltraGridColumn1.Width = 14
        Appearance2.TextVAlignAsString = "Middle"
        UltraGridColumn2.CellAppearance = Appearance2
        UltraGridColumn2.EditorComponent = Me.ec_Feldname
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.DropDownList
        UltraGridColumn2.UseEditorMaskSettings = True
        UltraGridColumn2.Width = 167
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.Hidden = True
        Appearance4.TextHAlignAsString = "Left"
        Appearance4.TextVAlignAsString = "Middle"
        UltraGridColumn4.CellAppearance = Appearance4
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.UseEditorMaskSettings = True
        UltraGridColumn4.Width = 450
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4})
        Me.ZusatzFelder.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.ZusatzFelder.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ZusatzFelder.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance5.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance5.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.ZusatzFelder.DisplayLayout.GroupByBox.Appearance = Appearance5
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ZusatzFelder.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
        Me.ZusatzFelder.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ZusatzFelder.DisplayLayout.GroupByBox.Hidden = True
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ZusatzFelder.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.ZusatzFelder.DisplayLayout.MaxColScrollRegions = 1
        Me.ZusatzFelder.DisplayLayout.MaxRowScrollRegions = 1
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BorderColor = System.Drawing.Color.Black
        Me.ZusatzFelder.DisplayLayout.Override.ActiveCellAppearance = Appearance8
        Me.ZusatzFelder.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.FixedAddRowOnTop
        Me.ZusatzFelder.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ZusatzFelder.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.ZusatzFelder.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ZusatzFelder.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Me.ZusatzFelder.DisplayLayout.Override.CardAreaAppearance = Appearance14
        Appearance15.BorderColor = System.Drawing.Color.Black
        Me.ZusatzFelder.DisplayLayout.Override.CellAppearance = Appearance15
        Me.ZusatzFelder.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.ZusatzFelder.DisplayLayout.Override.CellPadding = 0
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance9.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance9.BorderColor = System.Drawing.SystemColors.Window
        Me.ZusatzFelder.DisplayLayout.Override.GroupByRowAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.SystemColors.Highlight
        Appearance10.BackColor2 = System.Drawing.SystemColors.Window
        Appearance10.FontData.Name = "Verdana"
        Appearance10.TextHAlignAsString = "Left"
        Me.ZusatzFelder.DisplayLayout.Override.HeaderAppearance = Appearance10
        Me.ZusatzFelder.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ZusatzFelder.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance11.BorderColor = System.Drawing.Color.Black
        Me.ZusatzFelder.DisplayLayout.Override.HotTrackRowAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BorderColor = System.Drawing.Color.Black
        Appearance12.FontData.Name = "Verdana"
        Me.ZusatzFelder.DisplayLayout.Override.RowAppearance = Appearance12
        Me.ZusatzFelder.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance13.BackColor = System.Drawing.SystemColors.Highlight
        Me.ZusatzFelder.DisplayLayout.Override.SelectedCellAppearance = Appearance13
        Me.ZusatzFelder.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ZusatzFelder.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.ZusatzFelder.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.Color.Black
        Appearance16.TextVAlignAsString = "Middle"
        Me.ZusatzFelder.DisplayLayout.Override.TemplateAddRowAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.Color.Black
        Appearance17.TextVAlignAsString = "Middle"
        Me.ZusatzFelder.DisplayLayout.Override.TemplateAddRowPromptAppearance = Appearance17
        Me.ZusatzFelder.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ZusatzFelder.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ZusatzFelder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ZusatzFelder.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZusatzFelder.Location = New System.Drawing.Point(0, 0)
        Me.ZusatzFelder.Name = "ZusatzFelder"
        Me.ZusatzFelder.Size = New System.Drawing.Size(760, 376)
        Me.ZusatzFelder.TabIndex = 40
        Me.ZusatzFelder.Text = "UltraGrid1"
        '
        'ec_datum
        '
        Me.ec_datum.AutoSize = False
        Me.ec_datum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.ec_datum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ec_datum.Location = New System.Drawing.Point(324, 160)
        Me.ec_datum.MaskInput = "{date}"
        Me.ec_datum.Name = "ec_datum"
        Me.ec_datum.Size = New System.Drawing.Size(95, 20)
        Me.ec_datum.TabIndex = 50
        Me.ec_datum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.ec_datum.Value = Nothing
        Me.ec_datum.Visible = False
        '
        'ec_combo
        '
        Me.ec_combo.AutoSize = False
        Me.ec_combo.DisplayMember = "CodeText"
        Me.ec_combo.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ec_combo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ec_combo.LimitToList = True
        Me.ec_combo.Location = New System.Drawing.Point(325, 134)
        Me.ec_combo.MaxDropDownItems = 20
        Me.ec_combo.MaxLength = 0
        Me.ec_combo.Name = "ec_combo"
        Me.ec_combo.Size = New System.Drawing.Size(125, 20)
        Me.ec_combo.TabIndex = 49
        Me.ec_combo.TabStop = False
        Me.ec_combo.ValueMember = "Code"
        Me.ec_combo.Visible = False
        '
        'ec_text
        '
        Me.ec_text.AcceptsReturn = True
        Me.ec_text.AcceptsTab = True
        Me.ec_text.AutoSize = False
        Me.ec_text.Location = New System.Drawing.Point(320, 216)
        Me.ec_text.Name = "ec_text"
        Me.ec_text.ShowOverflowIndicator = True
        Me.ec_text.Size = New System.Drawing.Size(100, 30)
        Me.ec_text.TabIndex = 48
        Me.ec_text.Text = "UltraTextEditor1"
        Me.ec_text.Visible = False
        '
        'ec_numerisch
        '
        Me.ec_numerisch.FormatString = "nnnnnnnn"
        Me.ec_numerisch.Location = New System.Drawing.Point(321, 187)
        Me.ec_numerisch.MaskInput = "nnnnnnnn"
        Me.ec_numerisch.Name = "ec_numerisch"
        Me.ec_numerisch.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.ec_numerisch.Size = New System.Drawing.Size(100, 22)
        Me.ec_numerisch.TabIndex = 47
        Me.ec_numerisch.Visible = False
        '
        'ec_Kontaktart
        '
        Me.ec_Kontaktart.AutoSize = False
        Me.ec_Kontaktart.DisplayMember = "CodeText"
        Me.ec_Kontaktart.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.ec_Kontaktart.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.ec_Kontaktart.LimitToList = True
        Me.ec_Kontaktart.Location = New System.Drawing.Point(310, 256)
        Me.ec_Kontaktart.MaxLength = 3
        Me.ec_Kontaktart.Name = "ec_Kontaktart"
        Me.ec_Kontaktart.Size = New System.Drawing.Size(125, 20)
        Me.ec_Kontaktart.TabIndex = 46
        Me.ec_Kontaktart.TabStop = False
        Me.ec_Kontaktart.ValueMember = "Code"
        Me.ec_Kontaktart.Visible = False
        '
        'Adresse_Zusatzfelder
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._Fill_panel)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "Adresse_Zusatzfelder"
        Me.Size = New System.Drawing.Size(760, 376)
        CType(Me.ec_Feldname, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Fill_panel.ResumeLayout(False)
        Me._Fill_panel.PerformLayout()
        CType(Me.ZusatzFelder, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_datum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_combo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_text, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_numerisch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ec_Kontaktart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
