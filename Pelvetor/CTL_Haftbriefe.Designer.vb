<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Haftbriefe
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

    Friend WithEvents Haftbriefe_LST As GUI.Haftbriefe_LST
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_HaftbriefeUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_HaftbriefeUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_HaftbriefeUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_HaftbriefeUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_HaftbriefeAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("c2d76249-febc-4f48-80bb-1bdddf9578e6"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9db13918-1900-4e67-8dc0-ae7ed509dc0c"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("c2d76249-febc-4f48-80bb-1bdddf9578e6"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CTL_Haftbriefe))
        Me.Haftbriefe_LST = New GUI.Haftbriefe_LST
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_HaftbriefeUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_HaftbriefeUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_HaftbriefeUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_HaftbriefeUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_HaftbriefeAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Haftbriefe_LST
        '
        Me.Haftbriefe_LST.AutoScroll = True
        Me.Haftbriefe_LST.BackColor = System.Drawing.Color.White
        Me.Haftbriefe_LST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Haftbriefe_LST.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Haftbriefe_LST.Location = New System.Drawing.Point(0, 18)
        Me.Haftbriefe_LST.Name = "Haftbriefe_LST"
        Me.Haftbriefe_LST.Size = New System.Drawing.Size(744, 494)
        Me.Haftbriefe_LST.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Fast
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableControlPane1.Control = Me.Haftbriefe_LST
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(24, 56, 760, 416)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Bankgarantien"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(744, 512)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(744, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2007Ribbon
        '
        '_CTL_HaftbriefeUnpinnedTabAreaLeft
        '
        Me._CTL_HaftbriefeUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_HaftbriefeUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_HaftbriefeUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_HaftbriefeUnpinnedTabAreaLeft.Name = "_CTL_HaftbriefeUnpinnedTabAreaLeft"
        Me._CTL_HaftbriefeUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_HaftbriefeUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 512)
        Me._CTL_HaftbriefeUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_CTL_HaftbriefeUnpinnedTabAreaRight
        '
        Me._CTL_HaftbriefeUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_HaftbriefeUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_HaftbriefeUnpinnedTabAreaRight.Location = New System.Drawing.Point(744, 0)
        Me._CTL_HaftbriefeUnpinnedTabAreaRight.Name = "_CTL_HaftbriefeUnpinnedTabAreaRight"
        Me._CTL_HaftbriefeUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_HaftbriefeUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 512)
        Me._CTL_HaftbriefeUnpinnedTabAreaRight.TabIndex = 2
        '
        '_CTL_HaftbriefeUnpinnedTabAreaTop
        '
        Me._CTL_HaftbriefeUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_HaftbriefeUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_HaftbriefeUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_HaftbriefeUnpinnedTabAreaTop.Name = "_CTL_HaftbriefeUnpinnedTabAreaTop"
        Me._CTL_HaftbriefeUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_HaftbriefeUnpinnedTabAreaTop.Size = New System.Drawing.Size(744, 0)
        Me._CTL_HaftbriefeUnpinnedTabAreaTop.TabIndex = 3
        '
        '_CTL_HaftbriefeUnpinnedTabAreaBottom
        '
        Me._CTL_HaftbriefeUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_HaftbriefeUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_HaftbriefeUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 512)
        Me._CTL_HaftbriefeUnpinnedTabAreaBottom.Name = "_CTL_HaftbriefeUnpinnedTabAreaBottom"
        Me._CTL_HaftbriefeUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_HaftbriefeUnpinnedTabAreaBottom.Size = New System.Drawing.Size(744, 0)
        Me._CTL_HaftbriefeUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_CTL_HaftbriefeAutoHideControl
        '
        Me._CTL_HaftbriefeAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_HaftbriefeAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_HaftbriefeAutoHideControl.Name = "_CTL_HaftbriefeAutoHideControl"
        Me._CTL_HaftbriefeAutoHideControl.Owner = Me.DockMgr
        Me._CTL_HaftbriefeAutoHideControl.TabIndex = 5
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
        Me.DockableWindow1.Controls.Add(Me.Haftbriefe_LST)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(744, 512)
        Me.DockableWindow1.TabIndex = 0
        '
        'CTL_Haftbriefe
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_HaftbriefeAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_HaftbriefeUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_HaftbriefeUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_HaftbriefeUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_HaftbriefeUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Haftbriefe"
        Me.Size = New System.Drawing.Size(744, 512)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
