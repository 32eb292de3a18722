Partial Class CTL_Wiedervorlage
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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

    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_WiedervorlageUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_WiedervorlageUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_WiedervorlageUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_WiedervorlageUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_WiedervorlageAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents Wiedervorlage_LST_TMNbenutzer1 As GUI.Wiedervorlage_LST_TMNbenutzer
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Gfall_vtl_LST_GFVadnr6 As GUI.Gfall_vtl_LST_GFVadnr
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents Top_status_LST_TSTadnr2 As GUI.Top_status_LST_TSTadnr
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Dockingarea2_Pane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("05ab7194-7b77-4620-aded-72027f7ce1cf"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("2bc65600-e705-4ec5-9300-50997abf957a"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("05ab7194-7b77-4620-aded-72027f7ce1cf"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Wiedervorlage))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("62f07ec8-4288-451d-b27b-3930cd33fbb6"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("05ab7194-7b77-4620-aded-72027f7ce1cf"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Dockingarea2_Pane4 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("faf0b965-765b-4306-951b-6ce70c13d41a"))
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("bbf8ebe1-3f47-4990-8bfe-20dd16bbaf25"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("faf0b965-765b-4306-951b-6ce70c13d41a"), -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Wiedervorlage_LST_TMNbenutzer1 = New GUI.Wiedervorlage_LST_TMNbenutzer
        Me.Gfall_vtl_LST_GFVadnr6 = New GUI.Gfall_vtl_LST_GFVadnr
        Me.Top_status_LST_TSTadnr2 = New GUI.Top_status_LST_TSTadnr
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_WiedervorlageUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_WiedervorlageUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_WiedervorlageUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_WiedervorlageUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_WiedervorlageAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.WindowDockingArea1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Wiedervorlage_LST_TMNbenutzer1
        '
        Me.Wiedervorlage_LST_TMNbenutzer1.AutoScroll = True
        Me.Wiedervorlage_LST_TMNbenutzer1.BackColor = System.Drawing.Color.White
        Me.Wiedervorlage_LST_TMNbenutzer1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Wiedervorlage_LST_TMNbenutzer1.Location = New System.Drawing.Point(0, 18)
        Me.Wiedervorlage_LST_TMNbenutzer1.Name = "Wiedervorlage_LST_TMNbenutzer1"
        Me.Wiedervorlage_LST_TMNbenutzer1.Size = New System.Drawing.Size(232, 77)
        Me.Wiedervorlage_LST_TMNbenutzer1.TabIndex = 6
        '
        'Gfall_vtl_LST_GFVadnr6
        '
        Me.Gfall_vtl_LST_GFVadnr6.AllowDrop = True
        Me.Gfall_vtl_LST_GFVadnr6.AutoScroll = True
        Me.Gfall_vtl_LST_GFVadnr6.BackColor = System.Drawing.Color.White
        Me.Gfall_vtl_LST_GFVadnr6.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_vtl_LST_GFVadnr6.Location = New System.Drawing.Point(0, 18)
        Me.Gfall_vtl_LST_GFVadnr6.Name = "Gfall_vtl_LST_GFVadnr6"
        Me.Gfall_vtl_LST_GFVadnr6.Size = New System.Drawing.Size(235, 77)
        Me.Gfall_vtl_LST_GFVadnr6.TabIndex = 8
        '
        'Top_status_LST_TSTadnr2
        '
        Me.Top_status_LST_TSTadnr2.AutoScroll = True
        Me.Top_status_LST_TSTadnr2.BackColor = System.Drawing.Color.White
        Me.Top_status_LST_TSTadnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Top_status_LST_TSTadnr2.Location = New System.Drawing.Point(0, 18)
        Me.Top_status_LST_TSTadnr2.Name = "Top_status_LST_TSTadnr2"
        Me.Top_status_LST_TSTadnr2.Size = New System.Drawing.Size(472, 130)
        Me.Top_status_LST_TSTadnr2.TabIndex = 10
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Fast
        Me.DockMgr.CompressUnpinnedTabs = False
        Dockingarea2_Pane2.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.HorizontalSplit
        Dockingarea2_Pane2.DockedBefore = New System.Guid("faf0b965-765b-4306-951b-6ce70c13d41a")
        DockableControlPane1.Control = Me.Wiedervorlage_LST_TMNbenutzer1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(40, 24, 400, 200)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(98, 100)
        DockableControlPane1.Text = "Wiedervorlage"
        DockableControlPane2.Control = Me.Gfall_vtl_LST_GFVadnr6
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(8, 8, 760, 432)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane2.Settings.Appearance = Appearance2
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "Geschäftsfälle"
        Dockingarea2_Pane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2})
        Dockingarea2_Pane2.SelectedTabIndex = 1
        Dockingarea2_Pane2.Size = New System.Drawing.Size(472, 95)
        DockableControlPane3.Control = Me.Top_status_LST_TSTadnr2
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 760, 432)
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        DockableControlPane3.Settings.Appearance = Appearance3
        DockableControlPane3.Size = New System.Drawing.Size(100, 100)
        DockableControlPane3.Text = "Verkaufs-/Mietstatus"
        Dockingarea2_Pane4.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane3})
        Dockingarea2_Pane4.Size = New System.Drawing.Size(472, 148)
        Dockingarea2_Pane4.UnfilledSize = New System.Drawing.Size(100, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {Dockingarea2_Pane2, Dockingarea2_Pane4})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = CType(10, Infragistics.Win.UltraWinTabs.TabStyle)
        '
        '_CTL_WiedervorlageUnpinnedTabAreaLeft
        '
        Me._CTL_WiedervorlageUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_WiedervorlageUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_WiedervorlageUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_WiedervorlageUnpinnedTabAreaLeft.Name = "_CTL_WiedervorlageUnpinnedTabAreaLeft"
        Me._CTL_WiedervorlageUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_WiedervorlageUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 248)
        Me._CTL_WiedervorlageUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_CTL_WiedervorlageUnpinnedTabAreaRight
        '
        Me._CTL_WiedervorlageUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_WiedervorlageUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_WiedervorlageUnpinnedTabAreaRight.Location = New System.Drawing.Point(472, 0)
        Me._CTL_WiedervorlageUnpinnedTabAreaRight.Name = "_CTL_WiedervorlageUnpinnedTabAreaRight"
        Me._CTL_WiedervorlageUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_WiedervorlageUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 248)
        Me._CTL_WiedervorlageUnpinnedTabAreaRight.TabIndex = 2
        '
        '_CTL_WiedervorlageUnpinnedTabAreaTop
        '
        Me._CTL_WiedervorlageUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_WiedervorlageUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_WiedervorlageUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_WiedervorlageUnpinnedTabAreaTop.Name = "_CTL_WiedervorlageUnpinnedTabAreaTop"
        Me._CTL_WiedervorlageUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_WiedervorlageUnpinnedTabAreaTop.Size = New System.Drawing.Size(472, 0)
        Me._CTL_WiedervorlageUnpinnedTabAreaTop.TabIndex = 3
        '
        '_CTL_WiedervorlageUnpinnedTabAreaBottom
        '
        Me._CTL_WiedervorlageUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_WiedervorlageUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_WiedervorlageUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 248)
        Me._CTL_WiedervorlageUnpinnedTabAreaBottom.Name = "_CTL_WiedervorlageUnpinnedTabAreaBottom"
        Me._CTL_WiedervorlageUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_WiedervorlageUnpinnedTabAreaBottom.Size = New System.Drawing.Size(472, 0)
        Me._CTL_WiedervorlageUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_CTL_WiedervorlageAutoHideControl
        '
        Me._CTL_WiedervorlageAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_WiedervorlageAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_WiedervorlageAutoHideControl.Name = "_CTL_WiedervorlageAutoHideControl"
        Me._CTL_WiedervorlageAutoHideControl.Owner = Me.DockMgr
        Me._CTL_WiedervorlageAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_WiedervorlageAutoHideControl.TabIndex = 5
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Wiedervorlage_LST_TMNbenutzer1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(232, 95)
        Me.DockableWindow1.TabIndex = 12
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Top
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.DockMgr
        Me.WindowDockingArea2.Size = New System.Drawing.Size(472, 100)
        Me.WindowDockingArea2.TabIndex = 9
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.Gfall_vtl_LST_GFVadnr6)
        Me.DockableWindow3.Location = New System.Drawing.Point(237, 0)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.DockMgr
        Me.DockableWindow3.Size = New System.Drawing.Size(235, 95)
        Me.DockableWindow3.TabIndex = 13
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Top_status_LST_TSTadnr2)
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(472, 148)
        Me.DockableWindow2.TabIndex = 14
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 100)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(472, 148)
        Me.WindowDockingArea1.TabIndex = 11
        '
        'CTL_Wiedervorlage
        '
        Me.Controls.Add(Me._CTL_WiedervorlageAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._CTL_WiedervorlageUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_WiedervorlageUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_WiedervorlageUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_WiedervorlageUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Wiedervorlage"
        Me.Size = New System.Drawing.Size(472, 248)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
