<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Projekt_EXPORT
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

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblListe As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblPJprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtPJprojektnr As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblPJname As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtPJname As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents OutDir As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents FolderBrowser As System.Windows.Forms.FolderBrowserDialog

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Projekt_EXPORT))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.OutDir = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblPJprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtPJprojektnr = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblPJname = New Infragistics.Win.Misc.UltraLabel()
        Me.TxtPJname = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblListe = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.FolderBrowser = New System.Windows.Forms.FolderBrowserDialog()
        Me.TabPage1.SuspendLayout()
        CType(Me.OutDir, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.OutDir)
        Me.TabPage1.Controls.Add(Me.LblPJprojektnr)
        Me.TabPage1.Controls.Add(Me.TxtPJprojektnr)
        Me.TabPage1.Controls.Add(Me.LblPJname)
        Me.TabPage1.Controls.Add(Me.TxtPJname)
        Me.TabPage1.Controls.Add(Me.LblListe)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(528, 218)
        '
        'OutDir
        '
        Me.OutDir.AutoSize = False
        EditorButton1.Text = ".."
        EditorButton1.Width = 16
        Me.OutDir.ButtonsRight.Add(EditorButton1)
        Me.OutDir.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.OutDir.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OutDir.Location = New System.Drawing.Point(176, 91)
        Me.OutDir.MaxLength = 100
        Me.OutDir.Name = "OutDir"
        Me.OutDir.Size = New System.Drawing.Size(299, 20)
        Me.OutDir.TabIndex = 31
        '
        'LblPJprojektnr
        '
        Appearance14.TextVAlignAsString = "Middle"
        Me.LblPJprojektnr.Appearance = Appearance14
        Me.LblPJprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPJprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPJprojektnr.Location = New System.Drawing.Point(9, 18)
        Me.LblPJprojektnr.Name = "LblPJprojektnr"
        Me.LblPJprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblPJprojektnr.TabIndex = 29
        Me.LblPJprojektnr.Text = "Projekt"
        '
        'TxtPJprojektnr
        '
        Me.TxtPJprojektnr.AutoSize = False
        Me.TxtPJprojektnr.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtPJprojektnr.Location = New System.Drawing.Point(176, 18)
        Me.TxtPJprojektnr.MaskInput = "nnnnnnnnnn"
        Me.TxtPJprojektnr.Name = "TxtPJprojektnr"
        Me.TxtPJprojektnr.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.TxtPJprojektnr.Size = New System.Drawing.Size(80, 20)
        Me.TxtPJprojektnr.TabIndex = 28
        Me.TxtPJprojektnr.TabNavigation = Infragistics.Win.UltraWinMaskedEdit.MaskedEditTabNavigation.NextControl
        '
        'LblPJname
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblPJname.Appearance = Appearance1
        Me.LblPJname.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPJname.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPJname.Location = New System.Drawing.Point(9, 46)
        Me.LblPJname.Name = "LblPJname"
        Me.LblPJname.Size = New System.Drawing.Size(160, 20)
        Me.LblPJname.TabIndex = 27
        Me.LblPJname.Text = "Bezeichnung"
        '
        'TxtPJname
        '
        Me.TxtPJname.AutoSize = False
        Me.TxtPJname.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Standard
        Me.TxtPJname.Location = New System.Drawing.Point(176, 46)
        Me.TxtPJname.MaxLength = 50
        Me.TxtPJname.Name = "TxtPJname"
        Me.TxtPJname.Size = New System.Drawing.Size(283, 20)
        Me.TxtPJname.TabIndex = 30
        '
        'LblListe
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblListe.Appearance = Appearance4
        Me.LblListe.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblListe.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblListe.Location = New System.Drawing.Point(9, 91)
        Me.LblListe.Name = "LblListe"
        Me.LblListe.Size = New System.Drawing.Size(160, 20)
        Me.LblListe.TabIndex = 26
        Me.LblListe.Text = "Ausgabeverzeichnis"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance8.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance8.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grpHeader.Appearance = Appearance8
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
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
        Appearance9.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance9
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(347, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Projekt exportieren"
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance11.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grpBottom.Appearance = Appearance11
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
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
        Appearance7.Image = resources.GetObject("Appearance7.Image")
        Me.cmdExit.Appearance = Appearance7
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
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
        Appearance6.Image = resources.GetObject("Appearance8.Image")
        Me.cmdOK.Appearance = Appearance6
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.cmdOK.Location = New System.Drawing.Point(308, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance18.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance18.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.SystemColors.Window
        Appearance19.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance19.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance19.BorderColor = System.Drawing.Color.Transparent
        Appearance19.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance19
        Appearance2.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance2.BackColor2 = System.Drawing.SystemColors.Window
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance2.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Appearance2.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance2
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance3.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance3
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(530, 239)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2010
        Me.TabControl.TabIndex = 1
        Tab1.TabPage = Me.TabPage1
        Tab1.Text = "Exportieren"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(528, 218)
        '
        'FolderBrowser
        '
        Me.FolderBrowser.Description = "Ausgabeverzeichnis auswählen"
        Me.FolderBrowser.RootFolder = System.Environment.SpecialFolder.Desktop
        '
        'Projekt_EXPORT
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0, 0, 0, 0)
        Me.Name = "Projekt_EXPORT"
        Me.Size = New System.Drawing.Size(547, 357)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.OutDir, System.ComponentModel.ISupportInitialize).EndInit()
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

End Class
