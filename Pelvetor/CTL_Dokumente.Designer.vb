Partial Class CTL_Dokumente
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
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_DokumenteUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_DokumenteUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_DokumenteUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_DokumenteUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_DokumenteAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents Dok_pj_LST_DPJprojektnr_FLR1 As GUI.Dok_pj_LST_DPJprojektnr_FLR
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DockAreaPane14 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedTop, New System.Guid("af2237d9-8faf-46af-96fd-9637181ac843"))
        Dim ControlContainer4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("69628010-fece-4aa3-940f-1bafff748500"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("af2237d9-8faf-46af-96fd-9637181ac843"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CTL_Dokumente))
        Me.Dok_pj_LST_DPJprojektnr_FLR1 = New GUI.Dok_pj_LST_DPJprojektnr_FLR
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_DokumenteUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_DokumenteUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_DokumenteUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_DokumenteUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_DokumenteAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Dok_pj_LST_DPJprojektnr_FLR1
        '
        Me.Dok_pj_LST_DPJprojektnr_FLR1.AllowDrop = True
        Me.Dok_pj_LST_DPJprojektnr_FLR1.AutoScroll = True
        Me.Dok_pj_LST_DPJprojektnr_FLR1.BackColor = System.Drawing.Color.White
        Me.Dok_pj_LST_DPJprojektnr_FLR1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Dok_pj_LST_DPJprojektnr_FLR1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Dok_pj_LST_DPJprojektnr_FLR1.Location = New System.Drawing.Point(0, 18)
        Me.Dok_pj_LST_DPJprojektnr_FLR1.Name = "Dok_pj_LST_DPJprojektnr_FLR1"
        Me.Dok_pj_LST_DPJprojektnr_FLR1.Size = New System.Drawing.Size(744, 77)
        Me.Dok_pj_LST_DPJprojektnr_FLR1.TabIndex = 6
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Fast
        Me.DockMgr.CompressUnpinnedTabs = False
        ControlContainer4.Control = Me.Dok_pj_LST_DPJprojektnr_FLR1
        ControlContainer4.OriginalControlBounds = New System.Drawing.Rectangle(8, 8, 344, 296)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        ControlContainer4.Settings.Appearance = Appearance1
        ControlContainer4.Size = New System.Drawing.Size(100, 100)
        ControlContainer4.Text = "Dokumente"
        DockAreaPane14.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {ControlContainer4})
        DockAreaPane14.Size = New System.Drawing.Size(744, 95)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane14})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.SingleBorderLayout
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2003
        '
        '_CTL_DokumenteUnpinnedTabAreaLeft
        '
        Me._CTL_DokumenteUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_DokumenteUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_DokumenteUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_DokumenteUnpinnedTabAreaLeft.Name = "_CTL_DokumenteUnpinnedTabAreaLeft"
        Me._CTL_DokumenteUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_DokumenteUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 336)
        Me._CTL_DokumenteUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_CTL_DokumenteUnpinnedTabAreaRight
        '
        Me._CTL_DokumenteUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_DokumenteUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_DokumenteUnpinnedTabAreaRight.Location = New System.Drawing.Point(744, 0)
        Me._CTL_DokumenteUnpinnedTabAreaRight.Name = "_CTL_DokumenteUnpinnedTabAreaRight"
        Me._CTL_DokumenteUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_DokumenteUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 336)
        Me._CTL_DokumenteUnpinnedTabAreaRight.TabIndex = 2
        '
        '_CTL_DokumenteUnpinnedTabAreaTop
        '
        Me._CTL_DokumenteUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_DokumenteUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_DokumenteUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_DokumenteUnpinnedTabAreaTop.Name = "_CTL_DokumenteUnpinnedTabAreaTop"
        Me._CTL_DokumenteUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_DokumenteUnpinnedTabAreaTop.Size = New System.Drawing.Size(744, 0)
        Me._CTL_DokumenteUnpinnedTabAreaTop.TabIndex = 3
        '
        '_CTL_DokumenteUnpinnedTabAreaBottom
        '
        Me._CTL_DokumenteUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_DokumenteUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_DokumenteUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 336)
        Me._CTL_DokumenteUnpinnedTabAreaBottom.Name = "_CTL_DokumenteUnpinnedTabAreaBottom"
        Me._CTL_DokumenteUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_DokumenteUnpinnedTabAreaBottom.Size = New System.Drawing.Size(744, 0)
        Me._CTL_DokumenteUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_CTL_DokumenteAutoHideControl
        '
        Me._CTL_DokumenteAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_DokumenteAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_DokumenteAutoHideControl.Name = "_CTL_DokumenteAutoHideControl"
        Me._CTL_DokumenteAutoHideControl.Owner = Me.DockMgr
        Me._CTL_DokumenteAutoHideControl.TabIndex = 5
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Top
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(744, 95)
        Me.WindowDockingArea1.TabIndex = 7
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Dok_pj_LST_DPJprojektnr_FLR1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(744, 95)
        Me.DockableWindow1.TabIndex = 0
        '
        'CTL_Dokumente
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_DokumenteAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_DokumenteUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_DokumenteUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_DokumenteUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_DokumenteUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Dokumente"
        Me.Size = New System.Drawing.Size(744, 336)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
