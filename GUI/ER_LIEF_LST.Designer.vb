Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ER_LIEF_LST
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton6 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand2 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("PJNR")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ADNR")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("SUBE")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("blank")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.xxxPJNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.xxxADNR = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.Unternehmer = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.context_Unternehmer = New System.Windows.Forms.ContextMenu()
        Me.Unternehmer_delete = New System.Windows.Forms.MenuItem()
        CType(Me.xxxPJNR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxADNR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Unternehmer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'xxxPJNR
        '
        Me.xxxPJNR.AutoSize = False
        EditorButton5.Text = ".."
        EditorButton5.Width = 14
        Me.xxxPJNR.ButtonsRight.Add(EditorButton5)
        Me.xxxPJNR.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.xxxPJNR.Location = New System.Drawing.Point(237, 190)
        Me.xxxPJNR.MaskInput = "nnnnnnnnnn"
        Me.xxxPJNR.Name = "xxxPJNR"
        Me.xxxPJNR.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxPJNR.Size = New System.Drawing.Size(110, 20)
        Me.xxxPJNR.TabIndex = 1
        Me.xxxPJNR.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'xxxADNR
        '
        Me.xxxADNR.AutoSize = False
        EditorButton6.Text = ".."
        EditorButton6.Width = 14
        Me.xxxADNR.ButtonsRight.Add(EditorButton6)
        Me.xxxADNR.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.xxxADNR.Location = New System.Drawing.Point(253, 190)
        Me.xxxADNR.MaskInput = "nnnnnn"
        Me.xxxADNR.Name = "xxxADNR"
        Me.xxxADNR.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxADNR.Size = New System.Drawing.Size(77, 20)
        Me.xxxADNR.TabIndex = 1
        Me.xxxADNR.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'Unternehmer
        '
        Me.Unternehmer.ContextMenu = Me.context_Unternehmer
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.Unternehmer.DisplayLayout.Appearance = Appearance3
        UltraGridColumn6.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance4.TextHAlignAsString = "Right"
        UltraGridColumn6.CellAppearance = Appearance4
        UltraGridColumn6.DefaultCellValue = "0"
        UltraGridColumn6.EditorComponent = Me.xxxPJNR
        UltraGridColumn6.Header.Caption = "Projekt"
        UltraGridColumn6.Header.VisiblePosition = 0
        UltraGridColumn6.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn6.Width = 100
        UltraGridColumn7.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn7.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        Appearance5.TextHAlignAsString = "Right"
        UltraGridColumn7.CellAppearance = Appearance5
        UltraGridColumn7.DefaultCellValue = "0"
        UltraGridColumn7.EditorComponent = Me.xxxADNR
        UltraGridColumn7.Header.Caption = "Adresse"
        UltraGridColumn7.Header.VisiblePosition = 1
        UltraGridColumn7.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        UltraGridColumn7.Width = 80
        UltraGridColumn8.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn8.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance6.FontData.BoldAsString = "True"
        UltraGridColumn8.CellAppearance = Appearance6
        UltraGridColumn8.Header.Caption = "Suchbegriff"
        UltraGridColumn8.Header.VisiblePosition = 2
        UltraGridColumn8.Width = 320
        UltraGridColumn9.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        UltraGridColumn9.ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
        UltraGridColumn9.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.BackColor2 = System.Drawing.Color.Transparent
        Appearance13.TextHAlignAsString = "Center"
        UltraGridColumn9.CellAppearance = Appearance13
        UltraGridColumn9.Header.Caption = ""
        UltraGridColumn9.Header.VisiblePosition = 3
        UltraGridColumn9.Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
        UltraGridColumn9.Width = 43
        UltraGridBand2.Columns.AddRange(New Object() {UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9})
        Me.Unternehmer.DisplayLayout.BandsSerializer.Add(UltraGridBand2)
        Me.Unternehmer.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Unternehmer.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance14.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance14.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.Unternehmer.DisplayLayout.GroupByBox.Appearance = Appearance14
        Appearance15.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Unternehmer.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance15
        Me.Unternehmer.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.Unternehmer.DisplayLayout.GroupByBox.Hidden = True
        Appearance16.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance16.BackColor2 = System.Drawing.SystemColors.Control
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance16.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Unternehmer.DisplayLayout.GroupByBox.PromptAppearance = Appearance16
        Me.Unternehmer.DisplayLayout.MaxColScrollRegions = 1
        Me.Unternehmer.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.AddRowAppearance = Appearance19
        Me.Unternehmer.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.TemplateOnBottom
        Me.Unternehmer.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.Unternehmer.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Unternehmer.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.Unternehmer.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.Unternehmer.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Black
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.Unternehmer.DisplayLayout.Override.CellAppearance = Appearance21
        Me.Unternehmer.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.Unternehmer.DisplayLayout.Override.CellPadding = 0
        Appearance22.BackColor = System.Drawing.SystemColors.Control
        Appearance22.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.Unternehmer.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance23.BackColor = System.Drawing.SystemColors.Highlight
        Appearance23.BackColor2 = System.Drawing.SystemColors.Window
        Appearance23.FontData.Name = "Verdana"
        Appearance23.TextHAlignAsString = "Left"
        Me.Unternehmer.DisplayLayout.Override.HeaderAppearance = Appearance23
        Me.Unternehmer.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Unternehmer.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance24.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Unternehmer.DisplayLayout.Override.HotTrackRowAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Appearance25.BorderColor = System.Drawing.Color.Black
        Appearance25.FontData.Name = "Verdana"
        Me.Unternehmer.DisplayLayout.Override.RowAppearance = Appearance25
        Me.Unternehmer.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.Highlight
        Me.Unternehmer.DisplayLayout.Override.SelectedCellAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.SystemColors.Window
        Appearance27.BorderColor = System.Drawing.Color.Black
        Me.Unternehmer.DisplayLayout.Override.SelectedRowAppearance = Appearance27
        Me.Unternehmer.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Unternehmer.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.Unternehmer.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLight
        Me.Unternehmer.DisplayLayout.Override.TemplateAddRowAppearance = Appearance28
        Me.Unternehmer.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.Unternehmer.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.Unternehmer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Unternehmer.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Unternehmer.Location = New System.Drawing.Point(0, 0)
        Me.Unternehmer.Name = "Unternehmer"
        Me.Unternehmer.Size = New System.Drawing.Size(582, 500)
        Me.Unternehmer.TabIndex = 5
        Me.Unternehmer.TabStop = False
        Me.Unternehmer.Text = "Unternehmer"
        '
        'context_Unternehmer
        '
        Me.context_Unternehmer.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Unternehmer_delete})
        '
        'Unternehmer_delete
        '
        Me.Unternehmer_delete.Index = 0
        Me.Unternehmer_delete.Text = "Löschen"
        '
        'ER_LIEF_LST
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Unternehmer)
        Me.Controls.Add(Me.xxxADNR)
        Me.Controls.Add(Me.xxxPJNR)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ER_LIEF_LST"
        Me.Size = New System.Drawing.Size(582, 500)
        CType(Me.xxxPJNR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxADNR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Unternehmer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Unternehmer As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents xxxADNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents xxxPJNR As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents context_Unternehmer As System.Windows.Forms.ContextMenu
    Friend WithEvents Unternehmer_delete As System.Windows.Forms.MenuItem

End Class
