<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Logdatei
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

    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_LogdateiUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_LogdateiUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_LogdateiUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_LogdateiUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_LogdateiAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Logdatei_anzeigen1 As GUI.Abfrage_MELLATRA_Journal

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("67a4d680-074a-45df-b088-4749f7127f6d"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("060d8a7d-3e4e-4cb6-91d9-dfd75769d4a7"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("67a4d680-074a-45df-b088-4749f7127f6d"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Logdatei))
        Me.Logdatei_anzeigen1 = New GUI.Abfrage_MELLATRA_Journal()
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_LogdateiUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_LogdateiUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_LogdateiUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_LogdateiUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_LogdateiAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Logdatei_anzeigen1
        '
        Me.Logdatei_anzeigen1.AutoScroll = True
        Me.Logdatei_anzeigen1.BackColor = System.Drawing.Color.White
        Me.Logdatei_anzeigen1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Logdatei_anzeigen1.Location = New System.Drawing.Point(0, 18)
        Me.Logdatei_anzeigen1.Name = "Logdatei_anzeigen1"
        Me.Logdatei_anzeigen1.Size = New System.Drawing.Size(576, 438)
        Me.Logdatei_anzeigen1.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Fast
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableControlPane1.Control = Me.Logdatei_anzeigen1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(16, 24, 320, 264)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Protokolldatei anzeigen"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(576, 456)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(576, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.BoxForm
        '
        '_CTL_LogdateiUnpinnedTabAreaLeft
        '
        Me._CTL_LogdateiUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_LogdateiUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_LogdateiUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_LogdateiUnpinnedTabAreaLeft.Name = "_CTL_LogdateiUnpinnedTabAreaLeft"
        Me._CTL_LogdateiUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_LogdateiUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 456)
        Me._CTL_LogdateiUnpinnedTabAreaLeft.TabIndex = 2
        '
        '_CTL_LogdateiUnpinnedTabAreaRight
        '
        Me._CTL_LogdateiUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_LogdateiUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_LogdateiUnpinnedTabAreaRight.Location = New System.Drawing.Point(576, 0)
        Me._CTL_LogdateiUnpinnedTabAreaRight.Name = "_CTL_LogdateiUnpinnedTabAreaRight"
        Me._CTL_LogdateiUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_LogdateiUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 456)
        Me._CTL_LogdateiUnpinnedTabAreaRight.TabIndex = 3
        '
        '_CTL_LogdateiUnpinnedTabAreaTop
        '
        Me._CTL_LogdateiUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_LogdateiUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_LogdateiUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_LogdateiUnpinnedTabAreaTop.Name = "_CTL_LogdateiUnpinnedTabAreaTop"
        Me._CTL_LogdateiUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_LogdateiUnpinnedTabAreaTop.Size = New System.Drawing.Size(576, 0)
        Me._CTL_LogdateiUnpinnedTabAreaTop.TabIndex = 4
        '
        '_CTL_LogdateiUnpinnedTabAreaBottom
        '
        Me._CTL_LogdateiUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_LogdateiUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_LogdateiUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 456)
        Me._CTL_LogdateiUnpinnedTabAreaBottom.Name = "_CTL_LogdateiUnpinnedTabAreaBottom"
        Me._CTL_LogdateiUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_LogdateiUnpinnedTabAreaBottom.Size = New System.Drawing.Size(576, 0)
        Me._CTL_LogdateiUnpinnedTabAreaBottom.TabIndex = 5
        '
        '_CTL_LogdateiAutoHideControl
        '
        Me._CTL_LogdateiAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_LogdateiAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_LogdateiAutoHideControl.Name = "_CTL_LogdateiAutoHideControl"
        Me._CTL_LogdateiAutoHideControl.Owner = Me.DockMgr
        Me._CTL_LogdateiAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_LogdateiAutoHideControl.TabIndex = 6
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
        Me.DockableWindow1.Controls.Add(Me.Logdatei_anzeigen1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(576, 456)
        Me.DockableWindow1.TabIndex = 8
        '
        'CTL_Logdatei
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_LogdateiAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_LogdateiUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_LogdateiUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_LogdateiUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_LogdateiUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Logdatei"
        Me.Size = New System.Drawing.Size(576, 456)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
