<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DOKMG_select
    Inherits System.Windows.Forms.UserControl

    'UserControl1 overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblFrist As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraLabel13 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtFrist As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents txtMNGarchiviertNEU As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblMNGarchiviertNEU As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblDatum As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtDatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents chkEmail As Infragistics.Win.UltraWinEditors.UltraCheckEditor
    Friend WithEvents lblEmail As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblAnlagen As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Dokument_Anhänge As GUI.Dokument_Anhänge
    Friend WithEvents txtAktion As Infragistics.Win.UltraWinEditors.UltraComboEditor

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DOKMG_select))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chkEmail = New Infragistics.Win.UltraWinEditors.UltraCheckEditor()
        Me.lblEmail = New Infragistics.Win.Misc.UltraLabel()
        Me.txtAktion = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblDatum = New Infragistics.Win.Misc.UltraLabel()
        Me.txtDatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.UltraLabel13 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtFrist = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.txtMNGarchiviertNEU = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblMNGarchiviertNEU = New Infragistics.Win.Misc.UltraLabel()
        Me.lblFrist = New Infragistics.Win.Misc.UltraLabel()
        Me.Dokument_Anhänge = New GUI.Dokument_Anhänge()
        Me.lblAnlagen = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.chkEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAktion, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFrist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMNGarchiviertNEU, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.chkEmail)
        Me.TabPage1.Controls.Add(Me.lblEmail)
        Me.TabPage1.Controls.Add(Me.txtAktion)
        Me.TabPage1.Controls.Add(Me.lblDatum)
        Me.TabPage1.Controls.Add(Me.txtDatum)
        Me.TabPage1.Controls.Add(Me.UltraLabel13)
        Me.TabPage1.Controls.Add(Me.txtFrist)
        Me.TabPage1.Controls.Add(Me.txtMNGarchiviertNEU)
        Me.TabPage1.Controls.Add(Me.lblMNGarchiviertNEU)
        Me.TabPage1.Controls.Add(Me.lblFrist)
        Me.TabPage1.Controls.Add(Me.Dokument_Anhänge)
        Me.TabPage1.Controls.Add(Me.lblAnlagen)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(528, 218)
        '
        'chkEmail
        '
        Me.chkEmail.BackColor = System.Drawing.Color.Transparent
        Me.chkEmail.BackColorInternal = System.Drawing.Color.Transparent
        Me.chkEmail.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.chkEmail.Location = New System.Drawing.Point(175, 68)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Size = New System.Drawing.Size(29, 20)
        Me.chkEmail.TabIndex = 3
        Me.chkEmail.TabStop = False
        '
        'lblEmail
        '
        Appearance17.TextHAlignAsString = "Left"
        Appearance17.TextVAlignAsString = "Middle"
        Me.lblEmail.Appearance = Appearance17
        Me.lblEmail.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblEmail.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.Location = New System.Drawing.Point(8, 68)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(149, 20)
        Me.lblEmail.TabIndex = 187
        Me.lblEmail.Text = "Als Email senden?"
        '
        'txtAktion
        '
        Appearance18.BackColor = System.Drawing.Color.White
        Me.txtAktion.Appearance = Appearance18
        Me.txtAktion.AutoSize = False
        Me.txtAktion.BackColor = System.Drawing.Color.White
        Me.txtAktion.DisplayMember = "CodeText2"
        Me.txtAktion.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtAktion.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtAktion.LimitToList = True
        Me.txtAktion.Location = New System.Drawing.Point(176, 16)
        Me.txtAktion.MaxDropDownItems = 40
        Me.txtAktion.MaxLength = 3
        Me.txtAktion.Name = "txtAktion"
        Me.txtAktion.Size = New System.Drawing.Size(332, 20)
        Me.txtAktion.TabIndex = 1
        Me.txtAktion.ValueMember = "Code"
        '
        'lblDatum
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblDatum.Appearance = Appearance1
        Me.lblDatum.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblDatum.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatum.Location = New System.Drawing.Point(9, 42)
        Me.lblDatum.Name = "lblDatum"
        Me.lblDatum.Size = New System.Drawing.Size(149, 20)
        Me.lblDatum.TabIndex = 184
        Me.lblDatum.Text = "Datum "
        '
        'txtDatum
        '
        Me.txtDatum.AutoSize = False
        Me.txtDatum.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtDatum.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtDatum.Location = New System.Drawing.Point(176, 42)
        Me.txtDatum.MaskInput = "{date}"
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(95, 20)
        Me.txtDatum.TabIndex = 2
        Me.txtDatum.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtDatum.Value = Nothing
        '
        'UltraLabel13
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.UltraLabel13.Appearance = Appearance2
        Me.UltraLabel13.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel13.Location = New System.Drawing.Point(9, 16)
        Me.UltraLabel13.Name = "UltraLabel13"
        Me.UltraLabel13.Size = New System.Drawing.Size(126, 20)
        Me.UltraLabel13.TabIndex = 148
        Me.UltraLabel13.Text = "Aktivität"
        '
        'txtFrist
        '
        Me.txtFrist.AutoSize = False
        Me.txtFrist.DateTime = New Date(1753, 1, 1, 0, 0, 0, 0)
        Me.txtFrist.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtFrist.Location = New System.Drawing.Point(176, 109)
        Me.txtFrist.MaskInput = "{date}"
        Me.txtFrist.Name = "txtFrist"
        Me.txtFrist.Size = New System.Drawing.Size(95, 20)
        Me.txtFrist.TabIndex = 4
        Me.txtFrist.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtFrist.Value = Nothing
        '
        'txtMNGarchiviertNEU
        '
        Me.txtMNGarchiviertNEU.AutoSize = False
        Me.txtMNGarchiviertNEU.DisplayMember = "CodeText"
        Me.txtMNGarchiviertNEU.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.txtMNGarchiviertNEU.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.txtMNGarchiviertNEU.Location = New System.Drawing.Point(176, 86)
        Me.txtMNGarchiviertNEU.MaxLength = 3
        Me.txtMNGarchiviertNEU.Name = "txtMNGarchiviertNEU"
        Me.txtMNGarchiviertNEU.Size = New System.Drawing.Size(220, 20)
        Me.txtMNGarchiviertNEU.TabIndex = 5
        Me.txtMNGarchiviertNEU.TabStop = False
        Me.txtMNGarchiviertNEU.ValueMember = "Code"
        '
        'lblMNGarchiviertNEU
        '
        Appearance15.TextVAlignAsString = "Middle"
        Me.lblMNGarchiviertNEU.Appearance = Appearance15
        Me.lblMNGarchiviertNEU.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMNGarchiviertNEU.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMNGarchiviertNEU.Location = New System.Drawing.Point(9, 86)
        Me.lblMNGarchiviertNEU.Name = "lblMNGarchiviertNEU"
        Me.lblMNGarchiviertNEU.Size = New System.Drawing.Size(126, 20)
        Me.lblMNGarchiviertNEU.TabIndex = 180
        Me.lblMNGarchiviertNEU.Text = "neuer Status"
        '
        'lblFrist
        '
        Appearance16.TextVAlignAsString = "Middle"
        Me.lblFrist.Appearance = Appearance16
        Me.lblFrist.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblFrist.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrist.Location = New System.Drawing.Point(9, 109)
        Me.lblFrist.Name = "lblFrist"
        Me.lblFrist.Size = New System.Drawing.Size(149, 20)
        Me.lblFrist.TabIndex = 150
        Me.lblFrist.Text = "Frist zu erledigen bis"
        '
        'Dokument_Anhänge
        '
        Me.Dokument_Anhänge.AllowDrop = True
        Me.Dokument_Anhänge.AutoScroll = True
        Me.Dokument_Anhänge.BackColor = System.Drawing.Color.White
        Me.Dokument_Anhänge.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dokument_Anhänge.Location = New System.Drawing.Point(176, 112)
        Me.Dokument_Anhänge.Name = "Dokument_Anhänge"
        Me.Dokument_Anhänge.Size = New System.Drawing.Size(332, 99)
        Me.Dokument_Anhänge.TabIndex = 189
        '
        'lblAnlagen
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblAnlagen.Appearance = Appearance3
        Me.lblAnlagen.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblAnlagen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnlagen.Location = New System.Drawing.Point(9, 112)
        Me.lblAnlagen.Name = "lblAnlagen"
        Me.lblAnlagen.Size = New System.Drawing.Size(149, 20)
        Me.lblAnlagen.TabIndex = 188
        Me.lblAnlagen.Text = "Datei ablegen"
        Me.lblAnlagen.Visible = False
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance4.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grpHeader.Appearance = Appearance4
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2003Header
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
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance5
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(347, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Mängel bearbeiten"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance6.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grpBottom.Appearance = Appearance6
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2003Header
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 317)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(547, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.cmdExit.Appearance = Appearance11
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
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
        Appearance12.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Me.cmdOK.Appearance = Appearance12
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cmdOK.Location = New System.Drawing.Point(308, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Appearance7.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance7.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance7.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Appearance8.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance8.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Appearance8.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance8
        Appearance9.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance9.BackColor2 = System.Drawing.SystemColors.Window
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance9.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance9
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance10.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance10
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(530, 239)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPCommand
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Generieren"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(528, 218)
        '
        'DOKMG_select
        '
        Me.AllowDrop = True
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "DOKMG_select"
        Me.Size = New System.Drawing.Size(547, 356)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.chkEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAktion, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFrist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMNGarchiviertNEU, System.ComponentModel.ISupportInitialize).EndInit()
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
