<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Währungen
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_WährungenUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_WährungenUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_WährungenUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_WährungenUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_WährungenAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Wcode_LST_WCDwcode1 As GUI.Wcode_LST_WCDwcode
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(CType(4, Infragistics.Win.UltraWinDock.DockedLocation), New System.Guid("67a4d680-074a-45df-b088-4749f7127f6d"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("060d8a7d-3e4e-4cb6-91d9-dfd75769d4a7"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("67a4d680-074a-45df-b088-4749f7127f6d"), -1)
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CTL_Währungen))
        Me.Wcode_LST_WCDwcode1 = New GUI.Wcode_LST_WCDwcode
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_WährungenUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_WährungenUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_WährungenUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_WährungenUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_WährungenAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Wcode_LST_WCDwcode1
        '
        Me.Wcode_LST_WCDwcode1.AutoScroll = True
        Me.Wcode_LST_WCDwcode1.BackColor = System.Drawing.Color.White
        Me.Wcode_LST_WCDwcode1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Wcode_LST_WCDwcode1.Location = New System.Drawing.Point(0, 18)
        Me.Wcode_LST_WCDwcode1.Name = "Wcode_LST_WCDwcode1"
        Me.Wcode_LST_WCDwcode1.Size = New System.Drawing.Size(576, 438)
        Me.Wcode_LST_WCDwcode1.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = CType(10, Infragistics.Win.UltraWinDock.AnimationSpeed)
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableControlPane1.Control = Me.Wcode_LST_WCDwcode1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(16, 24, 320, 264)
        Appearance42.FontData.BoldAsString = "True"
        Appearance42.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance42
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Währungen / Kurse"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(576, 456)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(576, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = CType(1, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = CType(10, Infragistics.Win.UltraWinTabs.TabStyle)
        '
        '_CTL_WährungenUnpinnedTabAreaLeft
        '
        Me._CTL_WährungenUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_WährungenUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_WährungenUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_WährungenUnpinnedTabAreaLeft.Name = "_CTL_WährungenUnpinnedTabAreaLeft"
        Me._CTL_WährungenUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_WährungenUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 456)
        Me._CTL_WährungenUnpinnedTabAreaLeft.TabIndex = 2
        '
        '_CTL_WährungenUnpinnedTabAreaRight
        '
        Me._CTL_WährungenUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_WährungenUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_WährungenUnpinnedTabAreaRight.Location = New System.Drawing.Point(576, 0)
        Me._CTL_WährungenUnpinnedTabAreaRight.Name = "_CTL_WährungenUnpinnedTabAreaRight"
        Me._CTL_WährungenUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_WährungenUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 456)
        Me._CTL_WährungenUnpinnedTabAreaRight.TabIndex = 3
        '
        '_CTL_WährungenUnpinnedTabAreaTop
        '
        Me._CTL_WährungenUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_WährungenUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_WährungenUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_WährungenUnpinnedTabAreaTop.Name = "_CTL_WährungenUnpinnedTabAreaTop"
        Me._CTL_WährungenUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_WährungenUnpinnedTabAreaTop.Size = New System.Drawing.Size(576, 0)
        Me._CTL_WährungenUnpinnedTabAreaTop.TabIndex = 4
        '
        '_CTL_WährungenUnpinnedTabAreaBottom
        '
        Me._CTL_WährungenUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_WährungenUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_WährungenUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 456)
        Me._CTL_WährungenUnpinnedTabAreaBottom.Name = "_CTL_WährungenUnpinnedTabAreaBottom"
        Me._CTL_WährungenUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_WährungenUnpinnedTabAreaBottom.Size = New System.Drawing.Size(576, 0)
        Me._CTL_WährungenUnpinnedTabAreaBottom.TabIndex = 5
        '
        '_CTL_WährungenAutoHideControl
        '
        Me._CTL_WährungenAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_WährungenAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_WährungenAutoHideControl.Name = "_CTL_WährungenAutoHideControl"
        Me._CTL_WährungenAutoHideControl.Owner = Me.DockMgr
        Me._CTL_WährungenAutoHideControl.TabIndex = 6
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(576, 456)
        Me.WindowDockingArea1.TabIndex = 7
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Wcode_LST_WCDwcode1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(576, 456)
        Me.DockableWindow1.TabIndex = 0
        '
        'CTL_Währungen
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_WährungenAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_WährungenUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_WährungenUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_WährungenUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_WährungenUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Währungen"
        Me.Size = New System.Drawing.Size(576, 456)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
