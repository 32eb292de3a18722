<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Kvertrag_POS_NEW_GU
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
    Friend WithEvents LblKVKzpname As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtKVKzpname As Infragistics.Win.UltraWinEditors.UltraComboEditor

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblGEWka_netto As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxSummeNetto As Infragistics.Win.UltraWinEditors.UltraNumericEditor

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Kvertrag_POS_NEW_GU))
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblKVKzpname = New Infragistics.Win.Misc.UltraLabel()
        Me.txtKVKzpname = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.xxxSummeNetto = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblGEWka_netto = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtKVKzpname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxSummeNetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpHeader.SuspendLayout()
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.LblKVKzpname)
        Me.TabPage1.Controls.Add(Me.txtKVKzpname)
        Me.TabPage1.Controls.Add(Me.xxxSummeNetto)
        Me.TabPage1.Controls.Add(Me.LblGEWka_netto)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(454, 133)
        '
        'LblKVKzpname
        '
        Appearance13.TextVAlignAsString = "Middle"
        Me.LblKVKzpname.Appearance = Appearance13
        Me.LblKVKzpname.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblKVKzpname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblKVKzpname.Location = New System.Drawing.Point(9, 52)
        Me.LblKVKzpname.Name = "LblKVKzpname"
        Me.LblKVKzpname.Size = New System.Drawing.Size(160, 20)
        Me.LblKVKzpname.TabIndex = 89
        Me.LblKVKzpname.Text = "Zahlplan"
        '
        'txtKVKzpname
        '
        Appearance21.BackColor = System.Drawing.Color.White
        Me.txtKVKzpname.Appearance = Appearance21
        Me.txtKVKzpname.AutoSize = False
        Me.txtKVKzpname.BackColor = System.Drawing.Color.White
        Me.txtKVKzpname.DisplayMember = "Bezeichnung"
        Me.txtKVKzpname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.txtKVKzpname.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtKVKzpname.LimitToList = True
        Me.txtKVKzpname.Location = New System.Drawing.Point(176, 52)
        Me.txtKVKzpname.MaxDropDownItems = 20
        Me.txtKVKzpname.MaxLength = 20
        Me.txtKVKzpname.Name = "txtKVKzpname"
        Me.txtKVKzpname.Size = New System.Drawing.Size(250, 20)
        Me.txtKVKzpname.TabIndex = 90
        Me.txtKVKzpname.ValueMember = "Zahlplan"
        '
        'xxxSummeNetto
        '
        Me.xxxSummeNetto.AutoSize = False
        Me.xxxSummeNetto.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.WindowsVista
        Me.xxxSummeNetto.Location = New System.Drawing.Point(176, 20)
        Me.xxxSummeNetto.MaskInput = "nnn,nnn,nnn.nn"
        Me.xxxSummeNetto.Name = "xxxSummeNetto"
        Me.xxxSummeNetto.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.xxxSummeNetto.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxSummeNetto.Size = New System.Drawing.Size(100, 20)
        Me.xxxSummeNetto.TabIndex = 79
        Me.xxxSummeNetto.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblGEWka_netto
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblGEWka_netto.Appearance = Appearance1
        Me.LblGEWka_netto.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGEWka_netto.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGEWka_netto.Location = New System.Drawing.Point(9, 20)
        Me.LblGEWka_netto.Name = "LblGEWka_netto"
        Me.LblGEWka_netto.Size = New System.Drawing.Size(160, 20)
        Me.LblGEWka_netto.TabIndex = 88
        Me.LblGEWka_netto.Text = "Vertragssumme netto"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance2.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.grpHeader.Appearance = Appearance2
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.CustomSolid
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(473, 64)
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
        Appearance33.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance33
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(274, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "lblHeader"
        '
        'grpBottom
        '
        Appearance34.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance34.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.grpBottom.Appearance = Appearance34
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.CustomSolid
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 234)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(473, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.cmdExit.Appearance = Appearance17
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdExit.Location = New System.Drawing.Point(346, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.cmdOK.Appearance = Appearance18
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdOK.Location = New System.Drawing.Point(234, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance19.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance19.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance20.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance20.BorderColor = System.Drawing.Color.Transparent
        Appearance20.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance20
        Appearance29.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance29.BackColor2 = System.Drawing.SystemColors.Window
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance29.BorderAlpha = Infragistics.Win.Alpha.UseAlphaLevel
        Appearance29.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance29
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance27.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance27
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(456, 154)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "GU-Auftragspositionen generieren"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(454, 133)
        '
        'Kvertrag_POS_NEW_GU
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Name = "Kvertrag_POS_NEW_GU"
        Me.Size = New System.Drawing.Size(473, 274)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtKVKzpname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxSummeNetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
