Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.Misc
Imports Infragistics.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Projekt_RNM
    Inherits System.Windows.Forms.UserControl

    'UserControl1 überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Projekt_RNM))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel()
        Me.txtNEUprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblPJprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtPJprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblPJname = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtPJname = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblNEUgwvorlage = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGWKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGWKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGWKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGWKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGWKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGWKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtGWKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtGWKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtNEUprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPJprojektnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPJname, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.UltraLabel1)
        Me.TabPage1.Controls.Add(Me.txtNEUprojektnr)
        Me.TabPage1.Controls.Add(Me.LblPJprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtPJprojektnr)
        Me.TabPage1.Controls.Add(Me.LblPJname)
        Me.TabPage1.Controls.Add(Me.TxtPJname)
        Me.TabPage1.Controls.Add(Me.lblNEUgwvorlage)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(713, 414)
        '
        'UltraLabel1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(176, 155)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(543, 176)
        Me.UltraLabel1.TabIndex = 12
        Me.UltraLabel1.Text = "ACHTUNG:" & vbCrLf & vbCrLf & "Für diese Funktion dürfen keine Dokumente des betreffenden Projektes geöffnet sen !" & vbCrLf & vbCrLf & "Bitte stellen Sie sicher, daß niemand in diesem Projekt arbeitet."
        '
        'txtNEUprojektnr
        '
        Me.txtNEUprojektnr.AutoSize = False
        Me.txtNEUprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.txtNEUprojektnr.Location = New System.Drawing.Point(176, 100)
        Me.txtNEUprojektnr.MaskInput = "nnnnnnnnnn"
        Me.txtNEUprojektnr.Name = "txtNEUprojektnr"
        Me.txtNEUprojektnr.PromptChar = " "c
        Me.txtNEUprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.txtNEUprojektnr.TabIndex = 11
        Me.txtNEUprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblPJprojektnr
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.LblPJprojektnr.Appearance = Appearance2
        Me.LblPJprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPJprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPJprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.LblPJprojektnr.Name = "LblPJprojektnr"
        Me.LblPJprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblPJprojektnr.TabIndex = 9
        Me.LblPJprojektnr.Text = "Projekt"
        '
        'TxtPJprojektnr
        '
        Me.TxtPJprojektnr.AutoSize = False
        Me.TxtPJprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtPJprojektnr.Location = New System.Drawing.Point(176, 16)
        Me.TxtPJprojektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtPJprojektnr.Name = "TxtPJprojektnr"
        Me.TxtPJprojektnr.PromptChar = " "c
        Me.TxtPJprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.TxtPJprojektnr.TabIndex = 8
        Me.TxtPJprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblPJname
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblPJname.Appearance = Appearance3
        Me.LblPJname.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPJname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPJname.Location = New System.Drawing.Point(9, 44)
        Me.LblPJname.Name = "LblPJname"
        Me.LblPJname.Size = New System.Drawing.Size(160, 20)
        Me.LblPJname.TabIndex = 7
        Me.LblPJname.Text = "Bezeichnung"
        '
        'TxtPJname
        '
        Me.TxtPJname.AutoSize = False
        Me.TxtPJname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.OfficeXP
        Me.TxtPJname.Location = New System.Drawing.Point(176, 44)
        Me.TxtPJname.MaxLength = 50
        Me.TxtPJname.Name = "TxtPJname"
        Me.TxtPJname.Size = New System.Drawing.Size(270, 20)
        Me.TxtPJname.TabIndex = 10
        '
        'lblNEUgwvorlage
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblNEUgwvorlage.Appearance = Appearance4
        Me.lblNEUgwvorlage.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblNEUgwvorlage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNEUgwvorlage.Location = New System.Drawing.Point(9, 100)
        Me.lblNEUgwvorlage.Name = "lblNEUgwvorlage"
        Me.lblNEUgwvorlage.Size = New System.Drawing.Size(160, 20)
        Me.lblNEUgwvorlage.TabIndex = 6
        Me.lblNEUgwvorlage.Text = "Projekt NEU"
        '
        'LblGWKaeda
        '
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblGWKaeda.Appearance = Appearance5
        Me.LblGWKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKaeda.Location = New System.Drawing.Point(240, 526)
        Me.LblGWKaeda.Name = "LblGWKaeda"
        Me.LblGWKaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblGWKaeda.TabIndex = 131
        Me.LblGWKaeda.Text = "am"
        '
        'lblGWKaeuser
        '
        Appearance6.ForeColor = System.Drawing.Color.Gray
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblGWKaeuser.Appearance = Appearance6
        Me.lblGWKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGWKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGWKaeuser.Location = New System.Drawing.Point(21, 526)
        Me.lblGWKaeuser.Name = "lblGWKaeuser"
        Me.lblGWKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblGWKaeuser.TabIndex = 130
        Me.lblGWKaeuser.Text = "geändert von"
        '
        'LblGWKerda
        '
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.TextVAlignAsString = "Middle"
        Me.LblGWKerda.Appearance = Appearance7
        Me.LblGWKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKerda.Location = New System.Drawing.Point(240, 512)
        Me.LblGWKerda.Name = "LblGWKerda"
        Me.LblGWKerda.Size = New System.Drawing.Size(24, 16)
        Me.LblGWKerda.TabIndex = 128
        Me.LblGWKerda.Text = "am"
        '
        'LblGWKeruser
        '
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Appearance8.TextVAlignAsString = "Middle"
        Me.LblGWKeruser.Appearance = Appearance8
        Me.LblGWKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKeruser.Location = New System.Drawing.Point(21, 512)
        Me.LblGWKeruser.Name = "LblGWKeruser"
        Me.LblGWKeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblGWKeruser.TabIndex = 1000
        Me.LblGWKeruser.Text = "erstellt von"
        '
        'TxtGWKaeda
        '
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.TextVAlignAsString = "Middle"
        Me.TxtGWKaeda.Appearance = Appearance9
        Me.TxtGWKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGWKaeda.Location = New System.Drawing.Point(267, 526)
        Me.TxtGWKaeda.Name = "TxtGWKaeda"
        Me.TxtGWKaeda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGWKaeda.TabIndex = 133
        Me.TxtGWKaeda.Text = "01.01.0001 00:00:00"
        '
        'TxtGWKaeuser
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.TxtGWKaeuser.Appearance = Appearance10
        Me.TxtGWKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGWKaeuser.Location = New System.Drawing.Point(101, 526)
        Me.TxtGWKaeuser.Name = "TxtGWKaeuser"
        Me.TxtGWKaeuser.Size = New System.Drawing.Size(128, 16)
        Me.TxtGWKaeuser.TabIndex = 132
        Me.TxtGWKaeuser.Text = "Benutzer"
        '
        'TxtGWKerda
        '
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.TextVAlignAsString = "Middle"
        Me.TxtGWKerda.Appearance = Appearance11
        Me.TxtGWKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtGWKerda.Location = New System.Drawing.Point(267, 512)
        Me.TxtGWKerda.Name = "TxtGWKerda"
        Me.TxtGWKerda.Size = New System.Drawing.Size(128, 16)
        Me.TxtGWKerda.TabIndex = 129
        Me.TxtGWKerda.Text = "01.01.0001 00:00:00"
        '
        'txtGWKeruser
        '
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.TextVAlignAsString = "Middle"
        Me.txtGWKeruser.Appearance = Appearance12
        Me.txtGWKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGWKeruser.Location = New System.Drawing.Point(101, 512)
        Me.txtGWKeruser.Name = "txtGWKeruser"
        Me.txtGWKeruser.Size = New System.Drawing.Size(128, 16)
        Me.txtGWKeruser.TabIndex = 128
        Me.txtGWKeruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Appearance13.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance13.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance13
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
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
        Me.lblHeader.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Appearance14.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance14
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
        Me.grpBottom.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Appearance15.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance15.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance15
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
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
        Me.cmdExit.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Appearance16.Image = resources.GetObject("Appearance16.Image")
        Me.cmdExit.Appearance = Appearance16
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.cmdExit.Location = New System.Drawing.Point(608, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Appearance17.Image = resources.GetObject("Appearance17.Image")
        Me.cmdOK.Appearance = Appearance17
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.cmdOK.Location = New System.Drawing.Point(496, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.False
        '
        'TabControl
        '
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance18.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance18.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance19.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance19.BorderColor = System.Drawing.Color.Transparent
        Appearance19.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance19
        Appearance20.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance20.BackColor2 = System.Drawing.SystemColors.Window
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance20.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance20.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance20
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(715, 435)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.PropertyPage2003
        Me.TabControl.TabIndex = 1
        Appearance21.FontData.BoldAsString = "True"
        UltraTab1.Appearance = Appearance21
        UltraTab1.FixedWidth = 100
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Umschreiben"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(713, 414)
        '
        'PROJEKT_RNM
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblGWKaeda)
        Me.Controls.Add(Me.TxtGWKaeda)
        Me.Controls.Add(Me.lblGWKaeuser)
        Me.Controls.Add(Me.TxtGWKaeuser)
        Me.Controls.Add(Me.LblGWKerda)
        Me.Controls.Add(Me.TxtGWKerda)
        Me.Controls.Add(Me.LblGWKeruser)
        Me.Controls.Add(Me.txtGWKeruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "PROJEKT_RNM"
        Me.Size = New System.Drawing.Size(735, 583)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtNEUprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPJprojektnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPJname, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpHeader.ResumeLayout(False)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpBottom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpBottom.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl As UltraTabControl
    Friend WithEvents TabPageSharedControls As UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As UltraTabPageControl
    Friend WithEvents grpHeader As UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As UltraLabel
    Friend WithEvents grpBottom As UltraGroupBox
    Friend WithEvents cmdExit As UltraButton
    Friend WithEvents cmdOK As UltraButton
    Friend WithEvents LblGWKaeda As UltraLabel
    Friend WithEvents TxtGWKaeda As UltraLabel
    Friend WithEvents TxtGWKaeuser As UltraLabel
    Friend WithEvents LblGWKerda As UltraLabel
    Friend WithEvents TxtGWKerda As UltraLabel
    Friend WithEvents LblGWKeruser As UltraLabel
    Friend WithEvents lblGWKaeuser As UltraLabel
    Friend WithEvents txtGWKeruser As UltraLabel
    Friend WithEvents lblNEUgwvorlage As UltraLabel
    Friend WithEvents LblPJprojektnr As UltraLabel
    Friend WithEvents TxtPJprojektnr As UltraNumericEditor
    Friend WithEvents LblPJname As UltraLabel
    Friend WithEvents TxtPJname As UltraTextEditor
    Friend WithEvents txtNEUprojektnr As UltraNumericEditor
    Friend WithEvents UltraLabel1 As UltraLabel
End Class
