<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Projekte_KM
    Inherits System.Windows.Forms.UserControl

    'UserControl übergreift den Löschvorgang auf Dispose, um die Komponentenliste zu bereinigen.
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
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_ProjekteAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents Gewerke_LST_GEWprojektnr1 As GUI.Gewerke_LST_GEWprojektnr
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Wvertrag_LST_WVgewerknr1 As GUI.Wvertrag_LST_WVgewerknr
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Er_LST_ERwvnr1 As GUI.Er_LST_ERwvnr
    Friend WithEvents WindowDockingArea4 As Infragistics.Win.UltraWinDock.WindowDockingArea

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DockableGroupPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedRight, New System.Guid("acf46bb9-eede-4d23-b390-ee5a5a333f32"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("d095f738-3a63-490b-8951-10b40ab89a21"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("acf46bb9-eede-4d23-b390-ee5a5a333f32"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Projekte_KM))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9de201ce-e162-4845-a271-813e3eabcb68"), New System.Guid("b4756157-d47b-495a-97ad-bb9ba2a6c5fb"), 0, New System.Guid("acf46bb9-eede-4d23-b390-ee5a5a333f32"), 0)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockableControlPane8 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("8cc6aefc-dddc-49ac-a884-94dcb41f8102"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("acf46bb9-eede-4d23-b390-ee5a5a333f32"), -1)
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.Floating, New System.Guid("b4756157-d47b-495a-97ad-bb9ba2a6c5fb"))
        Me.Gewerke_LST_GEWprojektnr1 = New GUI.Gewerke_LST_GEWprojektnr
        Me.Wvertrag_LST_WVgewerknr1 = New GUI.Wvertrag_LST_WVgewerknr
        Me.Er_LST_ERwvnr1 = New GUI.Er_LST_ERwvnr
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_ProjekteUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ProjekteUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ProjekteUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ProjekteUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_ProjekteAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea4 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow2.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gewerke_LST_GEWprojektnr1
        '
        Me.Gewerke_LST_GEWprojektnr1.AutoScroll = True
        Me.Gewerke_LST_GEWprojektnr1.BackColor = System.Drawing.Color.White
        Me.Gewerke_LST_GEWprojektnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gewerke_LST_GEWprojektnr1.Location = New System.Drawing.Point(0, 18)
        Me.Gewerke_LST_GEWprojektnr1.Name = "Gewerke_LST_GEWprojektnr1"
        Me.Gewerke_LST_GEWprojektnr1.Size = New System.Drawing.Size(177, 390)
        Me.Gewerke_LST_GEWprojektnr1.TabIndex = 7
        '
        'Wvertrag_LST_WVgewerknr1
        '
        Me.Wvertrag_LST_WVgewerknr1.AutoScroll = True
        Me.Wvertrag_LST_WVgewerknr1.BackColor = System.Drawing.Color.White
        Me.Wvertrag_LST_WVgewerknr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Wvertrag_LST_WVgewerknr1.Location = New System.Drawing.Point(0, 18)
        Me.Wvertrag_LST_WVgewerknr1.Name = "Wvertrag_LST_WVgewerknr1"
        Me.Wvertrag_LST_WVgewerknr1.Size = New System.Drawing.Size(154, 390)
        Me.Wvertrag_LST_WVgewerknr1.TabIndex = 9
        '
        'Er_LST_ERwvnr1
        '
        Me.Er_LST_ERwvnr1.AutoScroll = True
        Me.Er_LST_ERwvnr1.BackColor = System.Drawing.Color.White
        Me.Er_LST_ERwvnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Er_LST_ERwvnr1.Location = New System.Drawing.Point(0, 18)
        Me.Er_LST_ERwvnr1.Name = "Er_LST_ERwvnr1"
        Me.Er_LST_ERwvnr1.Size = New System.Drawing.Size(139, 390)
        Me.Er_LST_ERwvnr1.TabIndex = 11
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.VeryFast
        Me.DockMgr.CompressUnpinnedTabs = False
        DockableGroupPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.VerticalSplit
        DockableGroupPane1.DockedBefore = New System.Guid("b4756157-d47b-495a-97ad-bb9ba2a6c5fb")
        DockableControlPane1.Control = Me.Gewerke_LST_GEWprojektnr1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(72, 144, 360, 216)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(148, 100)
        DockableControlPane1.Text = "Gewerke"
        DockableControlPane2.Control = Me.Wvertrag_LST_WVgewerknr1
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(40, 144, 408, 168)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane2.Settings.Appearance = Appearance2
        DockableControlPane2.Size = New System.Drawing.Size(130, 100)
        DockableControlPane2.Text = "Werkverträge"
        DockableControlPane8.Control = Me.Er_LST_ERwvnr1
        DockableControlPane8.Key = "ER"
        DockableControlPane8.OriginalControlBounds = New System.Drawing.Rectangle(56, 216, 288, 120)
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        DockableControlPane8.Settings.Appearance = Appearance12
        DockableControlPane8.Size = New System.Drawing.Size(117, 100)
        DockableControlPane8.Text = "Eingangsrechnungen"
        DockableGroupPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2, DockableControlPane8})
        DockableGroupPane1.Size = New System.Drawing.Size(480, 408)
        DockableGroupPane1.UnfilledSize = New System.Drawing.Size(480, 100)
        DockAreaPane1.FloatingLocation = New System.Drawing.Point(132, 174)
        DockAreaPane1.Size = New System.Drawing.Size(480, 95)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockableGroupPane1, DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.VisualStudio2005
        '
        '_CTL_ProjekteUnpinnedTabAreaLeft
        '
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Name = "_CTL_ProjekteUnpinnedTabAreaLeft"
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_ProjekteUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 408)
        Me._CTL_ProjekteUnpinnedTabAreaLeft.TabIndex = 2
        '
        '_CTL_ProjekteUnpinnedTabAreaRight
        '
        Me._CTL_ProjekteUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_ProjekteUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteUnpinnedTabAreaRight.Location = New System.Drawing.Point(480, 0)
        Me._CTL_ProjekteUnpinnedTabAreaRight.Name = "_CTL_ProjekteUnpinnedTabAreaRight"
        Me._CTL_ProjekteUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_ProjekteUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 408)
        Me._CTL_ProjekteUnpinnedTabAreaRight.TabIndex = 3
        '
        '_CTL_ProjekteUnpinnedTabAreaTop
        '
        Me._CTL_ProjekteUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_ProjekteUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ProjekteUnpinnedTabAreaTop.Name = "_CTL_ProjekteUnpinnedTabAreaTop"
        Me._CTL_ProjekteUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_ProjekteUnpinnedTabAreaTop.Size = New System.Drawing.Size(480, 0)
        Me._CTL_ProjekteUnpinnedTabAreaTop.TabIndex = 4
        '
        '_CTL_ProjekteUnpinnedTabAreaBottom
        '
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 408)
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Name = "_CTL_ProjekteUnpinnedTabAreaBottom"
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_ProjekteUnpinnedTabAreaBottom.Size = New System.Drawing.Size(480, 0)
        Me._CTL_ProjekteUnpinnedTabAreaBottom.TabIndex = 5
        '
        '_CTL_ProjekteAutoHideControl
        '
        Me._CTL_ProjekteAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._CTL_ProjekteAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_ProjekteAutoHideControl.Name = "_CTL_ProjekteAutoHideControl"
        Me._CTL_ProjekteAutoHideControl.Owner = Me.DockMgr
        Me._CTL_ProjekteAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_ProjekteAutoHideControl.TabIndex = 6
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Gewerke_LST_GEWprojektnr1)
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(177, 408)
        Me.DockableWindow2.TabIndex = 11
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.Wvertrag_LST_WVgewerknr1)
        Me.DockableWindow3.Location = New System.Drawing.Point(182, 0)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.DockMgr
        Me.DockableWindow3.Size = New System.Drawing.Size(154, 408)
        Me.DockableWindow3.TabIndex = 12
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Er_LST_ERwvnr1)
        Me.DockableWindow1.Location = New System.Drawing.Point(341, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(139, 408)
        Me.DockableWindow1.TabIndex = 13
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.DockMgr
        Me.WindowDockingArea2.Size = New System.Drawing.Size(480, 408)
        Me.WindowDockingArea2.TabIndex = 10
        '
        'WindowDockingArea4
        '
        Me.WindowDockingArea4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea4.Location = New System.Drawing.Point(4, 4)
        Me.WindowDockingArea4.Name = "WindowDockingArea4"
        Me.WindowDockingArea4.Owner = Me.DockMgr
        Me.WindowDockingArea4.Size = New System.Drawing.Size(480, 95)
        Me.WindowDockingArea4.TabIndex = 0
        '
        'CTL_Projekte_KM
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_ProjekteAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaRight)
        Me.Controls.Add(Me._CTL_ProjekteUnpinnedTabAreaLeft)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CTL_Projekte_KM"
        Me.Size = New System.Drawing.Size(480, 408)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow2.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
