<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Werkverträge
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

    Friend WithEvents Gfall_vtl_LST_GFVadnr1 As GUI.Gfall_vtl_LST_GFVadnr
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Dockableareapane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("acf46bb9-eede-4d23-b390-ee5a5a333f32"))
        Dim Dockablecontrolpane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9de201ce-e162-4845-a271-813e3eabcb68"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("acf46bb9-eede-4d23-b390-ee5a5a333f32"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Werkverträge))
        Dim Dockablegrouppane1 As Infragistics.Win.UltraWinDock.DockableGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane(New System.Guid("6f045b82-3206-430e-943e-af22f401db78"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("acf46bb9-eede-4d23-b390-ee5a5a333f32"), -1)
        Dim Dockablecontrolpane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("8cc6aefc-dddc-49ac-a884-94dcb41f8102"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("6f045b82-3206-430e-943e-af22f401db78"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Dockablecontrolpane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("a8118bd4-adc3-4ea0-abce-b9d725f7fe82"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("6f045b82-3206-430e-943e-af22f401db78"), -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Wvertrag_LST_WVprojektnr1 = New GUI.Wvertrag_LST_WVprojektnr()
        Me.Er_LST_ERwvnr2 = New GUI.Er_LST_ERwvnr()
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_ProjekteUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ProjekteUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ProjekteUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ProjekteUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ProjekteAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.Gfall_vtl_LST_GFVadnr1 = New GUI.Gfall_vtl_LST_GFVadnr()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea2.SuspendLayout()
        Me.DockableWindow4.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Wvertrag_LST_WVprojektnr1
        '
        Me.Wvertrag_LST_WVprojektnr1.AutoScroll = True
        Me.Wvertrag_LST_WVprojektnr1.BackColor = System.Drawing.Color.White
        Me.Wvertrag_LST_WVprojektnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Wvertrag_LST_WVprojektnr1.Location = New System.Drawing.Point(0, 18)
        Me.Wvertrag_LST_WVprojektnr1.Name = "Wvertrag_LST_WVprojektnr1"
        Me.Wvertrag_LST_WVprojektnr1.Size = New System.Drawing.Size(240, 390)
        Me.Wvertrag_LST_WVprojektnr1.TabIndex = 9
        '
        'Er_LST_ERwvnr2
        '
        Me.Er_LST_ERwvnr2.AutoScroll = True
        Me.Er_LST_ERwvnr2.BackColor = System.Drawing.Color.White
        Me.Er_LST_ERwvnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Er_LST_ERwvnr2.Location = New System.Drawing.Point(0, 18)
        Me.Er_LST_ERwvnr2.Name = "Er_LST_ERwvnr2"
        Me.Er_LST_ERwvnr2.Size = New System.Drawing.Size(235, 198)
        Me.Er_LST_ERwvnr2.TabIndex = 11
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.VeryFast
        Me.DockMgr.CompressUnpinnedTabs = False
        Dockableareapane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.HorizontalSplit
        Dockablecontrolpane1.Control = Me.Wvertrag_LST_WVprojektnr1
        Dockablecontrolpane1.OriginalControlBounds = New System.Drawing.Rectangle(40, 144, 408, 168)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Dockablecontrolpane1.Settings.Appearance = Appearance1
        Dockablecontrolpane1.Size = New System.Drawing.Size(100, 100)
        Dockablecontrolpane1.Text = "Werkverträge"
        Dockablecontrolpane2.Control = Me.Er_LST_ERwvnr2
        Dockablecontrolpane2.OriginalControlBounds = New System.Drawing.Rectangle(56, 216, 288, 120)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Dockablecontrolpane2.Settings.Appearance = Appearance2
        Dockablecontrolpane2.Size = New System.Drawing.Size(98, 100)
        Dockablecontrolpane2.Text = "Eingangsrechnungen"
        Dockablecontrolpane3.Control = Me.Gfall_vtl_LST_GFVadnr1
        Dockablecontrolpane3.Key = "GFALL"
        Dockablecontrolpane3.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 310, 284)
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Dockablecontrolpane3.Settings.Appearance = Appearance3
        Dockablecontrolpane3.Size = New System.Drawing.Size(100, 87)
        Dockablecontrolpane3.Text = "Geschäftsfälle"
        Dockablegrouppane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {Dockablecontrolpane2, Dockablecontrolpane3})
        Dockablegrouppane1.SelectedTabIndex = 1
        Dockablegrouppane1.Size = New System.Drawing.Size(98, 100)
        Dockableareapane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {Dockablecontrolpane1, Dockablegrouppane1})
        Dockableareapane1.SelectedTabIndex = 1
        Dockableareapane1.Size = New System.Drawing.Size(480, 408)
        Dockableareapane1.UnfilledSize = New System.Drawing.Size(480, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {Dockableareapane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = CType(10, Infragistics.Win.UltraWinTabs.TabStyle)
        '
        '_CTL_ProjekteUnpinnedTabAreaLeft
        '
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Name = "_CTL_ProjekteUnpinnedTabAreaLeft"
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 408)
        Me._CTL_ProjekteUnpinnedTabAreaLeft.TabIndex = 2
        '
        '_CTL_ProjekteUnpinnedTabAreaRight
        '
        Me._CTL_ProjekteUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_ProjekteUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteUnpinnedTabAreaRight.Location = New System.Drawing.Point(480, 0)
        Me._CTL_ProjekteUnpinnedTabAreaRight.Name = "_CTL_ProjekteUnpinnedTabAreaRight"
        Me._CTL_ProjekteUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_ProjekteUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 408)
        Me._CTL_ProjekteUnpinnedTabAreaRight.TabIndex = 3
        '
        '_CTL_ProjekteUnpinnedTabAreaTop
        '
        Me._CTL_ProjekteUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_ProjekteUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ProjekteUnpinnedTabAreaTop.Name = "_CTL_ProjekteUnpinnedTabAreaTop"
        Me._CTL_ProjekteUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_ProjekteUnpinnedTabAreaTop.Size = New System.Drawing.Size(480, 0)
        Me._CTL_ProjekteUnpinnedTabAreaTop.TabIndex = 4
        '
        '_CTL_ProjekteUnpinnedTabAreaBottom
        '
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 408)
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Name = "_CTL_ProjekteUnpinnedTabAreaBottom"
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Size = New System.Drawing.Size(480, 0)
        Me._CTL_ProjekteUnpinnedTabAreaBottom.TabIndex = 5
        '
        '_CTL_ProjekteAutoHideControl
        '
        Me._CTL_ProjekteAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ProjekteAutoHideControl.Name = "_CTL_ProjekteAutoHideControl"
        Me._CTL_ProjekteAutoHideControl.Owner = Me.DockMgr
        Me._CTL_ProjekteAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_ProjekteAutoHideControl.TabIndex = 6
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow4)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.DockMgr
        Me.WindowDockingArea2.Size = New System.Drawing.Size(480, 408)
        Me.WindowDockingArea2.TabIndex = 10
        '
        'DockableWindow4
        '
        Me.DockableWindow4.Controls.Add(Me.Er_LST_ERwvnr2)
        Me.DockableWindow4.Location = New System.Drawing.Point(245, 0)
        Me.DockableWindow4.Name = "DockableWindow4"
        Me.DockableWindow4.Owner = Me.DockMgr
        Me.DockableWindow4.Size = New System.Drawing.Size(235, 216)
        Me.DockableWindow4.TabIndex = 12
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.Wvertrag_LST_WVprojektnr1)
        Me.DockableWindow3.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.DockMgr
        Me.DockableWindow3.Size = New System.Drawing.Size(240, 408)
        Me.DockableWindow3.TabIndex = 11
        '
        'Gfall_vtl_LST_GFVadnr1
        '
        Me.Gfall_vtl_LST_GFVadnr1.AllowDrop = True
        Me.Gfall_vtl_LST_GFVadnr1.AutoScroll = True
        Me.Gfall_vtl_LST_GFVadnr1.BackColor = System.Drawing.Color.White
        Me.Gfall_vtl_LST_GFVadnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_vtl_LST_GFVadnr1.Location = New System.Drawing.Point(0, 18)
        Me.Gfall_vtl_LST_GFVadnr1.Name = "Gfall_vtl_LST_GFVadnr1"
        Me.Gfall_vtl_LST_GFVadnr1.Size = New System.Drawing.Size(235, 169)
        Me.Gfall_vtl_LST_GFVadnr1.TabIndex = 11
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Gfall_vtl_LST_GFVadnr1)
        Me.DockableWindow1.Location = New System.Drawing.Point(245, 221)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(235, 187)
        Me.DockableWindow1.TabIndex = 13
        '
        'CTL_Werkverträge
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_ProjekteAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaRight)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaLeft)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Werkverträge"
        Me.Size = New System.Drawing.Size(480, 408)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow4.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents Wvertrag_LST_WVprojektnr1 As GUI.Wvertrag_LST_WVprojektnr
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Er_LST_ERwvnr2 As GUI.Er_LST_ERwvnr
    Friend WithEvents DockableWindow4 As Infragistics.Win.UltraWinDock.DockableWindow

End Class
