<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Mietvertrag_kopieren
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Mietvertrag_kopieren))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel4 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMVKbeginn = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtMVKtops = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtPJname = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.txtSUBE2 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtSUBE1 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblMVKadnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtMVKadnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.txtMVKadnr2 = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.UltraLabel2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblERprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtMVKbeginn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKtops, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPJname, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKadnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMVKadnr2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.UltraLabel4)
        Me.TabPage1.Controls.Add(Me.UltraLabel3)
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtMVKbeginn)
        Me.TabPage1.Controls.Add(Me.txtMVKtops)
        Me.TabPage1.Controls.Add(Me.txtPJname)
        Me.TabPage1.Controls.Add(Me.txtSUBE2)
        Me.TabPage1.Controls.Add(Me.txtSUBE1)
        Me.TabPage1.Controls.Add(Me.lblMVKadnr)
        Me.TabPage1.Controls.Add(Me.txtMVKadnr)
        Me.TabPage1.Controls.Add(Me.txtMVKadnr2)
        Me.TabPage1.Controls.Add(Me.UltraLabel2)
        Me.TabPage1.Controls.Add(Me.lblERprojektnr)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(528, 173)
        '
        'UltraLabel4
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance1
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(48, 102)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel4.TabIndex = 142
        Me.UltraLabel4.Text = "-2"
        '
        'UltraLabel3
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance2
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(48, 78)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(25, 20)
        Me.UltraLabel3.TabIndex = 141
        Me.UltraLabel3.Text = "-1"
        '
        'UltraLabel1
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance3
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 132)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(66, 20)
        Me.UltraLabel1.TabIndex = 140
        Me.UltraLabel1.Text = "Beginn"
        '
        'txtMVKbeginn
        '
        Me.txtMVKbeginn.AutoSize = False
        Me.txtMVKbeginn.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtMVKbeginn.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMVKbeginn.Location = New System.Drawing.Point(93, 132)
        Me.txtMVKbeginn.MaskInput = "{date}"
        Me.txtMVKbeginn.Name = "txtMVKbeginn"
        Me.txtMVKbeginn.Size = New System.Drawing.Size(89, 20)
        Me.txtMVKbeginn.TabIndex = 2
        Me.txtMVKbeginn.TabNavigation = CType(1, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        Me.txtMVKbeginn.Value = Nothing
        '
        'txtMVKtops
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.txtMVKtops.Appearance = Appearance4
        Me.txtMVKtops.AutoSize = False
        Me.txtMVKtops.BackColor = System.Drawing.Color.White
        Me.txtMVKtops.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMVKtops.Enabled = False
        Me.txtMVKtops.Location = New System.Drawing.Point(93, 44)
        Me.txtMVKtops.MaxLength = 100
        Me.txtMVKtops.Name = "txtMVKtops"
        Me.txtMVKtops.Size = New System.Drawing.Size(415, 20)
        Me.txtMVKtops.TabIndex = 138
        '
        'txtPJname
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.txtPJname.Appearance = Appearance5
        Me.txtPJname.AutoSize = False
        Me.txtPJname.BackColor = System.Drawing.Color.White
        Me.txtPJname.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtPJname.Enabled = False
        Me.txtPJname.Location = New System.Drawing.Point(93, 18)
        Me.txtPJname.MaxLength = 100
        Me.txtPJname.Name = "txtPJname"
        Me.txtPJname.Size = New System.Drawing.Size(415, 20)
        Me.txtPJname.TabIndex = 137
        '
        'txtSUBE2
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.txtSUBE2.Appearance = Appearance6
        Me.txtSUBE2.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE2.Location = New System.Drawing.Point(172, 103)
        Me.txtSUBE2.Name = "txtSUBE2"
        Me.txtSUBE2.Size = New System.Drawing.Size(336, 20)
        Me.txtSUBE2.TabIndex = 136
        '
        'txtSUBE1
        '
        Appearance7.TextVAlignAsString = "Middle"
        Me.txtSUBE1.Appearance = Appearance7
        Me.txtSUBE1.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtSUBE1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSUBE1.Location = New System.Drawing.Point(172, 78)
        Me.txtSUBE1.Name = "txtSUBE1"
        Me.txtSUBE1.Size = New System.Drawing.Size(336, 20)
        Me.txtSUBE1.TabIndex = 135
        '
        'lblMVKadnr
        '
        Appearance8.TextVAlignAsString = "Middle"
        Me.lblMVKadnr.Appearance = Appearance8
        Me.lblMVKadnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMVKadnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMVKadnr.Location = New System.Drawing.Point(9, 78)
        Me.lblMVKadnr.Name = "lblMVKadnr"
        Me.lblMVKadnr.Size = New System.Drawing.Size(54, 20)
        Me.lblMVKadnr.TabIndex = 133
        Me.lblMVKadnr.Text = "Mieter"
        '
        'txtMVKadnr
        '
        Me.txtMVKadnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.txtMVKadnr.ButtonsRight.Add(EditorButton1)
        Me.txtMVKadnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMVKadnr.Location = New System.Drawing.Point(93, 78)
        Me.txtMVKadnr.MaskInput = "nnnnnn"
        Me.txtMVKadnr.Name = "txtMVKadnr"
        Me.txtMVKadnr.PromptChar = " "c
        Me.txtMVKadnr.Size = New System.Drawing.Size(66, 20)
        Me.txtMVKadnr.TabIndex = 0
        Me.txtMVKadnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'txtMVKadnr2
        '
        Me.txtMVKadnr2.AutoSize = False
        EditorButton2.Text = ".."
        EditorButton2.Width = 14
        Me.txtMVKadnr2.ButtonsRight.Add(EditorButton2)
        Me.txtMVKadnr2.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtMVKadnr2.Location = New System.Drawing.Point(93, 102)
        Me.txtMVKadnr2.MaskInput = "nnnnnn"
        Me.txtMVKadnr2.Name = "txtMVKadnr2"
        Me.txtMVKadnr2.PromptChar = " "c
        Me.txtMVKadnr2.Size = New System.Drawing.Size(66, 20)
        Me.txtMVKadnr2.TabIndex = 1
        Me.txtMVKadnr2.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'UltraLabel2
        '
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance9
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel2.Location = New System.Drawing.Point(9, 44)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(100, 20)
        Me.UltraLabel2.TabIndex = 82
        Me.UltraLabel2.Text = "Einheiten"
        '
        'lblERprojektnr
        '
        Appearance10.TextVAlignAsString = "Middle"
        Me.lblERprojektnr.Appearance = Appearance10
        Me.lblERprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERprojektnr.Location = New System.Drawing.Point(9, 18)
        Me.lblERprojektnr.Name = "lblERprojektnr"
        Me.lblERprojektnr.Size = New System.Drawing.Size(78, 20)
        Me.lblERprojektnr.TabIndex = 80
        Me.lblERprojektnr.Text = "Projekt"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance11.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance11.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance11
        Me.grpHeader.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(547, 64)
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
        Appearance12.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance12
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(154, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(359, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Mietvertrag kopieren"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance13.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance13.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance13
        Me.grpBottom.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 272)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(547, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Me.cmdExit.Appearance = Appearance14
        Me.cmdExit.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdExit.Location = New System.Drawing.Point(420, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Me.cmdOK.Appearance = Appearance15
        Me.cmdOK.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Location = New System.Drawing.Point(308, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance16.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance16.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance17.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance17.BorderColor = System.Drawing.Color.Transparent
        Appearance17.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance18.BackColor2 = System.Drawing.SystemColors.Window
        Appearance18.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance18.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance18.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance18
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Margin = New System.Windows.Forms.Padding(0)
        Me.TabControl.Name = "TabControl"
        Appearance19.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance19
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(530, 194)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Auswahl"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = CType(1, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(528, 173)
        '
        'Mietvertrag_kopieren
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "Mietvertrag_kopieren"
        Me.Size = New System.Drawing.Size(547, 312)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtMVKbeginn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKtops, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPJname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKadnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMVKadnr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblERprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents txtMVKtops As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtPJname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKbeginn As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtSUBE1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblMVKadnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtMVKadnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtMVKadnr2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
End Class
