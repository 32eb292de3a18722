<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Benutzer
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
    Friend WithEvents Benutzer_LST_USRbenutzer1 As GUI.Benutzer_LST_USRbenutzer
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_BenutzerUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_BenutzerUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_BenutzerUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_BenutzerUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_BenutzerAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("c2d76249-febc-4f48-80bb-1bdddf9578e6"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9db13918-1900-4e67-8dc0-ae7ed509dc0c"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("c2d76249-febc-4f48-80bb-1bdddf9578e6"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(CTL_Benutzer))
        Me.Benutzer_LST_USRbenutzer1 = New GUI.Benutzer_LST_USRbenutzer
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_BenutzerUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_BenutzerUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_BenutzerUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_BenutzerUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_BenutzerAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Benutzer_LST_USRbenutzer1
        '
        Me.Benutzer_LST_USRbenutzer1.AutoScroll = True
        Me.Benutzer_LST_USRbenutzer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Benutzer_LST_USRbenutzer1.Location = New System.Drawing.Point(0, 20)
        Me.Benutzer_LST_USRbenutzer1.Name = "Benutzer_LST_USRbenutzer1"
        Me.Benutzer_LST_USRbenutzer1.Size = New System.Drawing.Size(744, 492)
        Me.Benutzer_LST_USRbenutzer1.TabIndex = 1
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Fast
        DockableControlPane1.Control = Me.Benutzer_LST_USRbenutzer1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(24, 56, 760, 416)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.FontData.BoldAsString = "True"
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Benutzer"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(744, 512)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(744, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.MultiLine
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.CompressUnpinnedTabs = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.OutlookNavBarGroup
        '
        '_CTL_BenutzerUnpinnedTabAreaLeft
        '
        Me._CTL_BenutzerUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_BenutzerUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_BenutzerUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_BenutzerUnpinnedTabAreaLeft.Name = "_CTL_BenutzerUnpinnedTabAreaLeft"
        Me._CTL_BenutzerUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_BenutzerUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 512)
        Me._CTL_BenutzerUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_CTL_BenutzerUnpinnedTabAreaRight
        '
        Me._CTL_BenutzerUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_BenutzerUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_BenutzerUnpinnedTabAreaRight.Location = New System.Drawing.Point(744, 0)
        Me._CTL_BenutzerUnpinnedTabAreaRight.Name = "_CTL_BenutzerUnpinnedTabAreaRight"
        Me._CTL_BenutzerUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_BenutzerUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 512)
        Me._CTL_BenutzerUnpinnedTabAreaRight.TabIndex = 2
        '
        '_CTL_BenutzerUnpinnedTabAreaTop
        '
        Me._CTL_BenutzerUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_BenutzerUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_BenutzerUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_BenutzerUnpinnedTabAreaTop.Name = "_CTL_BenutzerUnpinnedTabAreaTop"
        Me._CTL_BenutzerUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_BenutzerUnpinnedTabAreaTop.Size = New System.Drawing.Size(744, 0)
        Me._CTL_BenutzerUnpinnedTabAreaTop.TabIndex = 3
        '
        '_CTL_BenutzerUnpinnedTabAreaBottom
        '
        Me._CTL_BenutzerUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_BenutzerUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_BenutzerUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 512)
        Me._CTL_BenutzerUnpinnedTabAreaBottom.Name = "_CTL_BenutzerUnpinnedTabAreaBottom"
        Me._CTL_BenutzerUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_BenutzerUnpinnedTabAreaBottom.Size = New System.Drawing.Size(744, 0)
        Me._CTL_BenutzerUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_CTL_BenutzerAutoHideControl
        '
        Me._CTL_BenutzerAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_BenutzerAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_BenutzerAutoHideControl.Name = "_CTL_BenutzerAutoHideControl"
        Me._CTL_BenutzerAutoHideControl.Owner = Me.DockMgr
        Me._CTL_BenutzerAutoHideControl.TabIndex = 5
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
        Me.DockableWindow1.Controls.Add(Me.Benutzer_LST_USRbenutzer1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(744, 512)
        Me.DockableWindow1.TabIndex = 0
        '
        'CTL_Benutzer
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_BenutzerAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_BenutzerUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_BenutzerUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_BenutzerUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_BenutzerUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Benutzer"
        Me.Size = New System.Drawing.Size(744, 512)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
