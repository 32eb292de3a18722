Partial Class CTL_Projekte_VM
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Top_LST_TOPprojektnr1 As GUI.Top_LST_TOPprojektnr

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Top_status_LST_TSTprojektnr1 As GUI.Top_status_LST_TSTprojektnr
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea3 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow4 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow6 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow5 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow7 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Gfall_vtl_LST_GFVadnr2 As GUI.Gfall_vtl_LST_GFVadnr
    Friend WithEvents Gfall_LST_GFeinheitennr1 As GUI.Gfall_LST_GFeinheitennr
    Friend WithEvents Dok_top_LST_DTOprojektnr1 As GUI.Dok_top_LST_DTOprojektnr
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane3 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("a2a83cd5-04a4-4af0-b689-b0ec2ceadbd4"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("d8b0cfa7-bb4c-4f8c-92db-849d2be3a9a5"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("a2a83cd5-04a4-4af0-b689-b0ec2ceadbd4"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Projekte_VM))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("1bc1b342-9f48-4b5f-88ac-2d208bce12d0"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("a2a83cd5-04a4-4af0-b689-b0ec2ceadbd4"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("a8aaf4fa-fdb1-4864-9a32-e729c4545784"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("a2a83cd5-04a4-4af0-b689-b0ec2ceadbd4"), -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockableControlPane4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("e5408ce8-e9bd-492c-a5c6-a730efd70b76"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("a2a83cd5-04a4-4af0-b689-b0ec2ceadbd4"), -1)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockableControlPane5 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("f5408ce8-e9bd-492c-a5c6-a730efd70b76"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("a2a83cd5-04a4-4af0-b689-b0ec2ceadbd4"), -1)
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Top_LST_TOPprojektnr1 = New GUI.Top_LST_TOPprojektnr()
        Top_status_LST_TSTprojektnr1 = New GUI.Top_status_LST_TSTprojektnr()
        Gfall_vtl_LST_GFVadnr2 = New GUI.Gfall_vtl_LST_GFVadnr()
        Gfall_LST_GFeinheitennr1 = New GUI.Gfall_LST_GFeinheitennr()
        Dok_top_LST_DTOprojektnr1 = New GUI.Dok_top_LST_DTOprojektnr()
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_ProjekteUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ProjekteUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ProjekteUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ProjekteUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ProjekteAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow5 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow6 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow7 = New Infragistics.Win.UltraWinDock.DockableWindow()
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow4.SuspendLayout()
        Me.DockableWindow5.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Top_LST_TOPprojektnr1
        '
        Me.Top_LST_TOPprojektnr1.AutoScroll = True
        Me.Top_LST_TOPprojektnr1.BackColor = System.Drawing.Color.White
        Me.Top_LST_TOPprojektnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Top_LST_TOPprojektnr1.Location = New System.Drawing.Point(0, 18)
        Me.Top_LST_TOPprojektnr1.Name = "Top_LST_TOPprojektnr1"
        Me.Top_LST_TOPprojektnr1.Size = New System.Drawing.Size(60, 390)
        Me.Top_LST_TOPprojektnr1.TabIndex = 1
        '
        'Top_status_LST_TSTprojektnr1
        '
        Me.Top_status_LST_TSTprojektnr1.AutoScroll = True
        Me.Top_status_LST_TSTprojektnr1.BackColor = System.Drawing.Color.White
        Me.Top_status_LST_TSTprojektnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Top_status_LST_TSTprojektnr1.Location = New System.Drawing.Point(0, 18)
        Me.Top_status_LST_TSTprojektnr1.Name = "Top_status_LST_TSTprojektnr1"
        Me.Top_status_LST_TSTprojektnr1.Size = New System.Drawing.Size(58, 390)
        Me.Top_status_LST_TSTprojektnr1.TabIndex = 8
        Me.Top_status_LST_TSTprojektnr1.TabStop = False
        '
        'Gfall_vtl_LST_GFVadnr2
        '
        Me.Gfall_vtl_LST_GFVadnr2.AutoScroll = True
        Me.Gfall_vtl_LST_GFVadnr2.BackColor = System.Drawing.Color.White
        Me.Gfall_vtl_LST_GFVadnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_vtl_LST_GFVadnr2.Location = New System.Drawing.Point(0, 18)
        Me.Gfall_vtl_LST_GFVadnr2.Name = "Gfall_vtl_LST_GFVadnr2"
        Me.Gfall_vtl_LST_GFVadnr2.Size = New System.Drawing.Size(116, 390)
        Me.Gfall_vtl_LST_GFVadnr2.TabIndex = 16
        Me.Gfall_vtl_LST_GFVadnr2.TabStop = False
        '
        'Gfall_LST_GFeinheitennr1
        '
        Me.Gfall_LST_GFeinheitennr1.AutoScroll = True
        Me.Gfall_LST_GFeinheitennr1.BackColor = System.Drawing.Color.White
        Me.Gfall_LST_GFeinheitennr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_LST_GFeinheitennr1.Location = New System.Drawing.Point(0, 18)
        Me.Gfall_LST_GFeinheitennr1.Name = "Gfall_LST_GFeinheitennr1"
        Me.Gfall_LST_GFeinheitennr1.Size = New System.Drawing.Size(116, 390)
        Me.Gfall_LST_GFeinheitennr1.TabIndex = 16
        Me.Gfall_LST_GFeinheitennr1.TabStop = False
        '
        'Dok_top_LST_DTOprojektnr1
        '
        Me.Dok_top_LST_DTOprojektnr1.AllowDrop = True
        Me.Dok_top_LST_DTOprojektnr1.AutoScroll = True
        Me.Dok_top_LST_DTOprojektnr1.BackColor = System.Drawing.Color.White
        Me.Dok_top_LST_DTOprojektnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dok_top_LST_DTOprojektnr1.Location = New System.Drawing.Point(0, 18)
        Me.Dok_top_LST_DTOprojektnr1.Name = "Dok_top_LST_DTOprojektnr1"
        Me.Dok_top_LST_DTOprojektnr1.Size = New System.Drawing.Size(231, 390)
        Me.Dok_top_LST_DTOprojektnr1.TabIndex = 18
        Me.Dok_top_LST_DTOprojektnr1.TabStop = False
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Fast
        Me.DockMgr.CompressUnpinnedTabs = False
        DockAreaPane3.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.Default
        DockableControlPane1.Control = Me.Top_LST_TOPprojektnr1
        DockableControlPane1.Key = "EH"
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(112, 88, 320, 272)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 79)
        DockableControlPane1.Text = "Einheiten (Verkauf)"
        DockableControlPane2.Control = Me.Top_status_LST_TSTprojektnr1
        DockableControlPane2.Key = "ST"
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(72, 112, 328, 216)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane2.Settings.Appearance = Appearance2
        DockableControlPane2.Size = New System.Drawing.Size(98, 100)
        DockableControlPane2.Text = "Verkaufsstatus"
        DockableControlPane3.Control = Me.Gfall_vtl_LST_GFVadnr2
        DockableControlPane3.Key = "GF"
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(168, 88, 272, 288)
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        DockableControlPane3.Settings.Appearance = Appearance3
        DockableControlPane3.Size = New System.Drawing.Size(197, 100)
        DockableControlPane3.Text = "Geschäftsfälle"
        DockableControlPane4.Control = Me.Dok_top_LST_DTOprojektnr1
        DockableControlPane4.Key = "DTO"
        DockableControlPane4.OriginalControlBounds = New System.Drawing.Rectangle(8, 8, 760, 432)
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        DockableControlPane4.Settings.Appearance = Appearance4
        DockableControlPane4.Size = New System.Drawing.Size(390, 100)
        DockableControlPane4.Text = "Dokumente"
        DockableControlPane5.Control = Me.Gfall_LST_GFeinheitennr1
        DockableControlPane5.Key = "GFE"
        DockableControlPane5.OriginalControlBounds = New System.Drawing.Rectangle(168, 88, 272, 288)
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        DockableControlPane5.Settings.Appearance = Appearance5
        DockableControlPane5.Size = New System.Drawing.Size(197, 100)
        DockableControlPane5.Text = "Geschäftsfälle Einheit"
        DockAreaPane3.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2, DockableControlPane3, DockableControlPane4, DockableControlPane5})
        DockAreaPane3.SelectedTabIndex = 3
        DockAreaPane3.Size = New System.Drawing.Size(480, 408)
        DockAreaPane3.UnfilledSize = New System.Drawing.Size(480, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane3})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.Fill
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Dotnet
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
        'DockableWindow4
        '
        Me.DockableWindow4.Controls.Add(Me.Top_LST_TOPprojektnr1)
        Me.DockableWindow4.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow4.Name = "DockableWindow4"
        Me.DockableWindow4.Owner = Me.DockMgr
        Me.DockableWindow4.Size = New System.Drawing.Size(60, 408)
        Me.DockableWindow4.TabIndex = 8
        '
        'DockableWindow5
        '
        Me.DockableWindow5.Controls.Add(Me.Top_status_LST_TSTprojektnr1)
        Me.DockableWindow5.Location = New System.Drawing.Point(65, 0)
        Me.DockableWindow5.Name = "DockableWindow5"
        Me.DockableWindow5.Owner = Me.DockMgr
        Me.DockableWindow5.Size = New System.Drawing.Size(58, 408)
        Me.DockableWindow5.TabIndex = 9
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.Gfall_vtl_LST_GFVadnr2)
        Me.DockableWindow3.Location = New System.Drawing.Point(128, 0)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.DockMgr
        Me.DockableWindow3.Size = New System.Drawing.Size(116, 408)
        Me.DockableWindow3.TabIndex = 10
        '
        'DockableWindow7
        '
        Me.DockableWindow7.Controls.Add(Me.Gfall_LST_GFeinheitennr1)
        Me.DockableWindow7.Location = New System.Drawing.Point(128, 0)
        Me.DockableWindow7.Name = "DockableWindow7"
        Me.DockableWindow7.Owner = Me.DockMgr
        Me.DockableWindow7.Size = New System.Drawing.Size(116, 408)
        Me.DockableWindow7.TabIndex = 10
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow4)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow5)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow6)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow7)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(480, 408)
        Me.WindowDockingArea1.TabIndex = 7
        '
        'DockableWindow6
        '
        Me.DockableWindow6.Controls.Add(Me.Dok_top_LST_DTOprojektnr1)
        Me.DockableWindow6.Location = New System.Drawing.Point(249, 0)
        Me.DockableWindow6.Name = "DockableWindow6"
        Me.DockableWindow6.Owner = Me.DockMgr
        Me.DockableWindow6.Size = New System.Drawing.Size(231, 408)
        Me.DockableWindow6.TabIndex = 11
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Size = New System.Drawing.Size(0, 0)
        Me.DockableWindow2.TabIndex = 0
        '
        'CTL_Projekte_VM
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_ProjekteAutoHideControl)
        Me.Controls.Add(Me.DockableWindow2)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaRight)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaLeft)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Projekte_VM"
        Me.Size = New System.Drawing.Size(480, 408)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow4.ResumeLayout(False)
        Me.DockableWindow5.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow6.ResumeLayout(False)
        Me.DockableWindow7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
