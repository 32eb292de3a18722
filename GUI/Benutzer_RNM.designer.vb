<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Benutzer_RNM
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Benutzer_RNM))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtNEUbenutzer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.LblPJprojektnr = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRbenutzer = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.lblNEUgwvorlage = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGWKaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.lblGWKaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGWKerda = New Infragistics.Win.Misc.UltraLabel()
        Me.LblGWKeruser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRaeda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRaeuser = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSRerda = New Infragistics.Win.Misc.UltraLabel()
        Me.txtUSReruser = New Infragistics.Win.Misc.UltraLabel()
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.picHeader = New System.Windows.Forms.PictureBox()
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel()
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.TabPage1.SuspendLayout()
        CType(Me.txtNEUbenutzer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUSRbenutzer, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.txtNEUbenutzer)
        Me.TabPage1.Controls.Add(Me.LblPJprojektnr)
        Me.TabPage1.Controls.Add(Me.txtUSRbenutzer)
        Me.TabPage1.Controls.Add(Me.lblNEUgwvorlage)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(453, 113)
        '
        'txtNEUbenutzer
        '
        Me.txtNEUbenutzer.AutoSize = False
        Me.txtNEUbenutzer.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtNEUbenutzer.Location = New System.Drawing.Point(176, 56)
        Me.txtNEUbenutzer.Name = "txtNEUbenutzer"
        Me.txtNEUbenutzer.Size = New System.Drawing.Size(230, 20)
        Me.txtNEUbenutzer.TabIndex = 11
        '
        'LblPJprojektnr
        '
        Appearance1.TextVAlignAsString = "Middle"
        Me.LblPJprojektnr.Appearance = Appearance1
        Me.LblPJprojektnr.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblPJprojektnr.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPJprojektnr.Location = New System.Drawing.Point(9, 16)
        Me.LblPJprojektnr.Name = "LblPJprojektnr"
        Me.LblPJprojektnr.Size = New System.Drawing.Size(160, 20)
        Me.LblPJprojektnr.TabIndex = 9
        Me.LblPJprojektnr.Text = "Benutzer"
        '
        'txtUSRbenutzer
        '
        Me.txtUSRbenutzer.AutoSize = False
        Me.txtUSRbenutzer.DisplayStyle = CType(3, Infragistics.Win.EmbeddableElementDisplayStyle)
        Me.txtUSRbenutzer.Location = New System.Drawing.Point(176, 16)
        Me.txtUSRbenutzer.Name = "txtUSRbenutzer"
        Me.txtUSRbenutzer.Size = New System.Drawing.Size(230, 20)
        Me.txtUSRbenutzer.TabIndex = 8
        '
        'lblNEUgwvorlage
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.lblNEUgwvorlage.Appearance = Appearance2
        Me.lblNEUgwvorlage.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblNEUgwvorlage.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNEUgwvorlage.Location = New System.Drawing.Point(9, 56)
        Me.lblNEUgwvorlage.Name = "lblNEUgwvorlage"
        Me.lblNEUgwvorlage.Size = New System.Drawing.Size(160, 20)
        Me.lblNEUgwvorlage.TabIndex = 6
        Me.lblNEUgwvorlage.Text = "Benutzer NEU"
        '
        'LblGWKaeda
        '
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblGWKaeda.Appearance = Appearance3
        Me.LblGWKaeda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKaeda.Location = New System.Drawing.Point(239, 226)
        Me.LblGWKaeda.Name = "LblGWKaeda"
        Me.LblGWKaeda.Size = New System.Drawing.Size(24, 16)
        Me.LblGWKaeda.TabIndex = 131
        Me.LblGWKaeda.Text = "am"
        '
        'lblGWKaeuser
        '
        Appearance4.ForeColor = System.Drawing.Color.Gray
        Appearance4.TextVAlignAsString = "Middle"
        Me.lblGWKaeuser.Appearance = Appearance4
        Me.lblGWKaeuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblGWKaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGWKaeuser.Location = New System.Drawing.Point(20, 226)
        Me.lblGWKaeuser.Name = "lblGWKaeuser"
        Me.lblGWKaeuser.Size = New System.Drawing.Size(72, 16)
        Me.lblGWKaeuser.TabIndex = 130
        Me.lblGWKaeuser.Text = "geändert von"
        '
        'LblGWKerda
        '
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.TextVAlignAsString = "Middle"
        Me.LblGWKerda.Appearance = Appearance5
        Me.LblGWKerda.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKerda.Location = New System.Drawing.Point(239, 212)
        Me.LblGWKerda.Name = "LblGWKerda"
        Me.LblGWKerda.Size = New System.Drawing.Size(24, 16)
        Me.LblGWKerda.TabIndex = 128
        Me.LblGWKerda.Text = "am"
        '
        'LblGWKeruser
        '
        Appearance6.ForeColor = System.Drawing.Color.Gray
        Appearance6.TextVAlignAsString = "Middle"
        Me.LblGWKeruser.Appearance = Appearance6
        Me.LblGWKeruser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblGWKeruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblGWKeruser.Location = New System.Drawing.Point(20, 212)
        Me.LblGWKeruser.Name = "LblGWKeruser"
        Me.LblGWKeruser.Size = New System.Drawing.Size(72, 16)
        Me.LblGWKeruser.TabIndex = 1000
        Me.LblGWKeruser.Text = "erstellt von"
        '
        'txtUSRaeda
        '
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.TextVAlignAsString = "Middle"
        Me.txtUSRaeda.Appearance = Appearance7
        Me.txtUSRaeda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSRaeda.Location = New System.Drawing.Point(266, 226)
        Me.txtUSRaeda.Name = "txtUSRaeda"
        Me.txtUSRaeda.Size = New System.Drawing.Size(128, 16)
        Me.txtUSRaeda.TabIndex = 133
        Me.txtUSRaeda.Text = "01.01.0001 00:00:00"
        '
        'txtUSRaeuser
        '
        Appearance8.ForeColor = System.Drawing.Color.Gray
        Appearance8.TextVAlignAsString = "Middle"
        Me.txtUSRaeuser.Appearance = Appearance8
        Me.txtUSRaeuser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSRaeuser.Location = New System.Drawing.Point(100, 226)
        Me.txtUSRaeuser.Name = "txtUSRaeuser"
        Me.txtUSRaeuser.Size = New System.Drawing.Size(128, 16)
        Me.txtUSRaeuser.TabIndex = 132
        Me.txtUSRaeuser.Text = "Benutzer"
        '
        'txtUSRerda
        '
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.TextVAlignAsString = "Middle"
        Me.txtUSRerda.Appearance = Appearance9
        Me.txtUSRerda.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSRerda.Location = New System.Drawing.Point(266, 212)
        Me.txtUSRerda.Name = "txtUSRerda"
        Me.txtUSRerda.Size = New System.Drawing.Size(128, 16)
        Me.txtUSRerda.TabIndex = 129
        Me.txtUSRerda.Text = "01.01.0001 00:00:00"
        '
        'txtUSReruser
        '
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.TextVAlignAsString = "Middle"
        Me.txtUSReruser.Appearance = Appearance10
        Me.txtUSReruser.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUSReruser.Location = New System.Drawing.Point(100, 212)
        Me.txtUSReruser.Name = "txtUSReruser"
        Me.txtUSReruser.Size = New System.Drawing.Size(128, 16)
        Me.txtUSReruser.TabIndex = 128
        Me.txtUSReruser.Text = "Benutzer"
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance11.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpHeader.Appearance = Appearance11
        Me.grpHeader.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(467, 64)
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
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(268, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "lblHeader"
        '
        'grpBottom
        '
        Appearance13.BackColor = System.Drawing.SystemColors.InactiveCaption
        Appearance13.BackColor2 = System.Drawing.SystemColors.InactiveCaptionText
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.grpBottom.Appearance = Appearance13
        Me.grpBottom.BorderStyle = CType(7, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(5, 252)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(456, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.Image = resources.GetObject("Appearance14.Image")
        Me.cmdExit.Appearance = Appearance14
        Me.cmdExit.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdExit.Location = New System.Drawing.Point(329, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 101
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.Image = resources.GetObject("Appearance15.Image")
        Me.cmdOK.Appearance = Appearance15
        Me.cmdOK.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdOK.Location = New System.Drawing.Point(217, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 100
        Me.cmdOK.Text = "Speichern"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance16.BackColor = System.Drawing.SystemColors.Window
        Appearance16.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance16.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance16.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance17.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance17.BorderColor = System.Drawing.Color.Transparent
        Appearance17.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance17
        Appearance18.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance18.BackColor2 = System.Drawing.SystemColors.Window
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance18.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance18.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance18
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(455, 134)
        Me.TabControl.Style = CType(6, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 1
        Appearance19.FontData.BoldAsString = "True"
        UltraTab1.Appearance = Appearance19
        UltraTab1.FixedWidth = 100
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Umschreiben"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = CType(1, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(453, 113)
        '
        'Benutzer_RNM
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.LblGWKaeda)
        Me.Controls.Add(Me.txtUSRaeda)
        Me.Controls.Add(Me.lblGWKaeuser)
        Me.Controls.Add(Me.txtUSRaeuser)
        Me.Controls.Add(Me.LblGWKerda)
        Me.Controls.Add(Me.txtUSRerda)
        Me.Controls.Add(Me.LblGWKeruser)
        Me.Controls.Add(Me.txtUSReruser)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "Benutzer_RNM"
        Me.Size = New System.Drawing.Size(467, 295)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.txtNEUbenutzer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUSRbenutzer, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents LblGWKaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtUSRaeda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtUSRaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGWKerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtUSRerda As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblGWKeruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblGWKaeuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtUSReruser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lblNEUgwvorlage As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblPJprojektnr As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents txtUSRbenutzer As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents txtNEUbenutzer As Infragistics.Win.UltraWinEditors.UltraTextEditor
End Class
