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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Gfall_vtl_LST_GFVadnr7 As GUI.Gfall_vtl_LST_GFVadnr
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents Kvertrag_LST_KVKvertragsnr1 As GUI.Kvertrag_LST_KVKvertragsnr
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_KaufverträgeUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_KaufverträgeUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_KaufverträgeUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_KaufverträgeUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_KaufverträgeAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Ar_LST_ARKvertragsnr1 As GUI.Ar_LST_ARKvertragsnr
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow4 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Zahlung_LST_ZLGvertragsnr1 As GUI.Zahlung_LST_ZLGvertragsnr
    Friend WithEvents DockableWindow5 As Infragistics.Win.UltraWinDock.DockableWindow
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(CType(4, Infragistics.Win.UltraWinDock.DockedLocation), New System.Guid("3bc3be34-d039-4ee6-90bc-94f97e9013c2"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("dacefab9-b09f-4757-977f-af54e9022278"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("3bc3be34-d039-4ee6-90bc-94f97e9013c2"), -1)
        Dim AppearanceButton1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Kaufverträge))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9cf01204-035b-4733-a150-08f2fce00749"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("3bc3be34-d039-4ee6-90bc-94f97e9013c2"), -1)
        Dim AppearanceButton2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("669d41b4-6bbe-4cf4-b354-9dd6b038d336"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("3bc3be34-d039-4ee6-90bc-94f97e9013c2"), -1)
        Dim AppearanceButton3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(CType(1, Infragistics.Win.UltraWinDock.DockedLocation), New System.Guid("1f3563f6-23e0-4912-8d92-04e298b93daf"))
        Dim DockableControlPane4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("4568f51d-4f3c-4e58-86fb-34aeed0dfeb6"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("1f3563f6-23e0-4912-8d92-04e298b93daf"), -1)
        Dim AppearanceButton4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Kvertrag_LST_KVKvertragsnr1 = New GUI.Kvertrag_LST_KVKvertragsnr()
        Me.Ar_LST_ARKvertragsnr1 = New GUI.Ar_LST_ARKvertragsnr()
        Me.Zahlung_LST_ZLGvertragsnr1 = New GUI.Zahlung_LST_ZLGvertragsnr()
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_KaufverträgeUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_KaufverträgeUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_KaufverträgeUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_KaufverträgeUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_KaufverträgeAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow5 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.Gfall_vtl_LST_GFVadnr7 = New GUI.Gfall_vtl_LST_GFVadnr()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow5.SuspendLayout()
        Me.DockableWindow4.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Kvertrag_LST_KVKvertragsnr1
        '
        Me.Kvertrag_LST_KVKvertragsnr1.AutoScroll = True
        Me.Kvertrag_LST_KVKvertragsnr1.BackColor = System.Drawing.Color.White
        Me.Kvertrag_LST_KVKvertragsnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Kvertrag_LST_KVKvertragsnr1.Location = New System.Drawing.Point(0, 18)
        Me.Kvertrag_LST_KVKvertragsnr1.Name = "Kvertrag_LST_KVKvertragsnr1"
        Me.Kvertrag_LST_KVKvertragsnr1.Size = New System.Drawing.Size(256, 470)
        Me.Kvertrag_LST_KVKvertragsnr1.TabIndex = 1
        '
        'Ar_LST_ARKvertragsnr1
        '
        Me.Ar_LST_ARKvertragsnr1.AutoScroll = True
        Me.Ar_LST_ARKvertragsnr1.BackColor = System.Drawing.Color.White
        Me.Ar_LST_ARKvertragsnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Ar_LST_ARKvertragsnr1.Location = New System.Drawing.Point(0, 18)
        Me.Ar_LST_ARKvertragsnr1.Name = "Ar_LST_ARKvertragsnr1"
        Me.Ar_LST_ARKvertragsnr1.Size = New System.Drawing.Size(277, 470)
        Me.Ar_LST_ARKvertragsnr1.TabIndex = 2
        '
        'Zahlung_LST_ZLGvertragsnr1
        '
        Me.Zahlung_LST_ZLGvertragsnr1.AutoScroll = True
        Me.Zahlung_LST_ZLGvertragsnr1.BackColor = System.Drawing.Color.White
        Me.Zahlung_LST_ZLGvertragsnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Zahlung_LST_ZLGvertragsnr1.Location = New System.Drawing.Point(0, 18)
        Me.Zahlung_LST_ZLGvertragsnr1.Name = "Zahlung_LST_ZLGvertragsnr1"
        Me.Zahlung_LST_ZLGvertragsnr1.Size = New System.Drawing.Size(177, 470)
        Me.Zahlung_LST_ZLGvertragsnr1.TabIndex = 3
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = CType(10, Infragistics.Win.UltraWinDock.AnimationSpeed)
        Me.DockMgr.CompressUnpinnedTabs = False
        DockAreaPane1.ChildPaneStyle = CType(0, Infragistics.Win.UltraWinDock.ChildPaneStyle)
        DockableControlPane1.Control = Me.Kvertrag_LST_KVKvertragsnr1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(40, 32, 256, 256)
        AppearanceButton1.FontData.BoldAsString = "True"
        AppearanceButton1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = AppearanceButton1
        DockableControlPane1.Size = New System.Drawing.Size(142, 100)
        DockableControlPane1.Text = "Kaufverträge"
        DockableControlPane2.Control = Me.Ar_LST_ARKvertragsnr1
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(176, 144, 312, 240)
        AppearanceButton2.FontData.BoldAsString = "True"
        AppearanceButton2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane2.Settings.Appearance = AppearanceButton2
        DockableControlPane2.Size = New System.Drawing.Size(155, 100)
        DockableControlPane2.Text = "Rechnungen"
        DockableControlPane3.Control = Me.Zahlung_LST_ZLGvertragsnr1
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(136, 88, 456, 304)
        AppearanceButton3.FontData.BoldAsString = "True"
        AppearanceButton3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        DockableControlPane3.Settings.Appearance = AppearanceButton3
        DockableControlPane3.Size = New System.Drawing.Size(99, 100)
        DockableControlPane3.Text = "Zahlungen"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2, DockableControlPane3})
        DockAreaPane1.Size = New System.Drawing.Size(720, 95)
        DockableControlPane4.Control = Me.Gfall_vtl_LST_GFVadnr7
        DockableControlPane4.Key = "GF"
        DockableControlPane4.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 1039, 432)
        AppearanceButton4.FontData.BoldAsString = "True"
        AppearanceButton4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        DockableControlPane4.Settings.Appearance = AppearanceButton4
        DockableControlPane4.Size = New System.Drawing.Size(100, 100)
        DockableControlPane4.Text = "Geschäftsfälle"
        DockAreaPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane4})
        DockAreaPane2.Size = New System.Drawing.Size(720, 388)
        DockAreaPane2.UnfilledSize = New System.Drawing.Size(100, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = CType(1, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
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
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Kvertrag_LST_KVKvertragsnr1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(255, 488)
        Me.DockableWindow1.TabIndex = 11
        '
        'DockableWindow5
        '
        Me.DockableWindow5.Controls.Add(Me.Ar_LST_ARKvertragsnr1)
        Me.DockableWindow5.Location = New System.Drawing.Point(260, 0)
        Me.DockableWindow5.Name = "DockableWindow5"
        Me.DockableWindow5.Owner = Me.DockMgr
        Me.DockableWindow5.Size = New System.Drawing.Size(278, 488)
        Me.DockableWindow5.TabIndex = 12
        '
        'DockableWindow4
        '
        Me.DockableWindow4.Controls.Add(Me.Zahlung_LST_ZLGvertragsnr1)
        Me.DockableWindow4.Location = New System.Drawing.Point(543, 0)
        Me.DockableWindow4.Name = "DockableWindow4"
        Me.DockableWindow4.Owner = Me.DockMgr
        Me.DockableWindow4.Size = New System.Drawing.Size(177, 488)
        Me.DockableWindow4.TabIndex = 13
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow5)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow4)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.DockMgr
        Me.WindowDockingArea2.Size = New System.Drawing.Size(720, 488)
        Me.WindowDockingArea2.TabIndex = 10
        '
        'Gfall_vtl_LST_GFVadnr7
        '
        Me.Gfall_vtl_LST_GFVadnr7.AllowDrop = True
        Me.Gfall_vtl_LST_GFVadnr7.AutoScroll = True
        Me.Gfall_vtl_LST_GFVadnr7.BackColor = System.Drawing.Color.White
        Me.Gfall_vtl_LST_GFVadnr7.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_vtl_LST_GFVadnr7.Location = New System.Drawing.Point(0, 18)
        Me.Gfall_vtl_LST_GFVadnr7.Name = "Gfall_vtl_LST_GFVadnr7"
        Me.Gfall_vtl_LST_GFVadnr7.Size = New System.Drawing.Size(720, 370)
        Me.Gfall_vtl_LST_GFVadnr7.TabIndex = 11
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 100)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(720, 388)
        Me.WindowDockingArea1.TabIndex = 12
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Gfall_vtl_LST_GFVadnr7)
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(720, 388)
        Me.DockableWindow2.TabIndex = 16
        '
        'CTL_Kaufverträge
        '
        Me.Controls.Add(Me._CTL_KaufverträgeAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._CTL_KaufverträgeUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_KaufverträgeUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_KaufverträgeUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_KaufverträgeUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Kaufverträge"
        Me.Size = New System.Drawing.Size(720, 488)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow5.ResumeLayout(False)
        Me.DockableWindow4.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
