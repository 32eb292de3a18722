Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win
Imports VELLENIA.syKonstanten

Partial Class CTL_Kaufverträge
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
    Friend WithEvents Kvertrag_LST_KVKvertragsnr1 As GUI.Kvertrag_LST_KVKvertragsnr
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_KaufverträgeUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_KaufverträgeUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_KaufverträgeUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_KaufverträgeUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_KaufverträgeAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents Ar_LST_ARKvertragsnr1 As GUI.Ar_LST_ARKvertragsnr
    Friend WithEvents Gfall_LST_GFkvertragsnr1 As GUI.Gfall_LST_GFkvertragsnr

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("7e61b849-9c19-4949-85d7-f1028315eede"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("5b11c5e0-a41c-4f72-a738-0ec61fbad07c"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("7e61b849-9c19-4949-85d7-f1028315eede"), -1)
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("a23690e8-4665-4759-9c42-84977ffae022"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("7e61b849-9c19-4949-85d7-f1028315eede"), -1)
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("686738ab-38d5-4198-8e34-96bb4272ebd7"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("7e61b849-9c19-4949-85d7-f1028315eede"), -1)
        Me.Gfall_LST_GFkvertragsnr1 = New GUI.Gfall_LST_GFkvertragsnr
        Me.Ar_LST_ARKvertragsnr1 = New GUI.Ar_LST_ARKvertragsnr
        Me.Kvertrag_LST_KVKvertragsnr1 = New GUI.Kvertrag_LST_KVKvertragsnr
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_KaufverträgeUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_KaufverträgeUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_KaufverträgeUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_KaufverträgeUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_KaufverträgeAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gfall_LST_GFkvertragsnr1
        '
        Me.Gfall_LST_GFkvertragsnr1.AllowDrop = True
        Me.Gfall_LST_GFkvertragsnr1.AutoScroll = True
        Me.Gfall_LST_GFkvertragsnr1.BackColor = System.Drawing.Color.White
        Me.Gfall_LST_GFkvertragsnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_LST_GFkvertragsnr1.Location = New System.Drawing.Point(0, 18)
        Me.Gfall_LST_GFkvertragsnr1.Name = "Gfall_LST_GFkvertragsnr1"
        Me.Gfall_LST_GFkvertragsnr1.Size = New System.Drawing.Size(720, 142)
        Me.Gfall_LST_GFkvertragsnr1.TabIndex = 3
        '
        'Ar_LST_ARKvertragsnr1
        '
        Me.Ar_LST_ARKvertragsnr1.AutoScroll = True
        Me.Ar_LST_ARKvertragsnr1.BackColor = System.Drawing.Color.White
        Me.Ar_LST_ARKvertragsnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Ar_LST_ARKvertragsnr1.Location = New System.Drawing.Point(0, 18)
        Me.Ar_LST_ARKvertragsnr1.Name = "Ar_LST_ARKvertragsnr1"
        Me.Ar_LST_ARKvertragsnr1.Size = New System.Drawing.Size(720, 141)
        Me.Ar_LST_ARKvertragsnr1.TabIndex = 2
        '
        'Kvertrag_LST_KVKvertragsnr1
        '
        Me.Kvertrag_LST_KVKvertragsnr1.AutoScroll = True
        Me.Kvertrag_LST_KVKvertragsnr1.BackColor = System.Drawing.Color.White
        Me.Kvertrag_LST_KVKvertragsnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Kvertrag_LST_KVKvertragsnr1.Location = New System.Drawing.Point(0, 0)
        Me.Kvertrag_LST_KVKvertragsnr1.Name = "Kvertrag_LST_KVKvertragsnr1"
        Me.Kvertrag_LST_KVKvertragsnr1.Size = New System.Drawing.Size(720, 159)
        Me.Kvertrag_LST_KVKvertragsnr1.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Faster
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableControlPane1.Control = Me.Gfall_LST_GFkvertragsnr1
        DockableControlPane1.Key = "GF"
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(230, 3, 456, 304)
        DockableControlPane1.Settings.AllowPin = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Geschäftsfälle"
        DockableControlPane2.Control = Me.Ar_LST_ARKvertragsnr1
        DockableControlPane2.Key = "AR"
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(176, 144, 312, 240)
        DockableControlPane2.Settings.AllowPin = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "Zahlungsanforderungen"
        DockableControlPane3.Control = Me.Kvertrag_LST_KVKvertragsnr1
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(40, 32, 256, 256)
        DockableControlPane3.Settings.AllowClose = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane3.Settings.AllowDockAsTab = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane3.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane3.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane3.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane3.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane3.Settings.AllowDragging = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane3.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane3.Settings.AllowMaximize = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane3.Settings.AllowMinimize = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane3.Settings.AllowPin = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane3.Settings.AllowResize = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane3.Settings.ShowCaption = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane3.Size = New System.Drawing.Size(100, 100)
        DockableControlPane3.Text = "Kaufverträge"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2, DockableControlPane3})
        DockAreaPane1.Size = New System.Drawing.Size(720, 488)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(100, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        '
        '_CTL_KaufverträgeUnpinnedTabAreaLeft
        '
        Me._CTL_KaufverträgeUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_KaufverträgeUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_KaufverträgeUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_KaufverträgeUnpinnedTabAreaLeft.Name = "_CTL_KaufverträgeUnpinnedTabAreaLeft"
        Me._CTL_KaufverträgeUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_KaufverträgeUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 488)
        Me._CTL_KaufverträgeUnpinnedTabAreaLeft.TabIndex = 3
        '
        '_CTL_KaufverträgeUnpinnedTabAreaRight
        '
        Me._CTL_KaufverträgeUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_KaufverträgeUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_KaufverträgeUnpinnedTabAreaRight.Location = New System.Drawing.Point(720, 0)
        Me._CTL_KaufverträgeUnpinnedTabAreaRight.Name = "_CTL_KaufverträgeUnpinnedTabAreaRight"
        Me._CTL_KaufverträgeUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_KaufverträgeUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 488)
        Me._CTL_KaufverträgeUnpinnedTabAreaRight.TabIndex = 4
        '
        '_CTL_KaufverträgeUnpinnedTabAreaTop
        '
        Me._CTL_KaufverträgeUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_KaufverträgeUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_KaufverträgeUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_KaufverträgeUnpinnedTabAreaTop.Name = "_CTL_KaufverträgeUnpinnedTabAreaTop"
        Me._CTL_KaufverträgeUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_KaufverträgeUnpinnedTabAreaTop.Size = New System.Drawing.Size(720, 0)
        Me._CTL_KaufverträgeUnpinnedTabAreaTop.TabIndex = 5
        '
        '_CTL_KaufverträgeUnpinnedTabAreaBottom
        '
        Me._CTL_KaufverträgeUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_KaufverträgeUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_KaufverträgeUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 488)
        Me._CTL_KaufverträgeUnpinnedTabAreaBottom.Name = "_CTL_KaufverträgeUnpinnedTabAreaBottom"
        Me._CTL_KaufverträgeUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_KaufverträgeUnpinnedTabAreaBottom.Size = New System.Drawing.Size(720, 0)
        Me._CTL_KaufverträgeUnpinnedTabAreaBottom.TabIndex = 6
        '
        '_CTL_KaufverträgeAutoHideControl
        '
        Me._CTL_KaufverträgeAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_KaufverträgeAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_KaufverträgeAutoHideControl.Name = "_CTL_KaufverträgeAutoHideControl"
        Me._CTL_KaufverträgeAutoHideControl.Owner = Me.DockMgr
        Me._CTL_KaufverträgeAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_KaufverträgeAutoHideControl.TabIndex = 7
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(720, 488)
        Me.WindowDockingArea1.TabIndex = 8
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Gfall_LST_GFkvertragsnr1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(720, 160)
        Me.DockableWindow1.TabIndex = 9
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Ar_LST_ARKvertragsnr1)
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 165)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(720, 159)
        Me.DockableWindow2.TabIndex = 10
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.Kvertrag_LST_KVKvertragsnr1)
        Me.DockableWindow3.Location = New System.Drawing.Point(0, 329)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.DockMgr
        Me.DockableWindow3.Size = New System.Drawing.Size(720, 159)
        Me.DockableWindow3.TabIndex = 11
        '
        'CTL_Kaufverträge
        '
        Me.Controls.Add(Me._CTL_KaufverträgeAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_KaufverträgeUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_KaufverträgeUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_KaufverträgeUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_KaufverträgeUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Kaufverträge"
        Me.Size = New System.Drawing.Size(720, 488)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow

End Class
