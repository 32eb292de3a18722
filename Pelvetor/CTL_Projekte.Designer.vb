<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Projekte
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

    Friend WithEvents Projekt_LST_PJname1 As GUI.Projekt_LST_PJname
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(CType(4, Infragistics.Win.UltraWinDock.DockedLocation), New System.Guid("c2d76249-febc-4f48-80bb-1bdddf9578e6"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9db13918-1900-4e67-8dc0-ae7ed509dc0c"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("c2d76249-febc-4f48-80bb-1bdddf9578e6"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Projekte))
        Me.Projekt_LST_PJname1 = New GUI.Projekt_LST_PJname()
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_ProjekteUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ProjekteUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ProjekteUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ProjekteUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_ProjekteAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Projekt_LST_PJname1
        '
        Me.Projekt_LST_PJname1.AutoScroll = True
        Me.Projekt_LST_PJname1.BackColor = System.Drawing.Color.White
        Me.Projekt_LST_PJname1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Projekt_LST_PJname1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Projekt_LST_PJname1.Location = New System.Drawing.Point(0, 18)
        Me.Projekt_LST_PJname1.Name = "Projekt_LST_PJname1"
        Me.Projekt_LST_PJname1.Size = New System.Drawing.Size(744, 494)
        Me.Projekt_LST_PJname1.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = CType(10, Infragistics.Win.UltraWinDock.AnimationSpeed)
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableControlPane1.Control = Me.Projekt_LST_PJname1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(24, 56, 760, 416)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Projekte"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(744, 512)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(744, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = CType(1, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = CType(10, Infragistics.Win.UltraWinTabs.TabStyle)
        '
        '_CTL_ProjekteUnpinnedTabAreaLeft
        '
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Name = "_CTL_ProjekteUnpinnedTabAreaLeft"
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 512)
        Me._CTL_ProjekteUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_CTL_ProjekteUnpinnedTabAreaRight
        '
        Me._CTL_ProjekteUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_ProjekteUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteUnpinnedTabAreaRight.Location = New System.Drawing.Point(744, 0)
        Me._CTL_ProjekteUnpinnedTabAreaRight.Name = "_CTL_ProjekteUnpinnedTabAreaRight"
        Me._CTL_ProjekteUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_ProjekteUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 512)
        Me._CTL_ProjekteUnpinnedTabAreaRight.TabIndex = 2
        '
        '_CTL_ProjekteUnpinnedTabAreaTop
        '
        Me._CTL_ProjekteUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_ProjekteUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ProjekteUnpinnedTabAreaTop.Name = "_CTL_ProjekteUnpinnedTabAreaTop"
        Me._CTL_ProjekteUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_ProjekteUnpinnedTabAreaTop.Size = New System.Drawing.Size(744, 0)
        Me._CTL_ProjekteUnpinnedTabAreaTop.TabIndex = 3
        '
        '_CTL_ProjekteUnpinnedTabAreaBottom
        '
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 512)
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Name = "_CTL_ProjekteUnpinnedTabAreaBottom"
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Size = New System.Drawing.Size(744, 0)
        Me._CTL_ProjekteUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_CTL_ProjekteAutoHideControl
        '
        Me._CTL_ProjekteAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ProjekteAutoHideControl.Name = "_CTL_ProjekteAutoHideControl"
        Me._CTL_ProjekteAutoHideControl.Owner = Me.DockMgr
        Me._CTL_ProjekteAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_ProjekteAutoHideControl.TabIndex = 5
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(744, 512)
        Me.WindowDockingArea1.TabIndex = 6
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Projekt_LST_PJname1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(744, 512)
        Me.DockableWindow1.TabIndex = 7
        '
        'CTL_Projekte
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_ProjekteAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Projekte"
        Me.Size = New System.Drawing.Size(744, 512)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
