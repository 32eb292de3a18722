#Region "Imports"
Imports Infragistics.Win
#End Region

Partial Class CTL_Banken
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Bank_LST_BLZname11 As GUI.Bank_LST_BLZname1
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_BankenUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_BankenUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_BankenUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_BankenUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_BankenAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("2f341224-3f22-489a-866d-9d74a05a8530"))
        Dim ControlContainerPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("e1f3ae04-05ea-459a-8794-d23839b55dba"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("2f341224-3f22-489a-866d-9d74a05a8530"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CTL_Banken))
        Me.Bank_LST_BLZname11 = New GUI.Bank_LST_BLZname1()
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_BankenUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_BankenUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_BankenUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_BankenUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_BankenAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Bank_LST_BLZname11
        '
        Me.Bank_LST_BLZname11.AutoScroll = True
        Me.Bank_LST_BLZname11.BackColor = System.Drawing.Color.White
        Me.Bank_LST_BLZname11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bank_LST_BLZname11.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Bank_LST_BLZname11.Location = New System.Drawing.Point(0, 20)
        Me.Bank_LST_BLZname11.Name = "Bank_LST_BLZname11"
        Me.Bank_LST_BLZname11.Size = New System.Drawing.Size(472, 228)
        Me.Bank_LST_BLZname11.TabIndex = 0
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Fast
        ControlContainerPane1.Control = Me.Bank_LST_BLZname11
        ControlContainerPane1.OriginalControlBounds = New System.Drawing.Rectangle(32, 88, 408, 208)
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Appearance1.FontData.BoldAsString = "True"
        ControlContainerPane1.Settings.Appearance = Appearance1
        ControlContainerPane1.Size = New System.Drawing.Size(100, 100)
        ControlContainerPane1.Text = "Bankverbindungen"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {ControlContainerPane1})
        DockAreaPane1.Size = New System.Drawing.Size(472, 248)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(472, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.CompressUnpinnedTabs = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.SlantedBorderEngraved
        '
        'CTL_BankenUnpinnedTabAreaLeft
        '
        Me._CTL_BankenUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_BankenUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_BankenUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_BankenUnpinnedTabAreaLeft.Name = "_CTL_BankenUnpinnedTabAreaLeft"
        Me._CTL_BankenUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_BankenUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 248)
        Me._CTL_BankenUnpinnedTabAreaLeft.TabIndex = 1
        '
        'CTL_BankenUnpinnedTabAreaRight
        '
        Me._CTL_BankenUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_BankenUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_BankenUnpinnedTabAreaRight.Location = New System.Drawing.Point(472, 0)
        Me._CTL_BankenUnpinnedTabAreaRight.Name = "_CTL_BankenUnpinnedTabAreaRight"
        Me._CTL_BankenUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_BankenUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 248)
        Me._CTL_BankenUnpinnedTabAreaRight.TabIndex = 2
        '
        'CTL_BankenUnpinnedTabAreaTop
        '
        Me._CTL_BankenUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_BankenUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_BankenUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_BankenUnpinnedTabAreaTop.Name = "_CTL_BankenUnpinnedTabAreaTop"
        Me._CTL_BankenUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_BankenUnpinnedTabAreaTop.Size = New System.Drawing.Size(472, 0)
        Me._CTL_BankenUnpinnedTabAreaTop.TabIndex = 3
        '
        'CTL_BankenUnpinnedTabAreaBottom
        '
        Me._CTL_BankenUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_BankenUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_BankenUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 248)
        Me._CTL_BankenUnpinnedTabAreaBottom.Name = "_CTL_BankenUnpinnedTabAreaBottom"
        Me._CTL_BankenUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_BankenUnpinnedTabAreaBottom.Size = New System.Drawing.Size(472, 0)
        Me._CTL_BankenUnpinnedTabAreaBottom.TabIndex = 4
        '
        'CTL_BankenAutoHideControl
        '
        Me._CTL_BankenAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_BankenAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_BankenAutoHideControl.Name = "_CTL_BankenAutoHideControl"
        Me._CTL_BankenAutoHideControl.Owner = Me.DockMgr
        Me._CTL_BankenAutoHideControl.TabIndex = 5
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(472, 248)
        Me.WindowDockingArea1.TabIndex = 6
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Bank_LST_BLZname11)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(472, 248)
        Me.DockableWindow1.TabIndex = 1
        '
        'CTL_Banken
        '
        Me.Controls.Add(Me._CTL_BankenAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_BankenUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_BankenUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_BankenUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_BankenUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Banken"
        Me.Size = New System.Drawing.Size(472, 248)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
