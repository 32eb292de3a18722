<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Kaufverträge_GU
    Inherits System.Windows.Forms.UserControl

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(CType(4, Infragistics.Win.UltraWinDock.DockedLocation), New System.Guid("3bc3be34-d039-4ee6-90bc-94f97e9013c2"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("dacefab9-b09f-4757-977f-af54e9022278"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("3bc3be34-d039-4ee6-90bc-94f97e9013c2"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Kaufverträge_GU))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9cf01204-035b-4733-a150-08f2fce00749"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("3bc3be34-d039-4ee6-90bc-94f97e9013c2"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("669d41b4-6bbe-4cf4-b354-9dd6b038d336"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("3bc3be34-d039-4ee6-90bc-94f97e9013c2"), -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Kvertrag_LST_GU_KVKvertragsnr1 = New GUI.Kvertrag_LST_GU_KVKvertragsnr()
        Me.Ar_LST_ARKvertragsnr3 = New GUI.Ar_LST_ARKvertragsnr()
        Me.Zahlung_LST_ZLGvertragsnr3 = New GUI.Zahlung_LST_ZLGvertragsnr()
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_Kaufverträge_GUAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow3.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Kvertrag_LST_GU_KVKvertragsnr1
        '
        Me.Kvertrag_LST_GU_KVKvertragsnr1.AutoScroll = True
        Me.Kvertrag_LST_GU_KVKvertragsnr1.BackColor = System.Drawing.Color.White
        Me.Kvertrag_LST_GU_KVKvertragsnr1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Kvertrag_LST_GU_KVKvertragsnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Kvertrag_LST_GU_KVKvertragsnr1.Location = New System.Drawing.Point(0, 18)
        Me.Kvertrag_LST_GU_KVKvertragsnr1.Name = "Kvertrag_LST_GU_KVKvertragsnr1"
        Me.Kvertrag_LST_GU_KVKvertragsnr1.Size = New System.Drawing.Size(354, 470)
        Me.Kvertrag_LST_GU_KVKvertragsnr1.TabIndex = 1
        '
        'Ar_LST_ARKvertragsnr3
        '
        Me.Ar_LST_ARKvertragsnr3.AutoScroll = True
        Me.Ar_LST_ARKvertragsnr3.BackColor = System.Drawing.Color.White
        Me.Ar_LST_ARKvertragsnr3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Ar_LST_ARKvertragsnr3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Ar_LST_ARKvertragsnr3.Location = New System.Drawing.Point(0, 18)
        Me.Ar_LST_ARKvertragsnr3.Name = "Ar_LST_ARKvertragsnr3"
        Me.Ar_LST_ARKvertragsnr3.Size = New System.Drawing.Size(179, 470)
        Me.Ar_LST_ARKvertragsnr3.TabIndex = 2
        '
        'Zahlung_LST_ZLGvertragsnr3
        '
        Me.Zahlung_LST_ZLGvertragsnr3.AutoScroll = True
        Me.Zahlung_LST_ZLGvertragsnr3.BackColor = System.Drawing.Color.White
        Me.Zahlung_LST_ZLGvertragsnr3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Zahlung_LST_ZLGvertragsnr3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Zahlung_LST_ZLGvertragsnr3.Location = New System.Drawing.Point(0, 18)
        Me.Zahlung_LST_ZLGvertragsnr3.Name = "Zahlung_LST_ZLGvertragsnr3"
        Me.Zahlung_LST_ZLGvertragsnr3.Size = New System.Drawing.Size(177, 470)
        Me.Zahlung_LST_ZLGvertragsnr3.TabIndex = 3
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = CType(10, Infragistics.Win.UltraWinDock.AnimationSpeed)
        Me.DockMgr.CompressUnpinnedTabs = False
        DockAreaPane1.ChildPaneStyle = CType(0, Infragistics.Win.UltraWinDock.ChildPaneStyle)
        DockableControlPane1.Control = Me.Kvertrag_LST_GU_KVKvertragsnr1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(40, 32, 256, 256)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(197, 100)
        DockableControlPane1.Text = "Aufträge"
        DockableControlPane2.Control = Me.Ar_LST_ARKvertragsnr3
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(176, 144, 312, 240)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        DockableControlPane2.Settings.Appearance = Appearance2
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "Rechnungen"
        DockableControlPane3.Control = Me.Zahlung_LST_ZLGvertragsnr3
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(136, 88, 456, 304)
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.Image = resources.GetObject("Appearance3.Image")
        DockableControlPane3.Settings.Appearance = Appearance3
        DockableControlPane3.Size = New System.Drawing.Size(99, 100)
        DockableControlPane3.Text = "Zahlungen"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2, DockableControlPane3})
        DockAreaPane1.Size = New System.Drawing.Size(720, 488)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(720, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = CType(1, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        '
        '_CTL_Kaufverträge_GUUnpinnedTabAreaLeft
        '
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaLeft.Name = "_CTL_Kaufverträge_GUUnpinnedTabAreaLeft"
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 488)
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaLeft.TabIndex = 3
        '
        '_CTL_Kaufverträge_GUUnpinnedTabAreaRight
        '
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaRight.Location = New System.Drawing.Point(720, 0)
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaRight.Name = "_CTL_Kaufverträge_GUUnpinnedTabAreaRight"
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 488)
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaRight.TabIndex = 4
        '
        '_CTL_Kaufverträge_GUUnpinnedTabAreaTop
        '
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaTop.Name = "_CTL_Kaufverträge_GUUnpinnedTabAreaTop"
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaTop.Size = New System.Drawing.Size(720, 0)
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaTop.TabIndex = 5
        '
        '_CTL_Kaufverträge_GUUnpinnedTabAreaBottom
        '
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 488)
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaBottom.Name = "_CTL_Kaufverträge_GUUnpinnedTabAreaBottom"
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaBottom.Size = New System.Drawing.Size(720, 0)
        Me._CTL_Kaufverträge_GUUnpinnedTabAreaBottom.TabIndex = 6
        '
        '_CTL_Kaufverträge_GUAutoHideControl
        '
        Me._CTL_Kaufverträge_GUAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_Kaufverträge_GUAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_Kaufverträge_GUAutoHideControl.Name = "_CTL_Kaufverträge_GUAutoHideControl"
        Me._CTL_Kaufverträge_GUAutoHideControl.Owner = Me.DockMgr
        Me._CTL_Kaufverträge_GUAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_Kaufverträge_GUAutoHideControl.TabIndex = 7
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.Kvertrag_LST_GU_KVKvertragsnr1)
        Me.DockableWindow3.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.DockMgr
        Me.DockableWindow3.Size = New System.Drawing.Size(354, 488)
        Me.DockableWindow3.TabIndex = 11
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Ar_LST_ARKvertragsnr3)
        Me.DockableWindow1.Location = New System.Drawing.Point(359, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(179, 488)
        Me.DockableWindow1.TabIndex = 12
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Zahlung_LST_ZLGvertragsnr3)
        Me.DockableWindow2.Location = New System.Drawing.Point(543, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(177, 488)
        Me.DockableWindow2.TabIndex = 13
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.DockMgr
        Me.WindowDockingArea2.Size = New System.Drawing.Size(720, 488)
        Me.WindowDockingArea2.TabIndex = 10
        '
        'CTL_Kaufverträge_GU
        '
        Me.Controls.Add(Me._CTL_Kaufverträge_GUAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._CTL_Kaufverträge_GUUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_Kaufverträge_GUUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_Kaufverträge_GUUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_Kaufverträge_GUUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Kaufverträge_GU"
        Me.Size = New System.Drawing.Size(720, 488)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow3.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Kvertrag_LST_GU_KVKvertragsnr1 As GUI.Kvertrag_LST_GU_KVKvertragsnr
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_Kaufverträge_GUUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_Kaufverträge_GUUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_Kaufverträge_GUUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_Kaufverträge_GUUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_Kaufverträge_GUAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents Ar_LST_ARKvertragsnr3 As GUI.Ar_LST_ARKvertragsnr
    Friend WithEvents Zahlung_LST_ZLGvertragsnr3 As GUI.Zahlung_LST_ZLGvertragsnr
End Class
