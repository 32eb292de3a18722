Partial Class CTL_Mietverträge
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("84edef82-ae0c-4a21-aa0f-d77172fd8a94"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("dacefab9-b09f-4757-977f-af54e9022278"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("84edef82-ae0c-4a21-aa0f-d77172fd8a94"), 0)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Mietverträge))
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("9c0c6ae2-d799-401c-a45c-4c602bd1b8fe"))
        Dim DockableGroupPane1 As Infragistics.Win.UltraWinDock.DockableGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane(New System.Guid("669dda43-7327-414f-a0f5-bf1b025a3703"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("9c0c6ae2-d799-401c-a45c-4c602bd1b8fe"), -1)
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9cf01204-035b-4733-a150-08f2fce00749"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("669dda43-7327-414f-a0f5-bf1b025a3703"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("1c421a85-36f2-4d4c-b139-942cf68caa87"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("669dda43-7327-414f-a0f5-bf1b025a3703"), -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockableGroupPane2 As Infragistics.Win.UltraWinDock.DockableGroupPane = New Infragistics.Win.UltraWinDock.DockableGroupPane(New System.Guid("1a4c729c-ae9d-4c63-8ffc-d36c1bb88d34"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("9c0c6ae2-d799-401c-a45c-4c602bd1b8fe"), -1)
        Dim DockableControlPane4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("b5003bf4-b151-497d-8501-100e802cbcac"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("1a4c729c-ae9d-4c63-8ffc-d36c1bb88d34"), -1)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockableControlPane5 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("427776e2-c0d7-4200-8b95-2da42288c152"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("1a4c729c-ae9d-4c63-8ffc-d36c1bb88d34"), -1)
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Mvertrag_LST_MVKvertragsnr1 = New GUI.Mvertrag_LST_MVKvertragsnr
        Me.Gfall_LST_GFmvertragsnr1 = New GUI.Gfall_LST_GFmvertragsnr
        Me.Gfall_vtl_LST_GFVadnr1 = New GUI.Gfall_vtl_LST_GFVadnr
        Me.Mvertrag_VS_LST_MVVvertragsnr1 = New GUI.Mvertrag_VS_LST_MVVvertragsnr
        Me.Mvertrag_IDX_LST_MVIvertragsnr1 = New GUI.Mvertrag_IDX_LST_MVIvertragsnr
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_MietverträgeUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_MietverträgeUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_MietverträgeUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_MietverträgeUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_MietverträgeAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.DockableWindow5 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea3 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow5.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.DockableWindow4.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.WindowDockingArea1.SuspendLayout()
        Me.WindowDockingArea3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Mvertrag_LST_MVKvertragsnr1
        '
        Me.Mvertrag_LST_MVKvertragsnr1.AutoScroll = True
        Me.Mvertrag_LST_MVKvertragsnr1.BackColor = System.Drawing.Color.White
        Me.Mvertrag_LST_MVKvertragsnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Mvertrag_LST_MVKvertragsnr1.Location = New System.Drawing.Point(0, 18)
        Me.Mvertrag_LST_MVKvertragsnr1.Name = "Mvertrag_LST_MVKvertragsnr1"
        Me.Mvertrag_LST_MVKvertragsnr1.Size = New System.Drawing.Size(360, 470)
        Me.Mvertrag_LST_MVKvertragsnr1.TabIndex = 1
        '
        'Gfall_LST_GFmvertragsnr1
        '
        Me.Gfall_LST_GFmvertragsnr1.AllowDrop = True
        Me.Gfall_LST_GFmvertragsnr1.AutoScroll = True
        Me.Gfall_LST_GFmvertragsnr1.BackColor = System.Drawing.Color.White
        Me.Gfall_LST_GFmvertragsnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_LST_GFmvertragsnr1.Location = New System.Drawing.Point(0, 18)
        Me.Gfall_LST_GFmvertragsnr1.Name = "Gfall_LST_GFmvertragsnr1"
        Me.Gfall_LST_GFmvertragsnr1.Size = New System.Drawing.Size(355, 201)
        Me.Gfall_LST_GFmvertragsnr1.TabIndex = 2
        '
        'Gfall_vtl_LST_GFVadnr1
        '
        Me.Gfall_vtl_LST_GFVadnr1.AllowDrop = True
        Me.Gfall_vtl_LST_GFVadnr1.AutoScroll = True
        Me.Gfall_vtl_LST_GFVadnr1.BackColor = System.Drawing.Color.White
        Me.Gfall_vtl_LST_GFVadnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_vtl_LST_GFVadnr1.Location = New System.Drawing.Point(0, 18)
        Me.Gfall_vtl_LST_GFVadnr1.Name = "Gfall_vtl_LST_GFVadnr1"
        Me.Gfall_vtl_LST_GFVadnr1.Size = New System.Drawing.Size(355, 201)
        Me.Gfall_vtl_LST_GFVadnr1.TabIndex = 15
        '
        'Mvertrag_VS_LST_MVVvertragsnr1
        '
        Me.Mvertrag_VS_LST_MVVvertragsnr1.AutoScroll = True
        Me.Mvertrag_VS_LST_MVVvertragsnr1.BackColor = System.Drawing.Color.White
        Me.Mvertrag_VS_LST_MVVvertragsnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Mvertrag_VS_LST_MVVvertragsnr1.Location = New System.Drawing.Point(0, 18)
        Me.Mvertrag_VS_LST_MVVvertragsnr1.Name = "Mvertrag_VS_LST_MVVvertragsnr1"
        Me.Mvertrag_VS_LST_MVVvertragsnr1.Size = New System.Drawing.Size(355, 202)
        Me.Mvertrag_VS_LST_MVVvertragsnr1.TabIndex = 11
        '
        'Mvertrag_IDX_LST_MVIvertragsnr1
        '
        Me.Mvertrag_IDX_LST_MVIvertragsnr1.AutoScroll = True
        Me.Mvertrag_IDX_LST_MVIvertragsnr1.BackColor = System.Drawing.Color.White
        Me.Mvertrag_IDX_LST_MVIvertragsnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Mvertrag_IDX_LST_MVIvertragsnr1.Location = New System.Drawing.Point(0, 18)
        Me.Mvertrag_IDX_LST_MVIvertragsnr1.Name = "Mvertrag_IDX_LST_MVIvertragsnr1"
        Me.Mvertrag_IDX_LST_MVIvertragsnr1.Size = New System.Drawing.Size(355, 202)
        Me.Mvertrag_IDX_LST_MVIvertragsnr1.TabIndex = 13
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.UltraFast
        Me.DockMgr.CompressUnpinnedTabs = False
        DockAreaPane1.DockedBefore = New System.Guid("9c0c6ae2-d799-401c-a45c-4c602bd1b8fe")
        DockableControlPane1.Control = Me.Mvertrag_LST_MVKvertragsnr1
        DockableControlPane1.Key = "MV"
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(40, 32, 256, 256)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(142, 100)
        DockableControlPane1.Text = "Mietverträge"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(360, 488)
        DockableGroupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockableControlPane2.Control = Me.Gfall_LST_GFmvertragsnr1
        DockableControlPane2.Key = "GF"
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(176, 144, 312, 240)
        DockableControlPane2.Settings.AllowClose = Infragistics.Win.DefaultableBoolean.[True]
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane2.Settings.Appearance = Appearance2
        DockableControlPane2.Size = New System.Drawing.Size(155, 100)
        DockableControlPane2.Text = "Geschäftsfälle Mietvertrag"
        DockableControlPane3.Control = Me.Gfall_vtl_LST_GFVadnr1
        DockableControlPane3.Key = "GFM"
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 708, 432)
        DockableControlPane3.Settings.AllowClose = Infragistics.Win.DefaultableBoolean.[True]
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        DockableControlPane3.Settings.Appearance = Appearance3
        DockableControlPane3.Size = New System.Drawing.Size(100, 95)
        DockableControlPane3.Text = "Geschäftsfälle Mieter"
        DockableGroupPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane2, DockableControlPane3})
        DockableGroupPane1.Size = New System.Drawing.Size(720, 134)
        DockableGroupPane2.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockableControlPane4.Control = Me.Mvertrag_VS_LST_MVVvertragsnr1
        DockableControlPane4.Key = "MVV"
        DockableControlPane4.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 760, 432)
        DockableControlPane4.Settings.AllowClose = Infragistics.Win.DefaultableBoolean.[True]
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        DockableControlPane4.Settings.Appearance = Appearance4
        DockableControlPane4.Size = New System.Drawing.Size(100, 100)
        DockableControlPane4.Text = "Vorschreibung/Mieteingang"
        DockableControlPane5.Control = Me.Mvertrag_IDX_LST_MVIvertragsnr1
        DockableControlPane5.Key = "MVI"
        DockableControlPane5.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 384, 432)
        DockableControlPane5.Settings.AllowClose = Infragistics.Win.DefaultableBoolean.[True]
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        DockableControlPane5.Settings.Appearance = Appearance5
        DockableControlPane5.Size = New System.Drawing.Size(100, 100)
        DockableControlPane5.Text = "Indexierung"
        DockableGroupPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane4, DockableControlPane5})
        DockableGroupPane2.Size = New System.Drawing.Size(720, 135)
        DockAreaPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableGroupPane1, DockableGroupPane2})
        DockAreaPane2.Size = New System.Drawing.Size(0, 488)
        DockAreaPane2.UnfilledSize = New System.Drawing.Size(100, 269)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.ShowPinButton = False
        '
        '_CTL_MietverträgeUnpinnedTabAreaLeft
        '
        Me._CTL_MietverträgeUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_MietverträgeUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_MietverträgeUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_MietverträgeUnpinnedTabAreaLeft.Name = "_CTL_MietverträgeUnpinnedTabAreaLeft"
        Me._CTL_MietverträgeUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_MietverträgeUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 488)
        Me._CTL_MietverträgeUnpinnedTabAreaLeft.TabIndex = 3
        '
        '_CTL_MietverträgeUnpinnedTabAreaRight
        '
        Me._CTL_MietverträgeUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_MietverträgeUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_MietverträgeUnpinnedTabAreaRight.Location = New System.Drawing.Point(720, 0)
        Me._CTL_MietverträgeUnpinnedTabAreaRight.Name = "_CTL_MietverträgeUnpinnedTabAreaRight"
        Me._CTL_MietverträgeUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_MietverträgeUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 488)
        Me._CTL_MietverträgeUnpinnedTabAreaRight.TabIndex = 4
        '
        '_CTL_MietverträgeUnpinnedTabAreaTop
        '
        Me._CTL_MietverträgeUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_MietverträgeUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_MietverträgeUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_MietverträgeUnpinnedTabAreaTop.Name = "_CTL_MietverträgeUnpinnedTabAreaTop"
        Me._CTL_MietverträgeUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_MietverträgeUnpinnedTabAreaTop.Size = New System.Drawing.Size(720, 0)
        Me._CTL_MietverträgeUnpinnedTabAreaTop.TabIndex = 5
        '
        '_CTL_MietverträgeUnpinnedTabAreaBottom
        '
        Me._CTL_MietverträgeUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_MietverträgeUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_MietverträgeUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 488)
        Me._CTL_MietverträgeUnpinnedTabAreaBottom.Name = "_CTL_MietverträgeUnpinnedTabAreaBottom"
        Me._CTL_MietverträgeUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_MietverträgeUnpinnedTabAreaBottom.Size = New System.Drawing.Size(720, 0)
        Me._CTL_MietverträgeUnpinnedTabAreaBottom.TabIndex = 6
        '
        '_CTL_MietverträgeAutoHideControl
        '
        Me._CTL_MietverträgeAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_MietverträgeAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_MietverträgeAutoHideControl.Name = "_CTL_MietverträgeAutoHideControl"
        Me._CTL_MietverträgeAutoHideControl.Owner = Me.DockMgr
        Me._CTL_MietverträgeAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_MietverträgeAutoHideControl.TabIndex = 7
        '
        'DockableWindow5
        '
        Me.DockableWindow5.Controls.Add(Me.Mvertrag_LST_MVKvertragsnr1)
        Me.DockableWindow5.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow5.Name = "DockableWindow5"
        Me.DockableWindow5.Owner = Me.DockMgr
        Me.DockableWindow5.Size = New System.Drawing.Size(360, 488)
        Me.DockableWindow5.TabIndex = 17
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.Gfall_LST_GFmvertragsnr1)
        Me.DockableWindow3.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.DockMgr
        Me.DockableWindow3.Size = New System.Drawing.Size(355, 221)
        Me.DockableWindow3.TabIndex = 18
        '
        'DockableWindow4
        '
        Me.DockableWindow4.Controls.Add(Me.Gfall_vtl_LST_GFVadnr1)
        Me.DockableWindow4.Location = New System.Drawing.Point(-10000, 0)
        Me.DockableWindow4.Name = "DockableWindow4"
        Me.DockableWindow4.Owner = Me.DockMgr
        Me.DockableWindow4.Size = New System.Drawing.Size(355, 221)
        Me.DockableWindow4.TabIndex = 19
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Mvertrag_VS_LST_MVVvertragsnr1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 246)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(355, 222)
        Me.DockableWindow1.TabIndex = 20
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Mvertrag_IDX_LST_MVIvertragsnr1)
        Me.DockableWindow2.Location = New System.Drawing.Point(-10000, 246)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(355, 222)
        Me.DockableWindow2.TabIndex = 21
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow5)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(365, 488)
        Me.WindowDockingArea1.TabIndex = 15
        '
        'WindowDockingArea3
        '
        Me.WindowDockingArea3.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea3.Controls.Add(Me.DockableWindow4)
        Me.WindowDockingArea3.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea3.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea3.Location = New System.Drawing.Point(365, 0)
        Me.WindowDockingArea3.Name = "WindowDockingArea3"
        Me.WindowDockingArea3.Owner = Me.DockMgr
        Me.WindowDockingArea3.Size = New System.Drawing.Size(355, 488)
        Me.WindowDockingArea3.TabIndex = 16
        '
        'CTL_Mietverträge
        '
        Me.Controls.Add(Me._CTL_MietverträgeAutoHideControl)
        Me.Controls.Add(Me._CTL_MietverträgeUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_MietverträgeUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_MietverträgeUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_MietverträgeUnpinnedTabAreaRight)
        Me.Controls.Add(Me.WindowDockingArea3)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Mietverträge"
        Me.Size = New System.Drawing.Size(720, 488)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow5.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.DockableWindow4.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.WindowDockingArea3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Mvertrag_LST_MVKvertragsnr1 As GUI.Mvertrag_LST_MVKvertragsnr
    Friend WithEvents Mvertrag_VS_LST_MVVvertragsnr1 As GUI.Mvertrag_VS_LST_MVVvertragsnr
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea3 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Mvertrag_IDX_LST_MVIvertragsnr1 As GUI.Mvertrag_IDX_LST_MVIvertragsnr
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Gfall_vtl_LST_GFVadnr1 As GUI.Gfall_vtl_LST_GFVadnr
    Friend WithEvents DockableWindow4 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_MietverträgeUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_MietverträgeUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_MietverträgeUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_MietverträgeUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_MietverträgeAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents Gfall_LST_GFmvertragsnr1 As GUI.Gfall_LST_GFmvertragsnr
    Friend WithEvents DockableWindow5 As Infragistics.Win.UltraWinDock.DockableWindow

End Class
