<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Mängel
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents GfalL_DTLvorschau1 As GUI.GFALL_DTLvorschau
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow3 As Infragistics.Win.UltraWinDock.DockableWindow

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

    Friend WithEvents _CTL_MängelUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_MängelUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_MängelUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_MängelUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_MängelAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents Maengel_LST_MNGprojektnr1 As GUI.Maengel_LST_MNGprojektnr
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents Gfall_LST_GFmngid1 As GUI.Gfall_LST_GFmngid
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("0a38e2fd-84d0-45e9-874e-ed2ca6a3cd22"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("69628010-fece-4aa3-940f-1bafff748500"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("0a38e2fd-84d0-45e9-874e-ed2ca6a3cd22"), -1)
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Mängel))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("3c45d5da-8b1f-445b-8ddd-cb4c7776945d"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("0a38e2fd-84d0-45e9-874e-ed2ca6a3cd22"), -1)
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("cbfa3f12-22a0-4e5e-81b0-abaa76c99bb2"))
        Dim DockableControlPane3 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("591df019-2413-43f1-9a78-70d3e82a184f"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("cbfa3f12-22a0-4e5e-81b0-abaa76c99bb2"), -1)
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Maengel_LST_MNGprojektnr1 = New GUI.Maengel_LST_MNGprojektnr()
        Me.Gfall_LST_GFmngid1 = New GUI.Gfall_LST_GFmngid()
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_MängelUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_MängelUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_MängelUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_MängelUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._CTL_MängelAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.GfalL_DTLvorschau1 = New GUI.GFALL_DTLvorschau()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow3 = New Infragistics.Win.UltraWinDock.DockableWindow()
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Maengel_LST_MNGprojektnr1
        '
        Me.Maengel_LST_MNGprojektnr1.AutoScroll = True
        Me.Maengel_LST_MNGprojektnr1.BackColor = System.Drawing.Color.White
        Me.Maengel_LST_MNGprojektnr1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Maengel_LST_MNGprojektnr1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Maengel_LST_MNGprojektnr1.Location = New System.Drawing.Point(0, 18)
        Me.Maengel_LST_MNGprojektnr1.Name = "Maengel_LST_MNGprojektnr1"
        Me.Maengel_LST_MNGprojektnr1.Size = New System.Drawing.Size(45, 318)
        Me.Maengel_LST_MNGprojektnr1.TabIndex = 6
        '
        'Gfall_LST_GFmngid1
        '
        Me.Gfall_LST_GFmngid1.AllowDrop = True
        Me.Gfall_LST_GFmngid1.AutoScroll = True
        Me.Gfall_LST_GFmngid1.BackColor = System.Drawing.Color.White
        Me.Gfall_LST_GFmngid1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gfall_LST_GFmngid1.Location = New System.Drawing.Point(0, 18)
        Me.Gfall_LST_GFmngid1.Name = "Gfall_LST_GFmngid1"
        Me.Gfall_LST_GFmngid1.Size = New System.Drawing.Size(45, 318)
        Me.Gfall_LST_GFmngid1.TabIndex = 8
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Faster
        Me.DockMgr.CompressUnpinnedTabs = False
        DockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.TabGroup
        DockableControlPane1.Control = Me.Maengel_LST_MNGprojektnr1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(8, 8, 344, 296)
        appearance1.FontData.BoldAsString = "True"
        appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = appearance1
        DockableControlPane1.Size = New System.Drawing.Size(98, 100)
        DockableControlPane1.Text = "Mängel"
        DockableControlPane2.Control = Me.Gfall_LST_GFmngid1
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(8, 8, 1040, 432)
        appearance2.FontData.BoldAsString = "True"
        appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane2.Settings.Appearance = appearance2
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "Geschäftsfälle"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2})
        DockAreaPane1.SelectedTabIndex = 1
        DockAreaPane1.Size = New System.Drawing.Size(95, 336)
        DockableControlPane3.Control = Me.GfalL_DTLvorschau1
        DockableControlPane3.Key = "PREVIEW"
        DockableControlPane3.OriginalControlBounds = New System.Drawing.Rectangle(0, 0, 451, 496)
        appearance3.FontData.BoldAsString = "True"
        DockableControlPane3.Settings.Appearance = appearance3
        DockableControlPane3.Size = New System.Drawing.Size(100, 100)
        DockableControlPane3.Text = "Vorschau"
        DockAreaPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane3})
        DockAreaPane2.Size = New System.Drawing.Size(276, 336)
        DockAreaPane2.UnfilledSize = New System.Drawing.Size(100, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.ExcelDocument
        '
        '_CTL_MängelUnpinnedTabAreaLeft
        '
        Me._CTL_MängelUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_MängelUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_MängelUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_MängelUnpinnedTabAreaLeft.Name = "_CTL_MängelUnpinnedTabAreaLeft"
        Me._CTL_MängelUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_MängelUnpinnedTabAreaLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_MängelUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 336)
        Me._CTL_MängelUnpinnedTabAreaLeft.TabIndex = 1
        '
        '_CTL_MängelUnpinnedTabAreaRight
        '
        Me._CTL_MängelUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_MängelUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_MängelUnpinnedTabAreaRight.Location = New System.Drawing.Point(376, 0)
        Me._CTL_MängelUnpinnedTabAreaRight.Name = "_CTL_MängelUnpinnedTabAreaRight"
        Me._CTL_MängelUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_MängelUnpinnedTabAreaRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_MängelUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 336)
        Me._CTL_MängelUnpinnedTabAreaRight.TabIndex = 2
        '
        '_CTL_MängelUnpinnedTabAreaTop
        '
        Me._CTL_MängelUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_MängelUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_MängelUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_MängelUnpinnedTabAreaTop.Name = "_CTL_MängelUnpinnedTabAreaTop"
        Me._CTL_MängelUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_MängelUnpinnedTabAreaTop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_MängelUnpinnedTabAreaTop.Size = New System.Drawing.Size(376, 0)
        Me._CTL_MängelUnpinnedTabAreaTop.TabIndex = 3
        '
        '_CTL_MängelUnpinnedTabAreaBottom
        '
        Me._CTL_MängelUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_MängelUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_MängelUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 336)
        Me._CTL_MängelUnpinnedTabAreaBottom.Name = "_CTL_MängelUnpinnedTabAreaBottom"
        Me._CTL_MängelUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_MängelUnpinnedTabAreaBottom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_MängelUnpinnedTabAreaBottom.Size = New System.Drawing.Size(376, 0)
        Me._CTL_MängelUnpinnedTabAreaBottom.TabIndex = 4
        '
        '_CTL_MängelAutoHideControl
        '
        Me._CTL_MängelAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_MängelAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_MängelAutoHideControl.Name = "_CTL_MängelAutoHideControl"
        Me._CTL_MängelAutoHideControl.Owner = Me.DockMgr
        Me._CTL_MängelAutoHideControl.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._CTL_MängelAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_MängelAutoHideControl.TabIndex = 5
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.Maengel_LST_MNGprojektnr1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(45, 336)
        Me.DockableWindow1.TabIndex = 12
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea2.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.DockMgr
        Me.WindowDockingArea2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.WindowDockingArea2.Size = New System.Drawing.Size(100, 336)
        Me.WindowDockingArea2.TabIndex = 9
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Gfall_LST_GFmngid1)
        Me.DockableWindow2.Location = New System.Drawing.Point(50, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(45, 336)
        Me.DockableWindow2.TabIndex = 13
        '
        'GfalL_DTLvorschau1
        '
        Me.GfalL_DTLvorschau1.Location = New System.Drawing.Point(0, 18)
        Me.GfalL_DTLvorschau1.Name = "GfalL_DTLvorschau1"
        Me.GfalL_DTLvorschau1.Size = New System.Drawing.Size(276, 318)
        Me.GfalL_DTLvorschau1.TabIndex = 10
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow3)
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.WindowDockingArea1.Location = New System.Drawing.Point(100, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.DockMgr
        Me.WindowDockingArea1.Size = New System.Drawing.Size(276, 336)
        Me.WindowDockingArea1.TabIndex = 11
        '
        'DockableWindow3
        '
        Me.DockableWindow3.Controls.Add(Me.GfalL_DTLvorschau1)
        Me.DockableWindow3.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow3.Name = "DockableWindow3"
        Me.DockableWindow3.Owner = Me.DockMgr
        Me.DockableWindow3.Size = New System.Drawing.Size(276, 336)
        Me.DockableWindow3.TabIndex = 14
        '
        'CTL_Mängel
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_MängelAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._CTL_MängelUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_MängelUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_MängelUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_MängelUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Mängel"
        Me.Size = New System.Drawing.Size(376, 336)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
