Partial Class CTL_Mieteingang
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
    Friend WithEvents Mvertrag_VS_LST_MVVmonat As GUI.Mvertrag_VS_LST_MVVmonat

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_MieteingangUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_MieteingangUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_MieteingangUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_MieteingangUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_MieteingangAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("c2d76249-febc-4f48-80bb-1bdddf9578e6"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9db13918-1900-4e67-8dc0-ae7ed509dc0c"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("c2d76249-febc-4f48-80bb-1bdddf9578e6"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CTL_Mieteingang))
        Me.Mvertrag_VS_LST_MVVmonat = New GUI.Mvertrag_VS_LST_MVVmonat
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_MieteingangUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_MieteingangUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_MieteingangUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_MieteingangUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_MieteingangAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Mvertrag_VS_LST_MVVmonat
        '
        Me.Mvertrag_VS_LST_MVVmonat.AutoScroll = True
        Me.Mvertrag_VS_LST_MVVmonat.BackColor = System.Drawing.Color.White
        Me.Mvertrag_VS_LST_MVVmonat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Mvertrag_VS_LST_MVVmonat.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Mvertrag_VS_LST_MVVmonat.Location = New System.Drawing.Point(0, 18)
        Me.Mvertrag_VS_LST_MVVmonat.Name = "Mvertrag_VS_LST_MVVmonat"
        Me.Mvertrag_VS_LST_MVVmonat.Size = New System.Drawing.Size(744, 494)
        Me.Mvertrag_VS_LST_MVVmonat.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Slowest
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableControlPane1.Control = Me.Mvertrag_VS_LST_MVVmonat
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(24, 56, 760, 416)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Vorschreibungen / Mieteingang"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(744, 512)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(744, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.DisplayPanesOutsideUnpinnedTabAreas
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.VisualStudio2005
        '
        '_CTL_MieteingangUnpinnedTabAreaLeft
        '
        Me._CTL_MieteingangUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_MieteingangUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_MieteingangUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_MieteingangUnpinnedTabAreaLeft.Name = "_CTL_MieteingangUnpinnedTabAreaLeft"
        Me._CTL_MieteingangUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_MieteingangUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 512)
        Me._CTL_MieteingangUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_CTL_MieteingangUnpinnedTabAreaRight
        '
        Me._CTL_MieteingangUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_MieteingangUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_MieteingangUnpinnedTabAreaRight.Location = New System.Drawing.Point(744, 0)
        Me._CTL_MieteingangUnpinnedTabAreaRight.Name = "_CTL_MieteingangUnpinnedTabAreaRight"
        Me._CTL_MieteingangUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_MieteingangUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 512)
        Me._CTL_MieteingangUnpinnedTabAreaRight.TabIndex = 2
        '
        '_CTL_MieteingangUnpinnedTabAreaTop
        '
        Me._CTL_MieteingangUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_MieteingangUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_MieteingangUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_MieteingangUnpinnedTabAreaTop.Name = "_CTL_MieteingangUnpinnedTabAreaTop"
        Me._CTL_MieteingangUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_MieteingangUnpinnedTabAreaTop.Size = New System.Drawing.Size(744, 0)
        Me._CTL_MieteingangUnpinnedTabAreaTop.TabIndex = 3
        '
        '_CTL_MieteingangUnpinnedTabAreaBottom
        '
        Me._CTL_MieteingangUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_MieteingangUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_MieteingangUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 512)
        Me._CTL_MieteingangUnpinnedTabAreaBottom.Name = "_CTL_MieteingangUnpinnedTabAreaBottom"
        Me._CTL_MieteingangUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_MieteingangUnpinnedTabAreaBottom.Size = New System.Drawing.Size(744, 0)
        Me._CTL_MieteingangUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_CTL_MieteingangAutoHideControl
        '
        Me._CTL_MieteingangAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_MieteingangAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_MieteingangAutoHideControl.Name = "_CTL_MieteingangAutoHideControl"
        Me._CTL_MieteingangAutoHideControl.Owner = Me.DockMgr
        Me._CTL_MieteingangAutoHideControl.TabIndex = 5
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
        Me.DockableWindow1.Controls.Add(Me.Mvertrag_VS_LST_MVVmonat)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(744, 512)
        Me.DockableWindow1.TabIndex = 0
        '
        'CTL_Mieteingang
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_MieteingangAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_MieteingangUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_MieteingangUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_MieteingangUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_MieteingangUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Mieteingang"
        Me.Size = New System.Drawing.Size(744, 512)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
