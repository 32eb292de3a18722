<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Eingangsrechnungen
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
    Friend WithEvents _CTL_OrteUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_OrteUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_OrteUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_OrteUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_OrteAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents Er_LST_ERdatum1 As GUI.Er_LST_ERdatum
    Friend WithEvents Er_LST_FIBU1 As GUI.Er_LST_FIBU
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Er_LST_FIBU2 As GUI.Er_LST_FIBU
    Friend WithEvents WindowDockingArea4 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow4 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Er_LST_FIBU3 As GUI.Er_LST_FIBU
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DockableGroupPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("d0523eb5-7f81-4014-8c78-df4588f9caf5"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("64d47915-24ad-4904-a37d-5289947f6bcc"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("d0523eb5-7f81-4014-8c78-df4588f9caf5"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Eingangsrechnungen))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("2c06039c-3183-488d-8809-3113c0ed00f3"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("d0523eb5-7f81-4014-8c78-df4588f9caf5"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("e7775238-bc58-4690-8481-3d144b838185"))
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("db3dcb0b-8855-40e4-b452-9f51e763ac8f"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("e7775238-bc58-4690-8481-3d144b838185"), -1)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockAreaPane3 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("947944a9-f567-400a-a647-00c570cc2c4e"))
        Dim DockableControlPane4 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("a5ceef7c-2e1a-47fa-b92d-cf68261c4d72"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("947944a9-f567-400a-a647-00c570cc2c4e"), -1)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Er_LST_FIBU1 = New GUI.Er_LST_FIBU
        Me.Er_LST_ERdatum1 = New GUI.Er_LST_ERdatum("")
        Me.Er_LST_FIBU2 = New GUI.Er_LST_FIBU
        Me.Er_LST_FIBU3 = New GUI.Er_LST_FIBU
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_OrteUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_OrteUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_OrteUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_OrteUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_OrteAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow4 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea4 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow3.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.DockableWindow4.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea4.SuspendLayout()
        Me.WindowDockingArea1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Er_LST_FIBU1
        '
        Me.Er_LST_FIBU1.AutoScroll = True
        Me.Er_LST_FIBU1.BackColor = System.Drawing.Color.White
        Me.Er_LST_FIBU1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Er_LST_FIBU1.Location = New System.Drawing.Point(0, 18)
        Me.Er_LST_FIBU1.Name = "Er_LST_FIBU1"
        Me.Er_LST_FIBU1.Size = New System.Drawing.Size(64, 318)
        Me.Er_LST_FIBU1.TabIndex = 8
        '
        'Er_LST_ERdatum1
        '
        Me.Er_LST_ERdatum1.AutoScroll = True
        Me.Er_LST_ERdatum1.BackColor = System.Drawing.Color.White
        Me.Er_LST_ERdatum1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Er_LST_ERdatum1.Location = New System.Drawing.Point(0, 18)
        Me.Er_LST_ERdatum1.Name = "Er_LST_ERdatum1"
        Me.Er_LST_ERdatum1.Size = New System.Drawing.Size(60, 318)
        Me.Er_LST_ERdatum1.TabIndex = 6
        '
        'Er_LST_FIBU2
        '
        Me.Er_LST_FIBU2.AutoScroll = True
        Me.Er_LST_FIBU2.BackColor = System.Drawing.Color.White
        Me.Er_LST_FIBU2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Er_LST_FIBU2.Location = New System.Drawing.Point(0, 18)
        Me.Er_LST_FIBU2.Name = "Er_LST_FIBU2"
        Me.Er_LST_FIBU2.Size = New System.Drawing.Size(95, 318)
        Me.Er_LST_FIBU2.TabIndex = 12
        '
        'Er_LST_FIBU3
        '
        Me.Er_LST_FIBU3.AutoScroll = True
        Me.Er_LST_FIBU3.BackColor = System.Drawing.Color.White
        Me.Er_LST_FIBU3.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Er_LST_FIBU3.Location = New System.Drawing.Point(0, 18)
        Me.Er_LST_FIBU3.Name = "Er_LST_FIBU3"
        Me.Er_LST_FIBU3.Size = New System.Drawing.Size(142, 318)
        Me.Er_LST_FIBU3.TabIndex = 14
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Fast10
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableGroupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.HorizontalSplit
        DockableGroupPane1.DockedBefore = New System.Guid("e7775238-bc58-4690-8481-3d144b838185")
        DockableGroupPane1.Key = "FIBU"
        DockableControlPane1.Control = Me.Er_LST_FIBU1
        DockableControlPane1.Key = "FIBU"
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(224, 112, 784, 368)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Freigabe FIBU"
        DockableControlPane2.Control = Me.Er_LST_ERdatum1
        DockableControlPane2.Key = "ER"
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(40, 120, 288, 168)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane2.Settings.Appearance = Appearance2
        DockableControlPane2.Size = New System.Drawing.Size(95, 100)
        DockableControlPane2.Text = "Eingangsrechnungen"
        DockableGroupPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2})
        DockableGroupPane1.Size = New System.Drawing.Size(129, 336)
        DockAreaPane1.DockedBefore = New System.Guid("947944a9-f567-400a-a647-00c570cc2c4e")
        DockAreaPane1.Key = "PRUF"
        DockableControlPane3.Control = Me.Er_LST_FIBU2
        DockableControlPane3.Key = "PRUF"
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 376, 336)
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        DockableControlPane3.Settings.Appearance = Appearance3
        DockableControlPane3.Size = New System.Drawing.Size(100, 100)
        DockableControlPane3.Text = "Rechnungen prüfen"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane3})
        DockAreaPane1.Size = New System.Drawing.Size(95, 336)
        DockableControlPane4.Control = Me.Er_LST_FIBU3
        DockableControlPane4.Key = "ZAVIS"
        DockableControlPane4.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 944, 432)
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        DockableControlPane4.Settings.Appearance = Appearance4
        DockableControlPane4.Size = New System.Drawing.Size(100, 100)
        DockableControlPane4.Text = "Zahlungsavis"
        DockAreaPane3.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane4})
        DockAreaPane3.Size = New System.Drawing.Size(142, 336)
        DockAreaPane3.UnfilledSize = New System.Drawing.Size(100, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockableGroupPane1, DockAreaPane1, DockAreaPane3})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        '
        '_CTL_OrteUnpinnedTabAreaLeft
        '
        Me._CTL_OrteUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_OrteUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_OrteUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_OrteUnpinnedTabAreaLeft.Name = "_CTL_OrteUnpinnedTabAreaLeft"
        Me._CTL_OrteUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_OrteUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 336)
        Me._CTL_OrteUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_CTL_OrteUnpinnedTabAreaRight
        '
        Me._CTL_OrteUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_OrteUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_OrteUnpinnedTabAreaRight.Location = New System.Drawing.Point(376, 0)
        Me._CTL_OrteUnpinnedTabAreaRight.Name = "_CTL_OrteUnpinnedTabAreaRight"
        Me._CTL_OrteUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_OrteUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 336)
        Me._CTL_OrteUnpinnedTabAreaRight.TabIndex = 2
        '
        '_CTL_OrteUnpinnedTabAreaTop
        '
        Me._CTL_OrteUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_OrteUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_OrteUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_OrteUnpinnedTabAreaTop.Name = "_CTL_OrteUnpinnedTabAreaTop"
        Me._CTL_OrteUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_OrteUnpinnedTabAreaTop.Size = New System.Drawing.Size(376, 0)
        Me._CTL_OrteUnpinnedTabAreaTop.TabIndex = 3
        '
        '_CTL_OrteUnpinnedTabAreaBottom
        '
        Me._CTL_OrteUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_OrteUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_OrteUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 336)
        Me._CTL_OrteUnpinnedTabAreaBottom.Name = "_CTL_OrteUnpinnedTabAreaBottom"
        Me._CTL_OrteUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_OrteUnpinnedTabAreaBottom.Size = New System.Drawing.Size(376, 0)
        Me._CTL_OrteUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_CTL_OrteAutoHideControl
        '
        Me._CTL_OrteAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_OrteAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_OrteAutoHideControl.Name = "_CTL_OrteAutoHideControl"
        Me._CTL_OrteAutoHideControl.Owner = Me.DockMgr
        Me._CTL_OrteAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_OrteAutoHideControl.TabIndex = 5
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.Er_LST_FIBU1)
        Me.DockableWindow3.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.DockMgr
        Me.DockableWindow3.Size = New System.Drawing.Size(64, 336)
        Me.DockableWindow3.TabIndex = 16
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.DockMgr
        Me.WindowDockingArea2.Size = New System.Drawing.Size(134, 336)
        Me.WindowDockingArea2.TabIndex = 9
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Er_LST_ERdatum1)
        Me.DockableWindow2.Location = New System.Drawing.Point(69, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(60, 336)
        Me.DockableWindow2.TabIndex = 17
        '
        'DockableWindow4
        '
        Me.DockableWindow4.Controls.Add(Me.Er_LST_FIBU2)
        Me.DockableWindow4.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow4.Name = "DockableWindow4"
        Me.DockableWindow4.Owner = Me.DockMgr
        Me.DockableWindow4.Size = New System.Drawing.Size(95, 336)
        Me.DockableWindow4.TabIndex = 18
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Er_LST_FIBU3)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(142, 336)
        Me.DockableWindow1.TabIndex = 19
        '
        'WindowDockingArea4
        '
        Me.WindowDockingArea4.Controls.Add(Me.DockableWindow4)
        Me.WindowDockingArea4.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea4.Location = New System.Drawing.Point(134, 0)
        Me.WindowDockingArea4.Name = "WindowDockingArea4"
        Me.WindowDockingArea4.Owner = Me.DockMgr
        Me.WindowDockingArea4.Size = New System.Drawing.Size(100, 336)
        Me.WindowDockingArea4.TabIndex = 13
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(234, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(142, 336)
        Me.WindowDockingArea1.TabIndex = 15
        '
        'CTL_Eingangsrechnungen
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_OrteAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea4)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._CTL_OrteUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_OrteUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_OrteUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_OrteUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Eingangsrechnungen"
        Me.Size = New System.Drawing.Size(376, 336)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow3.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.DockableWindow4.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea4.ResumeLayout(False)
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
