<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Zahlplan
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
    Friend WithEvents Zahlplan_LST_ZPKzpname1 As GUI.Zahlplan_LST_ZPKzpname
    Friend WithEvents Zahlplan_pos_LST_ZPPzpname1 As GUI.Zahlplan_pos_LST_ZPPzpname
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_ZahlplanUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ZahlplanUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ZahlplanUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ZahlplanUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ZahlplanAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockableGroupPane1 As New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("f4c1ecf3-197b-4557-bb67-fb46416c2e59"))
        Dim DockableControlPane1 As New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("060d8a7d-3e4e-4cb6-91d9-dfd75769d4a7"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("f4c1ecf3-197b-4557-bb67-fb46416c2e59"), 0)
        Dim Appearance1 As New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Zahlplan))
        Dim DockableGroupPane5 As New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight, New System.Guid("67a4d680-074a-45df-b088-4749f7127f6d"))
        Dim DockableControlPane2 As New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("8e3745b7-aab5-4f09-b62a-b1414c15f406"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("67a4d680-074a-45df-b088-4749f7127f6d"), -1)
        Dim Appearance2 As New Infragistics.Win.Appearance
        Me.Zahlplan_LST_ZPKzpname1 = New GUI.Zahlplan_LST_ZPKzpname
        Me.Zahlplan_pos_LST_ZPPzpname1 = New GUI.Zahlplan_pos_LST_ZPPzpname
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_ZahlplanUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ZahlplanUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ZahlplanUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ZahlplanUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ZahlplanAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Zahlplan_LST_ZPKzpname1
        '
        Me.Zahlplan_LST_ZPKzpname1.AutoScroll = True
        Me.Zahlplan_LST_ZPKzpname1.BackColor = System.Drawing.Color.White
        Me.Zahlplan_LST_ZPKzpname1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Zahlplan_LST_ZPKzpname1.Location = New System.Drawing.Point(0, 18)
        Me.Zahlplan_LST_ZPKzpname1.Name = "Zahlplan_LST_ZPKzpname1"
        Me.Zahlplan_LST_ZPKzpname1.Size = New System.Drawing.Size(288, 438)
        Me.Zahlplan_LST_ZPKzpname1.TabIndex = 1
        '
        'Zahlplan_pos_LST_ZPPzpname1
        '
        Me.Zahlplan_pos_LST_ZPPzpname1.AutoScroll = True
        Me.Zahlplan_pos_LST_ZPPzpname1.BackColor = System.Drawing.Color.White
        Me.Zahlplan_pos_LST_ZPPzpname1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Zahlplan_pos_LST_ZPPzpname1.Location = New System.Drawing.Point(0, 18)
        Me.Zahlplan_pos_LST_ZPPzpname1.Name = "Zahlplan_pos_LST_ZPPzpname1"
        Me.Zahlplan_pos_LST_ZPPzpname1.Size = New System.Drawing.Size(283, 438)
        Me.Zahlplan_pos_LST_ZPPzpname1.TabIndex = 2
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.VeryFast
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableControlPane1.Control = Me.Zahlplan_LST_ZPKzpname1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(16, 24, 320, 264)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Zahlplan"
        DockableGroupPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockableGroupPane1.Size = New System.Drawing.Size(288, 456)
        DockableGroupPane1.UnfilledSize = New System.Drawing.Size(576, 100)
        DockableControlPane2.Control = Me.Zahlplan_pos_LST_ZPPzpname1
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(216, 120, 304, 272)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane2.Settings.Appearance = Appearance2
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "Zahlplan-Positionen"
        DockableGroupPane5.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane2})
        DockableGroupPane5.Size = New System.Drawing.Size(0, 456)
        DockableGroupPane5.UnfilledSize = New System.Drawing.Size(576, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockableGroupPane1, DockableGroupPane5})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.SideBySide
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2003Admin
        '
        '_CTL_ZahlplanUnpinnedTabAreaLeft
        '
        Me._CTL_ZahlplanUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_ZahlplanUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_ZahlplanUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ZahlplanUnpinnedTabAreaLeft.Name = "_CTL_ZahlplanUnpinnedTabAreaLeft"
        Me._CTL_ZahlplanUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_ZahlplanUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 456)
        Me._CTL_ZahlplanUnpinnedTabAreaLeft.TabIndex = 2
        '
        '_CTL_ZahlplanUnpinnedTabAreaRight
        '
        Me._CTL_ZahlplanUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_ZahlplanUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_ZahlplanUnpinnedTabAreaRight.Location = New System.Drawing.Point(576, 0)
        Me._CTL_ZahlplanUnpinnedTabAreaRight.Name = "_CTL_ZahlplanUnpinnedTabAreaRight"
        Me._CTL_ZahlplanUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_ZahlplanUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 456)
        Me._CTL_ZahlplanUnpinnedTabAreaRight.TabIndex = 3
        '
        '_CTL_ZahlplanUnpinnedTabAreaTop
        '
        Me._CTL_ZahlplanUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_ZahlplanUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_ZahlplanUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ZahlplanUnpinnedTabAreaTop.Name = "_CTL_ZahlplanUnpinnedTabAreaTop"
        Me._CTL_ZahlplanUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_ZahlplanUnpinnedTabAreaTop.Size = New System.Drawing.Size(576, 0)
        Me._CTL_ZahlplanUnpinnedTabAreaTop.TabIndex = 4
        '
        '_CTL_ZahlplanUnpinnedTabAreaBottom
        '
        Me._CTL_ZahlplanUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_ZahlplanUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_ZahlplanUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 456)
        Me._CTL_ZahlplanUnpinnedTabAreaBottom.Name = "_CTL_ZahlplanUnpinnedTabAreaBottom"
        Me._CTL_ZahlplanUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_ZahlplanUnpinnedTabAreaBottom.Size = New System.Drawing.Size(576, 0)
        Me._CTL_ZahlplanUnpinnedTabAreaBottom.TabIndex = 5
        '
        '_CTL_ZahlplanAutoHideControl
        '
        Me._CTL_ZahlplanAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_ZahlplanAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ZahlplanAutoHideControl.Name = "_CTL_ZahlplanAutoHideControl"
        Me._CTL_ZahlplanAutoHideControl.Owner = Me.DockMgr
        Me._CTL_ZahlplanAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_ZahlplanAutoHideControl.TabIndex = 6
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
        Me.DockableWindow1.Controls.Add(Me.Zahlplan_LST_ZPKzpname1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(288, 456)
        Me.DockableWindow1.TabIndex = 9
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Zahlplan_pos_LST_ZPPzpname1)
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
        'CTL_Zahlplan
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_ZahlplanAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._CTL_ZahlplanUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_ZahlplanUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_ZahlplanUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_ZahlplanUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Zahlplan"
        Me.Size = New System.Drawing.Size(576, 456)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
