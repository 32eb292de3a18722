<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_ER_BUCH
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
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
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("2f341224-3f22-489a-866d-9d74a05a8530"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("e1f3ae04-05ea-459a-8794-d23839b55dba"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("2f341224-3f22-489a-866d-9d74a05a8530"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_ER_BUCH))
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("4db04e12-9755-41c1-84bf-3d7cd7db6d73"))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("49d82fe4-06f2-4422-a744-86e9ddda1a2e"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("4db04e12-9755-41c1-84bf-3d7cd7db6d73"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ER_BUCH_LST_ERBstandort1 = New GUI.ER_BUCH_LST_ERBstandort()
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_ER_BUCHUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ER_BUCHUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ER_BUCHUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ER_BUCHUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ER_BUCHAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.ER_ELO_LST_ELOdatum1 = New GUI.ER_ELO_LST_ELOdatum()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ER_BUCH_LST_ERBstandort1
        '
        Me.ER_BUCH_LST_ERBstandort1.AutoScroll = True
        Me.ER_BUCH_LST_ERBstandort1.BackColor = System.Drawing.Color.White
        Me.ER_BUCH_LST_ERBstandort1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ER_BUCH_LST_ERBstandort1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.ER_BUCH_LST_ERBstandort1.Location = New System.Drawing.Point(0, 18)
        Me.ER_BUCH_LST_ERBstandort1.Name = "ER_BUCH_LST_ERBstandort1"
        Me.ER_BUCH_LST_ERBstandort1.Size = New System.Drawing.Size(472, 77)
        Me.ER_BUCH_LST_ERBstandort1.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.StandardSpeedPlus5
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableControlPane1.Control = Me.ER_BUCH_LST_ERBstandort1
        DockableControlPane1.Key = "ER"
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(32, 88, 408, 208)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Eingangsrechnungsbuch"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(472, 95)
        DockableControlPane2.Control = Me.ER_ELO_LST_ELOdatum1
        DockableControlPane2.Key = "ELO"
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 944, 432)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane2.Settings.Appearance = Appearance2
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "ELO Eingangsrechnungen"
        DockAreaPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane2})
        DockAreaPane2.Size = New System.Drawing.Size(472, 148)
        DockAreaPane2.UnfilledSize = New System.Drawing.Size(100, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = CType(10, Infragistics.Win.UltraWinTabs.TabStyle)
        '
        '_CTL_ER_BUCHUnpinnedTabAreaLeft
        '
        Me._CTL_ER_BUCHUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_ER_BUCHUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_ER_BUCHUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ER_BUCHUnpinnedTabAreaLeft.Name = "_CTL_ER_BUCHUnpinnedTabAreaLeft"
        Me._CTL_ER_BUCHUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_ER_BUCHUnpinnedTabAreaLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_ER_BUCHUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 248)
        Me._CTL_ER_BUCHUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_CTL_ER_BUCHUnpinnedTabAreaRight
        '
        Me._CTL_ER_BUCHUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_ER_BUCHUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_ER_BUCHUnpinnedTabAreaRight.Location = New System.Drawing.Point(472, 0)
        Me._CTL_ER_BUCHUnpinnedTabAreaRight.Name = "_CTL_ER_BUCHUnpinnedTabAreaRight"
        Me._CTL_ER_BUCHUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_ER_BUCHUnpinnedTabAreaRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_ER_BUCHUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 248)
        Me._CTL_ER_BUCHUnpinnedTabAreaRight.TabIndex = 2
        '
        '_CTL_ER_BUCHUnpinnedTabAreaTop
        '
        Me._CTL_ER_BUCHUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_ER_BUCHUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_ER_BUCHUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ER_BUCHUnpinnedTabAreaTop.Name = "_CTL_ER_BUCHUnpinnedTabAreaTop"
        Me._CTL_ER_BUCHUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_ER_BUCHUnpinnedTabAreaTop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_ER_BUCHUnpinnedTabAreaTop.Size = New System.Drawing.Size(472, 0)
        Me._CTL_ER_BUCHUnpinnedTabAreaTop.TabIndex = 3
        '
        '_CTL_ER_BUCHUnpinnedTabAreaBottom
        '
        Me._CTL_ER_BUCHUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_ER_BUCHUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_ER_BUCHUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 248)
        Me._CTL_ER_BUCHUnpinnedTabAreaBottom.Name = "_CTL_ER_BUCHUnpinnedTabAreaBottom"
        Me._CTL_ER_BUCHUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_ER_BUCHUnpinnedTabAreaBottom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_ER_BUCHUnpinnedTabAreaBottom.Size = New System.Drawing.Size(472, 0)
        Me._CTL_ER_BUCHUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_CTL_ER_BUCHAutoHideControl
        '
        Me._CTL_ER_BUCHAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_ER_BUCHAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ER_BUCHAutoHideControl.Name = "_CTL_ER_BUCHAutoHideControl"
        Me._CTL_ER_BUCHAutoHideControl.Owner = Me.DockMgr
        Me._CTL_ER_BUCHAutoHideControl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_ER_BUCHAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_ER_BUCHAutoHideControl.TabIndex = 5
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Top
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WindowDockingArea1.Size = New System.Drawing.Size(472, 100)
        Me.WindowDockingArea1.TabIndex = 6
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.ER_BUCH_LST_ERBstandort1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(472, 95)
        Me.DockableWindow1.TabIndex = 9
        '
        'ER_ELO_LST_ELOdatum1
        '
        Me.ER_ELO_LST_ELOdatum1.AutoScroll = True
        Me.ER_ELO_LST_ELOdatum1.BackColor = System.Drawing.Color.White
        Me.ER_ELO_LST_ELOdatum1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.ER_ELO_LST_ELOdatum1.Location = New System.Drawing.Point(0, 18)
        Me.ER_ELO_LST_ELOdatum1.Name = "ER_ELO_LST_ELOdatum1"
        Me.ER_ELO_LST_ELOdatum1.Size = New System.Drawing.Size(472, 130)
        Me.ER_ELO_LST_ELOdatum1.TabIndex = 7
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 100)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.DockMgr
        Me.WindowDockingArea2.Size = New System.Drawing.Size(472, 148)
        Me.WindowDockingArea2.TabIndex = 8
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.ER_ELO_LST_ELOdatum1)
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(472, 148)
        Me.DockableWindow2.TabIndex = 10
        '
        'CTL_ER_BUCH
        '
        Me.Controls.Add(Me._CTL_ER_BUCHAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_ER_BUCHUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_ER_BUCHUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_ER_BUCHUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_ER_BUCHUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_ER_BUCH"
        Me.Size = New System.Drawing.Size(472, 248)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ER_BUCH_LST_ERBstandort1 As GUI.ER_BUCH_LST_ERBstandort
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_ER_BUCHUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ER_BUCHUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ER_BUCHUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ER_BUCHUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ER_BUCHAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents ER_ELO_LST_ELOdatum1 As GUI.ER_ELO_LST_ELOdatum
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
End Class
