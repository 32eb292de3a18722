Option Strict Off
Option Explicit On
Partial Class CTL_Einbehalte
#Region "Vom Windows Form-Designer generierter Code "
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Sie kann mit dem Windows Form-Designer geändert werden.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_EinbehalteUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_EinbehalteUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_EinbehalteUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_EinbehalteUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_EinbehalteAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Einbehalte_LST_EAKeavorlagenr1 As GUI.Einbehalte_LST_EAKeavorlagenr
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents Einbehalte_pos_LST_EAPeavorlagenr1 As GUI.Einbehalte_pos_LST_EAPeavorlagenr
    'Wichtig für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("b574797f-1b72-458d-b622-3fe9f0bd3814"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("060d8a7d-3e4e-4cb6-91d9-dfd75769d4a7"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("b574797f-1b72-458d-b622-3fe9f0bd3814"), 0)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Einbehalte))
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("67a4d680-074a-45df-b088-4749f7127f6d"))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("8e3745b7-aab5-4f09-b62a-b1414c15f406"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("67a4d680-074a-45df-b088-4749f7127f6d"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Einbehalte_LST_EAKeavorlagenr1 = New GUI.Einbehalte_LST_EAKeavorlagenr()
        Me.Einbehalte_pos_LST_EAPeavorlagenr1 = New GUI.Einbehalte_pos_LST_EAPeavorlagenr()
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_EinbehalteUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_EinbehalteUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_EinbehalteUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_EinbehalteUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_EinbehalteAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Einbehalte_LST_EAKeavorlagenr1
        '
        Me.Einbehalte_LST_EAKeavorlagenr1.AutoScroll = True
        Me.Einbehalte_LST_EAKeavorlagenr1.BackColor = System.Drawing.Color.White
        Me.Einbehalte_LST_EAKeavorlagenr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Einbehalte_LST_EAKeavorlagenr1.Location = New System.Drawing.Point(0, 18)
        Me.Einbehalte_LST_EAKeavorlagenr1.Name = "Einbehalte_LST_EAKeavorlagenr1"
        Me.Einbehalte_LST_EAKeavorlagenr1.Size = New System.Drawing.Size(288, 438)
        Me.Einbehalte_LST_EAKeavorlagenr1.TabIndex = 1
        '
        'Einbehalte_pos_LST_EAPeavorlagenr1
        '
        Me.Einbehalte_pos_LST_EAPeavorlagenr1.AutoScroll = True
        Me.Einbehalte_pos_LST_EAPeavorlagenr1.BackColor = System.Drawing.Color.White
        Me.Einbehalte_pos_LST_EAPeavorlagenr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Einbehalte_pos_LST_EAPeavorlagenr1.Location = New System.Drawing.Point(0, 18)
        Me.Einbehalte_pos_LST_EAPeavorlagenr1.Name = "Einbehalte_pos_LST_EAPeavorlagenr1"
        Me.Einbehalte_pos_LST_EAPeavorlagenr1.Size = New System.Drawing.Size(283, 438)
        Me.Einbehalte_pos_LST_EAPeavorlagenr1.TabIndex = 2
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Fast
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableControlPane1.Control = Me.Einbehalte_LST_EAKeavorlagenr1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(16, 24, 320, 264)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Vorlage Einbehalte/Abzüge"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(288, 456)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(576, 100)
        DockableControlPane2.Control = Me.Einbehalte_pos_LST_EAPeavorlagenr1
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(216, 120, 304, 272)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane2.Settings.Appearance = Appearance2
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "Einbehalte/Abzüge"
        DockAreaPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane2})
        DockAreaPane2.Size = New System.Drawing.Size(0, 456)
        DockAreaPane2.UnfilledSize = New System.Drawing.Size(576, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.ExcelWithFlatBorder
        '
        '_CTL_EinbehalteUnpinnedTabAreaLeft
        '
        Me._CTL_EinbehalteUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_EinbehalteUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_EinbehalteUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_EinbehalteUnpinnedTabAreaLeft.Name = "_CTL_EinbehalteUnpinnedTabAreaLeft"
        Me._CTL_EinbehalteUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_EinbehalteUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 456)
        Me._CTL_EinbehalteUnpinnedTabAreaLeft.TabIndex = 2
        '
        '_CTL_EinbehalteUnpinnedTabAreaRight
        '
        Me._CTL_EinbehalteUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_EinbehalteUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_EinbehalteUnpinnedTabAreaRight.Location = New System.Drawing.Point(576, 0)
        Me._CTL_EinbehalteUnpinnedTabAreaRight.Name = "_CTL_EinbehalteUnpinnedTabAreaRight"
        Me._CTL_EinbehalteUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_EinbehalteUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 456)
        Me._CTL_EinbehalteUnpinnedTabAreaRight.TabIndex = 3
        '
        '_CTL_EinbehalteUnpinnedTabAreaTop
        '
        Me._CTL_EinbehalteUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_EinbehalteUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_EinbehalteUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_EinbehalteUnpinnedTabAreaTop.Name = "_CTL_EinbehalteUnpinnedTabAreaTop"
        Me._CTL_EinbehalteUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_EinbehalteUnpinnedTabAreaTop.Size = New System.Drawing.Size(576, 0)
        Me._CTL_EinbehalteUnpinnedTabAreaTop.TabIndex = 4
        '
        '_CTL_EinbehalteUnpinnedTabAreaBottom
        '
        Me._CTL_EinbehalteUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_EinbehalteUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_EinbehalteUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 456)
        Me._CTL_EinbehalteUnpinnedTabAreaBottom.Name = "_CTL_EinbehalteUnpinnedTabAreaBottom"
        Me._CTL_EinbehalteUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_EinbehalteUnpinnedTabAreaBottom.Size = New System.Drawing.Size(576, 0)
        Me._CTL_EinbehalteUnpinnedTabAreaBottom.TabIndex = 5
        '
        '_CTL_EinbehalteAutoHideControl
        '
        Me._CTL_EinbehalteAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_EinbehalteAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_EinbehalteAutoHideControl.Name = "_CTL_EinbehalteAutoHideControl"
        Me._CTL_EinbehalteAutoHideControl.Owner = Me.DockMgr
        Me._CTL_EinbehalteAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_EinbehalteAutoHideControl.TabIndex = 6
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea1.Location = New System.Drawing.Point(293, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(283, 456)
        Me.WindowDockingArea1.TabIndex = 7
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Einbehalte_LST_EAKeavorlagenr1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(288, 456)
        Me.DockableWindow1.TabIndex = 9
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Einbehalte_pos_LST_EAPeavorlagenr1)
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(283, 456)
        Me.DockableWindow2.TabIndex = 10
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.DockMgr
        Me.WindowDockingArea2.Size = New System.Drawing.Size(293, 456)
        Me.WindowDockingArea2.TabIndex = 8
        '
        'CTL_Einbehalte
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_EinbehalteAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._CTL_EinbehalteUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_EinbehalteUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_EinbehalteUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_EinbehalteUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Einbehalte"
        Me.Size = New System.Drawing.Size(576, 456)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
