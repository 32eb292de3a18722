Partial Class CTL_Gruppen
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components) Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Gruppe_LST_GRPbezeichnung1 As GUI.Gruppe_LST_GRPbezeichnung
    Friend WithEvents Gruppe_mbr_LST_GRMgruppe1 As GUI.Gruppe_mbr_LST_GRMgruppe
    Friend WithEvents _CTL_GruppenUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_GruppenUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_GruppenUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_GruppenUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_GruppenAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("96f71a6c-e03a-45ca-8b48-0910e8895f66"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("19ede796-8eed-4a82-9afc-96fe04c158dc"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("96f71a6c-e03a-45ca-8b48-0910e8895f66"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Gruppen))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("5e2b8203-3a3d-4bea-ac69-13f2dd060b87"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("96f71a6c-e03a-45ca-8b48-0910e8895f66"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Gruppe_LST_GRPbezeichnung1 = New GUI.Gruppe_LST_GRPbezeichnung()
        Me.Gruppe_mbr_LST_GRMgruppe1 = New GUI.Gruppe_mbr_LST_GRMgruppe()
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_GruppenUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_GruppenUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_GruppenUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_GruppenUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_GruppenAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gruppe_LST_GRPbezeichnung1
        '
        Me.Gruppe_LST_GRPbezeichnung1.AutoScroll = True
        Me.Gruppe_LST_GRPbezeichnung1.BackColor = System.Drawing.Color.White
        Me.Gruppe_LST_GRPbezeichnung1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gruppe_LST_GRPbezeichnung1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gruppe_LST_GRPbezeichnung1.Location = New System.Drawing.Point(0, 18)
        Me.Gruppe_LST_GRPbezeichnung1.Name = "Gruppe_LST_GRPbezeichnung1"
        Me.Gruppe_LST_GRPbezeichnung1.Size = New System.Drawing.Size(398, 526)
        Me.Gruppe_LST_GRPbezeichnung1.TabIndex = 1
        '
        'Gruppe_mbr_LST_GRMgruppe1
        '
        Me.Gruppe_mbr_LST_GRMgruppe1.AutoScroll = True
        Me.Gruppe_mbr_LST_GRMgruppe1.BackColor = System.Drawing.Color.White
        Me.Gruppe_mbr_LST_GRMgruppe1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Gruppe_mbr_LST_GRMgruppe1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gruppe_mbr_LST_GRMgruppe1.Location = New System.Drawing.Point(0, 18)
        Me.Gruppe_mbr_LST_GRMgruppe1.Name = "Gruppe_mbr_LST_GRMgruppe1"
        Me.Gruppe_mbr_LST_GRMgruppe1.Size = New System.Drawing.Size(405, 526)
        Me.Gruppe_mbr_LST_GRMgruppe1.TabIndex = 2
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Slow
        Me.DockMgr.CompressUnpinnedTabs = False
        DockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.[Default]
        DockableControlPane1.Control = Me.Gruppe_LST_GRPbezeichnung1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(32, 8, 760, 416)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(98, 100)
        DockableControlPane1.Text = "Gruppen"
        DockableControlPane2.Control = Me.Gruppe_mbr_LST_GRMgruppe1
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(48, 200, 760, 416)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane2.Settings.Appearance = Appearance2
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "Adressen zu Gruppe"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2})
        DockAreaPane1.SelectedTabIndex = 1
        DockAreaPane1.Size = New System.Drawing.Size(808, 544)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(808, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.ExcelXP
        '
        '_CTL_GruppenUnpinnedTabAreaLeft
        '
        Me._CTL_GruppenUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_GruppenUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_GruppenUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_GruppenUnpinnedTabAreaLeft.Name = "_CTL_GruppenUnpinnedTabAreaLeft"
        Me._CTL_GruppenUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_GruppenUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 544)
        Me._CTL_GruppenUnpinnedTabAreaLeft.TabIndex = 2
        '
        '_CTL_GruppenUnpinnedTabAreaRight
        '
        Me._CTL_GruppenUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_GruppenUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_GruppenUnpinnedTabAreaRight.Location = New System.Drawing.Point(808, 0)
        Me._CTL_GruppenUnpinnedTabAreaRight.Name = "_CTL_GruppenUnpinnedTabAreaRight"
        Me._CTL_GruppenUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_GruppenUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 544)
        Me._CTL_GruppenUnpinnedTabAreaRight.TabIndex = 3
        '
        '_CTL_GruppenUnpinnedTabAreaTop
        '
        Me._CTL_GruppenUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_GruppenUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_GruppenUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_GruppenUnpinnedTabAreaTop.Name = "_CTL_GruppenUnpinnedTabAreaTop"
        Me._CTL_GruppenUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_GruppenUnpinnedTabAreaTop.Size = New System.Drawing.Size(808, 0)
        Me._CTL_GruppenUnpinnedTabAreaTop.TabIndex = 4
        '
        '_CTL_GruppenUnpinnedTabAreaBottom
        '
        Me._CTL_GruppenUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_GruppenUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_GruppenUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 544)
        Me._CTL_GruppenUnpinnedTabAreaBottom.Name = "_CTL_GruppenUnpinnedTabAreaBottom"
        Me._CTL_GruppenUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_GruppenUnpinnedTabAreaBottom.Size = New System.Drawing.Size(808, 0)
        Me._CTL_GruppenUnpinnedTabAreaBottom.TabIndex = 5
        '
        '_CTL_GruppenAutoHideControl
        '
        Me._CTL_GruppenAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_GruppenAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_GruppenAutoHideControl.Name = "_CTL_GruppenAutoHideControl"
        Me._CTL_GruppenAutoHideControl.Owner = Me.DockMgr
        Me._CTL_GruppenAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_GruppenAutoHideControl.TabIndex = 6
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(808, 544)
        Me.WindowDockingArea1.TabIndex = 7
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Gruppe_LST_GRPbezeichnung1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(398, 544)
        Me.DockableWindow1.TabIndex = 8
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Gruppe_mbr_LST_GRMgruppe1)
        Me.DockableWindow2.Location = New System.Drawing.Point(403, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(405, 544)
        Me.DockableWindow2.TabIndex = 9
        '
        'CTL_Gruppen
        '
        Me.Controls.Add(Me._CTL_GruppenAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_GruppenUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_GruppenUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_GruppenUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_GruppenUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Gruppen"
        Me.Size = New System.Drawing.Size(808, 544)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
