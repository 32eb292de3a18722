<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CTL_Gewerk_Vorlage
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

    Friend WithEvents Gewerk_Vorlage_LST_GWKgwvorlage1 As GUI.Gewerk_vorlage_LST_GWKgwvorlage
    Friend WithEvents Gewerk_Vorlage_pos_LST_GWPgwvorlage1 As GUI.Gewerk_vorlage_pos_LST_GWPgwvorlage
    Friend WithEvents DockMgr As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _CTL_Gewerk_VorlageUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_Gewerk_VorlageUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_Gewerk_VorlageUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_Gewerk_VorlageUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _CTL_Gewerk_VorlageAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedBottom, New System.Guid("67a4d680-074a-45df-b088-4749f7127f6d"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("060d8a7d-3e4e-4cb6-91d9-dfd75769d4a7"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("67a4d680-074a-45df-b088-4749f7127f6d"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CTL_Gewerk_Vorlage))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("8e3745b7-aab5-4f09-b62a-b1414c15f406"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("67a4d680-074a-45df-b088-4749f7127f6d"), -1)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Gewerk_Vorlage_LST_GWKgwvorlage1 = New GUI.Gewerk_vorlage_LST_GWKgwvorlage
        Me.Gewerk_Vorlage_pos_LST_GWPgwvorlage1 = New GUI.Gewerk_vorlage_pos_LST_GWPgwvorlage
        Me.DockMgr = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._CTL_Gewerk_VorlageAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WindowDockingArea1.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Gewerk_Vorlage_LST_GWKgwvorlage1
        '
        Me.Gewerk_Vorlage_LST_GWKgwvorlage1.AutoScroll = True
        Me.Gewerk_Vorlage_LST_GWKgwvorlage1.BackColor = System.Drawing.Color.White
        Me.Gewerk_Vorlage_LST_GWKgwvorlage1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gewerk_Vorlage_LST_GWKgwvorlage1.Location = New System.Drawing.Point(0, 18)
        Me.Gewerk_Vorlage_LST_GWKgwvorlage1.Name = "Gewerk_Vorlage_LST_GWKgwvorlage1"
        Me.Gewerk_Vorlage_LST_GWKgwvorlage1.Size = New System.Drawing.Size(283, 438)
        Me.Gewerk_Vorlage_LST_GWKgwvorlage1.TabIndex = 1
        '
        'Gewerk_Vorlage_pos_LST_GWPgwvorlage1
        '
        Me.Gewerk_Vorlage_pos_LST_GWPgwvorlage1.AutoScroll = True
        Me.Gewerk_Vorlage_pos_LST_GWPgwvorlage1.BackColor = System.Drawing.Color.White
        Me.Gewerk_Vorlage_pos_LST_GWPgwvorlage1.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Gewerk_Vorlage_pos_LST_GWPgwvorlage1.Location = New System.Drawing.Point(0, 18)
        Me.Gewerk_Vorlage_pos_LST_GWPgwvorlage1.Name = "Gewerk_Vorlage_pos_LST_GWPgwvorlage1"
        Me.Gewerk_Vorlage_pos_LST_GWPgwvorlage1.Size = New System.Drawing.Size(288, 438)
        Me.Gewerk_Vorlage_pos_LST_GWPgwvorlage1.TabIndex = 2
        '
        'DockMgr
        '
        Me.DockMgr.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.StandardSpeedPlus5
        Me.DockMgr.CompressUnpinnedTabs = False
        DockAreaPane1.ChildPaneStyle = Infragistics.Win.UltraWinDock.ChildPaneStyle.Default
        DockableControlPane1.Control = Me.Gewerk_Vorlage_LST_GWKgwvorlage1
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(16, 24, 320, 264)
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        DockableControlPane1.Settings.Appearance = Appearance1
        DockableControlPane1.Size = New System.Drawing.Size(98, 100)
        DockableControlPane1.Text = "Gewerkplan"
        DockableControlPane2.Control = Me.Gewerk_Vorlage_pos_LST_GWPgwvorlage1
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(216, 120, 304, 272)
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        DockableControlPane2.Settings.Appearance = Appearance2
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "Gewerkplan-Positionen"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1, DockableControlPane2})
        DockAreaPane1.SelectedTabIndex = 1
        DockAreaPane1.Size = New System.Drawing.Size(576, 456)
        DockAreaPane1.UnfilledSize = New System.Drawing.Size(576, 100)
        Me.DockMgr.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1})
        Me.DockMgr.HostControl = Me
        Me.DockMgr.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.DockMgr.ShowCloseButton = False
        Me.DockMgr.ShowDisabledButtons = False
        Me.DockMgr.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2003
        '
        '_CTL_Gewerk_VorlageUnpinnedTabAreaLeft
        '
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaLeft.Name = "_CTL_Gewerk_VorlageUnpinnedTabAreaLeft"
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaLeft.Owner = Me.DockMgr
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 456)
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaLeft.TabIndex = 2
        '
        '_CTL_Gewerk_VorlageUnpinnedTabAreaRight
        '
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaRight.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaRight.Location = New System.Drawing.Point(576, 0)
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaRight.Name = "_CTL_Gewerk_VorlageUnpinnedTabAreaRight"
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaRight.Owner = Me.DockMgr
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 456)
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaRight.TabIndex = 3
        '
        '_CTL_Gewerk_VorlageUnpinnedTabAreaTop
        '
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaTop.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 0)
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaTop.Name = "_CTL_Gewerk_VorlageUnpinnedTabAreaTop"
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaTop.Owner = Me.DockMgr
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaTop.Size = New System.Drawing.Size(576, 0)
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaTop.TabIndex = 4
        '
        '_CTL_Gewerk_VorlageUnpinnedTabAreaBottom
        '
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 456)
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaBottom.Name = "_CTL_Gewerk_VorlageUnpinnedTabAreaBottom"
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaBottom.Owner = Me.DockMgr
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaBottom.Size = New System.Drawing.Size(576, 0)
        Me._CTL_Gewerk_VorlageUnpinnedTabAreaBottom.TabIndex = 5
        '
        '_CTL_Gewerk_VorlageAutoHideControl
        '
        Me._CTL_Gewerk_VorlageAutoHideControl.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me._CTL_Gewerk_VorlageAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._CTL_Gewerk_VorlageAutoHideControl.Name = "_CTL_Gewerk_VorlageAutoHideControl"
        Me._CTL_Gewerk_VorlageAutoHideControl.Owner = Me.DockMgr
        Me._CTL_Gewerk_VorlageAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._CTL_Gewerk_VorlageAutoHideControl.TabIndex = 6
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow1)
        Me.WindowDockingArea1.Controls.Add(Me.DockableWindow2)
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
        Me.DockableWindow1.Controls.Add(Me.Gewerk_Vorlage_LST_GWKgwvorlage1)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.DockMgr
        Me.DockableWindow1.Size = New System.Drawing.Size(283, 456)
        Me.DockableWindow1.TabIndex = 8
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.Gewerk_Vorlage_pos_LST_GWPgwvorlage1)
        Me.DockableWindow2.Location = New System.Drawing.Point(288, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.DockMgr
        Me.DockableWindow2.Size = New System.Drawing.Size(288, 456)
        Me.DockableWindow2.TabIndex = 9
        '
        'CTL_Gewerk_Vorlage
        '
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me._CTL_Gewerk_VorlageAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me._CTL_Gewerk_VorlageUnpinnedTabAreaTop)
        Me.Controls.Add(Me._CTL_Gewerk_VorlageUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._CTL_Gewerk_VorlageUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._CTL_Gewerk_VorlageUnpinnedTabAreaRight)
        Me.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Name = "CTL_Gewerk_Vorlage"
        Me.Size = New System.Drawing.Size(576, 456)
        CType(Me.DockMgr, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WindowDockingArea1.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
