<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kvertrag_ad_LST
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
    Friend WithEvents Ultragrid1 As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents Adresse_delete As System.Windows.Forms.MenuItem
    Friend WithEvents TxtMNGadnrWV As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents context_Käufer As System.Windows.Forms.ContextMenu

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADNR")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SUBE")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TxtMNGadnrWV = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me._Fill_panel = New System.Windows.Forms.Panel
        Me.Ultragrid1 = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.context_Käufer = New System.Windows.Forms.ContextMenu
        Me.Adresse_delete = New System.Windows.Forms.MenuItem
        CType(Me.TxtMNGadnrWV, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Fill_panel.SuspendLayout()
        CType(Me.Ultragrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TxtMNGadnrWV
        '
        Me.TxtMNGadnrWV.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.TxtMNGadnrWV.ButtonsRight.Add(EditorButton1)
        Me.TxtMNGadnrWV.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtMNGadnrWV.Location = New System.Drawing.Point(112, 40)
        Me.TxtMNGadnrWV.MaskInput = "nnnnnn"
        Me.TxtMNGadnrWV.Name = "TxtMNGadnrWV"
        Me.TxtMNGadnrWV.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtMNGadnrWV.Size = New System.Drawing.Size(66, 20)
        Me.TxtMNGadnrWV.TabIndex = 165
        Me.TxtMNGadnrWV.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        '_Fill_panel
        '
        Me._Fill_panel.AutoScroll = True
        Me._Fill_panel.Controls.Add(Me.Ultragrid1)
        Me._Fill_panel.Controls.Add(Me.TxtMNGadnrWV)
        Me._Fill_panel.Cursor = System.Windows.Forms.Cursors.Default
        Me._Fill_panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me._Fill_panel.Location = New System.Drawing.Point(0, 0)
        Me._Fill_panel.Name = "_Fill_panel"
        Me._Fill_panel.Size = New System.Drawing.Size(280, 64)
        Me._Fill_panel.TabIndex = 0
        '
        'Ultragrid1
        '
        Me.Ultragrid1.ContextMenu = Me.context_Käufer
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Ultragrid1.DisplayLayout.Appearance = Appearance1
        UltraGridColumn1.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance2.TextHAlignAsString = "Right"
        UltraGridColumn1.CellAppearance = Appearance2
        UltraGridColumn1.DefaultCellValue = "0"
        UltraGridColumn1.EditorComponent = Me.TxtMNGadnrWV
        UltraGridColumn1.Header.Caption = "Adresse"
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn1.Width = 66
        UltraGridColumn2.CellActivation = Infragistics.Win.UltraWinGrid.Activation.Disabled
        UltraGridColumn2.Header.Caption = "Suchbegriff"
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.Width = 206
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2})
        Me.Ultragrid1.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.Ultragrid1.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Ultragrid1.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.Ultragrid1.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance5.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Ultragrid1.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.Ultragrid1.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Ultragrid1.DisplayLayout.GroupByBox.Hidden = True
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance4.BackColor2 = System.Drawing.SystemColors.Control
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Ultragrid1.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.Ultragrid1.DisplayLayout.MaxColScrollRegions = 1
        Me.Ultragrid1.DisplayLayout.MaxRowScrollRegions = 1
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Appearance6.BorderColor = System.Drawing.Color.Black
        Me.Ultragrid1.DisplayLayout.Override.ActiveCellAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BorderColor = System.Drawing.Color.Black
        Me.Ultragrid1.DisplayLayout.Override.ActiveRowAppearance = Appearance7
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.Color.Black
        Me.Ultragrid1.DisplayLayout.Override.AddRowAppearance = Appearance11
        Me.Ultragrid1.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.Ultragrid1.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Ultragrid1.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.Ultragrid1.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Ultragrid1.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.Ultragrid1.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Ultragrid1.DisplayLayout.Override.CellAppearance = Appearance9
        Me.Ultragrid1.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Ultragrid1.DisplayLayout.Override.CellPadding = 0
        Appearance8.BackColor = System.Drawing.SystemColors.Control
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.Ultragrid1.DisplayLayout.Override.GroupByRowAppearance = Appearance8
        Appearance12.BackColor = System.Drawing.SystemColors.Highlight
        Appearance12.BackColor2 = System.Drawing.SystemColors.Window
        Appearance12.FontData.Name = "Verdana"
        Appearance12.TextHAlignAsString = "Left"
        Me.Ultragrid1.DisplayLayout.Override.HeaderAppearance = Appearance12
        Me.Ultragrid1.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Ultragrid1.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Ultragrid1.DisplayLayout.Override.HotTrackRowAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.SystemColors.Window
        Appearance14.BorderColor = System.Drawing.Color.Silver
        Appearance14.FontData.Name = "Verdana"
        Me.Ultragrid1.DisplayLayout.Override.RowAppearance = Appearance14
        Me.Ultragrid1.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.SystemColors.Highlight
        Me.Ultragrid1.DisplayLayout.Override.SelectedCellAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BorderColor = System.Drawing.Color.Black
        Me.Ultragrid1.DisplayLayout.Override.SelectedRowAppearance = Appearance16
        Me.Ultragrid1.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Ultragrid1.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Ultragrid1.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance17.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Ultragrid1.DisplayLayout.Override.TemplateAddRowAppearance = Appearance17
        Me.Ultragrid1.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Ultragrid1.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Ultragrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ultragrid1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ultragrid1.Location = New System.Drawing.Point(0, 0)
        Me.Ultragrid1.Name = "Ultragrid1"
        Me.Ultragrid1.Size = New System.Drawing.Size(280, 64)
        Me.Ultragrid1.TabIndex = 5
        Me.Ultragrid1.TabStop = False
        Me.Ultragrid1.Text = "Ultragrid1"
        '
        'context_Käufer
        '
        Me.context_Käufer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Adresse_delete})
        '
        'Adresse_delete
        '
        Me.Adresse_delete.Index = 0
        Me.Adresse_delete.Text = "Löschen"
        '
        'Kvertrag_ad_LST
        '
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._Fill_panel)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "Kvertrag_ad_LST"
        Me.Size = New System.Drawing.Size(280, 64)
        CType(Me.TxtMNGadnrWV, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Fill_panel.ResumeLayout(False)
        CType(Me.Ultragrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
