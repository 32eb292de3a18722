Partial Class CTL_Firmen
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
    Friend WithEvents Firma_LST_FIRRid1 As GUI.Firma_LST_FIRRid

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_FirmenUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_FirmenUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_FirmenUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_FirmenUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_FirmenAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("0b597063-4d6c-4266-b03f-d53682d3b269"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("eeee4d91-78ea-4508-9ae1-47b27e3976f0"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("0b597063-4d6c-4266-b03f-d53682d3b269"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CTL_Firmen))
        Me.Firma_LST_FIRRid1 = New GUI.Firma_LST_FIRRid
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_FirmenUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_FirmenUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_FirmenUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_FirmenUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_FirmenAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Firma_LST_FIRRid1
        '
        Me.Firma_LST_FIRRid1.AutoScroll = True
        Me.Firma_LST_FIRRid1.BackColor = System.Drawing.Color.White
        Me.Firma_LST_FIRRid1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Firma_LST_FIRRid1.Location = New System.Drawing.Point(0, 20)
        Me.Firma_LST_FIRRid1.Name = "Firma_LST_FIRRid1"
        Me.Firma_LST_FIRRid1.Size = New System.Drawing.Size(360, 308)
        Me.Firma_LST_FIRRid1.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.UltraFast
        DockableControlPane1.Control = Me.Firma_LST_FIRRid1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(72, 64, 232, 160)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.FontData.BoldAsString = "True"
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Firmen"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(360, 328)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(360, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.PreserveRelativeSizes
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.CompressUnpinnedTabs = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2007Ribbon
        '
        '_CTL_FirmenUnpinnedTabAreaLeft
        '
        Me._CTL_FirmenUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_FirmenUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_FirmenUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_FirmenUnpinnedTabAreaLeft.Name = "_CTL_FirmenUnpinnedTabAreaLeft"
        Me._CTL_FirmenUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_FirmenUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 328)
        Me._CTL_FirmenUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_CTL_FirmenUnpinnedTabAreaRight
        '
        Me._CTL_FirmenUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_FirmenUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_FirmenUnpinnedTabAreaRight.Location = New System.Drawing.Point(360, 0)
        Me._CTL_FirmenUnpinnedTabAreaRight.Name = "_CTL_FirmenUnpinnedTabAreaRight"
        Me._CTL_FirmenUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_FirmenUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 328)
        Me._CTL_FirmenUnpinnedTabAreaRight.TabIndex = 2
        '
        '_CTL_FirmenUnpinnedTabAreaTop
        '
        Me._CTL_FirmenUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_FirmenUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_FirmenUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_FirmenUnpinnedTabAreaTop.Name = "_CTL_FirmenUnpinnedTabAreaTop"
        Me._CTL_FirmenUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_FirmenUnpinnedTabAreaTop.Size = New System.Drawing.Size(360, 0)
        Me._CTL_FirmenUnpinnedTabAreaTop.TabIndex = 3
        '
        '_CTL_FirmenUnpinnedTabAreaBottom
        '
        Me._CTL_FirmenUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_FirmenUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_FirmenUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 328)
        Me._CTL_FirmenUnpinnedTabAreaBottom.Name = "_CTL_FirmenUnpinnedTabAreaBottom"
        Me._CTL_FirmenUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_FirmenUnpinnedTabAreaBottom.Size = New System.Drawing.Size(360, 0)
        Me._CTL_FirmenUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_CTL_FirmenAutoHideControl
        '
        Me._CTL_FirmenAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_FirmenAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_FirmenAutoHideControl.Name = "_CTL_FirmenAutoHideControl"
        Me._CTL_FirmenAutoHideControl.Owner = Me.DockMgr
        Me._CTL_FirmenAutoHideControl.TabIndex = 5
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(360, 328)
        Me.WindowDockingArea1.TabIndex = 6
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Firma_LST_FIRRid1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(360, 328)
        Me.DockableWindow1.TabIndex = 0
        '
        'CTL_Firmen
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_FirmenAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_FirmenUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_FirmenUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_FirmenUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_FirmenUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Firmen"
        Me.Size = New System.Drawing.Size(360, 328)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
