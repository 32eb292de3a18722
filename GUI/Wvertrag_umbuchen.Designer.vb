<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Wvertrag_umbuchen
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Wvertrag_umbuchen))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.xxxWVgewerknr = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.xxxWVgewgruppe = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.xxxWVbaulos = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblERbaulos = New Infragistics.Win.Misc.UltraLabel()
        Me.LblERgewgruppe = New Infragistics.Win.Misc.UltraLabel()
        Me.LblERgewerknr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtPJNAME = New Infragistics.Win.Misc.UltraLabel()
        Me.xxxWVprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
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
        CType(Me.xxxWVgewerknr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxWVgewgruppe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxWVbaulos, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xxxWVprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.xxxWVgewerknr)
        Me.TabPage1.Controls.Add(Me.xxxWVgewgruppe)
        Me.TabPage1.Controls.Add(Me.xxxWVbaulos)
        Me.TabPage1.Controls.Add(Me.LblERbaulos)
        Me.TabPage1.Controls.Add(Me.LblERgewgruppe)
        Me.TabPage1.Controls.Add(Me.LblERgewerknr)
        Me.TabPage1.Controls.Add(Me.txtPJNAME)
        Me.TabPage1.Controls.Add(Me.xxxWVprojektnr)
        Me.TabPage1.Controls.Add(Me.lblERprojektnr)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(528, 173)
        '
        'xxxWVgewerknr
        '
        Me.xxxWVgewerknr.AutoSize = False
        Me.xxxWVgewerknr.DisplayMember = "Bezeichnung"
        Me.xxxWVgewerknr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxWVgewerknr.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.xxxWVgewerknr.Location = New System.Drawing.Point(176, 109)
        Me.xxxWVgewerknr.MaxDropDownItems = 25
        Me.xxxWVgewerknr.MaxLength = 3
        Me.xxxWVgewerknr.Name = "xxxWVgewerknr"
        Me.xxxWVgewerknr.Size = New System.Drawing.Size(250, 20)
        Me.xxxWVgewerknr.TabIndex = 84
        Me.xxxWVgewerknr.ValueMember = "Gewerk"
        '
        'xxxWVgewgruppe
        '
        Me.xxxWVgewgruppe.AutoSize = False
        Me.xxxWVgewgruppe.DisplayMember = "CodeText"
        Me.xxxWVgewgruppe.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxWVgewgruppe.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.xxxWVgewgruppe.LimitToList = True
        Me.xxxWVgewgruppe.Location = New System.Drawing.Point(176, 81)
        Me.xxxWVgewgruppe.MaxDropDownItems = 15
        Me.xxxWVgewgruppe.MaxLength = 3
        Me.xxxWVgewgruppe.Name = "xxxWVgewgruppe"
        Me.xxxWVgewgruppe.Size = New System.Drawing.Size(250, 20)
        Me.xxxWVgewgruppe.TabIndex = 83
        Me.xxxWVgewgruppe.ValueMember = "Code"
        '
        'xxxWVbaulos
        '
        Me.xxxWVbaulos.AutoSize = False
        Me.xxxWVbaulos.DisplayMember = "Bezeichnung"
        Me.xxxWVbaulos.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxWVbaulos.Location = New System.Drawing.Point(176, 53)
        Me.xxxWVbaulos.MaxLength = 3
        Me.xxxWVbaulos.Name = "xxxWVbaulos"
        Me.xxxWVbaulos.Size = New System.Drawing.Size(250, 20)
        Me.xxxWVbaulos.TabIndex = 82
        Me.xxxWVbaulos.ValueMember = "Baulos"
        '
        'LblERbaulos
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblERbaulos.Appearance = Appearance1
        Me.LblERbaulos.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblERbaulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblERbaulos.Location = New System.Drawing.Point(9, 53)
        Me.LblERbaulos.Name = "LblERbaulos"
        Me.LblERbaulos.Size = New System.Drawing.Size(160, 20)
        Me.LblERbaulos.TabIndex = 86
        Me.LblERbaulos.Text = "Baulos"
        '
        'LblERgewgruppe
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblERgewgruppe.Appearance = Appearance2
        Me.LblERgewgruppe.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblERgewgruppe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblERgewgruppe.Location = New System.Drawing.Point(9, 81)
        Me.LblERgewgruppe.Name = "LblERgewgruppe"
        Me.LblERgewgruppe.Size = New System.Drawing.Size(160, 20)
        Me.LblERgewgruppe.TabIndex = 87
        Me.LblERgewgruppe.Text = "Gewerkgruppe"
        '
        'LblERgewerknr
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblERgewerknr.Appearance = Appearance3
        Me.LblERgewerknr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblERgewerknr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblERgewerknr.Location = New System.Drawing.Point(9, 109)
        Me.LblERgewerknr.Name = "LblERgewerknr"
        Me.LblERgewerknr.Size = New System.Drawing.Size(160, 20)
        Me.LblERgewerknr.TabIndex = 85
        Me.LblERgewerknr.Text = "Gewerknummer"
        '
        'txtPJNAME
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.txtPJNAME.Appearance = Appearance4
        Me.txtPJNAME.BackColorInternal = System.Drawing.Color.Transparent
        Me.txtPJNAME.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPJNAME.Location = New System.Drawing.Point(176, 18)
        Me.txtPJNAME.Name = "txtPJNAME"
        Me.txtPJNAME.Size = New System.Drawing.Size(353, 20)
        Me.txtPJNAME.TabIndex = 81
        Me.txtPJNAME.UseMnemonic = False
        '
        'xxxWVprojektnr
        '
        Me.xxxWVprojektnr.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 14
        Me.xxxWVprojektnr.ButtonsRight.Add(EditorButton1)
        Me.xxxWVprojektnr.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.xxxWVprojektnr.Location = New System.Drawing.Point(69, 18)
        Me.xxxWVprojektnr.MaskInput = "nnnnnnnnnn"
        Me.xxxWVprojektnr.Name = "xxxWVprojektnr"
        Me.xxxWVprojektnr.Nullable = True
        Me.xxxWVprojektnr.NullText = "0"
        Me.xxxWVprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.xxxWVprojektnr.Size = New System.Drawing.Size(94, 20)
        Me.xxxWVprojektnr.TabIndex = 79
        Me.xxxWVprojektnr.TabNavigation = CType(0, Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation)
        '
        'lblERprojektnr
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblERprojektnr.Appearance = Appearance5
        Me.lblERprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblERprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblERprojektnr.Location = New System.Drawing.Point(9, 18)
        Me.lblERprojektnr.Name = "lblERprojektnr"
        Me.lblERprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.lblERprojektnr.TabIndex = 80
        Me.lblERprojektnr.Text = "Projekt"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance6.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance6.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpHeader.Appearance = Appearance6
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
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance7
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(154, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(359, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Werkvertrag umbuchen"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance8.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance8.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance8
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
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Me.cmdExit.Appearance = Appearance9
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
        Appearance10.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Me.cmdOK.Appearance = Appearance10
        Me.cmdOK.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Location = New System.Drawing.Point(308, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance11.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance11.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.Window
        Appearance12.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance12.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Appearance12.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance12
        Appearance13.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance13.BackColor2 = System.Drawing.SystemColors.Window
        Appearance13.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance13.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance13.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance13
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance14.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance14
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
        'Wvertrag_umbuchen
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "Wvertrag_umbuchen"
        Me.Size = New System.Drawing.Size(547, 312)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.xxxWVgewerknr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxWVgewgruppe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxWVbaulos, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xxxWVprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents txtPJNAME As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxWVprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblERprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents xxxWVgewerknr As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents xxxWVgewgruppe As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents xxxWVbaulos As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblERbaulos As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblERgewgruppe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblERgewerknr As Infragistics.Win.Misc.UltraLabel

End Class
