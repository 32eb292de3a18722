<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GEWHST_DTL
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GEWHST_DTL))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGWHgewerknr2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.txtGWHgewgruppe2 = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.lblGWHgewgruppe2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGWHgewerknr2 = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGWHbezeichnung = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGWHbezeichnung = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblGWHid = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGWHid = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblGWHbetrag = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGWHbetrag = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtGWHgewerknr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGWHgewgruppe2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGWHbezeichnung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGWHid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGWHbetrag, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpBottom.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtGWHgewerknr2)
        Me.TabPage1.Controls.Add(Me.txtGWHgewgruppe2)
        Me.TabPage1.Controls.Add(Me.lblGWHgewgruppe2)
        Me.TabPage1.Controls.Add(Me.lblGWHgewerknr2)
        Me.TabPage1.Controls.Add(Me.lblGWHbezeichnung)
        Me.TabPage1.Controls.Add(Me.txtGWHbezeichnung)
        Me.TabPage1.Controls.Add(Me.lblGWHid)
        Me.TabPage1.Controls.Add(Me.txtGWHid)
        Me.TabPage1.Controls.Add(Me.lblGWHbetrag)
        Me.TabPage1.Controls.Add(Me.txtGWHbetrag)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(478, 191)
        '
        'UltraLabel1
        '
        Appearance1.FontData.ItalicAsString = "True"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(9, 104)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(160, 20)
        Me.UltraLabel1.TabIndex = 92
        Me.UltraLabel1.Text = "umbuchen auf"
        '
        'txtGWHgewerknr2
        '
        Me.txtGWHgewerknr2.AutoSize = False
        Me.txtGWHgewerknr2.DisplayMember = "Bezeichnung"
        Me.txtGWHgewerknr2.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtGWHgewerknr2.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtGWHgewerknr2.Location = New System.Drawing.Point(176, 158)
        Me.txtGWHgewerknr2.MaxDropDownItems = 25
        Me.txtGWHgewerknr2.MaxLength = 3
        Me.txtGWHgewerknr2.Name = "txtGWHgewerknr2"
        Me.txtGWHgewerknr2.Size = New System.Drawing.Size(273, 20)
        Me.txtGWHgewerknr2.TabIndex = 3
        Me.txtGWHgewerknr2.ValueMember = "Gewerk"
        '
        'txtGWHgewgruppe2
        '
        Me.txtGWHgewgruppe2.AutoSize = False
        Me.txtGWHgewgruppe2.DisplayMember = "CodeText"
        Me.txtGWHgewgruppe2.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtGWHgewgruppe2.DropDownStyle = CType(1, Infragistics.Win.DropDownStyle)
        Me.txtGWHgewgruppe2.Location = New System.Drawing.Point(176, 130)
        Me.txtGWHgewgruppe2.MaxDropDownItems = 15
        Me.txtGWHgewgruppe2.MaxLength = 3
        Me.txtGWHgewgruppe2.Name = "txtGWHgewgruppe2"
        Me.txtGWHgewgruppe2.Size = New System.Drawing.Size(273, 20)
        Me.txtGWHgewgruppe2.TabIndex = 2
        Me.txtGWHgewgruppe2.ValueMember = "Code"
        '
        'lblGWHgewgruppe2
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblGWHgewgruppe2.Appearance = Appearance2
        Me.lblGWHgewgruppe2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGWHgewgruppe2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGWHgewgruppe2.Location = New System.Drawing.Point(9, 130)
        Me.lblGWHgewgruppe2.Name = "lblGWHgewgruppe2"
        Me.lblGWHgewgruppe2.Size = New System.Drawing.Size(160, 20)
        Me.lblGWHgewgruppe2.TabIndex = 91
        Me.lblGWHgewgruppe2.Text = "... Gewerkgruppe"
        '
        'lblGWHgewerknr2
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.lblGWHgewerknr2.Appearance = Appearance3
        Me.lblGWHgewerknr2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGWHgewerknr2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGWHgewerknr2.Location = New System.Drawing.Point(9, 158)
        Me.lblGWHgewerknr2.Name = "lblGWHgewerknr2"
        Me.lblGWHgewerknr2.Size = New System.Drawing.Size(160, 20)
        Me.lblGWHgewerknr2.TabIndex = 90
        Me.lblGWHgewerknr2.Text = "... Gewerknummer"
        '
        'lblGWHbezeichnung
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblGWHbezeichnung.Appearance = Appearance4
        Me.lblGWHbezeichnung.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGWHbezeichnung.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGWHbezeichnung.Location = New System.Drawing.Point(9, 17)
        Me.lblGWHbezeichnung.Name = "lblGWHbezeichnung"
        Me.lblGWHbezeichnung.Size = New System.Drawing.Size(160, 20)
        Me.lblGWHbezeichnung.TabIndex = 7
        Me.lblGWHbezeichnung.Text = "Bezeichnung "
        '
        'txtGWHbezeichnung
        '
        Me.txtGWHbezeichnung.AutoSize = False
        Me.txtGWHbezeichnung.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtGWHbezeichnung.Location = New System.Drawing.Point(176, 17)
        Me.txtGWHbezeichnung.Multiline = True
        Me.txtGWHbezeichnung.Name = "txtGWHbezeichnung"
        Me.txtGWHbezeichnung.ShowOverflowIndicator = True
        Me.txtGWHbezeichnung.Size = New System.Drawing.Size(273, 40)
        Me.txtGWHbezeichnung.TabIndex = 0
        '
        'lblGWHid
        '
        Appearance5.TextVAlignAsString = "Middle"
        Me.lblGWHid.Appearance = Appearance5
        Me.lblGWHid.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGWHid.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGWHid.Location = New System.Drawing.Point(362, 65)
        Me.lblGWHid.Name = "lblGWHid"
        Me.lblGWHid.Size = New System.Drawing.Size(33, 20)
        Me.lblGWHid.TabIndex = 1
        Me.lblGWHid.Text = "Id"
        Me.lblGWHid.Visible = False
        '
        'txtGWHid
        '
        Me.txtGWHid.AutoSize = False
        Me.txtGWHid.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtGWHid.Location = New System.Drawing.Point(401, 65)
        Me.txtGWHid.MaskInput = "nnnnnn"
        Me.txtGWHid.Name = "txtGWHid"
        Me.txtGWHid.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGWHid.Size = New System.Drawing.Size(48, 20)
        Me.txtGWHid.TabIndex = 1
        Me.txtGWHid.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        Me.txtGWHid.Visible = False
        '
        'lblGWHbetrag
        '
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblGWHbetrag.Appearance = Appearance6
        Me.lblGWHbetrag.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGWHbetrag.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGWHbetrag.Location = New System.Drawing.Point(9, 65)
        Me.lblGWHbetrag.Name = "lblGWHbetrag"
        Me.lblGWHbetrag.Size = New System.Drawing.Size(160, 20)
        Me.lblGWHbetrag.TabIndex = 1
        Me.lblGWHbetrag.Text = "Betrag"
        '
        'txtGWHbetrag
        '
        Me.txtGWHbetrag.AutoSize = False
        Me.txtGWHbetrag.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtGWHbetrag.Location = New System.Drawing.Point(176, 65)
        Me.txtGWHbetrag.MaskInput = "-nn,nnn,nnn.nn"
        Me.txtGWHbetrag.Name = "txtGWHbetrag"
        Me.txtGWHbetrag.NumericType = CType(1, Infragistics.Win.UltraWinEditors.NumericType)
        Me.txtGWHbetrag.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.txtGWHbetrag.Size = New System.Drawing.Size(85, 20)
        Me.txtGWHbetrag.TabIndex = 1
        Me.txtGWHbetrag.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance7.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance7.BackGradientStyle = CType(4, Infragistics.Win.GradientStyle)
        Me.grpBottom.Appearance = Appearance7
        Me.grpBottom.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 226)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(494, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Me.cmdExit.Appearance = Appearance8
        Me.cmdExit.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdExit.Location = New System.Drawing.Point(367, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Me.cmdOK.Appearance = Appearance9
        Me.cmdOK.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Location = New System.Drawing.Point(255, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Appearance10.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance10.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance10.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance11.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance11.BorderColor = System.Drawing.Color.Transparent
        Appearance11.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance11
        Appearance12.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance12.BackColor2 = System.Drawing.SystemColors.Window
        Appearance12.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance12.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance12.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance12
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(7, 7)
        Me.TabControl.Name = "TabControl"
        Appearance13.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance13
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(480, 212)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Änderung "
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = CType(1, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(478, 191)
        '
        'GEWHST_DTL
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "GEWHST_DTL"
        Me.Size = New System.Drawing.Size(494, 265)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtGWHgewerknr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGWHgewgruppe2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGWHbezeichnung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGWHid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGWHbetrag, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblGWHbezeichnung As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGWHbezeichnung As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGWHgewerknr2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txtGWHgewgruppe2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents lblGWHgewgruppe2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGWHgewerknr2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblGWHid As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGWHid As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents lblGWHbetrag As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtGWHbetrag As Infragistics.Win.UltraWinEditors.UltraNumericEditor
End Class
