<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainTH
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainTH))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraStatusPanel1 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim UltraStatusPanel2 As Infragistics.Win.UltraWinStatusBar.UltraStatusPanel = New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TabPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtL_Kaufverträge_th = New CTL_Kaufverträge()
        Me.cmdExit = New Infragistics.Win.Misc.UltraButton()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtL_Haftbriefe_th = New CTL_Haftbriefe()
        Me.TabPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtL_Ausgangsrechnungen_th = New CTL_Ausgangsrechnungen()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtL_Geschäftsfälle_th = New CTL_Geschäftsfälle()
        Me.TabControl = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.TabPageSharedControls = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraStatusBar = New Infragistics.Win.UltraWinStatusBar.UltraStatusBar()
        Me.LogoutTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Backgroundpicture = New Infragistics.Win.UltraWinEditors.UltraPictureBox()
        Me.TabPage1.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        CType(Me.UltraStatusBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CtL_Kaufverträge_th)
        Me.TabPage1.Controls.Add(Me.cmdExit)
        Me.TabPage1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(1, 31)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1056, 418)
        '
        'CtL_Kaufverträge_th
        '
        Me.CtL_Kaufverträge_th.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CtL_Kaufverträge_th.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtL_Kaufverträge_th.Location = New System.Drawing.Point(4, 10)
        Me.CtL_Kaufverträge_th.Name = "CtL_Kaufverträge_th"
        Me.CtL_Kaufverträge_th.Size = New System.Drawing.Size(1047, 382)
        Me.CtL_Kaufverträge_th.TabIndex = 0
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.cmdExit.Appearance = Appearance1
        Me.cmdExit.ButtonStyle = CType(15, Infragistics.Win.UIElementButtonStyle)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Location = New System.Drawing.Point(487, 172)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(96, 24)
        Me.cmdExit.TabIndex = 3
        Me.cmdExit.Text = "Abbrechen"
        Me.cmdExit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.CtL_Haftbriefe_th)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(1056, 418)
        '
        'CtL_Haftbriefe_th
        '
        Me.CtL_Haftbriefe_th.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CtL_Haftbriefe_th.BackColor = System.Drawing.Color.White
        Me.CtL_Haftbriefe_th.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtL_Haftbriefe_th.Location = New System.Drawing.Point(4, 10)
        Me.CtL_Haftbriefe_th.Name = "CtL_Haftbriefe_th"
        Me.CtL_Haftbriefe_th.Size = New System.Drawing.Size(1047, 382)
        Me.CtL_Haftbriefe_th.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.CtL_Ausgangsrechnungen_th)
        Me.TabPage2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1056, 418)
        '
        'CtL_Ausgangsrechnungen_th
        '
        Me.CtL_Ausgangsrechnungen_th.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CtL_Ausgangsrechnungen_th.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CtL_Ausgangsrechnungen_th.Location = New System.Drawing.Point(4, 10)
        Me.CtL_Ausgangsrechnungen_th.Name = "CtL_Ausgangsrechnungen_th"
        Me.CtL_Ausgangsrechnungen_th.Size = New System.Drawing.Size(1047, 382)
        Me.CtL_Ausgangsrechnungen_th.TabIndex = 0
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.CtL_Geschäftsfälle_th)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1056, 418)
        '
        'CtL_Geschäftsfälle_th
        '
        Me.CtL_Geschäftsfälle_th.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.CtL_Geschäftsfälle_th.Location = New System.Drawing.Point(4, 10)
        Me.CtL_Geschäftsfälle_th.Name = "CtL_Geschäftsfälle_th"
        Me.CtL_Geschäftsfälle_th.Size = New System.Drawing.Size(1047, 382)
        Me.CtL_Geschäftsfälle_th.TabIndex = 0
        '
        'TabControl
        '
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.BackColor2 = System.Drawing.SystemColors.ActiveCaption
        Appearance2.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance2.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ActiveTabAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Appearance3.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Appearance3.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance3.BorderColor = System.Drawing.Color.Transparent
        Appearance3.FontData.Name = "Verdana"
        Appearance3.FontData.SizeInPoints = 10.0!
        Me.TabControl.Appearance = Appearance3
        Appearance4.BackColor = System.Drawing.SystemColors.ActiveCaption
        Appearance4.BackColor2 = System.Drawing.SystemColors.Window
        Appearance4.BackGradientStyle = CType(5, Infragistics.Win.GradientStyle)
        Appearance4.BorderAlpha = CType(3, Infragistics.Win.Alpha)
        Appearance4.BorderColor = System.Drawing.Color.Transparent
        Me.TabControl.ClientAreaAppearance = Appearance4
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPageSharedControls)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl5)
        Me.TabControl.Controls.Add(Me.UltraTabPageControl1)
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl.ImageSize = New System.Drawing.Size(24, 24)
        Me.TabControl.InterTabSpacing = New Infragistics.Win.DefaultableInteger(1)
        Me.TabControl.Location = New System.Drawing.Point(0, 0)
        Me.TabControl.Name = "TabControl"
        Appearance5.FontData.BoldAsString = "True"
        Me.TabControl.SelectedTabAppearance = Appearance5
        Me.TabControl.SharedControlsPage = Me.TabPageSharedControls
        Me.TabControl.Size = New System.Drawing.Size(1058, 450)
        Me.TabControl.Style = CType(9, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.TabControl.TabIndex = 2
        Appearance6.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        UltraTab1.Appearance = Appearance6
        UltraTab1.Key = "KV"
        UltraTab1.TabPage = Me.TabPage1
        UltraTab1.Text = "Kaufverträge"
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        UltraTab2.Appearance = Appearance7
        UltraTab2.Key = "BG"
        UltraTab2.TabPage = Me.UltraTabPageControl5
        UltraTab2.Text = "Bankgarantien"
        Appearance8.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        UltraTab3.Appearance = Appearance8
        UltraTab3.Key = "RE"
        UltraTab3.TabPage = Me.TabPage2
        UltraTab3.Text = "Zahlungsanforderungen"
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        UltraTab4.Appearance = Appearance9
        UltraTab4.Key = "GF"
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "Geschäftsfälle"
        Me.TabControl.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.TabControl.TabSize = New System.Drawing.Size(0, 30)
        Me.TabControl.TabsPerRow = 8
        Me.TabControl.TabStop = False
        Me.TabControl.ViewStyle = CType(1, Infragistics.Win.UltraWinTabControl.ViewStyle)
        Me.TabControl.Visible = False
        '
        'TabPageSharedControls
        '
        Me.TabPageSharedControls.Location = New System.Drawing.Point(-10000, -10000)
        Me.TabPageSharedControls.Name = "TabPageSharedControls"
        Me.TabPageSharedControls.Size = New System.Drawing.Size(1056, 418)
        '
        'UltraStatusBar
        '
        Me.UltraStatusBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.FontData.Name = "Verdana"
        Me.UltraStatusBar.Appearance = Appearance10
        Me.UltraStatusBar.Dock = System.Windows.Forms.DockStyle.None
        Me.UltraStatusBar.Location = New System.Drawing.Point(0, 427)
        Me.UltraStatusBar.Name = "UltraStatusBar"
        UltraStatusPanel1.Key = "Projekt"
        UltraStatusPanel1.SizingMode = CType(3, Infragistics.Win.UltraWinStatusBar.PanelSizingMode)
        UltraStatusPanel1.Width = 300
        UltraStatusPanel2.Key = "User"
        UltraStatusPanel2.SizingMode = CType(1, Infragistics.Win.UltraWinStatusBar.PanelSizingMode)
        UltraStatusPanel2.Style = CType(1, Infragistics.Win.UltraWinStatusBar.PanelStyle)
        Me.UltraStatusBar.Panels.AddRange(New Infragistics.Win.UltraWinStatusBar.UltraStatusPanel() {UltraStatusPanel1, UltraStatusPanel2})
        Me.UltraStatusBar.Size = New System.Drawing.Size(1058, 23)
        Me.UltraStatusBar.TabIndex = 3
        '
        'LogoutTimer
        '
        Me.LogoutTimer.Interval = 300000
        '
        'Backgroundpicture
        '
        Appearance11.AlphaLevel = CType(50, Short)
        Me.Backgroundpicture.Appearance = Appearance11
        Me.Backgroundpicture.BackColor = System.Drawing.Color.White
        Me.Backgroundpicture.BorderShadowColor = System.Drawing.Color.Empty
        Me.Backgroundpicture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Backgroundpicture.Location = New System.Drawing.Point(0, 0)
        Me.Backgroundpicture.Name = "Backgroundpicture"
        Me.Backgroundpicture.ScaleImage = CType(1, Infragistics.Win.ScaleImage)
        Me.Backgroundpicture.Size = New System.Drawing.Size(1058, 450)
        Me.Backgroundpicture.TabIndex = 4
        '
        'MainTH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1058, 450)
        Me.Controls.Add(Me.UltraStatusBar)
        Me.Controls.Add(Me.TabControl)
        Me.Controls.Add(Me.Backgroundpicture)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "MainTH"
        Me.Text = "Pelvetor "
        Me.TabPage1.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.TabControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        CType(Me.UltraStatusBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents TabPage1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtL_Kaufverträge_th As CTL_Kaufverträge
    Friend WithEvents TabPage2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtL_Ausgangsrechnungen_th As CTL_Ausgangsrechnungen
    Friend WithEvents TabPageSharedControls As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtL_Haftbriefe_th As CTL_Haftbriefe
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraStatusBar As Infragistics.Win.UltraWinStatusBar.UltraStatusBar
    Friend WithEvents LogoutTimer As System.Windows.Forms.Timer
    Friend WithEvents cmdExit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Backgroundpicture As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents CtL_Geschäftsfälle_th As CTL_Geschäftsfälle
End Class
