<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Firma_SignOn
    Inherits System.Windows.Forms.UserControl

    'UserControl-Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grpHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents grpBottom As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents cmdOK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents LblXXXuser As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXXXuser As Infragistics.Win.UltraWinEditors.UltraTextEditor
    Friend WithEvents lblHeader As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXXXfirma As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Lblxxxfirma As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents LblXXXpassword As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TxtXXXpassword As Infragistics.Win.UltraWinEditors.UltraTextEditor

    'Hinweis: Die folgende Prozedur ist für den Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Firma_SignOn))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtXXXfirma = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Lblxxxfirma = New Infragistics.Win.Misc.UltraLabel
        Me.LblXXXpassword = New Infragistics.Win.Misc.UltraLabel
        Me.TxtXXXpassword = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.LblXXXuser = New Infragistics.Win.Misc.UltraLabel
        Me.TxtXXXuser = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.grpHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblHeader = New Infragistics.Win.Misc.UltraLabel
        Me.grpBottom = New Infragistics.Win.Misc.UltraGroupBox
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton
        Me.cmdOK = New Infragistics.Win.Misc.UltraButton
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.TabPage1.SuspendLayout()
        CType(Me.TxtXXXfirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXpassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtXXXuser, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TabPage1.Controls.Add(Me.TxtXXXfirma)
        Me.TabPage1.Controls.Add(Me.Lblxxxfirma)
        Me.TabPage1.Controls.Add(Me.LblXXXpassword)
        Me.TabPage1.Controls.Add(Me.TxtXXXpassword)
        Me.TabPage1.Controls.Add(Me.LblXXXuser)
        Me.TabPage1.Controls.Add(Me.TxtXXXuser)
        Me.TabPage1.Location = New System.Drawing.Point(1, 20)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(439, 123)
        '
        'TxtXXXfirma
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.TxtXXXfirma.Appearance = Appearance1
        Me.TxtXXXfirma.AutoSize = False
        Me.TxtXXXfirma.BackColor = System.Drawing.Color.White
        Me.TxtXXXfirma.DisplayMember = "Bezeichnung"
        Me.TxtXXXfirma.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtXXXfirma.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.TxtXXXfirma.LimitToList = True
        Me.TxtXXXfirma.Location = New System.Drawing.Point(176, 16)
        Me.TxtXXXfirma.MaxDropDownItems = 30
        Me.TxtXXXfirma.MaxLength = 50
        Me.TxtXXXfirma.Name = "TxtXXXfirma"
        Me.TxtXXXfirma.Size = New System.Drawing.Size(230, 20)
        Me.TxtXXXfirma.TabIndex = 0
        Me.TxtXXXfirma.TabStop = False
        Me.TxtXXXfirma.ValueMember = "Firma"
        '
        'Lblxxxfirma
        '
        Appearance2.TextVAlignAsString = "Middle"
        Me.Lblxxxfirma.Appearance = Appearance2
        Me.Lblxxxfirma.BackColorInternal = System.Drawing.Color.Transparent
        Me.Lblxxxfirma.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lblxxxfirma.Location = New System.Drawing.Point(9, 16)
        Me.Lblxxxfirma.Name = "Lblxxxfirma"
        Me.Lblxxxfirma.Size = New System.Drawing.Size(160, 20)
        Me.Lblxxxfirma.TabIndex = 4
        Me.Lblxxxfirma.Text = "Firma"
        '
        'LblXXXpassword
        '
        Appearance3.TextVAlignAsString = "Middle"
        Me.LblXXXpassword.Appearance = Appearance3
        Me.LblXXXpassword.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblXXXpassword.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXXXpassword.Location = New System.Drawing.Point(8, 80)
        Me.LblXXXpassword.Name = "LblXXXpassword"
        Me.LblXXXpassword.Size = New System.Drawing.Size(160, 20)
        Me.LblXXXpassword.TabIndex = 3
        Me.LblXXXpassword.Text = "Kennwort"
        '
        'TxtXXXpassword
        '
        Me.TxtXXXpassword.AutoSize = False
        Me.TxtXXXpassword.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtXXXpassword.Location = New System.Drawing.Point(176, 80)
        Me.TxtXXXpassword.MaxLength = 20
        Me.TxtXXXpassword.Name = "TxtXXXpassword"
        Me.TxtXXXpassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtXXXpassword.Size = New System.Drawing.Size(230, 20)
        Me.TxtXXXpassword.TabIndex = 0
        '
        'LblXXXuser
        '
        Appearance4.TextVAlignAsString = "Middle"
        Me.LblXXXuser.Appearance = Appearance4
        Me.LblXXXuser.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblXXXuser.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblXXXuser.Location = New System.Drawing.Point(9, 53)
        Me.LblXXXuser.Name = "LblXXXuser"
        Me.LblXXXuser.Size = New System.Drawing.Size(160, 20)
        Me.LblXXXuser.TabIndex = 1
        Me.LblXXXuser.Text = "Benutzer"
        '
        'TxtXXXuser
        '
        Me.TxtXXXuser.AutoSize = False
        Me.TxtXXXuser.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2003
        Me.TxtXXXuser.Location = New System.Drawing.Point(176, 53)
        Me.TxtXXXuser.MaxLength = 50
        Me.TxtXXXuser.Name = "TxtXXXuser"
        Me.TxtXXXuser.Size = New System.Drawing.Size(230, 20)
        Me.TxtXXXuser.TabIndex = 1
        '
        'grpHeader
        '
        Me.grpHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.Silver
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpHeader.Appearance = Appearance5
        Me.grpHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2007Ribbon
        Me.grpHeader.Controls.Add(Me.picHeader)
        Me.grpHeader.Controls.Add(Me.lblHeader)
        Me.grpHeader.Location = New System.Drawing.Point(0, 0)
        Me.grpHeader.Name = "grpHeader"
        Me.grpHeader.Size = New System.Drawing.Size(456, 64)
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
        Appearance6.TextVAlignAsString = "Middle"
        Me.lblHeader.Appearance = Appearance6
        Me.lblHeader.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(184, 8)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(257, 48)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Geben Sie Benutzer und Kennwort ein und ordnen Sie eine Firma zu."
        '
        'grpBottom
        '
        Me.grpBottom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance40.BackColor = System.Drawing.Color.White
        Appearance40.BackColor2 = System.Drawing.Color.Silver
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grpBottom.Appearance = Appearance40
        Me.grpBottom.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2007Ribbon
        Me.grpBottom.Controls.Add(Me.cmdExit)
        Me.grpBottom.Controls.Add(Me.cmdOK)
        Me.grpBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpBottom.Location = New System.Drawing.Point(0, 225)
        Me.grpBottom.Name = "grpBottom"
        Me.grpBottom.Size = New System.Drawing.Size(456, 40)
        Me.grpBottom.TabIndex = 114
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdExit.Location = New System.Drawing.Point(329, 8)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVistaButton
        Me.cmdOK.Location = New System.Drawing.Point(217, 8)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(96, 24)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TabControl
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.DarkGray
        Appearance7.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance7.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.DarkGray
        Appearance8.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance8.BorderColor = System.Drawing.Color.Transparent
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Verdana"
        Me.TabControl.Appearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.DarkGray
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance9.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance9.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance9
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Location = New System.Drawing.Point(7, 72)
        Me.TabControl.Name = "TabControl"
        Appearance10.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance10
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(441, 144)
        Me.TabControl.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.TabControl.TabIndex = 1
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Anmeldung"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Standard
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(439, 123)
        '
        'Firma_SignOn
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.grpHeader)
        Me.Controls.Add(Me.grpBottom)
        Me.Controls.Add(Me.TabControl)
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.Name = "Firma_SignOn"
        Me.Size = New System.Drawing.Size(456, 263)
        Me.TabPage1.ResumeLayout(False)
        CType(Me.TxtXXXfirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXpassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtXXXuser, System.ComponentModel.ISupportInitialize).EndInit()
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
