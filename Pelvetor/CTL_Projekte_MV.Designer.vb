Partial Class CTL_Projekte_MV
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
    Private components As System.ComponentModel.IContainer
    Friend WithEvents Mietverwaltung_Einheiten1 As GUI.Mietverwaltung_Einheiten
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Top_status_LST_TSTprojektnr2 As GUI.Top_status_LST_TSTprojektnr
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea3 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow4 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow6 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow5 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Gfall_vtl_LST_GFVadnr5 As GUI.Gfall_vtl_LST_GFVadnr
    Friend WithEvents Dok_top_LST_DTOprojektnr4 As GUI.Dok_top_LST_DTOprojektnr

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockableGroupPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(CType(4, Infragistics.Win.UltraWinDock.DockedLocation), New System.Guid("aa837351-cd9b-40ad-b13f-da74f4b50c09"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("d8b0cfa7-bb4c-4f8c-92db-849d2be3a9a5"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("aa837351-cd9b-40ad-b13f-da74f4b50c09"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Projekte_MV))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("1bc1b342-9f48-4b5f-88ac-2d208bce12d0"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("aa837351-cd9b-40ad-b13f-da74f4b50c09"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("a8aaf4fa-fdb1-4864-9a32-e729c4545784"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("aa837351-cd9b-40ad-b13f-da74f4b50c09"), -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockableControlPane4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("ee9764dc-7c37-47fa-8f75-52ddba8cd9c7"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("aa837351-cd9b-40ad-b13f-da74f4b50c09"), -1)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Mietverwaltung_Einheiten1 = New GUI.Mietverwaltung_Einheiten
        Me.Top_status_LST_TSTprojektnr2 = New GUI.Top_status_LST_TSTprojektnr
        Me.Dok_top_LST_DTOprojektnr4 = New GUI.Dok_top_LST_DTOprojektnr
        Me.Gfall_vtl_LST_GFVadnr5 = New GUI.Gfall_vtl_LST_GFVadnr
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_ProjekteUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ProjekteUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ProjekteUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ProjekteUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ProjekteAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow5 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow6 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow4.SuspendLayout()
        Me.DockableWindow5.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.DockableWindow6.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Mietverwaltung_Einheiten1
        '
        Me.Mietverwaltung_Einheiten1.AutoScroll = True
        Me.Mietverwaltung_Einheiten1.BackColor = System.Drawing.Color.White
        Me.Mietverwaltung_Einheiten1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Mietverwaltung_Einheiten1.Location = New System.Drawing.Point(0, 18)
        Me.Mietverwaltung_Einheiten1.Name = "Mietverwaltung_Einheiten1"
        Me.Mietverwaltung_Einheiten1.Size = New System.Drawing.Size(59, 390)
        Me.Mietverwaltung_Einheiten1.TabIndex = 1
        '
        'Top_status_LST_TSTprojektnr2
        '
        Me.Top_status_LST_TSTprojektnr2.AutoScroll = True
        Me.Top_status_LST_TSTprojektnr2.BackColor = System.Drawing.Color.White
        Me.Top_status_LST_TSTprojektnr2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Top_status_LST_TSTprojektnr2.Location = New System.Drawing.Point(0, 18)
        Me.Top_status_LST_TSTprojektnr2.Name = "Top_status_LST_TSTprojektnr2"
        Me.Top_status_LST_TSTprojektnr2.Size = New System.Drawing.Size(59, 390)
        Me.Top_status_LST_TSTprojektnr2.TabIndex = 8
        '
        'Gfall_vtl_LST_GFVadnr5
        '
        Me.Gfall_vtl_LST_GFVadnr5.AllowDrop = True
        Me.Gfall_vtl_LST_GFVadnr5.AutoScroll = True
        Me.Gfall_vtl_LST_GFVadnr5.BackColor = System.Drawing.Color.White
        Me.Gfall_vtl_LST_GFVadnr5.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_vtl_LST_GFVadnr5.Location = New System.Drawing.Point(0, 18)
        Me.Gfall_vtl_LST_GFVadnr5.Name = "Gfall_vtl_LST_GFVadnr5"
        Me.Gfall_vtl_LST_GFVadnr5.Size = New System.Drawing.Size(116, 390)
        Me.Gfall_vtl_LST_GFVadnr5.TabIndex = 16
        '
        'Dok_top_LST_DTOprojektnr4
        '
        Me.Dok_top_LST_DTOprojektnr4.AllowDrop = True
        Me.Dok_top_LST_DTOprojektnr4.AutoScroll = True
        Me.Dok_top_LST_DTOprojektnr4.BackColor = System.Drawing.Color.White
        Me.Dok_top_LST_DTOprojektnr4.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dok_top_LST_DTOprojektnr4.Location = New System.Drawing.Point(0, 18)
        Me.Dok_top_LST_DTOprojektnr4.Name = "Dok_top_LST_DTOprojektnr4"
        Me.Dok_top_LST_DTOprojektnr4.Size = New System.Drawing.Size(231, 390)
        Me.Dok_top_LST_DTOprojektnr4.TabIndex = 18
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = CType(10, Infragistics.Win.UltraWinDock.AnimationSpeed)
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableGroupPane1.ChildPaneStyle = CType(0, Infragistics.Win.UltraWinDock.ChildPaneStyle)
        DockableControlPane1.Control = Me.Mietverwaltung_Einheiten1
        DockableControlPane1.Key = "EH"
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(112, 88, 320, 272)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(98, 79)
        DockableControlPane1.Text = "Einheiten (Vermietung)"
        DockableControlPane2.Control = Me.Top_status_LST_TSTprojektnr2
        DockableControlPane2.Key = "ST"
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(72, 112, 328, 216)
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane2.Settings.Appearance = Appearance2
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "Mietstatus"
        DockableControlPane3.Control = Me.Gfall_vtl_LST_GFVadnr5
        DockableControlPane3.Key = "GF"
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(168, 88, 272, 288)
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        DockableControlPane3.Settings.Appearance = Appearance3
        DockableControlPane3.Size = New System.Drawing.Size(197, 100)
        DockableControlPane3.Text = "Geschäftsfälle"
        DockableControlPane4.Control = Me.Dok_top_LST_DTOprojektnr4
        DockableControlPane4.Key = "DTO"
        DockableControlPane4.OriginalControlBounds = New System.Drawing.Rectangle(8, 8, 760, 432)
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        DockableControlPane4.Settings.Appearance = Appearance4
        DockableControlPane4.Size = New System.Drawing.Size(390, 100)
        DockableControlPane4.Text = "Dokumente"
        DockableGroupPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2, DockableControlPane3, DockableControlPane4})
        DockableGroupPane1.SelectedTabIndex = 3
        DockableGroupPane1.Size = New System.Drawing.Size(480, 408)
        DockableGroupPane1.UnfilledSize = New System.Drawing.Size(480, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockableGroupPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = CType(1, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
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
        'DockableWindow4
        '
        Me.DockableWindow4.Controls.Add(Me.Mietverwaltung_Einheiten1)
        Me.DockableWindow4.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow4.Name = "DockableWindow4"
        Me.DockableWindow4.Owner = Me.DockMgr
        Me.DockableWindow4.Size = New System.Drawing.Size(59, 408)
        Me.DockableWindow4.TabIndex = 10
        '
        'DockableWindow5
        '
        Me.DockableWindow5.Controls.Add(Me.Top_status_LST_TSTprojektnr2)
        Me.DockableWindow5.Location = New System.Drawing.Point(64, 0)
        Me.DockableWindow5.Name = "DockableWindow5"
        Me.DockableWindow5.Owner = Me.DockMgr
        Me.DockableWindow5.Size = New System.Drawing.Size(59, 408)
        Me.DockableWindow5.TabIndex = 11
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.Gfall_vtl_LST_GFVadnr5)
        Me.DockableWindow3.Location = New System.Drawing.Point(128, 0)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.DockMgr
        Me.DockableWindow3.Size = New System.Drawing.Size(116, 408)
        Me.DockableWindow3.TabIndex = 12
        '
        'DockableWindow6
        '
        Me.DockableWindow6.Controls.Add(Me.Dok_top_LST_DTOprojektnr4)
        Me.DockableWindow6.Location = New System.Drawing.Point(249, 0)
        Me.DockableWindow6.Name = "DockableWindow6"
        Me.DockableWindow6.Owner = Me.DockMgr
        Me.DockableWindow6.Size = New System.Drawing.Size(231, 408)
        Me.DockableWindow6.TabIndex = 13
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Size = New System.Drawing.Size(0, 0)
        Me.DockableWindow2.TabIndex = 0
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow5)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow4)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow6)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.DockMgr
        Me.WindowDockingArea2.Size = New System.Drawing.Size(480, 408)
        Me.WindowDockingArea2.TabIndex = 9
        '
        'CTL_Projekte_MV
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_ProjekteAutoHideControl)
        Me.Controls.Add(Me.DockableWindow2)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaRight)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaLeft)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Projekte_MV"
        Me.Size = New System.Drawing.Size(480, 408)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow4.ResumeLayout(False)
        Me.DockableWindow5.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.DockableWindow6.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
