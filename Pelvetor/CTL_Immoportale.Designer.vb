Partial Class CTL_Immoportale
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    Friend WithEvents Immo_Portale1 As GUI.Immo_Portale
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_ImmoportaleUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ImmoportaleUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ImmoportaleUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ImmoportaleUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ImmoportaleAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("c2d76249-febc-4f48-80bb-1bdddf9578e6"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9db13918-1900-4e67-8dc0-ae7ed509dc0c"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("c2d76249-febc-4f48-80bb-1bdddf9578e6"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Immoportale))
        Me.Immo_Portale1 = New GUI.Immo_Portale
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_ImmoportaleUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ImmoportaleUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ImmoportaleUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ImmoportaleUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ImmoportaleAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Immo_Portale1
        '
        Me.Immo_Portale1.AutoScroll = True
        Me.Immo_Portale1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Immo_Portale1.Location = New System.Drawing.Point(0, 18)
        Me.Immo_Portale1.Name = "Immo_Portale1"
        Me.Immo_Portale1.Size = New System.Drawing.Size(744, 494)
        Me.Immo_Portale1.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Fastest
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableControlPane1.Control = Me.Immo_Portale1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(24, 56, 760, 416)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Einheiten für Immobilien-Portale verwalten"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(744, 512)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(744, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.SingleBorderLayout
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.SlantedVerticalOnActive
        '
        '_CTL_ImmoportaleUnpinnedTabAreaLeft
        '
        Me._CTL_ImmoportaleUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_ImmoportaleUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ImmoportaleUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ImmoportaleUnpinnedTabAreaLeft.Name = "_CTL_ImmoportaleUnpinnedTabAreaLeft"
        Me._CTL_ImmoportaleUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_ImmoportaleUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 512)
        Me._CTL_ImmoportaleUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_CTL_ImmoportaleUnpinnedTabAreaRight
        '
        Me._CTL_ImmoportaleUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_ImmoportaleUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ImmoportaleUnpinnedTabAreaRight.Location = New System.Drawing.Point(744, 0)
        Me._CTL_ImmoportaleUnpinnedTabAreaRight.Name = "_CTL_ImmoportaleUnpinnedTabAreaRight"
        Me._CTL_ImmoportaleUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_ImmoportaleUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 512)
        Me._CTL_ImmoportaleUnpinnedTabAreaRight.TabIndex = 2
        '
        '_CTL_ImmoportaleUnpinnedTabAreaTop
        '
        Me._CTL_ImmoportaleUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_ImmoportaleUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ImmoportaleUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ImmoportaleUnpinnedTabAreaTop.Name = "_CTL_ImmoportaleUnpinnedTabAreaTop"
        Me._CTL_ImmoportaleUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_ImmoportaleUnpinnedTabAreaTop.Size = New System.Drawing.Size(744, 0)
        Me._CTL_ImmoportaleUnpinnedTabAreaTop.TabIndex = 3
        '
        '_CTL_ImmoportaleUnpinnedTabAreaBottom
        '
        Me._CTL_ImmoportaleUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_ImmoportaleUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ImmoportaleUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 512)
        Me._CTL_ImmoportaleUnpinnedTabAreaBottom.Name = "_CTL_ImmoportaleUnpinnedTabAreaBottom"
        Me._CTL_ImmoportaleUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_ImmoportaleUnpinnedTabAreaBottom.Size = New System.Drawing.Size(744, 0)
        Me._CTL_ImmoportaleUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_CTL_ImmoportaleAutoHideControl
        '
        Me._CTL_ImmoportaleAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ImmoportaleAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ImmoportaleAutoHideControl.Name = "_CTL_ImmoportaleAutoHideControl"
        Me._CTL_ImmoportaleAutoHideControl.Owner = Me.DockMgr
        Me._CTL_ImmoportaleAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_ImmoportaleAutoHideControl.TabIndex = 5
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
        Me.DockableWindow1.Controls.Add(Me.Immo_Portale1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(744, 512)
        Me.DockableWindow1.TabIndex = 7
        '
        'CTL_Immoportale
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_ImmoportaleAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_ImmoportaleUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_ImmoportaleUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_ImmoportaleUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_ImmoportaleUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Immoportale"
        Me.Size = New System.Drawing.Size(744, 512)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
