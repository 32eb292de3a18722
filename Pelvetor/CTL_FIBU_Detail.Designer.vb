Imports Infragistics.Win.AppStyling
Imports Infragistics.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_FIBU_Detail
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

    Friend WithEvents FIBU_Detail1 As GUI.FIBU_Detail
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_FIBU_DetailUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_FIBU_DetailUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_FIBU_DetailUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_FIBU_DetailUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_FIBU_DetailAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("2f341224-3f22-489a-866d-9d74a05a8530"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("e1f3ae04-05ea-459a-8794-d23839b55dba"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("2f341224-3f22-489a-866d-9d74a05a8530"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CTL_FIBU_Detail))
        Me.FIBU_Detail1 = New GUI.FIBU_Detail()
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_FIBU_DetailUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_FIBU_DetailUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_FIBU_DetailUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_FIBU_DetailUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_FIBU_DetailAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'FIBU_Detail1
        '
        Me.FIBU_Detail1.AutoScroll = True
        Me.FIBU_Detail1.BackColor = System.Drawing.Color.White
        Me.FIBU_Detail1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FIBU_Detail1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.FIBU_Detail1.Location = New System.Drawing.Point(0, 20)
        Me.FIBU_Detail1.Name = "FIBU_Detail1"
        Me.FIBU_Detail1.Size = New System.Drawing.Size(472, 228)
        Me.FIBU_Detail1.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.VeryFast
        DockableControlPane1.Control = Me.FIBU_Detail1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(32, 88, 408, 208)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.FontData.BoldAsString = "True"
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Schnittstelle FIBU - Einzelbelegübergabe"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(472, 248)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(472, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.CompressUnpinnedTabs = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2007Ribbon
        '
        '_CTL_FIBU_DetailUnpinnedTabAreaLeft
        '
        Me._CTL_FIBU_DetailUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_FIBU_DetailUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_FIBU_DetailUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_FIBU_DetailUnpinnedTabAreaLeft.Name = "_CTL_FIBU_DetailUnpinnedTabAreaLeft"
        Me._CTL_FIBU_DetailUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_FIBU_DetailUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 248)
        Me._CTL_FIBU_DetailUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_CTL_FIBU_DetailUnpinnedTabAreaRight
        '
        Me._CTL_FIBU_DetailUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_FIBU_DetailUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_FIBU_DetailUnpinnedTabAreaRight.Location = New System.Drawing.Point(472, 0)
        Me._CTL_FIBU_DetailUnpinnedTabAreaRight.Name = "_CTL_FIBU_DetailUnpinnedTabAreaRight"
        Me._CTL_FIBU_DetailUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_FIBU_DetailUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 248)
        Me._CTL_FIBU_DetailUnpinnedTabAreaRight.TabIndex = 2
        '
        '_CTL_FIBU_DetailUnpinnedTabAreaTop
        '
        Me._CTL_FIBU_DetailUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_FIBU_DetailUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_FIBU_DetailUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_FIBU_DetailUnpinnedTabAreaTop.Name = "_CTL_FIBU_DetailUnpinnedTabAreaTop"
        Me._CTL_FIBU_DetailUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_FIBU_DetailUnpinnedTabAreaTop.Size = New System.Drawing.Size(472, 0)
        Me._CTL_FIBU_DetailUnpinnedTabAreaTop.TabIndex = 3
        '
        '_CTL_FIBU_DetailUnpinnedTabAreaBottom
        '
        Me._CTL_FIBU_DetailUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_FIBU_DetailUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_FIBU_DetailUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 248)
        Me._CTL_FIBU_DetailUnpinnedTabAreaBottom.Name = "_CTL_FIBU_DetailUnpinnedTabAreaBottom"
        Me._CTL_FIBU_DetailUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_FIBU_DetailUnpinnedTabAreaBottom.Size = New System.Drawing.Size(472, 0)
        Me._CTL_FIBU_DetailUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_CTL_FIBU_DetailAutoHideControl
        '
        Me._CTL_FIBU_DetailAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_FIBU_DetailAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_FIBU_DetailAutoHideControl.Name = "_CTL_FIBU_DetailAutoHideControl"
        Me._CTL_FIBU_DetailAutoHideControl.Owner = Me.DockMgr
        Me._CTL_FIBU_DetailAutoHideControl.TabIndex = 5
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(472, 248)
        Me.WindowDockingArea1.TabIndex = 6
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.FIBU_Detail1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(472, 248)
        Me.DockableWindow1.TabIndex = 0
        '
        'CTL_FIBU_Detail
        '
        Me.Controls.Add(Me._CTL_FIBU_DetailAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_FIBU_DetailUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_FIBU_DetailUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_FIBU_DetailUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_FIBU_DetailUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_FIBU_Detail"
        Me.Size = New System.Drawing.Size(472, 248)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
