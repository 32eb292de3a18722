<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Kampagnen
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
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
    Friend WithEvents KAMPR_LST_KPRkid1 As GUI.KAMPR_LST_KPRkid
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight, New System.Guid("67a4d680-074a-45df-b088-4749f7127f6d"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("8e3745b7-aab5-4f09-b62a-b1414c15f406"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("67a4d680-074a-45df-b088-4749f7127f6d"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Kampagnen))
        Me.KAMPR_LST_KPRkid1 = New GUI.KAMPR_LST_KPRkid
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_KampagnenUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_KampagnenUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_KampagnenUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_KampagnenUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_KampagnenAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.SuspendLayout()
        '
        'KAMPR_LST_KPRkid1
        '
        Me.KAMPR_LST_KPRkid1.AutoScroll = True
        Me.KAMPR_LST_KPRkid1.BackColor = System.Drawing.Color.White
        Me.KAMPR_LST_KPRkid1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.KAMPR_LST_KPRkid1.Location = New System.Drawing.Point(0, 18)
        Me.KAMPR_LST_KPRkid1.Name = "KAMPR_LST_KPRkid1"
        Me.KAMPR_LST_KPRkid1.Size = New System.Drawing.Size(576, 438)
        Me.KAMPR_LST_KPRkid1.TabIndex = 2
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.UltraFast
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableControlPane1.Control = Me.KAMPR_LST_KPRkid1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(216, 120, 304, 272)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance2
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Anfragen"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(0, 456)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(576, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.VisualStudio2005
        '
        '_CTL_KampagnenUnpinnedTabAreaLeft
        '
        Me._CTL_KampagnenUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_KampagnenUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_KampagnenUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_KampagnenUnpinnedTabAreaLeft.Name = "_CTL_KampagnenUnpinnedTabAreaLeft"
        Me._CTL_KampagnenUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_KampagnenUnpinnedTabAreaLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_KampagnenUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 456)
        Me._CTL_KampagnenUnpinnedTabAreaLeft.TabIndex = 2
        '
        '_CTL_KampagnenUnpinnedTabAreaRight
        '
        Me._CTL_KampagnenUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_KampagnenUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_KampagnenUnpinnedTabAreaRight.Location = New System.Drawing.Point(576, 0)
        Me._CTL_KampagnenUnpinnedTabAreaRight.Name = "_CTL_KampagnenUnpinnedTabAreaRight"
        Me._CTL_KampagnenUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_KampagnenUnpinnedTabAreaRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_KampagnenUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 456)
        Me._CTL_KampagnenUnpinnedTabAreaRight.TabIndex = 3
        '
        '_CTL_KampagnenUnpinnedTabAreaTop
        '
        Me._CTL_KampagnenUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_KampagnenUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_KampagnenUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_KampagnenUnpinnedTabAreaTop.Name = "_CTL_KampagnenUnpinnedTabAreaTop"
        Me._CTL_KampagnenUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_KampagnenUnpinnedTabAreaTop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_KampagnenUnpinnedTabAreaTop.Size = New System.Drawing.Size(576, 0)
        Me._CTL_KampagnenUnpinnedTabAreaTop.TabIndex = 4
        '
        '_CTL_KampagnenUnpinnedTabAreaBottom
        '
        Me._CTL_KampagnenUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_KampagnenUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_KampagnenUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 456)
        Me._CTL_KampagnenUnpinnedTabAreaBottom.Name = "_CTL_KampagnenUnpinnedTabAreaBottom"
        Me._CTL_KampagnenUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_KampagnenUnpinnedTabAreaBottom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_KampagnenUnpinnedTabAreaBottom.Size = New System.Drawing.Size(576, 0)
        Me._CTL_KampagnenUnpinnedTabAreaBottom.TabIndex = 5
        '
        '_CTL_KampagnenAutoHideControl
        '
        Me._CTL_KampagnenAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_KampagnenAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_KampagnenAutoHideControl.Name = "_CTL_KampagnenAutoHideControl"
        Me._CTL_KampagnenAutoHideControl.Owner = Me.DockMgr
        Me._CTL_KampagnenAutoHideControl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_KampagnenAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_KampagnenAutoHideControl.TabIndex = 6
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WindowDockingArea1.Size = New System.Drawing.Size(576, 456)
        Me.WindowDockingArea1.TabIndex = 9
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.KAMPR_LST_KPRkid1)
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(576, 456)
        Me.DockableWindow2.TabIndex = 10
        '
        'CTL_Kampagnen
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_KampagnenAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_KampagnenUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_KampagnenUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_KampagnenUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_KampagnenUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Kampagnen"
        Me.Size = New System.Drawing.Size(576, 456)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_KampagnenUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_KampagnenUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_KampagnenUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_KampagnenUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_KampagnenAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea

End Class
