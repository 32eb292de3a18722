<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ORT_DTL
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ORT_DTL))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LblORTland = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtORTland = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblORTplz = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtORTplz = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblORTort = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtORTort = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtORTland, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtORTplz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtORTort, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.LblORTland)
        Me.TabPage1.Controls.Add(Me.TxtORTland)
        Me.TabPage1.Controls.Add(Me.LblORTplz)
        Me.TabPage1.Controls.Add(Me.TxtORTplz)
        Me.TabPage1.Controls.Add(Me.LblORTort)
        Me.TabPage1.Controls.Add(Me.TxtORTort)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'LblORTland
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblORTland.Appearance = Appearance1
        Me.LblORTland.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblORTland.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblORTland.Location = New System.Drawing.Point(9, 16)
        Me.LblORTland.Name = "LblORTland"
        Me.LblORTland.Size = New System.Drawing.Size(160, 20)
        Me.LblORTland.TabIndex = 1
        Me.LblORTland.Text = "Land"
        '
        'TxtORTland
        '
        Me.TxtORTland.AutoSize = False
        Me.TxtORTland.DisplayMember = "CodeText"
        Me.TxtORTland.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtORTland.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtORTland.LimitToList = True
        Me.TxtORTland.Location = New System.Drawing.Point(176, 16)
        Me.TxtORTland.MaxLength = 3
        Me.TxtORTland.Name = "TxtORTland"
        Me.TxtORTland.Size = New System.Drawing.Size(60, 20)
        Me.TxtORTland.TabIndex = 1
        Me.TxtORTland.ValueMember = "Code"
        '
        'LblORTplz
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblORTplz.Appearance = Appearance2
        Me.LblORTplz.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblORTplz.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblORTplz.Location = New System.Drawing.Point(9, 44)
        Me.LblORTplz.Name = "LblORTplz"
        Me.LblORTplz.Size = New System.Drawing.Size(160, 20)
        Me.LblORTplz.TabIndex = 1
        Me.LblORTplz.Text = "Postleitzahl"
        '
        'TxtORTplz
        '
        Me.TxtORTplz.AutoSize = False
        Me.TxtORTplz.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtORTplz.Location = New System.Drawing.Point(176, 44)
        Me.TxtORTplz.MaxLength = 10
        Me.TxtORTplz.Name = "TxtORTplz"
        Me.TxtORTplz.Size = New System.Drawing.Size(81, 20)
        Me.TxtORTplz.TabIndex = 1
        '
        'LblORTort
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblORTort.Appearance = Appearance3
        Me.LblORTort.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblORTort.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblORTort.Location = New System.Drawing.Point(9, 72)
        Me.LblORTort.Name = "LblORTort"
        Me.LblORTort.Size = New System.Drawing.Size(160, 20)
        Me.LblORTort.TabIndex = 1
        Me.LblORTort.Text = "Ort"
        '
        'TxtORTort
        '
        Me.TxtORTort.AutoSize = False
        Me.TxtORTort.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.TxtORTort.Location = New System.Drawing.Point(176, 72)
        Me.TxtORTort.MaxLength = 50
        Me.TxtORTort.Name = "TxtORTort"
        Me.TxtORTort.Size = New System.Drawing.Size(260, 20)
        Me.TxtORTort.TabIndex = 1
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance4.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance4.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance4
        Me.grpHeader.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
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
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance5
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
        Appearance6.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance6.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance6.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance6
        Me.grpBottom.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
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
        Appearance7.Image = resources.GetObject("Appearance7.Image")
        Me.cmdExit.Appearance = Appearance7
        Me.cmdExit.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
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
        Appearance8.Image = resources.GetObject("Appearance8.Image")
        Me.cmdOK.Appearance = Appearance8
        Me.cmdOK.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance9.BackColor = System.Drawing.SystemColors.Window
        Appearance9.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance9.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance10.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance10.BorderColor = System.Drawing.Color.Transparent
        Appearance10.FontData.BoldAsString = "True"
        Appearance10.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance10
        Appearance11.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance11.BackColor2 = System.Drawing.SystemColors.Window
        Appearance11.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance11.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance11.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance11
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance12.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance12
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Ort"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = CType(1, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'ORT_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "ORT_DTL"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TxtORTland, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtORTplz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtORTort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblORTland As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtORTland As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblORTplz As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtORTplz As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents LblORTort As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtORTort As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
