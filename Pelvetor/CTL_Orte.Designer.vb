Partial Class CTL_Orte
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
    Friend WithEvents Ort_LST_ORTort1 As GUI.Ort_LST_ORTort
    'Erforderlich für den Windows Form-Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_OrteUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_OrteUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_OrteUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_OrteUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_OrteAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow


    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraDockArea1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(CType(4, Infragistics.Win.UltraWinDock.DockedLocation), New System.Guid("ef7a5716-319b-4659-a845-4316464437ea"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("90a0d513-98d2-42db-9242-40ea3a582980"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("ef7a5716-319b-4659-a845-4316464437ea"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ResourceManager1 As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CTL_Orte))
        Me.Ort_LST_ORTort1 = New GUI.Ort_LST_ORTort
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_OrteUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_OrteUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_OrteUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_OrteUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_OrteAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Ort_LST_ORTort1
        '
        Me.Ort_LST_ORTort1.AutoScroll = True
        Me.Ort_LST_ORTort1.BackColor = System.Drawing.Color.White
        Me.Ort_LST_ORTort1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ort_LST_ORTort1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Ort_LST_ORTort1.Location = New System.Drawing.Point(0, 20)
        Me.Ort_LST_ORTort1.Name = "Ort_LST_ORTort1"
        Me.Ort_LST_ORTort1.Size = New System.Drawing.Size(376, 316)
        Me.Ort_LST_ORTort1.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = CType(10, Infragistics.Win.UltraWinDock.AnimationSpeed)
        DockableControlPane1.Control = Me.Ort_LST_ORTort1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 376, 336)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(ResourceManager1.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Orte"
        UltraDockArea1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        UltraDockArea1.Size = New System.Drawing.Size(376, 336)
        UltraDockArea1.UnfilledSize = New System.Drawing.Size(100, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {UltraDockArea1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = CType(1, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.CompressUnpinnedTabs = False
        Me.DockMgr.UnpinnedTabStyle = CType(10, Infragistics.Win.UltraWinTabs.TabStyle)
        '
        '_CTL_OrteUnpinnedTabAreaLeft
        '
        Me._CTL_OrteUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_OrteUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_OrteUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_OrteUnpinnedTabAreaLeft.Name = "_CTL_OrteUnpinnedTabAreaLeft"
        Me._CTL_OrteUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_OrteUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 336)
        Me._CTL_OrteUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_CTL_OrteUnpinnedTabAreaRight
        '
        Me._CTL_OrteUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_OrteUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_OrteUnpinnedTabAreaRight.Location = New System.Drawing.Point(376, 0)
        Me._CTL_OrteUnpinnedTabAreaRight.Name = "_CTL_OrteUnpinnedTabAreaRight"
        Me._CTL_OrteUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_OrteUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 336)
        Me._CTL_OrteUnpinnedTabAreaRight.TabIndex = 2
        '
        '_CTL_OrteUnpinnedTabAreaTop
        '
        Me._CTL_OrteUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_OrteUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_OrteUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_OrteUnpinnedTabAreaTop.Name = "_CTL_OrteUnpinnedTabAreaTop"
        Me._CTL_OrteUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_OrteUnpinnedTabAreaTop.Size = New System.Drawing.Size(376, 0)
        Me._CTL_OrteUnpinnedTabAreaTop.TabIndex = 3
        '
        '_CTL_OrteUnpinnedTabAreaBottom
        '
        Me._CTL_OrteUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_OrteUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_OrteUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 336)
        Me._CTL_OrteUnpinnedTabAreaBottom.Name = "_CTL_OrteUnpinnedTabAreaBottom"
        Me._CTL_OrteUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_OrteUnpinnedTabAreaBottom.Size = New System.Drawing.Size(376, 0)
        Me._CTL_OrteUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_CTL_OrteAutoHideControl
        '
        Me._CTL_OrteAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_OrteAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_OrteAutoHideControl.Name = "_CTL_OrteAutoHideControl"
        Me._CTL_OrteAutoHideControl.Owner = Me.DockMgr
        Me._CTL_OrteAutoHideControl.TabIndex = 5
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(376, 336)
        Me.WindowDockingArea1.TabIndex = 6
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Ort_LST_ORTort1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(376, 336)
        Me.DockableWindow1.TabIndex = 0
        '
        'CTL_Orte
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_OrteAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_OrteUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_OrteUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_OrteUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_OrteUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Orte"
        Me.Size = New System.Drawing.Size(376, 336)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
